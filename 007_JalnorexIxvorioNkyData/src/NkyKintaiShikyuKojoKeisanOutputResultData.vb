' Holds nine untyped DataSets that together feed one printed calculation result, grouped into
' information, calculation and breakdown sets for the Kintai, Shikyu and Kojo areas. Each set is
' exposed by a property and can also be looked up through FindDataset by an id ending in Tbl,
' which differs from the property name. All nine start empty at construction, and Dispose releases
' them in declaration order.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠支給控除計算結果情報クラス
''' </summary>
<ClassVersionAttribute("1.0.32")> _
Public Class NkyKintaiShikyuKojoKeisanOutputResultData
    Inherits Framework.Data.ResultData
#Region " 変数宣言 "
    ''' <summary>
    ''' Each field starts as an empty DataSet with no tables, so readers see an empty set rather
    ''' than Nothing until a setter assigns one.
    ''' </summary>
    Private kintaiInfoDataForPrint As New System.Data.DataSet
    Private kintaiKeisanDataForPrint As New System.Data.DataSet
    Private shikyuInfoDataForPrint As New System.Data.DataSet
    Private shikyuKeisanDataForPrint As New System.Data.DataSet
    ''' <summary>
    ''' The field name uses a lower-case k in keisanHyo, while its property ShikyuKeisanHyoData and
    ''' its id ShikyuKeisanHyoTbl use upper case. Search for the field name exactly as written when
    ''' tracing.
    ''' </summary>
    Private shikyukeisanHyoDataForPrint As New System.Data.DataSet
    Private shikyuKeisanUchiwakeDataForPrint As New System.Data.DataSet
    Private kojoInfoDataForPrint As New System.Data.DataSet
    ''' <summary>
    ''' The Kojo fields pair info, calculation and Uchiwake sets the same way the Shikyu fields do.
    ''' There is no Kojo counterpart to the Hyo set.
    ''' </summary>
    Private kojoKeisanDataForPrint As New System.Data.DataSet
    Private kojoKeisanUchiwakeDataForPrint As New System.Data.DataSet

#End Region

#Region " プロパティ "

    ''' <summary>
    ''' 勤怠情報項目
    ''' </summary>
    Public Property KintaiInfoData() As System.Data.DataSet
        Get
            Return Me.kintaiInfoDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            ' CType to DataSet on a value already typed as DataSet converts nothing, so the setter
            ' stores the argument as given. The same holds for every setter below.
            Me.kintaiInfoDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property


    ''' <summary>
    ''' 勤怠計算項目
    ''' </summary>
    Public Property KintaiKeisanData() As System.Data.DataSet
        Get
            Return Me.kintaiKeisanDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.kintaiKeisanDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property


    ''' <summary>
    ''' 支給情報項目
    ''' </summary>
    Public Property ShikyuInfoData() As System.Data.DataSet
        Get
            Return Me.shikyuInfoDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.shikyuInfoDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property


    ''' <summary>
    ''' 支給計算項目
    ''' </summary>
    Public Property ShikyuKeisanData() As System.Data.DataSet
        Get
            Return Me.shikyuKeisanDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.shikyuKeisanDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property


    ''' <summary>
    ''' 勤怠支給控除計算票情報項目
    ''' </summary>
    Public Property ShikyuKeisanHyoData() As System.Data.DataSet
        Get
            Return Me.shikyukeisanHyoDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.shikyukeisanHyoDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property

    ''' <summary>
    ''' 支給計算内訳項目
    ''' </summary>
    Public Property ShikyuKeisanUchiwakeData() As System.Data.DataSet
        Get
            Return Me.shikyuKeisanUchiwakeDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.shikyuKeisanUchiwakeDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property

    ''' <summary>
    ''' 控除計算情報項目
    ''' </summary>
    Public Property KojoInfoData() As System.Data.DataSet
        Get
            Return Me.kojoInfoDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.kojoInfoDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property

    ''' <summary>
    ''' 控除計算項目
    ''' </summary>
    Public Property KojoKeisanData() As System.Data.DataSet
        Get
            Return Me.kojoKeisanDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.kojoKeisanDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property

    ''' <summary>
    ''' 控除計算内訳項目
    ''' </summary>
    Public Property KojoKeisanUchiwakeData() As System.Data.DataSet
        Get
            Return Me.kojoKeisanUchiwakeDataForPrint
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.kojoKeisanUchiwakeDataForPrint = CType(value, System.Data.DataSet)
        End Set
    End Property

#End Region

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 指定されたIDのデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">検索したい型（データセットの）のClass名</param>
    ''' <returns>一致したデータセットIDの場合に返す</returns>
    ''' -------------------------------------------------------------
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Maps ids to fields by exact literal match. For example, "ShikyuKeisanHyoTbl" returns
        ' shikyukeisanHyoDataForPrint, the same object that ShikyuKeisanHyoData returns. Passing
        ' the property name instead, such as "ShikyuKeisanHyoData", or passing Nothing reaches
        ' Case Else and yields Nothing. Callers must use the Tbl ids and check the result for
        ' Nothing.
        Select Case TypeDataSetId
            Case "KintaiInfoTbl"
                Return kintaiInfoDataForPrint
            Case "KintaiKeisanTbl"
                Return kintaiKeisanDataForPrint
            Case "ShikyuInfoTbl"
                Return shikyuInfoDataForPrint
            Case "ShikyuKeisanTbl"
                Return shikyuKeisanDataForPrint
            Case "ShikyuKeisanHyoTbl"
                Return shikyukeisanHyoDataForPrint
            Case "ShikyuKeisanUchiwakeTbl"
                Return shikyuKeisanUchiwakeDataForPrint
            Case "KojoInfoTbl"
                Return kojoInfoDataForPrint
            Case "KojoKeisanTbl"
                Return kojoKeisanDataForPrint
            Case "KojoKeisanUchiwakeTbl"
                Return kojoKeisanUchiwakeDataForPrint
            Case Else
                Return Nothing
        End Select
    End Function


#Region " デストラクタ "

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub Dispose()
        ' Disposes the nine sets in field order. A field set to Nothing through its property makes
        ' its call throw NullReferenceException and leaves the sets after it undisposed. Sets a
        ' caller assigned are disposed here too, so a caller still using a set it passed in is
        ' tied to this call.
        kintaiInfoDataForPrint.Dispose()
        kintaiKeisanDataForPrint.Dispose()
        shikyuInfoDataForPrint.Dispose()
        shikyuKeisanDataForPrint.Dispose()
        shikyukeisanHyoDataForPrint.Dispose()
        shikyuKeisanUchiwakeDataForPrint.Dispose()
        kojoInfoDataForPrint.Dispose()
        kojoKeisanDataForPrint.Dispose()
        kojoKeisanUchiwakeDataForPrint.Dispose()
    End Sub

#End Region

End Class
