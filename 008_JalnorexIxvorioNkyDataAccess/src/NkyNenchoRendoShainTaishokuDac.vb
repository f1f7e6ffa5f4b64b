' Reads employee rows for one office and internal ID that are valid on a given business date, and
' returns each employee code with the NyushaYmd date split into year, month and day strings in a
' typed dataset. SelectInfo builds the SQL text and its parameter collection in step, adding each
' optional filter and its parameter only when the matching argument is non-empty. It then hands
' both to the base class's ExecSelect together with the GetDataSet delegate, which supplies the
' dataset to fill.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' 年調連携循環時社員退職情報処理クラス
''' </summary>
''' <remarks>年調連携循環時社員退職情報の処理を行うクラス</remarks>
<ClassVersionAttribute("1.0.34")> _
Public Class NkyNenchoRendoShainTaishokuDac
	Inherits DacBase
	''' <summary>
	''' 年調連携循環時社員退職情報を取得する。
	''' </summary>
	''' <param name="JimushoID">事務所ID</param>
	''' <param name="NaibuID">内部ID</param>
	''' <param name="GyomuDate">システム設定日</param>
       ''' <param name="IkoShain">社員選択 移行</param>
       ''' <param name="ShainFrom">社員from</param>
       ''' <param name="ShainTo">社員to</param>
       ''' <param name="BukaFrom">部課from</param>
       ''' <param name="BukaTo">部課to</param>
	''' <param name="con">データベースコネクション</param>
	''' <param name="trans">トランザクション</param>
	''' <param name="DataVersion">データバージョン</param>
	''' <returns>データセット</returns>
       Public Function SelectInfo(ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   ByVal GyomuDate As String, _
                                   ByVal IkoShain As String, _
                                   ByVal ShainFrom As String, _
                                   ByVal ShainTo As String, _
                                   ByVal BukaFrom As String, _
                                   ByVal BukaTo As String, _
                                   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Int32 = 0) As System.Data.DataSet

		Dim ds As New System.Data.DataSet

		Dim Params As New ParameterCollection
		Dim Sql As New System.Text.StringBuilder

		Sql.Append("select  ")
           Sql.Append("     s.ShainCode as ShainCode,  ")
           ' Style 112 renders the date as yyyymmdd, so characters 1-4, 5-6 and 7-8 give the year,
           ' month and day strings; a null NyushaYmd yields null in all three columns.
           Sql.Append("     substring(convert(varchar,s.NyushaYmd, 112),1,4) as TaiShushokuYear,  ")
           Sql.Append("     substring(convert(varchar,s.NyushaYmd, 112),5,2) as TaiShushokuMonth,  ")
           Sql.Append("     substring(convert(varchar,s.NyushaYmd, 112),7,2) as TaiShushokuDay  ")
		Sql.Append("from  ")
           Sql.Append("		M_NkyShainInfo s ")
		Sql.Append("where  ")
           Sql.Append("     s.JimushoID = @JimushoID and  ")
           Sql.Append("     s.NaibuID = @NaibuID and  ")
           ' Both ends are inclusive, so a row is picked when StartYmd <= @GyomuDate <= EndYmd,
           ' meaning it is valid on the business date.
           Sql.Append("	    (@GyomuDate between s.StartYmd and s.EndYmd)  ")

           ' Any value other than "1", "2" or "3", including "0", adds no status condition, so
           ' every employee valid in the period is returned.
           Select Case IkoShain
               Case "0" '全員
               Case "1" '未退職者のみ
                   Sql.Append("   and s.ShainStatus not in(3)  ")
               Case "2" '退職者のみ
                   Sql.Append("   and s.ShainStatus = 3  ")
               Case "3" '年調連携台帳退職者チェックなし
                   Sql.Append("   and s.NenchoRendoTaishoKbn = 1  ")
           End Select
           ' Each bound is inclusive and is skipped when its argument is an empty string; for
           ' example, an empty ShainFrom with ShainTo "0100" returns every code up to and
           ' including "0100".
           If Not String.Empty.Equals(ShainFrom) Then
               Sql.Append("   and @ShainFrom <= s.ShainCode  ")
           End If
           If Not String.Empty.Equals(ShainTo) Then
               Sql.Append("   and s.ShainCode <= @ShainTo  ")
           End If
           If Not String.Empty.Equals(BukaFrom) Then
               Sql.Append("   and @BukaFrom <= s.BukaCode  ")
           End If
           If Not String.Empty.Equals(BukaTo) Then
               Sql.Append("   and s.BukaCode <= @BukaTo  ")
           End If

           Dim strSql As String = Sql.ToString

		Params.Add("@JimushoID", JimushoID)
		Params.Add("@NaibuID", NaibuID)
		Params.Add("@GyomuDate", GyomuDate)
           Params.Add("@IkoShain", IkoShain)
           ' Parameters are added under exactly the same conditions as the SQL fragments above, so
           ' each placeholder in the text has one value; changing one side without the other
           ' breaks the query.
           If Not String.Empty.Equals(ShainFrom) Then
               Params.Add("@ShainFrom", ShainFrom)
           End If
           If Not String.Empty.Equals(ShainTo) Then
               Params.Add("@ShainTo", ShainTo)
           End If
           If Not String.Empty.Equals(BukaFrom) Then
               Params.Add("@BukaFrom", BukaFrom)
           End If
           If Not String.Empty.Equals(BukaTo) Then
               Params.Add("@BukaTo", BukaTo)
           End If

		'--- Select処理実行 -------------------------------
		If con Is Nothing Then
               ' Without a caller connection the base class's own overload runs the query; with
               ' one, it runs on con inside trans, so callers can include the read in a wider
               ' transaction.
               ds = ExecSelect(strSql, Params, New GetDataSet(AddressOf GetDataSet), DataVersion)
		Else
               ds = ExecSelect(con, trans, strSql, Params, New GetDataSet(AddressOf GetDataSet), DataVersion)
		End If

           Return ds

	End Function

	''' <summary>
	''' DataSet生成デリゲートメソッド
	''' </summary>
	''' <returns>DataSet</returns>
	Private Function GetDataSet() As DataSet

           Dim ds As New NKyRendoTaishokuInfoData
		' Makes string comparisons within this dataset's tables, such as Select filter
		' expressions, case-sensitive.
		ds.CaseSensitive = True

		Return ds

	End Function

End Class
