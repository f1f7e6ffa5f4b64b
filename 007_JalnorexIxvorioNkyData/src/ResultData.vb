' Result containers for three screens, each holding typed datasets that a caller reads and
' replaces through properties or looks up by type name with FindDataset. Every dataset field
' starts as a fresh empty instance, so lookups and Dispose work before any setter runs.
' FindDataset returns whatever instance a field holds at that moment, so a dataset swapped in
' through a setter is the one later lookups and Dispose see. Only the last class implements
' IDisposable; the first two expose Dispose as a plain method that callers must invoke themselves.
Option Strict On

#Region " 指定地方公共団体情報　結果Ｄａｔａ "
''' <summary>
''' 指定地方公共団体情報　結果Ｄａｔａ
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyShichosonInfoEntryResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>
    ''' Created at construction so that FindDataset and Dispose have an instance even if the setter
    ''' is never called.
    ''' </summary>
    Private m_NkyShichosonData As New NkyShichosonData()
    Public Property NkyShichoson() As NkyShichosonData
        Get
            Return Me.m_NkyShichosonData
        End Get
        Set(ByVal Value As NkyShichosonData)
            Me.m_NkyShichosonData = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing. Unlike the dataset fields, it cannot be reached through FindDataset and
    ''' is not released by Dispose, so readers must check for Nothing before using it.
    ''' </summary>
    Private _ChangeShichosonCodeList As String() = Nothing
    Public Property ChangeShichosonCodeList() As String()
        Get
            Return _ChangeShichosonCodeList
        End Get
        Set(ByVal value As String())
            _ChangeShichosonCodeList = value
        End Set
    End Property

    ''' <summary>
    ''' データセットをＩＤで検索します
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Matches the ID exactly against the dataset type name. For example, "NkyShichosonData"
        ' returns the current field, while any other string, including Nothing, falls to Case Else
        ' and returns Nothing.
        Select Case TypeDataSetId
            Case "NkyShichosonData"
                Return Me.m_NkyShichosonData

            Case Else
                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' リソースを解放します
    ''' </summary>
    Public Sub Dispose()

        ' The field must be non-null here, so a setter given Nothing would make this call throw.
        Me.m_NkyShichosonData.Dispose()
    End Sub
End Class
#End Region

#Region " 指定地方公共団体選択　結果Ｄａｔａ "
''' <summary>
''' 指定地方公共団体選択　結果Ｄａｔａ
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyShichosonInyoResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    Private m_CmmJimushoInfoData As New CmmJimushoInfoData()
    Public Property CmmJimushoInfo() As CmmJimushoInfoData
        Get
            Return Me.m_CmmJimushoInfoData
        End Get
        Set(ByVal Value As CmmJimushoInfoData)
            Me.m_CmmJimushoInfoData = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared ahead of the Shikuchoson field, but it backs the CmmTodofukenCode property further
    ''' down. Each property reads and writes the field of its own type, so the interleaved order has
    ''' no effect.
    ''' </summary>
    Private m_CmmTodofukenCodeData As New CmmTodofukenCodeData()
    Public Property CmmShikuchosonCode() As CmmShikuchosonCodeData
        Get
            Return Me.m_CmmShikuchosonCodeData
        End Get
        Set(ByVal Value As CmmShikuchosonCodeData)
            Me.m_CmmShikuchosonCodeData = Value
        End Set
    End Property

    Private m_CmmShikuchosonCodeData As New CmmShikuchosonCodeData()
    Public Property CmmTodofukenCode() As CmmTodofukenCodeData
        Get
            Return Me.m_CmmTodofukenCodeData
        End Get
        Set(ByVal Value As CmmTodofukenCodeData)
            Me.m_CmmTodofukenCodeData = Value
        End Set
    End Property

    Private m_NkyShichoson As New NkyShichosonData()
    Public Property NkyShichoson() As NkyShichosonData
        Get
            Return Me.m_NkyShichoson
        End Get
        Set(ByVal Value As NkyShichosonData)
            Me.m_NkyShichoson = Value
        End Set
    End Property

    ''' <summary>
    ''' データセットをＩＤで検索します
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Keys are the type names of the four datasets, so a caller can fetch one without knowing
        ' which property holds it. An unmatched ID returns Nothing rather than throwing.
        Select Case TypeDataSetId
            Case "CmmJimushoInfoData"
                Return Me.m_CmmJimushoInfoData

            Case "CmmTodofukenCodeData"
                Return Me.m_CmmTodofukenCodeData

            Case "CmmShikuchosonCodeData"
                Return Me.m_CmmShikuchosonCodeData

            Case "NkyShichosonData"
                Return Me.m_NkyShichoson

            Case Else
                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' リソースを解放します
    ''' </summary>
    Public Sub Dispose()

        ' Releases all four datasets that the fields hold at this moment. None of them may have
        ' been set to Nothing beforehand.
        Me.m_CmmJimushoInfoData.Dispose()
        Me.m_CmmTodofukenCodeData.Dispose()
        Me.m_CmmShikuchosonCodeData.Dispose()
        Me.m_NkyShichoson.Dispose()
    End Sub
End Class
#End Region

#Region " 所得支払年月日入力　結果Ｄａｔａ "
''' <summary>
''' 所得支払年月日入力　結果Ｄａｔａ
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("10.1.0")> _
Public Class NkyShikyubiInputResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData
    Implements IDisposable

    ''' <summary>
    ''' The five fields below are listed in the same order as the FindDataset cases and the Dispose
    ''' calls, so the three lists can be checked against each other line by line.
    ''' </summary>
    Private m_NkyShikyuKbn As New NkyShikyuKbnData()
    Private m_NkyKyuyoShikyubi As New NkyKyuyoShikyubiData()
    Private m_NkyShoyoShikyubi As New NkyShoyoShikyubiData()
    Private m_NkyShainKyuyoShikyubi As New NkyShainKyuyoShikyubiData()
    Private m_NkyShainShoyoShikyubi As New NkyShainShoyoShikyubiData()

    ''' <summary>
    ''' データセットをＩＤで検索します
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Because this returns the field itself, a dataset swapped in through one of the
        ' properties below is the one found here. A caller that keeps the result sees later
        ' changes made to that same instance.
        Select Case TypeDataSetId
            Case "NkyShikyuKbnData"
                Return Me.m_NkyShikyuKbn

            Case "NkyKyuyoShikyubiData"
                Return Me.m_NkyKyuyoShikyubi

            Case "NkyShoyoShikyubiData"
                Return Me.m_NkyShoyoShikyubi

            Case "NkyShainKyuyoShikyubiData"
                Return Me.m_NkyShainKyuyoShikyubi

            Case "NkyShainShoyoShikyubiData"
                Return Me.m_NkyShainShoyoShikyubi

            Case Else
                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' リソースを解放します
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Implements IDisposable.Dispose, so a Using block releases all five datasets. Each field
        ' must be non-null when this runs.
        Me.m_NkyShikyuKbn.Dispose()
        Me.m_NkyKyuyoShikyubi.Dispose()
        Me.m_NkyShoyoShikyubi.Dispose()
        Me.m_NkyShainKyuyoShikyubi.Dispose()
        Me.m_NkyShainShoyoShikyubi.Dispose()
    End Sub


    ''' <summary>
    ''' 支給区分データセット
    ''' </summary>
    Public Property NkyShikyuKbnData() As NkyShikyuKbnData
        Get
            Return Me.m_NkyShikyuKbn
        End Get
        Set(ByVal value As NkyShikyuKbnData)
            ' Replacing the instance does not dispose the previous one. From then on, whoever held
            ' the old dataset is responsible for releasing it.
            Me.m_NkyShikyuKbn = value
        End Set
    End Property

    ''' <summary>
    ''' 給与所得支払年月日データセット
    ''' </summary>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.m_NkyKyuyoShikyubi
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.m_NkyKyuyoShikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' 賞与所得支払年月日データセット
    ''' </summary>
    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return Me.m_NkyShoyoShikyubi
        End Get
        Set(ByVal value As NkyShoyoShikyubiData)
            Me.m_NkyShoyoShikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与所得支払年月日データセット
    ''' </summary>
    Public Property NkyShainKyuyoShikyubiData() As NkyShainKyuyoShikyubiData
        Get
            Return Me.m_NkyShainKyuyoShikyubi
        End Get
        Set(ByVal value As NkyShainKyuyoShikyubiData)
            Me.m_NkyShainKyuyoShikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' 社員賞与所得支払年月日データセット
    ''' </summary>
    Public Property NkyShainShoyoShikyubiData() As NkyShainShoyoShikyubiData
        Get
            Return Me.m_NkyShainShoyoShikyubi
        End Get
        Set(ByVal value As NkyShainShoyoShikyubiData)
            Me.m_NkyShainShoyoShikyubi = value
        End Set
    End Property
End Class
#End Region
