' Reads, inserts and deletes the M_NkyNofusho rows of one office and internal ID through the
' INkyDac interface, so callers can drive it together with other Dacs by the dataset ID it
' reports. The base class builds the select and delete SQL from the table name and the parameter
' collection, and the same collection is then passed when the statement runs. InsertInfo stamps
' the audit columns on every row before handing the table to the base class's insert.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Public Class NkyNofushoDac
       Inherits DacBase
       Implements INkyDac

       ''' <summary>
       ''' Callers pass this ID to FindDataset to locate the matching sub-dataset inside a combined
       ''' result dataset.
       ''' </summary>
       Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
           Get
               Return "NkyNofushoData"
           End Get
       End Property


       ''' <summary>
       ''' 納付書情報を取得する。
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="con">データベースコネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>データセット</returns>
	Public Function SelectInfo(ByVal JimushoID As String, _
                                  ByVal NaibuID As Int32, _
                                  Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                  Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Int32 = 0 _
                                  ) As System.Data.DataSet Implements INkyDac.SelectInfo

           Dim Params As New ParameterCollection
		Params.Add("@JimushoID", JimushoID)
           Params.Add("@NaibuID", NaibuID)

           Dim Sql As New System.Text.StringBuilder
           ' A fresh NkyNofushoData is passed alongside the JimushoID and NaibuID parameters and
           ' the table name to build the select text, so the SQL and its parameters come from the
           ' same collection.
           Sql.Append(GetSelectSQL(New NkyNofushoData, Params, "M_NkyNofusho"))

           Dim strSql As String = Sql.ToString()

           If con Is Nothing Then
               '--- Select処理実行 -------------------------------
               Return ExecSelect(strSql, Params, AddressOf GetNkyNofusho, DataVersion)
           Else
               '--- Select処理実行 -------------------------------
               Return ExecSelect(con, trans, strSql, Params, AddressOf GetNkyNofusho, DataVersion)
           End If

	End Function

	Private Function GetNkyNofusho() As DataSet

           Dim ds As New NkyNofushoData
		' Makes string comparisons within this dataset's tables, such as Select filter
		' expressions, case-sensitive.
		ds.CaseSensitive = True

		Return ds

	End Function

	''' <summary>
	'''   納付書情報を登録する
	''' </summary>
	''' <param name="ds">登録する情報(DataSet)</param>
       ''' <param name="con">データベースコネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">データバージョン</param>
	''' <returns>登録件数</returns>
	Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                                  Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                  Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Int32 = 0, _
                                  Optional ByVal UserId As String = "" _
                                  ) As Int32 Implements INkyDac.InsertInfo

           Dim dr As DataRow

           ' The dataset must contain a table named M_NkyNofusho; otherwise Tables returns Nothing
           ' and the loop throws. Each row gets the given user ID and the current local time,
           ' overwriting any values already there.
           For Each dr In ds.Tables("M_NkyNofusho").Rows
               dr("LastUpdateUserID") = UserId
               dr("LastUpdateTime") = Date.Now
           Next


           If con Is Nothing Then
               ' Returns the count reported by the base class insert; with con, the insert runs
               ' inside the caller's transaction.
               Return ExecInsert(ds, "M_NkyNofusho", "M_NkyNofusho", DataVersion)
           Else
               Return ExecInsert(ds, "M_NkyNofusho", "M_NkyNofusho", con, trans, DataVersion)
           End If

       End Function

       ''' <summary>
       ''' 納付書情報を物理削除する。
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="con">データベースコネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>更新数</returns>
	Public Function DeleteInfo(ByVal JimushoID As String, _
                                  ByVal NaibuID As Int32, _
                                  Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                  Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Int32 = 0 _
                                  ) As Int32 Implements INkyDac.DeleteInfo

		Dim Params As New ParameterCollection
		Params.Add("@JimushoID", JimushoID)
           Params.Add("@NaibuID", NaibuID)

           ' The statement text is built by the base class from the table name and this
           ' collection, and the same collection is passed when it runs.
           Dim strSql As String = GetDeleteSQL("M_NkyNofusho", Params)

           If con Is Nothing Then
               Return ExecDelete(strSql, Params, DataVersion)
           Else
               Return ExecDelete(con, trans, strSql, Params, DataVersion)
           End If

       End Function

   End Class
