' Reads, inserts and deletes rows of table T_NkyShahoSantei for one JimushoID and NaibuID pair,
' optionally narrowed to one KanriID. Each public method builds parameterized SQL text, fills a
' ParameterCollection and hands both to the DacBase ExecSelect, ExecInsert or ExecDelete helper.
' When con is Nothing the helper overload without a connection is called; otherwise the caller's
' connection and transaction are passed on, so several calls can share one transaction. SelectInfo
' fills a typed NkyShahoSanteiData created by GetStdDataSet, and InsertInfo writes every row of
' that dataset's T_NkyShahoSantei table with one INSERT per row. DataVersion is passed unchanged
' to every helper call.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 年間算定(T_NkyShahoSantei)用DAC
''' </summary>
<ClassVersionAttribute("1.4.1")> _
Public Class NkyShahoSanteiDac
    Inherits DacBase
    Implements INkyDac
    Implements INkyShainMeisaiDeleteDac
#Region "メンバー定義"

    ''' <summary>
    ''' タイプデータセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the class name of the typed dataset that GetStdDataSet creates, so both must
            ' be changed together if the dataset is renamed.
            Return "NkyShahoSanteiData"
        End Get
    End Property

#End Region

#Region "データ取得"

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">内部管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データモデルバージョン（省略時は最新）</param>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        ' パラメータコレクト
        Dim cmnPrm As New ParameterCollection
        ' ステートメント作成
        Dim stmt As New StringBuilder
        '2017/03/13 CASTをCAST前はIntKenpoCode ASでエイリアスをするように変更 ここから
        stmt.Append("SELECT JimushoID, ")
        ' Each select item ends with a comma and a space because the pieces are joined with no
        ' separator; dropping either runs two names together into one invalid token.
        stmt.Append("NaibuID, ")
        stmt.Append("KanriID, ")
        stmt.Append("SanteiKaishiYm, ")
        stmt.Append("TekiyoKaishiYm, ")
        stmt.Append("ShainCode, ")
        stmt.Append("ShainName, ")
        stmt.Append("JigyoshoCode, ")
        stmt.Append("JigyoshoName, ")
        ' BUKACODE keeps this upper-case spelling in the select list, the insert column list, the
        ' placeholder, the parameter name and the row lookup; keep all five the same when editing.
        stmt.Append("BUKACODE, ")
        stmt.Append("BukaName, ")
        ' KenpoCode is returned as stored, and the computed IntKenpoCode at the end of the list is
        ' returned alongside it.
        stmt.Append("KenpoCode, ")
        stmt.Append("Birthday, ")
        stmt.Append("SanteiKbn, ")
        stmt.Append("ShahoShubetsu, ")
        stmt.Append("HokenshaSanteiKbn, ")
        stmt.Append("KenpoToukyuKekka, ")
        stmt.Append("KounenToukyuKekka, ")
        stmt.Append("SaiSanteiTaishoKbn, ")
        stmt.Append("JyuzenKaiteiTsuki, ")
        stmt.Append("JyuzenKenpoHoushu, ")
        stmt.Append("JyuzenKounenHoushu, ")
        stmt.Append("JyuzenKenpoToukyu, ")
        stmt.Append("JyuzenKounenToukyu, ")
        ' The payment columns come in numbered sets 1 to 3, many with a matching Kbn column;
        ' adding a fourth set means editing this list, the insert column list, the VALUES list,
        ' the parameter list and the row assignments in InsertInfo.
        stmt.Append("ShiharaiKisoTsuki1, ")
        stmt.Append("ShiharaiKisoTsuki2, ")
        stmt.Append("ShiharaiKisoTsuki3, ")
        stmt.Append("ShiharaiKisoNissu1, ")
        stmt.Append("ShiharaiKisoNissu1Kbn, ")
        stmt.Append("ShiharaiKisoNissu2, ")
        stmt.Append("ShiharaiKisoNissu2Kbn, ")
        stmt.Append("ShiharaiKisoNissu3, ")
        stmt.Append("ShiharaiKisoNissu3Kbn, ")
        stmt.Append("KinsenShiharai1, ")
        stmt.Append("KinsenShiharai1Kbn, ")
        stmt.Append("KinsenShiharai2, ")
        stmt.Append("KinsenShiharai2Kbn, ")
        stmt.Append("KinsenShiharai3, ")
        stmt.Append("KinsenShiharai3Kbn, ")
        stmt.Append("GenbutsuShiharai1, ")
        stmt.Append("GenbutsuShiharai1Kbn, ")
        stmt.Append("GenbutsuShiharai2, ")
        stmt.Append("GenbutsuShiharai2Kbn, ")
        stmt.Append("GenbutsuShiharai3, ")
        stmt.Append("GenbutsuShiharai3Kbn, ")
        stmt.Append("ShiharaiGakuKei1, ")
        stmt.Append("ShiharaiGakuKei2, ")
        stmt.Append("ShiharaiGakuKei3, ")
        ' ShikyuGoukei, ShikyuHeikin and ShuseiHeikin are only read and written as stored values;
        ' no total or average is computed anywhere in this class.
        stmt.Append("ShikyuGoukei, ")
        stmt.Append("ShikyuHeikin, ")
        stmt.Append("ShuseiHeikin, ")
        stmt.Append("KetteiKenpoHoushu, ")
        stmt.Append("KetteiKounenHoushu, ")
        stmt.Append("KetteiKenpoToukyu, ")
        stmt.Append("KetteiKounenToukyu, ")
        stmt.Append("KenpoToukyuSa, ")
        stmt.Append("KounenToukyuSa, ")
        stmt.Append("SokyuShiharai, ")
        stmt.Append("ShokoukyuKbn, ")
        stmt.Append("ShokoukyuSa, ")
        stmt.Append("ShokoukyuYm, ")
        stmt.Append("Riyu, ")
        stmt.Append("KoteikyuHendouKbn, ")
        stmt.Append("KoteikyuHendouKbnChangeKbn, ")
        ' RowVersion is read here but left out of the insert column list, so on insert its value
        ' comes from the table definition, not from the dataset row.
        stmt.Append("RowVersion, ")
        ' LastUpdateUserID and LastUpdateTime are read back as stored; InsertInfo copies both
        ' straight from each dataset row.
        stmt.Append("LastUpdateUserID, ")
        stmt.Append("LastUpdateTime, ")
        ' KenpoCode values not of digits alone map to 0 instead of raising a cast error, so
        ' IntKenpoCode is an integer view for ordering or comparing, e.g. "012" gives 12 and
        ' "A1" or "1.5" gives 0. This is the last select item, so it has no trailing comma; a column
        ' added after it needs one. IntKenpoCode is not a table column and InsertInfo never
        ' writes it.
        stmt.Append("CASE WHEN IsNumeric(KenpoCode) = 1 AND LTRIM(RTRIM(KenpoCode)) NOT LIKE '%[^0-9]%' THEN CAST(KenpoCode as int) ELSE 0 END AS IntKenpoCode ")
        '2017/03/13 CASTをCAST前はIntKenpoCode ASでエイリアスをするように変更 ここまで
        stmt.Append("FROM T_NkyShahoSantei ")
        ' Both conditions must match, so the query returns every row of the pair across all
        ' KanriID values; an unknown pair gives an empty table.
        stmt.Append("WHERE JimushoID = @JimushoID ")
        ' There is no ORDER BY, so the order of the returned rows is not fixed by this query.
        stmt.Append("AND NaibuID = @NaibuID ")
        ' The SQL text is fixed; only parameter values change between calls, which keeps the pair
        ' values out of the statement text.
        Dim sql As String = stmt.ToString
        ' パラメータ設定
        cmnPrm.Add("@JimushoID", JimushoID)
        ' NaibuID goes in as an Integer and JimushoID as a String, each added with its value in
        ' one call, unlike the insert and delete methods, which add names first and set values
        ' afterwards.
        cmnPrm.Add("@NaibuID", NaibuID)
        ' データを返す
        If con Is Nothing Then  ' トランザクション処理外
            ' The trans argument is not used on this branch. GetStdDataSet is passed as a delegate
            ' so the dataset that gets filled is the typed NkyShahoSanteiData with CaseSensitive
            ' set to True, which makes string comparisons in that dataset's filters and lookups
            ' case-sensitive.
            Return MyBase.ExecSelect(sql, cmnPrm, AddressOf GetStdDataSet, DataVersion)
        Else    ' トランザクション処理中
            ' trans is passed as given, even if it is Nothing, so the caller decides whether the
            ' read joins an open transaction on con.
            Return MyBase.ExecSelect(con, trans, sql, cmnPrm, AddressOf GetStdDataSet, DataVersion)

        End If

    End Function

    ''' <summary>
    ''' 取得するデータセットを返す
    ''' </summary>
    Private Function GetStdDataSet() As DataSet
        ' データセットを生成
        Dim dataSet As New NkyShahoSanteiData
        ' 大文字、小文字を区別する
        dataSet.CaseSensitive = True
        ' 返す
        Return dataSet
    End Function
#End Region

#Region "データ更新"

    ''' <summary>
    ''' データの登録を行う
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">Transaction</param>
    ''' <param name="DataVersion">データモデルバージョン(省略時は0(最新))</param>
    ''' <param name="UserID">更新者のユーザーID(省略時は空)</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing _
                                        , Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, _
                                         Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' パラメータコレクト
        Dim cmnPrm As New ParameterCollection
        ' ステートメント作成
        Dim stmt As New StringBuilder
        ' The insert column list and the VALUES list below each hold 66 entries in the same order;
        ' an entry added, removed or moved in one list must be mirrored in the other or values
        ' land in the wrong columns.
        stmt.Append("INSERT INTO T_NkyShahoSantei ")
        stmt.Append("           (JimushoID, ")
        stmt.Append("           NaibuID, ")
        stmt.Append("           KanriID, ")
        stmt.Append("           SanteiKaishiYm, ")
        stmt.Append("           TekiyoKaishiYm, ")
        stmt.Append("           ShainCode, ")
        stmt.Append("           ShainName, ")
        stmt.Append("           JigyoshoCode, ")
        stmt.Append("           JigyoshoName, ")
        stmt.Append("           BUKACODE, ")
        stmt.Append("           BukaName, ")
        stmt.Append("           KenpoCode, ")
        stmt.Append("           Birthday, ")
        stmt.Append("           SanteiKbn, ")
        stmt.Append("           ShahoShubetsu, ")
        stmt.Append("           HokenshaSanteiKbn, ")
        stmt.Append("           KenpoToukyuKekka, ")
        stmt.Append("           KounenToukyuKekka, ")
        stmt.Append("           SaiSanteiTaishoKbn, ")
        stmt.Append("           JyuzenKaiteiTsuki, ")
        stmt.Append("           JyuzenKenpoHoushu, ")
        stmt.Append("           JyuzenKounenHoushu, ")
        stmt.Append("           JyuzenKenpoToukyu, ")
        stmt.Append("           JyuzenKounenToukyu, ")
        stmt.Append("           ShiharaiKisoTsuki1, ")
        stmt.Append("           ShiharaiKisoTsuki2, ")
        stmt.Append("           ShiharaiKisoTsuki3, ")
        stmt.Append("           ShiharaiKisoNissu1, ")
        stmt.Append("           ShiharaiKisoNissu1Kbn, ")
        stmt.Append("           ShiharaiKisoNissu2, ")
        stmt.Append("           ShiharaiKisoNissu2Kbn, ")
        stmt.Append("           ShiharaiKisoNissu3, ")
        stmt.Append("           ShiharaiKisoNissu3Kbn, ")
        stmt.Append("           KinsenShiharai1, ")
        stmt.Append("           KinsenShiharai1Kbn, ")
        stmt.Append("           KinsenShiharai2, ")
        stmt.Append("           KinsenShiharai2Kbn, ")
        stmt.Append("           KinsenShiharai3, ")
        stmt.Append("           KinsenShiharai3Kbn, ")
        stmt.Append("           GenbutsuShiharai1, ")
        stmt.Append("           GenbutsuShiharai1Kbn, ")
        stmt.Append("           GenbutsuShiharai2, ")
        stmt.Append("           GenbutsuShiharai2Kbn, ")
        stmt.Append("           GenbutsuShiharai3, ")
        stmt.Append("           GenbutsuShiharai3Kbn, ")
        stmt.Append("           ShiharaiGakuKei1, ")
        stmt.Append("           ShiharaiGakuKei2, ")
        stmt.Append("           ShiharaiGakuKei3, ")
        stmt.Append("           ShikyuGoukei, ")
        stmt.Append("           ShikyuHeikin, ")
        stmt.Append("           ShuseiHeikin, ")
        stmt.Append("           KetteiKenpoHoushu, ")
        stmt.Append("           KetteiKounenHoushu, ")
        stmt.Append("           KetteiKenpoToukyu, ")
        stmt.Append("           KetteiKounenToukyu, ")
        stmt.Append("           KenpoToukyuSa, ")
        stmt.Append("           KounenToukyuSa, ")
        stmt.Append("           SokyuShiharai, ")
        stmt.Append("           ShokoukyuKbn, ")
        stmt.Append("           ShokoukyuSa, ")
        stmt.Append("           ShokoukyuYm, ")
        stmt.Append("           Riyu, ")
        stmt.Append("           KoteikyuHendouKbn, ")
        stmt.Append("           KoteikyuHendouKbnChangeKbn, ")
        ' LastUpdateUserID and LastUpdateTime are written from the dataset row, so a caller
        ' wanting fresh audit values must set them in the row before calling.
        stmt.Append("           LastUpdateUserID, ")
        ' The closing parenthesis ends the column list, so a column added after LastUpdateTime
        ' needs a comma before it and the parenthesis moved.
        stmt.Append("           LastUpdateTime) ")
        ' The VALUES list follows directly after the column list; both are parts of one statement
        ' text.
        stmt.Append("     VALUES ")
        stmt.Append("           (@JimushoID, ")
        stmt.Append("           @NaibuID, ")
        stmt.Append("           @KanriID, ")
        stmt.Append("           @SanteiKaishiYm, ")
        stmt.Append("           @TekiyoKaishiYm, ")
        stmt.Append("           @ShainCode, ")
        stmt.Append("           @ShainName, ")
        stmt.Append("           @JigyoshoCode, ")
        stmt.Append("           @JigyoshoName, ")
        stmt.Append("           @BUKACODE, ")
        stmt.Append("           @BukaName, ")
        stmt.Append("           @KenpoCode, ")
        stmt.Append("           @Birthday, ")
        stmt.Append("           @SanteiKbn, ")
        stmt.Append("           @ShahoShubetsu, ")
        stmt.Append("           @HokenshaSanteiKbn, ")
        stmt.Append("           @KenpoToukyuKekka, ")
        stmt.Append("           @KounenToukyuKekka, ")
        stmt.Append("           @SaiSanteiTaishoKbn, ")
        stmt.Append("           @JyuzenKaiteiTsuki, ")
        stmt.Append("           @JyuzenKenpoHoushu, ")
        stmt.Append("           @JyuzenKounenHoushu, ")
        stmt.Append("           @JyuzenKenpoToukyu, ")
        stmt.Append("           @JyuzenKounenToukyu, ")
        stmt.Append("           @ShiharaiKisoTsuki1, ")
        stmt.Append("           @ShiharaiKisoTsuki2, ")
        stmt.Append("           @ShiharaiKisoTsuki3, ")
        stmt.Append("           @ShiharaiKisoNissu1, ")
        stmt.Append("           @ShiharaiKisoNissu1Kbn, ")
        stmt.Append("           @ShiharaiKisoNissu2, ")
        stmt.Append("           @ShiharaiKisoNissu2Kbn, ")
        stmt.Append("           @ShiharaiKisoNissu3, ")
        stmt.Append("           @ShiharaiKisoNissu3Kbn, ")
        stmt.Append("           @KinsenShiharai1, ")
        stmt.Append("           @KinsenShiharai1Kbn, ")
        stmt.Append("           @KinsenShiharai2, ")
        stmt.Append("           @KinsenShiharai2Kbn, ")
        stmt.Append("           @KinsenShiharai3, ")
        stmt.Append("           @KinsenShiharai3Kbn, ")
        stmt.Append("           @GenbutsuShiharai1, ")
        stmt.Append("           @GenbutsuShiharai1Kbn, ")
        stmt.Append("           @GenbutsuShiharai2, ")
        stmt.Append("           @GenbutsuShiharai2Kbn, ")
        stmt.Append("           @GenbutsuShiharai3, ")
        stmt.Append("           @GenbutsuShiharai3Kbn, ")
        stmt.Append("           @ShiharaiGakuKei1, ")
        stmt.Append("           @ShiharaiGakuKei2, ")
        stmt.Append("           @ShiharaiGakuKei3, ")
        stmt.Append("           @ShikyuGoukei, ")
        stmt.Append("           @ShikyuHeikin, ")
        stmt.Append("           @ShuseiHeikin, ")
        stmt.Append("           @KetteiKenpoHoushu, ")
        stmt.Append("           @KetteiKounenHoushu, ")
        stmt.Append("           @KetteiKenpoToukyu, ")
        stmt.Append("           @KetteiKounenToukyu, ")
        stmt.Append("           @KenpoToukyuSa, ")
        stmt.Append("           @KounenToukyuSa, ")
        stmt.Append("           @SokyuShiharai, ")
        stmt.Append("           @ShokoukyuKbn, ")
        stmt.Append("           @ShokoukyuSa, ")
        stmt.Append("           @ShokoukyuYm, ")
        stmt.Append("           @Riyu, ")
        stmt.Append("           @KoteikyuHendouKbn, ")
        stmt.Append("           @KoteikyuHendouKbnChangeKbn, ")
        stmt.Append("           @LastUpdateUserID, ")
        ' The closing parenthesis ends the statement; nothing follows, so there is no trailing
        ' separator to keep.
        stmt.Append("           @LastUpdateTime) ")
        ' The statement text is built once and reused unchanged for every row in the loop below.
        Dim sql As String = stmt.ToString
        ' パラメータ設定
        cmnPrm.Add("@JimushoID")
        ' Parameters are registered by name only here; their values are set inside the loop, so
        ' one collection serves all rows and each pass overwrites the values left by the previous
        ' row.
        cmnPrm.Add("@NaibuID")
        cmnPrm.Add("@KanriID")
        cmnPrm.Add("@SanteiKaishiYm")
        cmnPrm.Add("@TekiyoKaishiYm")
        cmnPrm.Add("@ShainCode")
        cmnPrm.Add("@ShainName")
        cmnPrm.Add("@JigyoshoCode")
        cmnPrm.Add("@JigyoshoName")
        cmnPrm.Add("@BUKACODE")
        cmnPrm.Add("@BukaName")
        cmnPrm.Add("@KenpoCode")
        cmnPrm.Add("@Birthday")
        cmnPrm.Add("@SanteiKbn")
        cmnPrm.Add("@ShahoShubetsu")
        cmnPrm.Add("@HokenshaSanteiKbn")
        cmnPrm.Add("@KenpoToukyuKekka")
        cmnPrm.Add("@KounenToukyuKekka")
        cmnPrm.Add("@SaiSanteiTaishoKbn")
        cmnPrm.Add("@JyuzenKaiteiTsuki")
        cmnPrm.Add("@JyuzenKenpoHoushu")
        cmnPrm.Add("@JyuzenKounenHoushu")
        cmnPrm.Add("@JyuzenKenpoToukyu")
        cmnPrm.Add("@JyuzenKounenToukyu")
        cmnPrm.Add("@ShiharaiKisoTsuki1")
        cmnPrm.Add("@ShiharaiKisoTsuki2")
        cmnPrm.Add("@ShiharaiKisoTsuki3")
        cmnPrm.Add("@ShiharaiKisoNissu1")
        cmnPrm.Add("@ShiharaiKisoNissu1Kbn")
        cmnPrm.Add("@ShiharaiKisoNissu2")
        cmnPrm.Add("@ShiharaiKisoNissu2Kbn")
        cmnPrm.Add("@ShiharaiKisoNissu3")
        cmnPrm.Add("@ShiharaiKisoNissu3Kbn")
        cmnPrm.Add("@KinsenShiharai1")
        cmnPrm.Add("@KinsenShiharai1Kbn")
        cmnPrm.Add("@KinsenShiharai2")
        cmnPrm.Add("@KinsenShiharai2Kbn")
        cmnPrm.Add("@KinsenShiharai3")
        cmnPrm.Add("@KinsenShiharai3Kbn")
        cmnPrm.Add("@GenbutsuShiharai1")
        cmnPrm.Add("@GenbutsuShiharai1Kbn")
        cmnPrm.Add("@GenbutsuShiharai2")
        cmnPrm.Add("@GenbutsuShiharai2Kbn")
        cmnPrm.Add("@GenbutsuShiharai3")
        cmnPrm.Add("@GenbutsuShiharai3Kbn")
        cmnPrm.Add("@ShiharaiGakuKei1")
        cmnPrm.Add("@ShiharaiGakuKei2")
        cmnPrm.Add("@ShiharaiGakuKei3")
        cmnPrm.Add("@ShikyuGoukei")
        cmnPrm.Add("@ShikyuHeikin")
        cmnPrm.Add("@ShuseiHeikin")
        cmnPrm.Add("@KetteiKenpoHoushu")
        cmnPrm.Add("@KetteiKounenHoushu")
        cmnPrm.Add("@KetteiKenpoToukyu")
        cmnPrm.Add("@KetteiKounenToukyu")
        cmnPrm.Add("@KenpoToukyuSa")
        cmnPrm.Add("@KounenToukyuSa")
        cmnPrm.Add("@SokyuShiharai")
        cmnPrm.Add("@ShokoukyuKbn")
        cmnPrm.Add("@ShokoukyuSa")
        cmnPrm.Add("@ShokoukyuYm")
        cmnPrm.Add("@Riyu")
        cmnPrm.Add("@KoteikyuHendouKbn")
        cmnPrm.Add("@KoteikyuHendouKbnChangeKbn")
        cmnPrm.Add("@LastUpdateUserID")
        ' All 66 parameter names here match the 66 placeholders in the VALUES list one for one.
        cmnPrm.Add("@LastUpdateTime")
        '件数初期化
        Dim rtnCnt As Integer = 0
        '========================================
        ' データセットのデータループ
        '----------------------------------------
        For Each dtr As DataRow In ds.Tables("T_NkyShahoSantei").Rows
            ' パラメータ再設定
            cmnPrm("@JimushoID").Value = dtr.Item("JimushoID")
            ' DataRow.Item by name throws ArgumentException if the table lacks that column, so the
            ' passed table must carry every column listed; DBNull values are passed through
            ' unchanged.
            cmnPrm("@NaibuID").Value = dtr.Item("NaibuID")
            cmnPrm("@KanriID").Value = dtr.Item("KanriID")
            cmnPrm("@SanteiKaishiYm").Value = dtr.Item("SanteiKaishiYm")
            cmnPrm("@TekiyoKaishiYm").Value = dtr.Item("TekiyoKaishiYm")
            cmnPrm("@ShainCode").Value = dtr.Item("ShainCode")
            cmnPrm("@ShainName").Value = dtr.Item("ShainName")
            cmnPrm("@JigyoshoCode").Value = dtr.Item("JigyoshoCode")
            cmnPrm("@JigyoshoName").Value = dtr.Item("JigyoshoName")
            cmnPrm("@BUKACODE").Value = dtr.Item("BUKACODE")
            cmnPrm("@BukaName").Value = dtr.Item("BukaName")
            ' KenpoCode is stored as given; IntKenpoCode from SelectInfo has no column here, so
            ' rows read back from SelectInfo insert without it.
            cmnPrm("@KenpoCode").Value = dtr.Item("KenpoCode")
            cmnPrm("@Birthday").Value = dtr.Item("Birthday")
            cmnPrm("@SanteiKbn").Value = dtr.Item("SanteiKbn")
            cmnPrm("@ShahoShubetsu").Value = dtr.Item("ShahoShubetsu")
            cmnPrm("@HokenshaSanteiKbn").Value = dtr.Item("HokenshaSanteiKbn")
            cmnPrm("@KenpoToukyuKekka").Value = dtr.Item("KenpoToukyuKekka")
            cmnPrm("@KounenToukyuKekka").Value = dtr.Item("KounenToukyuKekka")
            cmnPrm("@SaiSanteiTaishoKbn").Value = dtr.Item("SaiSanteiTaishoKbn")
            cmnPrm("@JyuzenKaiteiTsuki").Value = dtr.Item("JyuzenKaiteiTsuki")
            cmnPrm("@JyuzenKenpoHoushu").Value = dtr.Item("JyuzenKenpoHoushu")
            cmnPrm("@JyuzenKounenHoushu").Value = dtr.Item("JyuzenKounenHoushu")
            cmnPrm("@JyuzenKenpoToukyu").Value = dtr.Item("JyuzenKenpoToukyu")
            cmnPrm("@JyuzenKounenToukyu").Value = dtr.Item("JyuzenKounenToukyu")
            ' The numbered sets 1 to 3 are copied one column at a time, matching the order of the
            ' parameter list.
            cmnPrm("@ShiharaiKisoTsuki1").Value = dtr.Item("ShiharaiKisoTsuki1")
            cmnPrm("@ShiharaiKisoTsuki2").Value = dtr.Item("ShiharaiKisoTsuki2")
            cmnPrm("@ShiharaiKisoTsuki3").Value = dtr.Item("ShiharaiKisoTsuki3")
            cmnPrm("@ShiharaiKisoNissu1").Value = dtr.Item("ShiharaiKisoNissu1")
            cmnPrm("@ShiharaiKisoNissu1Kbn").Value = dtr.Item("ShiharaiKisoNissu1Kbn")
            cmnPrm("@ShiharaiKisoNissu2").Value = dtr.Item("ShiharaiKisoNissu2")
            cmnPrm("@ShiharaiKisoNissu2Kbn").Value = dtr.Item("ShiharaiKisoNissu2Kbn")
            cmnPrm("@ShiharaiKisoNissu3").Value = dtr.Item("ShiharaiKisoNissu3")
            cmnPrm("@ShiharaiKisoNissu3Kbn").Value = dtr.Item("ShiharaiKisoNissu3Kbn")
            cmnPrm("@KinsenShiharai1").Value = dtr.Item("KinsenShiharai1")
            cmnPrm("@KinsenShiharai1Kbn").Value = dtr.Item("KinsenShiharai1Kbn")
            cmnPrm("@KinsenShiharai2").Value = dtr.Item("KinsenShiharai2")
            cmnPrm("@KinsenShiharai2Kbn").Value = dtr.Item("KinsenShiharai2Kbn")
            cmnPrm("@KinsenShiharai3").Value = dtr.Item("KinsenShiharai3")
            cmnPrm("@KinsenShiharai3Kbn").Value = dtr.Item("KinsenShiharai3Kbn")
            cmnPrm("@GenbutsuShiharai1").Value = dtr.Item("GenbutsuShiharai1")
            cmnPrm("@GenbutsuShiharai1Kbn").Value = dtr.Item("GenbutsuShiharai1Kbn")
            cmnPrm("@GenbutsuShiharai2").Value = dtr.Item("GenbutsuShiharai2")
            cmnPrm("@GenbutsuShiharai2Kbn").Value = dtr.Item("GenbutsuShiharai2Kbn")
            cmnPrm("@GenbutsuShiharai3").Value = dtr.Item("GenbutsuShiharai3")
            cmnPrm("@GenbutsuShiharai3Kbn").Value = dtr.Item("GenbutsuShiharai3Kbn")
            cmnPrm("@ShiharaiGakuKei1").Value = dtr.Item("ShiharaiGakuKei1")
            cmnPrm("@ShiharaiGakuKei2").Value = dtr.Item("ShiharaiGakuKei2")
            cmnPrm("@ShiharaiGakuKei3").Value = dtr.Item("ShiharaiGakuKei3")
            cmnPrm("@ShikyuGoukei").Value = dtr.Item("ShikyuGoukei")
            cmnPrm("@ShikyuHeikin").Value = dtr.Item("ShikyuHeikin")
            cmnPrm("@ShuseiHeikin").Value = dtr.Item("ShuseiHeikin")
            cmnPrm("@KetteiKenpoHoushu").Value = dtr.Item("KetteiKenpoHoushu")
            cmnPrm("@KetteiKounenHoushu").Value = dtr.Item("KetteiKounenHoushu")
            cmnPrm("@KetteiKenpoToukyu").Value = dtr.Item("KetteiKenpoToukyu")
            cmnPrm("@KetteiKounenToukyu").Value = dtr.Item("KetteiKounenToukyu")
            cmnPrm("@KenpoToukyuSa").Value = dtr.Item("KenpoToukyuSa")
            cmnPrm("@KounenToukyuSa").Value = dtr.Item("KounenToukyuSa")
            cmnPrm("@SokyuShiharai").Value = dtr.Item("SokyuShiharai")
            cmnPrm("@ShokoukyuKbn").Value = dtr.Item("ShokoukyuKbn")
            cmnPrm("@ShokoukyuSa").Value = dtr.Item("ShokoukyuSa")
            cmnPrm("@ShokoukyuYm").Value = dtr.Item("ShokoukyuYm")
            cmnPrm("@Riyu").Value = dtr.Item("Riyu")
            cmnPrm("@KoteikyuHendouKbn").Value = dtr.Item("KoteikyuHendouKbn")
            cmnPrm("@KoteikyuHendouKbnChangeKbn").Value = dtr.Item("KoteikyuHendouKbnChangeKbn")
            ' The audit columns are taken from the row, not from the UserID argument or the
            ' current time.
            cmnPrm("@LastUpdateUserID").Value = dtr.Item("LastUpdateUserID")
            ' Every parameter gets its value before the insert runs, so no row carries values left
            ' over from the one before.
            cmnPrm("@LastUpdateTime").Value = dtr.Item("LastUpdateTime")

            ' データ更新
            If con Is Nothing Then  ' トランザクション処理外
                ' Each row is one database call, and rtnCnt adds each returned count; for example,
                ' three rows each reporting 1 give 3. An empty table skips the loop and returns 0
                ' with no call, while a missing T_NkyShahoSantei table makes Tables return Nothing
                ' and the For Each throw.
                rtnCnt += ExecInsert(sql, cmnPrm, DataVersion)
            Else    ' トランザクション処理中
                ' Rows inserted before a failing row stay in the caller's transaction, so rolling
                ' back or committing the whole batch is the caller's choice.
                rtnCnt += ExecInsert(con, trans, sql, cmnPrm, DataVersion)
            End If

        Next
        ' returnで返す
        Return rtnCnt
    End Function

    ''' <summary>
    ''' データの削除
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">内部管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">Transaction</param>
    ''' <param name="DataVersion">データモデルバージョン(省略時は0(最新))</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        ' パラメータコレクト
        Dim cmnPrm As New ParameterCollection
        ' ステートメント作成
        Dim sql As String = ""
        ' The pieces are concatenated with String +=, and each ends with a space so the keywords
        ' do not run together.
        sql += "DELETE FROM T_NkyShahoSantei "
        ' With only JimushoID and NaibuID in the condition, this overload removes every row of the
        ' pair, whatever its KanriID.
        sql += "  WHERE JimushoID = @JimushoID "
        ' The same pair filter as SelectInfo, so this deletes exactly the rows SelectInfo would
        ' return.
        sql += "  AND NaibuID = @NaibuID "

        ' パラメータ設定
        cmnPrm.Add("@JimushoID")
        ' Names are registered first and values set below, following the same pattern as
        ' InsertInfo.
        cmnPrm.Add("@NaibuID")

        ' 件数を初期化
        Dim rtnNum As Integer = 0

        ' JimushoID is bound as given; the value is never placed in the SQL text.
        cmnPrm("@JimushoID").Value = JimushoID
        ' NaibuID is bound as an Integer, matching the type used in SelectInfo.
        cmnPrm("@NaibuID").Value = NaibuID

        ' データ更新
        If con Is Nothing Then  ' トランザクション処理外
            ' rtnNum starts at 0 and receives a single call's count, so the return value is
            ' exactly what ExecDelete reports.
            rtnNum += ExecDelete(sql, cmnPrm, DataVersion)
        Else    ' トランザクション処理中
            ' The delete joins the caller's transaction, so it can be rolled back together with
            ' inserts made on the same con and trans.
            rtnNum += ExecDelete(con, trans, sql, cmnPrm, DataVersion)
        End If

        ' The count covers all KanriID values of the pair removed by this one statement.
        Return rtnNum
    End Function
    ''' <summary>
    ''' 個人情報削除
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データモデルバージョン(省略時は0(最新))</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                        Optional ByVal con As SqlConnection = Nothing, _
                         Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo
        ' パラメータコレクト
        Dim cmnPrm As New ParameterCollection
        ' ステートメント作成
        Dim sql As String = ""
        ' This overload adds KanriID to the filter. Its third parameter is an Integer, while the
        ' other overload's third parameter is a SqlConnection, so a call passing an Integer third
        ' argument selects this one.
        sql += "DELETE FROM T_NkyShahoSantei "
        sql += "  WHERE JimushoID = @JimushoID "
        ' This piece ends without a trailing space, so any text appended after it must begin with
        ' one.
        sql += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        ' パラメータ設定
        cmnPrm.Add("@JimushoID")
        ' Three names are registered here, one more than in the other DeleteInfo overload.
        cmnPrm.Add("@NaibuID")
        ' The added KanriID parameter matches the extra condition in the WHERE clause.
        cmnPrm.Add("@KanriID")

        ' 件数を初期化
        Dim rtnNum As Integer = 0

        ' The values are bound in the same order as the names were added.
        cmnPrm("@JimushoID").Value = JimushoID
        ' NaibuID is bound as an Integer here too.
        cmnPrm("@NaibuID").Value = NaibuID
        ' KanriID narrows the delete to one KanriID within the pair; a KanriID with no rows
        ' deletes nothing.
        cmnPrm("@KanriID").Value = KanriID
        ' データ更新
        If con Is Nothing Then  ' トランザクション処理外
            ' Without a connection, this call takes the same DacBase path as the other delete.
            rtnNum += ExecDelete(sql, cmnPrm, DataVersion)
        Else    ' トランザクション処理中
            ' Inside a transaction, the caller's connection and transaction are passed through
            ' unchanged.
            rtnNum += ExecDelete(con, trans, sql, cmnPrm, DataVersion)
        End If

        ' The count covers only rows of the given KanriID; rows of the same pair with other
        ' KanriID values are left in place.
        Return rtnNum
    End Function
#End Region

End Class
