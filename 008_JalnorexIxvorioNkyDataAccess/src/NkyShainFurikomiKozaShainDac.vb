' Reads, inserts and deletes rows of M_NkyShainFurikomiKoza for one JimushoID, NaibuID and KanriID
' combination through the INkyShainDac contract. The Integer SelectInfo writes its own SQL and
' loads the results into the typed DataSet created by GetNkyShainFurikomiKoza. InsertInfo stamps
' audit columns onto the caller's rows and leaves statement building to DacBase.ExecInsert. The
' Integer SelectInfo, InsertInfo and DeleteInfo hand the caller's connection and transaction to
' the helper when a connection is given, and otherwise use the helper overload without them.
Option Explicit On
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 3.給与賞与所得者情報 を取り扱うクラス
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyShainFurikomiKozaShainDac
	Inherits DacBase
	Implements INkyShainDac

#Region "定数定義"

#End Region

#Region "プロパティ"

	''' <summary>
	''' 対象データセットIDの設定
	''' </summary>
	''' <value>プロパティ定義はセットしたDataset名を返します。</value>
	''' <returns>NkyShainFurikomiKozaDataSet</returns>
	''' <remarks>このDacが扱うスキーマー定義された
	''' Datasetのインスタンス名を返します。
	''' <br/>
	''' <br/>例)
	''' <br/>Public Overrides Property TypeDataSetId() As String
	''' <br/>　Get
	''' <br/>　　Return "NkyShainFurikomiKozaDataSet"
	''' <br/>　End Get
	''' <br/>End Property
	''' </remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId
		Get
			' This name matches the typed DataSet class NkyShainFurikomiKozaData that
			' GetNkyShainFurikomiKoza creates; the same name is returned by
			' NkyShainFurikomiKozaDac.
			Return "NkyShainFurikomiKozaData"
		End Get
	End Property

#End Region

#Region "Public関数"

	''' <summary>
	''' <para>対象レコードの取得を行います</para> 
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">社員info入力番号</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">取得するデータのバージョン</param>
	''' <returns>DataSet</returns>
	''' <remarks>
	''' </remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements Jalnorex.Ixvorio.Nky.DataAccess.INkyShainDac.SelectInfo
		' Apart from the extra KanriID condition, the column list and ordering are the same as in
		' NkyShainFurikomiKozaDac.SelectInfo, so both return rows of the same shape.
		Dim criteria As New ParameterCollection
		Dim strSql As New StringBuilder

		'SQL分生成
		strSql.Append("SELECT JimushoID ")
		strSql.Append("      ,NaibuID ")
           strSql.Append("      ,KanriID ")
           strSql.Append("      ,KyuyoShoyoKbn ")
           strSql.Append("      ,FurikomiKozaID ")
		strSql.Append("      ,StartYmd ")
		strSql.Append("      ,EndYmd ")
		strSql.Append("      ,FurikomiBankID ")
		strSql.Append("      ,BankCode ")
		strSql.Append("      ,BankName ")
		strSql.Append("      ,BankNameKbn ")
		strSql.Append("      ,BankNameFurigana ")
		strSql.Append("      ,BankNameFuriganaKbn ")
		strSql.Append("      ,ShitenCode ")
		strSql.Append("      ,ShitenCodeKbn ")
		strSql.Append("      ,ShitenName ")
		strSql.Append("      ,ShitenNameKbn ")
		strSql.Append("      ,ShitenNameFurigana ")
		strSql.Append("      ,ShitenNameFuriganaKbn ")
		strSql.Append("      ,KozaShubetsu ")
		strSql.Append("      ,KozaCode ")
		strSql.Append("      ,KozaName ")
		strSql.Append("      ,KozaNameFurigana ")
		strSql.Append("      ,Furikomi ")
		strSql.Append("      ,RowVersion ")
		strSql.Append("      ,LastUpdateUserID ")
		strSql.Append("      ,LastUpdateTime ")
		strSql.Append("  FROM M_NkyShainFurikomiKoza ")
		' KanriID is part of the match here, so only the rows of that one KanriID come back, not
		' every KanriID of the JimushoID and NaibuID pair.
		strSql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (KanriID = @KanriID) ")
           ' Within the KanriID, rows are grouped by KyuyoShoyoKbn and then ordered by
           ' FurikomiKozaID.
           strSql.Append("  ORDER BY KyuyoShoyoKbn, FurikomiKozaID ")

		Dim sqlstr As String = strSql.ToString

		'パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)
		' KanriID is bound as an Integer to fill the @KanriID placeholder; all three names must
		' match the placeholders exactly.
		criteria.Add("@KanriID", KanriID)

		'データセットを設定
		If con Is Nothing Then
			' No connection was passed, so the helper overload without connection and transaction
			' runs; GetNkyShainFurikomiKoza supplies the DataSet to fill.
			Return ExecSelect(sqlstr, criteria, AddressOf GetNkyShainFurikomiKoza, DataVersion)
		Else
			' The caller's connection and transaction are passed through, so the read runs within
			' the caller's unit of work.
			Return ExecSelect(con, trans, sqlstr, criteria, AddressOf GetNkyShainFurikomiKoza, DataVersion)
		End If
	End Function

       ''' <summary>
       ''' <para>対象レコードの取得を行います</para> 
       ''' </summary>
       ''' <param name="jimushoID">事務所ID</param>
       ''' <param name="naibuID">内部ID</param>
       ''' <param name="kanriID">社員info入力番号</param>
       ''' <param name="con">SqlConnectionオブジェクト</param>
       ''' <param name="trans">SqlTransactionオブジェクト</param>
       ''' <param name="dataVersion">取得するデータのバージョン</param>
       ''' <returns>DataSet</returns>
       ''' <remarks>
       ''' </remarks>
       Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet Implements INkyShainDac.SelectInfo

       End Function

       ''' <summary>
	''' <para>対象レコードの新規作成を行います</para> 
	''' </summary>
	''' <param name="ds">登録情報を保持するDataset</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="dataVersion">更新するデータのバージョン</param>
       ''' <param name="userID">ログインユーザーID</param>
	''' <returns>新規追加件数</returns>
	''' <remarks>
	''' </remarks>
       Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyShainDac.InsertInfo
		
		' Writes audit values into the caller's own DataRows before inserting, so the caller's
		' DataSet is changed. A missing M_NkyShainFurikomiKoza table makes Tables(...) return
		' Nothing and the loop throw.
		For Each dr As DataRow In ds.Tables("M_NkyShainFurikomiKoza").Rows
			' Every row receives the userID argument, replacing any value it held; with the
			' default argument this is an empty string.
			dr("LastUpdateUserID") = userID
			' The timestamp comes from DateTime.Now on the application machine, unlike
			' NkyShainFurikomiKozaDac.InsertInfo, which uses GETDATE() on the database server.
			dr("LastUpdateTime") = System.DateTime.Now
		Next

		If con Is Nothing Then
			' DacBase.ExecInsert receives the DataSet together with a source and a target table
			' name, both M_NkyShainFurikomiKoza here, and builds the insert itself; its result is
			' returned unchanged.
			Return MyBase.ExecInsert(ds, "M_NkyShainFurikomiKoza", "M_NkyShainFurikomiKoza", dataVersion)
		Else
			' Same call with the caller's connection and transaction added, so the insert runs
			' within the caller's unit of work.
			Return MyBase.ExecInsert(ds, "M_NkyShainFurikomiKoza", "M_NkyShainFurikomiKoza", con, trans, dataVersion)
		End If

	End Function

	''' <summary>
	''' <para>対象レコードの削除を行います</para> 
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="KanriID">社員info入力番号</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">削除を行うデータのバージョン</param>
	''' <returns>削除件数</returns>
	''' <remarks>
	''' </remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements Jalnorex.Ixvorio.Nky.DataAccess.INkyShainDac.DeleteInfo
		' SQL文作成
		Dim sqlstr As String = ""
		Dim criteria As New ParameterCollection

		' パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)
		criteria.Add("@KanriID", KanriID)

		sqlstr &= "DELETE FROM M_NkyShainFurikomiKoza "
		' Deletes only the rows of this KanriID; rows with other KanriID values for the same
		' JimushoID and NaibuID remain.
		sqlstr &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (KanriID = @KanriID)"

		' データセットを設定
		If con Is Nothing Then
			Return ExecDelete(sqlstr, criteria, DataVersion)
		Else
			Return ExecDelete(con, trans, sqlstr, criteria, DataVersion)
		End If

	End Function

#End Region

#Region "Private関数"

	''' <summary>
	''' Factory given to ExecSelect by SelectInfo; each call returns a new typed
	''' NkyShainFurikomiKozaData.
	''' </summary>
	Private Function GetNkyShainFurikomiKoza() As DataSet
		Dim objDataSet As New NkyShainFurikomiKozaData

		' With CaseSensitive set, string comparisons inside the DataSet, such as Select filters,
		' distinguish upper and lower case.
		objDataSet.CaseSensitive = True

		Return objDataSet

	End Function

#End Region

End Class
