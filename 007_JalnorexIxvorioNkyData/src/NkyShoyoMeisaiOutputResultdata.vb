' Bundles the data that a bonus statement output step returns: three typed datasets
' (NkyShoyoShikyubiData, NkyOutputStyleData, NkyKinshuData) and two plain DataSets for
' employment-class information and bonus print data. Each one is created empty when the object is
' built and can be replaced through its property. FindDataset maps a name string to one of the
' three typed datasets and returns Nothing for anything else, so the two plain DataSets cannot be
' reached by name. Dispose releases all five held datasets.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' NkyShoyoMeisaiOutputResultDataクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoMeisaiOutputResultData
    Inherits ResultData

    ''' <summary>
    ''' 給与支給日付データ
    ''' </summary>
    Private nkyShoyoShikyubiDataField As NkyShoyoShikyubiData = New NkyShoyoShikyubiData()

    ''' <summary>
    ''' 給与支給日付データ
    ''' </summary>
    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return Me.nkyShoyoShikyubiDataField
        End Get
        Set(value As NkyShoyoShikyubiData)
            ' The previous instance is not disposed when it is replaced, and assigning Nothing
            ' here makes a later Dispose call throw a NullReferenceException on this field.
            Me.nkyShoyoShikyubiDataField = value
        End Set
    End Property

    ''' <summary>
    ''' 雇用区分情報
    ''' </summary>
    Private koyoukbnInfoField As DataSet = New DataSet

    ''' <summary>
    ''' 雇用区分情報
    ''' </summary>
    Public Property KoyoukbnInfo() As DataSet
        Get
            ' Starts as an empty DataSet, so reading this before it is assigned gives no tables
            ' rather than Nothing.
            Return Me.koyoukbnInfoField
        End Get
        Set(value As DataSet)
            Me.koyoukbnInfoField = value
        End Set
    End Property

    ''' <summary>
    ''' Nkyアウトプットスタイルデータ
    ''' </summary>
    Private nkyOutputStyleDataField As NkyOutputStyleData = New NkyOutputStyleData

    ''' <summary>
    ''' Nkyアウトプットスタイルデータ
    ''' </summary>
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return Me.nkyOutputStyleDataField
        End Get
        Set(value As NkyOutputStyleData)
            Me.nkyOutputStyleDataField = value
        End Set
    End Property


    ''' <summary>
    ''' 賞与情報データセット
    ''' </summary>
    Private shoyoInfoDataForPrintField As DataSet = New DataSet()

    ''' <summary>
    ''' 賞与情報データセット
    ''' </summary>
    Public Property ShoyoInfoDataForPrint() As DataSet
        Get
            ' Starts as an empty DataSet created together with the object, not Nothing.
            Return Me.shoyoInfoDataForPrintField
        End Get
        Set(value As DataSet)
            Me.shoyoInfoDataForPrintField = value
        End Set
    End Property

    ''' <summary>
    ''' Nky金種データ
    ''' </summary>
    Private nkyKinshuDataField As NkyKinshuData = New NkyKinshuData()

    ''' <summary>
    ''' Nky金種データ
    ''' </summary>
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            Return Me.nkyKinshuDataField
        End Get
        Set(value As NkyKinshuData)
            Me.nkyKinshuDataField = value
        End Set
    End Property

    ''' <summary>
    ''' テーブル名よりデータセットを返すメソッド
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Returns the held instance itself, not a copy. For example, FindDataset("NkyKinshuData")
        ' gives the same object as the NkyKinshuData property, so changes made through either one
        ' are seen by both.
        Select Case TypeDataSetId
            Case "NkyShoyoShikyubiData"
                Return Me.nkyShoyoShikyubiDataField
            Case "NkyOutputStyleData"
                Return Me.nkyOutputStyleDataField
            Case "NkyKinshuData"
                Return Me.nkyKinshuDataField
            ' Any other id yields Nothing, including "KoyoukbnInfo", "ShoyoInfoDataForPrint" and a
            ' Nothing argument, so callers must check the result.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Disposes the five fields in order without clearing them, so the properties still return the
    ''' disposed instances afterward. If one Dispose call throws, the fields after it stay
    ''' undisposed.
    ''' </summary>
    Public Sub Dispose()
        Me.nkyShoyoShikyubiDataField.Dispose()
        Me.koyoukbnInfoField.Dispose()
        Me.nkyOutputStyleDataField.Dispose()
        Me.shoyoInfoDataForPrintField.Dispose()
        Me.nkyKinshuDataField.Dispose()
    End Sub


End Class
