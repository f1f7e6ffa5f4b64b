' Builds an EXEC for one of two stored procedures that return payroll ledger print data, then runs
' it with ExecSelect. When paramList holds "0" under "layoutType", the code calls
' UP_NkySelectLayout with a payment date range and GetKbn and DataKbn. Any other value calls
' UP_NkySelectKyuyoIchiran with Shikyubi and the same range. The SQL text and the bound parameters
' are chosen by the same test, so they stay in step. Empty range values from paramList and from
' the custom info object are bound as DBNull, and the result lands in a plain DataSet made by
' GetPrintDataDataSet.
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase

#Region "クラス"

''' <summary>
''' 給与台帳データアクセスクラス
''' </summary>
''' <remarks>給与台帳帳票用データを抽出する</remarks>
<Framework.Library.Attribute.ClassVersionAttribute("10.1.0")> _
Public Class NkyKyuyoListOutputDac : Inherits Framework.DataAccess.DacBase

#Region "定数"

    ''' <summary>月会計</summary>
    Private Const CONST_TSUKI As String = "Tsuki"
    ''' <summary>支給日</summary>
    Private Const CONST_SHIKYUBI As String = "Shikyubi"
    ''' <summary>支給日自</summary>
    Private Const CONST_SHIKYUBI_FROM As String = "ShikyubiFrom"
    ''' <summary>支給日至</summary>
    Private Const CONST_SHIKYUBI_TO As String = "ShikyubiTo"
    ''' <summary>ソートキー</summary>
    Private Const SORT_KEY As String = "SortKey"
    ''' <summary>給与一覧項目レイアウトか否か判定する用の定数</summary>
    Private Const LAYOUTTYP As String = "layoutType"
    ''' <summary>給与項目レイアウトコード0</summary>
    Private Const OUTPUT_YOSIKI_CODEKEY_0 As String = "0"
    ''' <summary>給与項目レイアウトコード1</summary>
    Private Const OUTPUT_YOSIKI_CODEKEY_1 As String = "1"
    ''' <summary>取得区分</summary>
    Private Const GETKBN As String = "GetKbn"
    ''' <summary>データ区分</summary>
    Private Const DATAKBN As String = "DataKbn"

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

#Region "印刷用データを取得する"
    ''' <summary>
    ''' 印刷用データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ＩＤ</param>
    ''' <param name="paramList">パラメーターリスト</param>
    ''' <param name="nkyCommonSelectCustomInfo">共通条件指定の共通クラス</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>印刷用データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectPrintData(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal paramList As System.Collections.Hashtable, _
                                    ByVal nkyCommonSelectCustomInfo As Nky.Data.NkyKyuyoListOutputCustomInfo, _
                                    Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0 _
                                    ) As System.Data.DataSet

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        'SQL文
        Dim sql As New System.Text.StringBuilder
        ' The same layoutType test is repeated at each branching point below; every check must
        ' agree, or the EXEC text names parameters that were never bound.
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(Framework.Library.NullReplace.NStr(paramList(LAYOUTTYP))) Then
            sql.Append("EXEC [dbo].[UP_NkySelectLayout]")
        Else
            sql.Append("EXEC [dbo].[UP_NkySelectKyuyoIchiran]")
        End If
        ' Each line maps a procedure parameter on the left to a bound command parameter on the
        ' right; every line ends with a comma except the last one, for @x_KanriID.
        sql.Append("        @JimushoID = @JimushoID,")
        sql.Append("        @NaibuID = @NaibuID,")
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(Framework.Library.NullReplace.NStr(paramList(LAYOUTTYP))) Then
            sql.Append("        @ShikyubiFrom = @ShikyubiFrom,")
            sql.Append("        @ShikyubiTo = @ShikyubiTo,")
        Else
            sql.Append("        @Shikyubi = @Shikyubi,")
            sql.Append("        @ShikyubiFrom = @ShikyubiFrom,")
            sql.Append("        @ShikyubiTo = @ShikyubiTo,")
        End If
        sql.Append("        @Tsuki = @Tsuki,")
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(Framework.Library.NullReplace.NStr(paramList(LAYOUTTYP))) Then
            ' GetKbn and DataKbn go only to the layout procedure, and are bound only in the
            ' matching branch further down.
            sql.Append("        @GetKbn = @GetKbn,")
            sql.Append("        @DataKbn = @DataKbn,")
        End If
        sql.Append("        @SortKey = @SortKey,")
        ' The procedure parameter names differ from the bound names here, so the keys added to dpc
        ' must use the right-hand names such as @JigyoshoFrom.
        sql.Append("        @JigyoshoCodeFrom = @JigyoshoFrom,")
        sql.Append("        @JigyoshoCodeTo = @JigyoshoTo,")
        sql.Append("        @BukaCodeFrom = @BukaCodeFrom,")
        sql.Append("        @BukaCodeTo = @BukaCodeTo,")
        sql.Append("        @ShainFrom = @ShainFrom,")
        sql.Append("        @ShainTo = @ShainTo,")
        ' The selection list, joined into one comma-separated string further down, is passed to
        ' the procedure's @x_KanriID parameter.
        sql.Append("        @x_KanriID = @SelectList")
        ' パラメタ設定
        dpc.Add("@JimushoID", JimushoID)
        dpc.Add("@NaibuID", NaibuID)
        If OUTPUT_YOSIKI_CODEKEY_0.Equals(Framework.Library.NullReplace.NStr(paramList(LAYOUTTYP))) Then
            ' A missing or empty range value becomes DBNull; otherwise it is converted with CDate
            ' and formatted as an eight-digit yyyyMMdd string, and CDate throws if the value
            ' cannot be read as a date.
            If paramList(CONST_SHIKYUBI_FROM) IsNot Nothing AndAlso _
                 String.Empty.CompareTo(paramList(CONST_SHIKYUBI_FROM).ToString()) <> 0 Then
                dpc.Add("@ShikyubiFrom", CDate(paramList(CONST_SHIKYUBI_FROM)).ToString("yyyyMMdd"))
            Else
                dpc.Add("@ShikyubiFrom", DBNull.Value)
            End If
            If paramList(CONST_SHIKYUBI_TO) IsNot Nothing AndAlso _
                String.Empty.CompareTo(paramList(CONST_SHIKYUBI_TO).ToString()) <> 0 Then
                dpc.Add("@ShikyubiTo", CDate(paramList(CONST_SHIKYUBI_TO)).ToString("yyyyMMdd"))
            Else
                dpc.Add("@ShikyubiTo", DBNull.Value)
            End If
            ' GetKbn and DataKbn are passed as stored in paramList, with no conversion or blank
            ' check.
            dpc.Add("@GetKbn", paramList(GETKBN))
            dpc.Add("@DataKbn", paramList(DATAKBN))
        Else
            ' Shikyubi is passed as stored, unlike the range values, which are converted to
            ' yyyyMMdd text.
            dpc.Add("@Shikyubi", paramList(CONST_SHIKYUBI))
            If paramList(CONST_SHIKYUBI_FROM) IsNot Nothing AndAlso _
                 String.Empty.CompareTo(paramList(CONST_SHIKYUBI_FROM).ToString()) <> 0 Then
                dpc.Add("@ShikyubiFrom", CDate(paramList(CONST_SHIKYUBI_FROM)).ToString("yyyyMMdd"))
            Else
                dpc.Add("@ShikyubiFrom", DBNull.Value)
            End If
            If paramList(CONST_SHIKYUBI_TO) IsNot Nothing AndAlso _
                String.Empty.CompareTo(paramList(CONST_SHIKYUBI_TO).ToString()) <> 0 Then
                dpc.Add("@ShikyubiTo", CDate(paramList(CONST_SHIKYUBI_TO)).ToString("yyyyMMdd"))
            Else
                dpc.Add("@ShikyubiTo", DBNull.Value)
            End If
        End If
        ' Tsuki and SortKey are bound for both procedures because both EXEC forms name them.
        dpc.Add("@Tsuki", paramList(CONST_TSUKI))
        dpc.Add("@SortKey", paramList(SORT_KEY))

        '事業所コード自
        If nkyCommonSelectCustomInfo.JigyoshoFrom IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.JigyoshoFrom) <> 0 Then
            ' An empty string is treated like Nothing and bound as DBNull; any other value is
            ' passed as text.
            dpc.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom.ToString())
        Else
            dpc.Add("@JigyoshoFrom", DBNull.Value)
        End If

        '事業所コード至
        If nkyCommonSelectCustomInfo.JigyoshoTo IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.JigyoshoTo) <> 0 Then
            ' Same rule as the start code: a blank end code becomes DBNull.
            dpc.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo.ToString())
        Else
            dpc.Add("@JigyoshoTo", DBNull.Value)
        End If

        '部課コード自
        If nkyCommonSelectCustomInfo.BukaCodeFrom IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.BukaCodeFrom) <> 0 Then
            ' Blank department range bounds are sent as DBNull, like the office code bounds.
            dpc.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom.ToString())
        Else
            dpc.Add("@BukaCodeFrom", DBNull.Value)
        End If

        '部課コード至
        If nkyCommonSelectCustomInfo.BukaCodeTo IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.BukaCodeTo) <> 0 Then
            dpc.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo.ToString())
        Else
            dpc.Add("@BukaCodeTo", DBNull.Value)
        End If

        '社員No自
        If nkyCommonSelectCustomInfo.ShainFrom IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.ShainFrom) <> 0 Then
            ' Blank employee range bounds are also sent as DBNull.
            dpc.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom.ToString())
        Else
            dpc.Add("@ShainFrom", DBNull.Value)
        End If

        '社員No至
        If nkyCommonSelectCustomInfo.ShainTo IsNot Nothing AndAlso _
            String.Empty.CompareTo(nkyCommonSelectCustomInfo.ShainTo) <> 0 Then
            dpc.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo.ToString())
        Else
            dpc.Add("@ShainTo", DBNull.Value)
        End If

        ' The array is joined with commas and no trailing comma, so {"A","B","C"} becomes "A,B,C".
        ' An empty array gives an empty string rather than DBNull, and only Nothing gives DBNull.
        If nkyCommonSelectCustomInfo.SelectList IsNot Nothing Then
            Dim sbSelectList As New System.Text.StringBuilder
            For i As Integer = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                    sbSelectList.Append(nkyCommonSelectCustomInfo.SelectList(i))
                Else
                    sbSelectList.Append(nkyCommonSelectCustomInfo.SelectList(i))
                    sbSelectList.Append(",")
                End If
            Next
            dpc.Add("@SelectList", sbSelectList.ToString())
        Else
            dpc.Add("@SelectList", DBNull.Value)
        End If

        ' Without a connection the overload without one is used; otherwise the caller's connection
        ' and transaction are used.
        If con Is Nothing Then
            Return ExecSelect(sql.ToString, dpc, AddressOf GetPrintDataDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString, dpc, AddressOf GetPrintDataDataSet, DataVersion)
        End If
    End Function
#End Region

#Region "印刷用データセットを生成する"
    ''' <summary>
    ''' 印刷用データセットを生成する
    ''' </summary>
    ''' <returns>印刷用データセット</returns>
    ''' <remarks></remarks>
    Private Function GetPrintDataDataSet() As System.Data.DataSet
        ' The dataset has one table, PrintDataTbl, with no predefined columns and no CaseSensitive
        ' setting, unlike the typed datasets the layout classes use.
        Dim ds As New System.Data.DataSet
        ds.Tables.Add("PrintDataTbl")
        Return ds
    End Function
#End Region

End Class

#End Region
