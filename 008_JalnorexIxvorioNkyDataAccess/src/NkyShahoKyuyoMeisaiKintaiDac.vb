' Reads the attendance and item rows of the monthly pay slip from T_NkyKyuyoMeisaiKintai for one
' office ID and internal ID, limited to rows with Kai = 1. Rows must also fall in three
' consecutive month numbers that begin at the month part of a calculation start year-month. It
' keeps only KoumokuKbn 1 or 6 with one of four fixed attribute codes. It binds the wrapped month
' numbers as parameters and loads the rows into a typed NkyKyuyoMeisaiKintaiData supplied by
' GeDBTableInfo.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>社保算定用　月別給与明細勤怠時間データテーブルDACクラス</summary>
''' <remarks></remarks>
<ClassVersion("1.0.47")> _
Public Class NkyShahoKyuyoMeisaiKintaiDac
    Inherits DacBase


    ''' <summary>
    ''' 社保算定用　月別給与明細勤怠時間データを全件取得する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">月別給与明細勤怠時間の査定開始年月</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>取得結果データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectKyuyoMeisaiKintaiData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal SanteiKaishiYm As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT  ")
        sql.Append(" 	JimushoID ")
        sql.Append("	    ,NaibuID ")
        sql.Append("	    ,Tsuki ")
        sql.Append(" 	,Kai ")
        sql.Append(" 	,KanriID ")
        sql.Append(" 	,KoyouKbnID ")
        sql.Append(" 	,KoumokuLayoutID ")
        sql.Append(" 	,KoumokuKbn ")
        sql.Append(" 	,KoumokuID ")
        sql.Append(" 	,KoumokuDisplayName ")
        sql.Append(" 	,KoumokuSetteichi ")
        sql.Append(" 	,KoumokuSetteichiKbn ")
        sql.Append(" 	,KoumokuZokuseiCode ")
        sql.Append(" 	,KintaiInputKbn ")
        sql.Append(" 	,KagenKbn ")
        sql.Append(" 	,TitlePrintKbn ")
        sql.Append(" 	,KoumokuKeisanShiki ")
        sql.Append(" 	,RowVersion ")
        sql.Append(" 	,LastUpdateUserID ")
        sql.Append(" 	,LastUpdateTime ")
        sql.Append(" FROM T_NkyKyuyoMeisaiKintai")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append("  AND (Tsuki = @SanteiKaishiStart1 OR Tsuki = @SanteiKaishiStart2 OR Tsuki = @SanteiKaishiStart3) ")
        sql.Append("  AND (Kai = 1) ")
        '社保＆その他４以外の命令書項目を取得
        sql.Append("  AND (KoumokuKbn = 1 OR KoumokuKbn = 6) ")
        ' KoumokuZokuseiCode is compared as text against the four quoted codes, leading zeros
        ' included.
        sql.Append("  AND (KoumokuZokuseiCode = '001' OR KoumokuZokuseiCode = '010' OR KoumokuZokuseiCode = '008' OR KoumokuZokuseiCode = '003') ")

        ' The query has no ORDER BY, so row order is whatever SQL Server returns.
        Dim sqlstr As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        '社保算定開始年月の取得
        Dim santeiMonth As Integer = CInt(SanteiKaishiYm.Substring(4))
        '社保算定開始年月の１ヶ月目
        Dim santeiKaishiStart1 As Integer = santeiMonth
        '社保算定開始年月の２ヶ月目
        Dim santeiKaishiStart2 As Integer
        ' santeiMonth is the text after the first four characters of SanteiKaishiYm, converted
        ' with CInt, which throws for fewer than five characters or a non-numeric tail. The second
        ' month wraps so that 12 gives 1, while 6 gives 7.
        If santeiMonth >= 12 Then
            santeiKaishiStart2 = santeiMonth - 11
        Else
            santeiKaishiStart2 = santeiMonth + 1
        End If
        '社保算定開始年月の３ヶ月目
        Dim santeiKaishiStart3 As Integer
        ' From 11 on, the third month wraps: 11 gives 1 and 12 gives 2, so a start month of 12
        ' queries months 12, 1 and 2.
        If santeiMonth >= 11 Then
            santeiKaishiStart3 = santeiMonth - 10
        Else
            santeiKaishiStart3 = santeiMonth + 2
        End If

        '社保算定開始年月を引数として送る
        prms.Add("@SanteiKaishiStart1", santeiKaishiStart1)
        prms.Add("@SanteiKaishiStart2", santeiKaishiStart2)
        prms.Add("@SanteiKaishiStart3", santeiKaishiStart3)

        ' The caller's connection and transaction are used when given; otherwise the overload
        ' without a connection runs the query.
        If con Is Nothing Then
            Return ExecSelect(sqlstr, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlstr, prms, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 社保用月別給与明細勤怠時間データ用DataSetオブジェクトを返す
    ''' </summary>
    ''' <returns>社保用月別給与明細勤怠時間データ用DataSetオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet

        ' Each call creates a new typed NkyKyuyoMeisaiKintaiData with case-sensitive string
        ' comparison for filters and constraints within the DataSet.
        Dim dsNkyKyuyoMeisaiKintai As New NkyKyuyoMeisaiKintaiData
        dsNkyKyuyoMeisaiKintai.CaseSensitive = True

        Return dsNkyKyuyoMeisaiKintai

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
            Return "NkyKyuyoMeisaiKintaiData"
        End Get
    End Property

End Class
