' Reads and maintains municipality rows for one office and internal ID that are valid on a
' business date. SelectInfo fills a typed dataset through the GetDataSet delegate, then strips the
' words 役所 and 役場 from each fetched name; only the in-memory rows change. UpdateInfo walks a
' caller's table row by row and skips rows whose ShichosonCode does not parse as an integer. For
' each remaining row it updates the matching valid row, and when none matched it inserts a new row
' with the next ShichosonID and an open-ended validity period. Passing con and trans runs every
' statement on that connection within the caller's transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' 年調連携循環時市町村処理クラス
''' </summary>
''' <remarks>年調連携循環時市町村情報の処理を行うクラス</remarks>
<ClassVersionAttribute("1.0.34")> _
Public Class NkyNenchoRendoShichosonDac
	Inherits DacBase
       ''' <summary>
       ''' 年調連携循環時市町村情報を取得する。
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="GyomuDate">システム設定日</param>
       ''' <param name="con">データベースコネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>データセット</returns>
       Public Function SelectInfo(ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   ByVal GyomuDate As String, _
                                   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Int32 = 0) As System.Data.DataSet

           Dim ds As New System.Data.DataSet
           Dim NKyRendoShichosonRow As NKyRendoShichosonData.C_NKyRendoShichosonRow


           Dim Params As New ParameterCollection
           Dim Sql As New System.Text.StringBuilder

           Sql.Append("select  ")
           Sql.Append("     ShichosonCode,  ")
           Sql.Append("     ShichosonName   ")
           Sql.Append("from  ")
           Sql.Append("		M_NkyShichoson  ")
           Sql.Append("where  ")
           Sql.Append("     JimushoID = @JimushoID and  ")
           Sql.Append("     NaibuID = @NaibuID and ")
           ' Both ends are inclusive, so rows whose StartYmd or EndYmd equals the business date
           ' are returned.
           Sql.Append("     @GyomuDate between StartYmd and EndYmd ")

           Dim strSql As String = Sql.ToString

           Params.Add("@JimushoID", JimushoID)
           Params.Add("@NaibuID", NaibuID)
           Params.Add("@GyomuDate", GyomuDate)

           '--- Select処理実行 -------------------------------
           If con Is Nothing Then
               ' Without a connection the base class's own overload runs the query; with one, it
               ' runs on con inside trans.
               ds = ExecSelect(strSql, Params, New GetDataSet(AddressOf GetDataSet), DataVersion)
           Else
               ds = ExecSelect(con, trans, strSql, Params, New GetDataSet(AddressOf GetDataSet), DataVersion)
           End If

           '「役所」「役場」は除去する。
           For Each NKyRendoShichosonRow In CType(ds, NKyRendoShichosonData).C_NKyRendoShichoson
               ' Replace removes every occurrence, not only a trailing one, so a name like ○○市役所
               ' becomes ○○市, and TrimEnd then drops trailing whitespace. The cast above relies on
               ' ExecSelect returning the NKyRendoShichosonData that GetDataSet created.
               NKyRendoShichosonRow.ShichosonName = NKyRendoShichosonRow.ShichosonName.Replace("役所", "")
               NKyRendoShichosonRow.ShichosonName = NKyRendoShichosonRow.ShichosonName.Replace("役場", "")
               NKyRendoShichosonRow.ShichosonName = NKyRendoShichosonRow.ShichosonName.TrimEnd
           Next
           ' The shortened names are not written to the database here.
           Return ds

       End Function

	''' <summary>
	''' DataSet生成デリゲートメソッド
	''' </summary>
	''' <returns>DataSet</returns>
	Private Function GetDataSet() As DataSet

		Dim ds As New NKyRendoShichosonData
		' Makes string comparisons within this dataset's tables, such as Select filter
		' expressions, case-sensitive.
		ds.CaseSensitive = True

		Return ds

       End Function

       ''' <summary>
       ''' 年調連携循環時市町村情報を更新する。
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="GyomuDate">システム設定日</param>
       ''' <param name="UserID">ユーザーID</param>
       ''' <param name="dt">変更内容のテーブル</param>
       ''' <param name="con">データベースコネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">データバージョン</param>
       ''' <returns>更新件数</returns>
       Public Function UpdateInfo(ByVal JimushoID As String, _
                                  ByVal NaibuID As Integer, _
                                  ByVal GyomuDate As String, _
                                  ByVal UserID As String, _
                                  ByVal dt As DataTable, _
                                  Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                  Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Int32 = 0) As Int32

           ' UpdateKensu holds the count from the latest statement for one row; Kensu totals those
           ' counts and is what the caller receives.
           Dim UpdateKensu As Integer = 0
           Dim Kensu As Integer = 0
           Dim Sql As System.Text.StringBuilder
           Dim strSql As String
           Dim Params As ParameterCollection

           Try

               For i As Int32 = 0 To dt.Rows.Count - 1

                   ' Each row gets a fresh parameter collection and SQL builder, so no parameter
                   ' from the previous row carries over.
                   Params = New ParameterCollection
                   Sql = New System.Text.StringBuilder
                   strSql = Nothing

                   ' Rows whose code is not an integer string, such as "A01", are skipped entirely
                   ' and add nothing to the count.
                   If IsInteger(CType(dt.Rows(i)("ShichosonCode"), String)) = True Then
                       '更新系SQL
                       Sql.Append("update M_NkyShichoson  ")
                       Sql.Append("set  ")
                       Sql.Append("   ShichosonName = @ShichosonName,  ")
                       Sql.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                       Sql.Append("   LastUpdateTime = getdate()  ")
                       Sql.Append("from M_NkyShichoson  ")
                       Sql.Append("where  ")
                       Sql.Append("   JimushoID = @JimushoID  ")
                       Sql.Append("   and NaibuID = @NaibuID  ")
                       ' Only the row valid on the business date is updated; rows for the same
                       ' code in other periods are left untouched.
                       Sql.Append("   and @GyomuDate between StartYmd and EndYmd  ")
                       Sql.Append("   and ShichosonCode = @ShichosonCode  ")
                       strSql = Sql.ToString()
                       Params.Add("@JimushoID", JimushoID)
                       Params.Add("@NaibuID", NaibuID)
                       Params.Add("@GyomuDate", GyomuDate)
                       ' The code and name come straight from the row. The same collection is
                       ' reused by the insert below, which uses every parameter here except
                       ' @GyomuDate.
                       Params.Add("@ShichosonCode", dt.Rows(i)("ShichosonCode"))
                       Params.Add("@ShichosonName", dt.Rows(i)("ShichosonName"))
                       Params.Add("@LastUpdateUserID", UserID)
                       If con Is Nothing Then
                           '--- Update処理実行 -------------------------------
                           UpdateKensu = ExecUpdate(strSql, Params, DataVersion)
                       Else
                           '--- Update処理実行 -------------------------------
                           UpdateKensu = ExecUpdate(con, trans, strSql, Params, DataVersion)
                       End If

                       ' Zero affected rows means no row with this code is valid on the business
                       ' date, so a new row is inserted instead.
                       If UpdateKensu = 0 Then

                           '更新データが無ければ新規追加
                           Sql = New System.Text.StringBuilder
                           strSql = Nothing

                           Sql.Append("insert into M_NkyShichoson (")
                           Sql.Append("JimushoID,")
                           Sql.Append("NaibuID,")
                           Sql.Append("ShichosonID,")
                           Sql.Append("StartYmd,")
                           Sql.Append("EndYmd,")
                           Sql.Append("ShichosonCode,")
                           Sql.Append("ShichosonName,")
                           Sql.Append("LastUpdateUserID,")
                           Sql.Append("LastUpdateTime) ")
                           Sql.Append("select ")
                           Sql.Append("@JimushoID,")
                           Sql.Append("@NaibuID,")
                           ' The new ID is one more than the largest ShichosonID for this office
                           ' and internal ID; with IDs 1 to 7 present, the new row gets 8. When
                           ' none exist, max returns null and IsNull yields 1.
                           Sql.Append("IsNull(max(ShichosonID)+1,1),")
                           ' The fixed bounds '00000000' and '99999999' make the new row satisfy
                           ' the between checks above for any eight-digit business date.
                           Sql.Append("'00000000',")
                           Sql.Append("'99999999',")
                           Sql.Append("@ShichosonCode,")
                           Sql.Append("@ShichosonName,")
                           Sql.Append("@LastUpdateUserID,")
                           Sql.Append("getdate() ")
                           ' Because of the aggregate, this select yields one row even when the
                           ' office has no rows yet, so each insert adds one row.
                           Sql.Append("from M_NkyShichoson ")
                           Sql.Append("where  ")
                           Sql.Append("   JimushoID=@JimushoID")
                           Sql.Append("   and NaibuID=@NaibuID")
                           strSql = Sql.ToString()

                           If con Is Nothing Then
                               '--- Insert処理実行 -------------------------------
                               UpdateKensu = ExecInsert(strSql, Params, DataVersion)
                           Else
                               '--- Insert処理実行 -------------------------------
                               UpdateKensu = ExecInsert(con, trans, strSql, Params, DataVersion)
                           End If

                       End If
                       ' For example, three rows where one code is non-numeric, one updates an
                       ' existing row and one is inserted give a total of 2.
                       Kensu = Kensu + UpdateKensu

                   End If

               Next

               Return Kensu

           Finally
               ' This runs on both return and exception. An exception from any statement still
               ' propagates, and statements already run for earlier rows are not undone here.
               strSql = Nothing
               Sql = Nothing
               Params = Nothing
           End Try

       End Function

       ''' <summary>
       ''' 整数に変換可能であることをチェックする。
       ''' </summary>
       ''' <param name="str">文字列</param>
       ''' <returns>整数に変換可能ならTrue</returns>
       Private Function IsInteger(ByVal str As String) As Boolean
           Dim ret As Integer
           Try
               ' Integer.Parse accepts an optional sign and surrounding whitespace, so " 12" and
               ' "-5" pass. "1.5", "", Nothing and values beyond the Int32 range throw, and those
               ' cases return False.
               ret = Integer.Parse(str)
               Return True
           Catch ex As Exception
               Return False
           End Try
       End Function

End Class
