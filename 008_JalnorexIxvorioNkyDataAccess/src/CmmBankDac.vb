' Reads, inserts and deletes bank master rows in table M_CmmBank through the DacBase execution
' helpers. SelectInfo returns every row of the table as a case-sensitive CmmBankData dataset built
' by GetCmmBank. InsertInfo writes each row of the caller's M_CmmBank table using one reused
' parameter set, and DeleteInfo clears the whole table. Each method uses the caller's connection
' and transaction when a connection is given, and the connectionless DacBase overload otherwise.
' Neither JimushoID nor NaibuID narrows any statement here.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class CmmBankDac
    Inherits DacBase
    Implements INkyDac

#Region "DatasetId取得"
    ''' <summary>
    ''' DatasetId取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			' Same name as the CmmBankData type that GetCmmBank creates to receive SelectInfo
			' results.
			Return "CmmBankData"
		End Get
	End Property
#End Region

#Region "SelectInfoで呼ばれるGetDataSetのdelegate"
    ''' <summary>
    ''' スキーマ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Private Function GetCmmBank() As DataSet

        Dim Ds As New CmmBankData
		' Makes string comparisons inside the returned dataset, such as Select filters and unique
		' constraints, distinguish upper and lower case.
		Ds.CaseSensitive = True

        Return Ds

	End Function
#End Region

#Region "SELECT処理"
    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="JimushoID">JimushoID[in]</param>
    ''' <param name="NaibuID">内部ID[in]</param>
    ''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
    ''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

		'パラメータコレクション
		Dim ParamColl As New DacBase.ParameterCollection

		'SQL文
		Dim SQL As New StringBuilder

        '基本項目
        SQL.Append("SELECT  BankName ")
        SQL.Append(" , BankKyodoCode ")
        SQL.Append(" , RowVersion ")
        SQL.Append(" , LastUpdateUserID ")
        SQL.Append(" , LastUpdateTime ")
		' There is no WHERE clause, so every bank row is returned whatever JimushoID and NaibuID
		' are, and ParamColl stays empty.
		SQL.Append("  FROM   M_CmmBank ")

        Dim SQLString As String = SQL.ToString

        'SQL文実行
        If con Is Nothing Then
            ' trans is passed only on the branch that has a connection, so a transaction has no
            ' effect unless con is also supplied.
            Return ExecSelect(SQLString, ParamColl, AddressOf GetCmmBank, DataVersion)
        Else
            Return ExecSelect(con, trans, SQLString, ParamColl, AddressOf GetCmmBank, DataVersion)
        End If

    End Function
#End Region

#Region "INSERT処理"
    ''' <summary>
    ''' INSERT処理
    ''' </summary>
    ''' <param name="ds">ds[in]DataSet</param>
    ''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
    ''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
    ''' <param name="DataVersion"></param>
    ''' <param name="UserID">ユーザーID[in]</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

		'パラメータコレクション
		Dim ParamColl As New DacBase.ParameterCollection

		'SQL文
		Dim SQL As New StringBuilder

		'基本項目
        SQL.Append("INSERT INTO  M_CmmBank ")

        ' RowVersion is read by SelectInfo but not written here. LastUpdateTime comes from the
        ' server clock through GETDATE() rather than from the row.
        SQL.Append("     ( BankName , BankKyodoCode, LastUpdateUserID , LastUpdateTime ) ")
        SQL.Append("     VALUES ")
        SQL.Append("    (@BankName,@BankKyodoCode,@LastUpdateUserID,GETDATE()) ")

        Dim SQLString As String = SQL.ToString

        '項目設定
        ParamColl.Add("@BankName")
        ParamColl.Add("@BankKyodoCode")
        ' Parameters are declared once without values and refilled for each row below, so these
        ' names must match the @ placeholders in SQLString.
        ParamColl.Add("@LastUpdateUserID")

		'INSERT文実行
		Dim ret As Integer = 0
		' If ds has no M_CmmBank table, the indexer returns Nothing and .Rows throws. An empty
		' table skips the loop and returns 0.
		For Each row As DataRow In ds.Tables("M_CmmBank").Rows

            ParamColl("@BankName").Value = row("BankName")
            ParamColl("@BankKyodoCode").Value = row("BankKyodoCode")
			' Every inserted row gets the same UserID. With the default empty string, the column
			' is set to an empty string.
			ParamColl("@LastUpdateUserID").Value = UserID

			'SQL文実行
			If con Is Nothing Then
				' Results are summed across rows; for example, three rows each reporting 1 return
				' 3.
				ret += ExecInsert(SQLString, ParamColl, DataVersion)
			Else
				ret += ExecInsert(con, trans, SQLString, ParamColl, DataVersion)
			End If

		Next

		Return ret

	End Function
#End Region

#Region "DELETE処理"
	''' <summary>
	''' DELETE処理
	''' </summary>
	''' <param name="JimushoID">JimushoID[in]</param>
	''' <param name="NaibuID">内部ID[in]</param>
	''' <param name="con">SqlConnection[in]Option指定可能であればTransactionは使用できない</param>
	''' <param name="trans">SqlTransaction[in]TransactionをつかうときはOption指定不可</param>
	''' <param name="DataVersion"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

		'パラメータコレクション
		Dim ParamColl As New DacBase.ParameterCollection

		'SQL文
		Dim SQL As New StringBuilder

		'基本項目
        SQL.Append("DELETE FROM M_CmmBank ")

		' There is no WHERE clause, so every row of M_CmmBank is deleted regardless of JimushoID
		' and NaibuID.
		Dim SQLString As String = SQL.ToString

        'DELETE文実行
        Dim ret As Integer = 0
        If con Is Nothing Then
            ret += ExecDelete(SQLString, ParamColl, DataVersion)
        Else
            ret += ExecDelete(con, trans, SQLString, ParamColl, DataVersion)
        End If


        ' ret starts at 0 and receives exactly one ExecDelete result, so it equals that result.
        Return ret
    End Function
#End Region

End Class
