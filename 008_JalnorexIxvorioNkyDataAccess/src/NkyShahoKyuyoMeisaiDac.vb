' Reads pay-slip rows from T_NkyKyuyoMeisai for one office ID and internal ID, limited to rows
' with Kai = 1. It also limits them to three consecutive month numbers starting at the month part
' of a calculation start year-month. SelectKyuyoData works out the three month numbers, wrapping
' past December, binds them as parameters and runs the query through the inherited ExecSelect.
' GeDBTableInfo supplies the typed NkyKyuyoMeisaiData the rows are loaded into, and TypeDataSetId
' names that typed DataSet.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>社保用給与明細データテーブルDACクラス</summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShahoKyuyoMeisaiDac
    Inherits DacBase
    ''' <summary>
    ''' 社保用給与明細データを全件取得する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">社保用給与明細データの査定開始年月</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>取得結果データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectKyuyoData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal SanteiKaishiYm As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT  ")
        sql.Append(" 	JimushoID ")
        sql.Append("	    ,NaibuID ")
        sql.Append("	    ,Tsuki ")
        sql.Append(" 	,Kai ")
        sql.Append(" 	,KanriID ")
        sql.Append(" 	,ShainCode ")
        sql.Append(" 	,ShainName ")
        sql.Append(" 	,ShainNameFurigana ")
        sql.Append(" 	,KoyouKbnID ")
        sql.Append(" 	,KoyouKbnName ")
        sql.Append(" 	,BukaCode ")
        sql.Append(" 	,BukaName ")
        sql.Append(" 	,YakushokuID ")
        sql.Append(" 	,YakushokuName ")
        sql.Append(" 	,JigyoshoCode ")
        sql.Append(" 	,JigyoshoName ")
        sql.Append(" 	,Shikyubi ")
        sql.Append(" 	,Birthday ")
        sql.Append(" 	,HokenChoshuKbn ")
        sql.Append(" 	,ShiharaiKbn ")
        sql.Append(" 	,TotalShikyu ")
        sql.Append(" 	,KazeiTaisho ")
        sql.Append(" 	,HikazeiTaisho ")
        sql.Append(" 	,TsukinIkkatsuShikyu ")
        sql.Append(" 	,ChinginShukeiTaisho ")
        sql.Append(" 	,HoushuShukeiTaisho ")
        sql.Append(" 	,Fuyosu ")
        sql.Append(" 	,ShahoKei ")
        sql.Append(" 	,KojoGokei ")
        sql.Append(" 	,Chosei ")
        sql.Append(" 	,KojoSokei ")
        sql.Append(" 	,SashihikiShikyu ")
        sql.Append(" 	,NenTotalShikyu ")
        sql.Append(" 	,KinsenShiharai ")
        sql.Append(" 	,GenbutsuShiharai ")
        sql.Append(" 	,KoteikyuHendouKbn ")
        sql.Append(" 	,ShoteiRoudouJikan ")
        sql.Append(" 	,ShoteiRoudouNissu ")
        sql.Append(" 	,TsukiShoteiRoudouJikan ")
        sql.Append(" 	,TsukiShoteiRoudouNissu ")
        sql.Append(" 	,JikanTanka ")
        sql.Append(" 	,ZenZenWarimashiRitsu ")
        sql.Append(" 	,ZenWarimashiRitsu1 ")
        sql.Append(" 	,WarimashiRitsu ")
        sql.Append(" 	,JikanKbn ")
        sql.Append(" 	,FurikaeTanniKbn ")
        sql.Append(" 	,ZenYuukyuFurikaeZanJikan ")
        sql.Append(" 	,YuukyuFurikaeZanJikan ")
        sql.Append(" 	,Comment ")
        sql.Append(" 	,JidoTaishogaiFlg ")
        sql.Append(" 	,LockFlg ")
        sql.Append(" 	,RowVersion ")
        sql.Append(" 	,LastUpdateUserID ")
        sql.Append(" 	,LastUpdateTime ")
        sql.Append(" FROM T_NkyKyuyoMeisai")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Tsuki is compared with bare month numbers, so the year in SanteiKaishiYm plays no part
        ' in the filter.
        sql.Append("  AND (Tsuki = @SanteiKaishiStart1 OR Tsuki = @SanteiKaishiStart2 OR Tsuki = @SanteiKaishiStart3) ")
        sql.Append("  AND (Kai = 1) ")
        ' Rows are ordered by month number. When the window wraps, a start month of 11 returns
        ' rows for months 1, 11 and 12 in that order.
        sql.Append(" ORDER BY Tsuki")


        Dim sqlstr As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        '社保算定開始年月の取得
        Dim santeiMonth As Integer = CInt(SanteiKaishiYm.Substring(4))
        '社保算定開始年月の１ヶ月目
        Dim santeiKaishiStart1 As Integer = santeiMonth
        '社保算定開始年月の２ヶ月目
        Dim santeiKaishiStart2 As Integer
        ' The second month wraps back to 1 after 12; any other month just adds one, so 5 gives 6.
        If santeiMonth >= 12 Then
            santeiKaishiStart2 = santeiMonth - 11
        Else
            santeiKaishiStart2 = santeiMonth + 1
        End If
        '社保算定開始年月の３ヶ月目
        Dim santeiKaishiStart3 As Integer
        ' The third month wraps from 11 on: 11 gives 1 and 12 gives 2, while 5 gives 7. A start
        ' month of 11 therefore queries 11, 12 and 1.
        If santeiMonth >= 11 Then
            santeiKaishiStart3 = santeiMonth - 10
        Else
            santeiKaishiStart3 = santeiMonth + 2
        End If

        '社保算定開始年月を引数として送る
        prms.Add("@SanteiKaishiStart1", santeiKaishiStart1)
        prms.Add("@SanteiKaishiStart2", santeiKaishiStart2)
        prms.Add("@SanteiKaishiStart3", santeiKaishiStart3)

        ' When a connection is given, the query joins that connection and its transaction;
        ' otherwise the inherited overload without one runs it.
        If con Is Nothing Then
            Return ExecSelect(sqlstr, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlstr, prms, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 社保用給与明細データ用DataSetオブジェクトを返す
    ''' </summary>
    ''' <returns>社保用給与明細データ用DataSetオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet

        ' Each call gives ExecSelect a new typed NkyKyuyoMeisaiData to fill. CaseSensitive = True
        ' makes string comparisons inside this DataSet case-sensitive, such as those in Select
        ' filters and constraints.
        Dim dsNkyKyuyoMeisai As New NkyKyuyoMeisaiData
        dsNkyKyuyoMeisai.CaseSensitive = True

        Return dsNkyKyuyoMeisai

    End Function

    ''' <summary>
    ''' 型付きデータセットのテーブル種別を返す
    ''' </summary>
    ''' <value>型付きデータセットのテーブル種別</value>
    ''' <returns>型付きデータセットのテーブル種別</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String
        Get
            ' The text matches the class name of the typed DataSet that GeDBTableInfo creates.
            Return "NkyKyuyoMeisaiData"
        End Get
    End Property

End Class
