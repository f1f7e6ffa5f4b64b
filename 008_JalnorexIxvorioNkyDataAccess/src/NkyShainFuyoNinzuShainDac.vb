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
Public Class NkyShainFuyoNinzuShainDac
	Inherits DacBase
	Implements INkyShainDac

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
	Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId
		Get
			' Same typed DataSet class name as NkyShainFuyoNinzuDac, so both DACs return the
			' same typed DataSet class.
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
	''' <param name="KanriID">社員info入力番号</param>
	''' <param name="con">SqlConnectionオブジェクト</param>
	''' <param name="trans">SqlTransactionオブジェクト</param>
	''' <param name="DataVersion">取得するデータのバージョン</param>
	''' <returns>DataSet</returns>
	''' <remarks>
	''' </remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements Jalnorex.Ixvorio.Nky.DataAccess.INkyShainDac.SelectInfo
		' KanriID is among the criteria passed to GetSelectSQL, so the result covers only that
		' one KanriID of the employee.
		Dim strSql As New StringBuilder
		Dim criteria As New ParameterCollection

		'パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)
		criteria.Add("@KanriID", KanriID)

		'SQL分生成
		strSql.Append(MyBase.GetSelectSQL(New NkyShainFuyoNinzuData, criteria, "M_NkyShainFuyoNinzu"))

		' No ORDER BY is appended here, unlike NkyShainFuyoNinzuDac.SelectInfo, so this code
		' does not fix the row order.
		Dim sqlstr As String = strSql.ToString

		'データセットを設定
		If con Is Nothing Then
			Return ExecSelect(sqlstr, criteria, AddressOf GetNkyShainFuyoNinzu, DataVersion)
		Else
			Return ExecSelect(con, trans, sqlstr, criteria, AddressOf GetNkyShainFuyoNinzu, DataVersion)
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
       ''' <param name="userId">ログインユーザーID</param>
	''' <returns>新規追加件数</returns>
	''' <remarks>
	''' </remarks>
       Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyShainDac.InsertInfo
		
		' The audit columns are stamped onto the caller's rows before the insert and stay
		' changed if it fails. The time is the application's local clock.
		For Each dr As DataRow In ds.Tables("M_NkyShainFuyoNinzu").Rows
			dr("LastUpdateUserID") = userId
			dr("LastUpdateTime") = System.DateTime.Now
		Next

		If con Is Nothing Then
			' The statements are built by the base ExecInsert overload that takes the DataSet
			' and the table name.
			Return MyBase.ExecInsert(ds, "M_NkyShainFuyoNinzu", "M_NkyShainFuyoNinzu", dataVersion)
		Else
			Return MyBase.ExecInsert(ds, "M_NkyShainFuyoNinzu", "M_NkyShainFuyoNinzu", con, trans, dataVersion)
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
		'SQL文作成
		Dim sqlstr As String = ""
		' Deletes only the rows for this KanriID. NkyShainFuyoNinzuDac.DeleteInfo removes
		' every KanriID of the employee.
		Dim criteria As New ParameterCollection
		'パラメータ設定
		criteria.Add("@JimushoID", JimushoID)
		criteria.Add("@NaibuID", NaibuID)
		criteria.Add("@KanriID", KanriID)
		sqlstr &= "DELETE FROM M_NkyShainFuyoNinzu "
		sqlstr &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"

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
	''' CaseSensitive makes string comparisons inside the returned DataSet distinguish letter
	''' case.
	''' </summary>
	Private Function GetNkyShainFuyoNinzu() As DataSet
		Dim ds As New NkyShainFuyoNinzuData

		ds.CaseSensitive = True

		Return ds
	End Function

#End Region

End Class
