' Reads, inserts and deletes rows of M_NkyShainFuyoNinzu keyed by JimushoID and NaibuID through
' the INkyDac contract, leaving most SQL generation to DacBase. SelectInfo gets its SELECT text
' from GetSelectSQL using a typed NkyShainFuyoNinzuData and the criteria. InsertInfo takes both
' its INSERT text and its parameter names from DacBase, while DeleteInfo writes its own DELETE.
' Each method uses the helper overload that takes a connection only when one is passed.
Option Explicit On
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 15.給与賞与所得者毎扶養人数マスタクラス
''' </summary>
''' <remarks>
''' 給与賞与所得者毎扶養人数マスタのDACクラス。
''' </remarks>
<ClassVersion("11.3.0")> _
Public Class NkyShainFuyoNinzuDac
	Inherits DacBase
	Implements INkyDac

#Region "プロパティ"

	''' <summary>
	''' 対象データセットIDの設定
	''' </summary>
	''' <value>プロパティ定義はセットしたDataset名を返します。</value>
	''' <returns>NkyShainFuyoNinzuDataSet</returns>
	''' <remarks>このDacが扱うスキーマー定義された
	''' Datasetのインスタンス名を返します。
	''' <br/>
	''' <br/>例)
	''' <br/>Public Overrides Property TypeDataSetId() As String
	''' <br/>　Get
	''' <br/>　　Return "NkyShainFuyoNinzuDataSet"
	''' <br/>　End Get
	''' <br/>End Property
	''' </remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			' Matches the typed DataSet class NkyShainFuyoNinzuData that GetNkyShainFuyoNinzu and
			' SelectInfo instantiate.
			Return "NkyShainFuyoNinzuData"
		End Get
	End Property

#End Region

#Region "Public関数"

	''' <summary>
	''' <para>対象レコードの取得を行います</para> 
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">取得するデータのバージョン</param>
	''' <returns>DataSet</returns>
	''' <remarks>
	''' </remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
		Dim strSql As New StringBuilder
		Dim criteria As New ParameterCollection

		'パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)

		'SQL分生成
		strSql.Append(MyBase.GetSelectSQL(New NkyShainFuyoNinzuData, criteria, "M_NkyShainFuyoNinzu"))

		' 並び順
		strSql.Append("ORDER BY JimushoID, NaibuID")

		Dim sqlstr As String = strSql.ToString

		'データセットを設定
		If con Is Nothing Then
			' GetNkyShainFuyoNinzu supplies the DataSet that receives the rows; with a connection,
			' the next branch runs the same query on the caller's connection and transaction.
			Return ExecSelect(sqlstr, criteria, AddressOf GetNkyShainFuyoNinzu, DataVersion)
		Else
			Return ExecSelect(con, trans, sqlstr, criteria, AddressOf GetNkyShainFuyoNinzu, DataVersion)
		End If
	End Function

	''' <summary>
	''' <para>対象レコードの新規作成を行います</para> 
	''' </summary>
	''' <param name="ds">登録情報を保持するDataset</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">更新するデータのバージョン</param>
	''' <returns>新規追加件数</returns>
	''' <remarks>
	''' </remarks>
	Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo
		Dim sqlstr As String = ""
		Dim criteria As New ParameterCollection
		Dim alParamsCoulmn As ArrayList
		Dim suuji As Integer

		sqlstr = MyBase.GetInsertSQL(ds, "M_NkyShainFuyoNinzu")
		' The names are used as @-prefixed parameter names, as the comparisons and the Replace
		' below expect, for example "@NaibuID" for the column NaibuID.
		alParamsCoulmn = MyBase.GetColumnInfos(ds, False, "M_NkyShainFuyoNinzu")

		For Each strColumn As String In alParamsCoulmn
			'LastUpdateTimeはエクセルで設定する対象ではない
			If LCase(strColumn.ToUpper) <> LCase("@LastUpdateTime") Then
				criteria.Add(strColumn)
			End If
		Next

		suuji = 0

		' One INSERT runs per row, reusing the shared criteria; an empty table returns 0, and a
		' missing M_NkyShainFuyoNinzu table makes the loop throw.
		For Each dr As DataRow In ds.Tables("M_NkyShainFuyoNinzu").Rows
			For Each strColumn As String In alParamsCoulmn
				' LastUpdateUserID always takes the UserId argument instead of the row's value.
				If LCase(strColumn.ToUpper) = LCase("@LastUpdateUserID") Then
					criteria(strColumn).Value = UserId
				ElseIf LCase(strColumn.ToUpper) = LCase("@LastUpdateTime") Then
					'LastUpdateTimeはエクセルで設定する対象ではない
				Else
					' Every other column is read from the row after stripping "@", so "@NaibuID"
					' reads dr("NaibuID"); the row's table therefore needs a column for each name
					' that GetColumnInfos returned.
					criteria(strColumn).Value = dr(strColumn.Replace("@", ""))
				End If
			Next
			'データセットを設定
			If con Is Nothing Then
				' The counts returned by each insert are summed into suuji, so three single-row
				' inserts give 3.
				suuji += ExecInsert(sqlstr, criteria, DataVersion)
			Else
				suuji += ExecInsert(con, trans, sqlstr, criteria, DataVersion)
			End If
		Next

		Return suuji

	End Function

	''' <summary>
	''' <para>対象レコードの削除を行います</para> 
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">削除を行うデータのバージョン</param>
	''' <returns>削除件数</returns>
	''' <remarks>
	''' </remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
		Dim sqlstr As String = ""
		Dim criteria As New ParameterCollection

		'パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)

		sqlstr &= "DELETE FROM M_NkyShainFuyoNinzu "
		' Removes every row for the JimushoID and NaibuID pair across all KanriID values; a pair
		' with no rows deletes nothing.
		sqlstr &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

		'データセットを設定
		If con Is Nothing Then
			Return ExecDelete(sqlstr, criteria, DataVersion)
		Else
			Return ExecDelete(con, trans, sqlstr, criteria, DataVersion)
		End If
	End Function

#End Region

#Region "Private関数"

	''' <summary>
	''' Factory given to ExecSelect; each call returns a new typed NkyShainFuyoNinzuData in which
	''' string comparisons are case-sensitive.
	''' </summary>
	Private Function GetNkyShainFuyoNinzu() As DataSet
		Dim ds As New NkyShainFuyoNinzuData

		ds.CaseSensitive = True

		Return ds
	End Function

#End Region

End Class
