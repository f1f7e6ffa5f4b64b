' Reconciles the My Number IDs stored on employee, spouse and dependent rows with the number
' records returned by CmmMnbToSysBusinessLogic, which is created at run time from
' Number.BusinessLogic.dll. MNBReset loads those records, normalizes their names with StrConvert
' and splits them by DataKubun into an employee set (0), a spouse set (1) and a dependent set (2).
' It nulls stored IDs that no longer match by ID and normalized name, refills empty IDs by unique
' name match through HaigushaReset and FuyoshaReset, and rewrites each changed table.
' IsMNBCheckErr prepares the same data and uses HaigushaCheck and FuyoshaCheck to report whether
' stored IDs fail these checks. Both methods call UpdateCurrentNumber before reading any number
' records.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("11.3.0")> _
Public Class NkyMNBResetBusinessLogic
	Inherits BusinessLogicBase

#Region " メソッド "
       ''' <summary>
       ''' マイナンバーリセット処理を行う
       ''' </summary>
       ''' <returns>処理完了時、エラー発生時、正常終了扱い</returns>	
       ''' <param name="userContext"></param>
       ''' <remarks></remarks>
       Public Function MNBReset(ByVal userContext As UserContextData) As DataTable
           ' Works in two passes over every employee row of the current office and client. The
           ' first pass nulls IDs that do not match the number records, the second refills empty
           ' IDs by name, and each changed table is then replaced wholesale. Returns Nothing when
           ' there are no number records at all; otherwise returns the ErrList table of people
           ' whose name matched more than one record. The seven holders are created before Try so
           ' the Finally block can dispose them on every path.
           Dim numberDs As New DataSet
           Dim numberHaigushaDs As New DataSet
           Dim numberHaigushaJugyoinDs As New DataSet
           Dim numberFuyofuyoDs As New DataSet
           Dim nkyShainInfoData As New NkyShainInfoData
           Dim nkyHaigushaData As New NkyShainHaigushaData
           Dim nkyFuyoMeisaiData As New NkyShainFuyoshaData

           Try
               Dim fwkMyNumberSaibanLogic As New FwkMyNumberSaibanLogic
               ' Called before the number records are read; IsMNBCheckErr makes the same call at
               ' the same point.
               fwkMyNumberSaibanLogic.UpdateCurrentNumber(userContext)

               ' The business logic is created by assembly and class name through InstanceUtil and
               ' invoked by method name through ExcuteInstanceMethod. The name strings and the
               ' argument array must therefore match the target exactly, and the result must be a
               ' DataSet containing an M_CmmNumberInfo table.
               Dim cmmMnbToSysBusinessLogicInstance As Object = InstanceUtil.CreateInstance( _
                                                               "Number.BusinessLogic.dll", "CmmMnbToSysBusinessLogic")

               numberDs = DirectCast(InstanceUtil.ExcuteInstanceMethod(cmmMnbToSysBusinessLogicInstance, _
                   "SelectJyugyoinNumberInfo", New Object() {userContext}), DataSet)

               ' With no number records nothing is cleared or written, and the caller gets Nothing
               ' instead of an empty ErrList table.
               If numberDs.Tables("M_CmmNumberInfo").Rows.Count = 0 Then
                   Return Nothing
               End If
               ' Names in the number records are normalized in place once. Every later comparison
               ' and every Name = '...' filter then only needs to normalize the employee, spouse
               ' or dependent side.
               For Each row As DataRow In numberDs.Tables("M_CmmNumberInfo").Rows
                   row("Name") = StrConvert(NullReplace.NStr(row("Name")))
               Next

               ' Each flag is False when the merge left no M_CmmNumberInfo table in its DataSet,
               ' meaning no record of that DataKubun came back. Every later Select on that set is
               ' guarded by its flag.
               Dim isExistsHaigushaDsFlg As Boolean = True
               ' Select returns the matching rows, and Merge copies them into the empty DataSet
               ' under the same table name, M_CmmNumberInfo. Records for the employee set are
               ' later looked up by NumberID or by Name alone.
               numberHaigushaDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 0", String.Empty))
               If numberHaigushaDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   isExistsHaigushaDsFlg = False
               End If

               Dim isExistsHaigushaJugyoinDsFlg As Boolean = True
               ' DataKubun 1 records are looked up by a spouse's ID or name together with
               ' JugyoinNumberID, which ties them to one employee's ID.
               numberHaigushaJugyoinDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 1", String.Empty))
               If numberHaigushaJugyoinDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   isExistsHaigushaJugyoinDsFlg = False
               End If

               Dim isExistsFuyofuyoDsFlg As Boolean = True

               ' DataKubun 2 records are keyed the same way as the spouse set, but for dependents.
               numberFuyofuyoDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 2", String.Empty))
               If numberFuyofuyoDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   isExistsFuyofuyoDsFlg = False
               End If

               'データリテラシー対応(全件取得なので Where 句なし)
               Dim nkyShainInfoDac As New NkyShainInfoDac
               ' All employee, spouse and dependent rows for the office and client are loaded
               ' without further filtering. Both passes and the delete-then-insert save rely on
               ' working with the complete tables.
               nkyShainInfoData.Merge(New NkyShainInfoDac().SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
               Dim nkyHaigushaDac As New NkyShainHaigushaDac
               nkyHaigushaData.Merge(nkyHaigushaDac.SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

               'データリテラシー対応(全件取得なので Where 句なし)
               Dim nkyFuyoMeisaiDac As New NkyShainFuyoshaDac
               nkyFuyoMeisaiData.Merge(nkyFuyoMeisaiDac.SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

               ' First pass: an employee whose ShainMyNumberID is 0 has that ID and all of the
               ' employee's spouse and dependent IDs nulled.
               For Each shainRow As NkyShainInfoData.M_NkyShainInfoRow In nkyShainInfoData.M_NkyShainInfo
                   ''職員マイナンバーが未設定の場合、職員の配偶者・扶養配偶者のMyNumberIDをクリアする
                   If shainRow.ShainMyNumberID = 0 Then
                       ' MyNumberIDクリア
                       MyNumberAllClear(shainRow, nkyHaigushaData, nkyFuyoMeisaiData)
                       ' A cleared employee skips the matching below and is handled again only in
                       ' the second pass.
                       Continue For
                   End If

                   Dim numberRows() As DataRow
                   If isExistsHaigushaDsFlg Then
                       ' numberRows is assigned only when the employee set exists. The AndAlso
                       ' chain below tests the flag first, so the unassigned array is never read.
                       numberRows = numberHaigushaDs.Tables("M_CmmNumberInfo").Select("NumberID =" & shainRow.ShainMyNumberID)
                   End If
                   ' マイナンバー共通にマイナンバー情報が存在しない場合、MyNumberIDをNULLにする
                   '共通テーブルの"氏名"と"職員"のスペース除去＋全て全角＋大文字の状態で比較
                   If isExistsHaigushaDsFlg AndAlso _
                       0 < numberRows.Length AndAlso _
                       StrConvert(NullReplace.NStr(shainRow.ShainName)).Equals(numberRows(0)("Name")) Then

                       ' Only spouses that currently carry a positive ID are checked;
                       ' ISNULL(HaiMyNumberID,0) > 0 excludes both null and zero.
                       Dim haigushaRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow = _
                           DirectCast(nkyHaigushaData.M_NkyShainHaigusha.Select( _
                           String.Format("KanriID = {0} AND ISNULL(HaiMyNumberID,0) > 0", shainRow.KanriID)), NkyShainHaigushaData.M_NkyShainHaigushaRow())

                       If 0 < haigushaRows.Length Then
                           For i = 0 To haigushaRows.Length - 1
                               If isExistsHaigushaJugyoinDsFlg Then
                                   ' numberRows is reused from the employee lookup. When the
                                   ' spouse set is missing it is not reassigned, but Not
                                   ' isExistsHaigushaJugyoinDsFlg short-circuits the test below
                                   ' before the array is read.
                                   numberRows = numberHaigushaJugyoinDs.Tables("M_CmmNumberInfo").Select( _
                                                                   String.Format("JugyoinNumberID = {0} AND NumberID = {1}", _
                                                                                   shainRow.ShainMyNumberID, _
                                                                                   haigushaRows(i).HaiMyNumberID))
                               End If
                               '共通テーブルの"氏名"と"配偶者"のスペース除去＋全て全角＋大文字の状態で比較
                               If Not isExistsHaigushaJugyoinDsFlg OrElse 0 = numberRows.Length OrElse NullReplace.NStr(numberRows(0)("Name")) <> StrConvert(haigushaRows(i).HaiName) Then
                                   ' A spouse ID is nulled when the spouse set is missing, when no
                                   ' record pairs this employee's ID with the spouse's ID, or when
                                   ' that record's name differs from the normalized HaiName. For
                                   ' example, employee ID 10 with spouse ID 25 keeps the ID only
                                   ' if a DataKubun 1 record has JugyoinNumberID 10, NumberID 25
                                   ' and the same normalized name.
                                   haigushaRows(i).SetHaiMyNumberIDNull()
                               End If
                           Next
                       End If

                       ' Dependents follow the same rule as spouses, checked against the DataKubun
                       ' 2 set using FuyoMyNumberID and FuyoName.
                       Dim fuyoMeisaiRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = _
                           DirectCast(nkyFuyoMeisaiData.M_NkyShainFuyosha.Select( _
                           String.Format("KanriID = {0} AND ISNULL(FuyoMyNumberID,0) > 0", shainRow.KanriID), _
                           String.Empty), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())

                       If 0 < fuyoMeisaiRows.Length Then
                           For i = 0 To fuyoMeisaiRows.Length - 1
                               If isExistsFuyofuyoDsFlg Then
                                   numberRows = numberFuyofuyoDs.Tables("M_CmmNumberInfo").Select( _
                                                                   String.Format("JugyoinNumberID = {0} AND NumberID = {1}", _
                                                                                   shainRow.ShainMyNumberID, _
                                                                                   fuyoMeisaiRows(i).FuyoMyNumberID))
                               End If
                               '共通テーブルの"氏名"と"扶養者"のスペース除去＋全て全角＋大文字の状態で比較
                               If Not isExistsFuyofuyoDsFlg OrElse 0 = numberRows.Length OrElse _
                                   NullReplace.NStr(numberRows(0)("Name")) <> StrConvert(fuyoMeisaiRows(i).FuyoName) Then
                                   ' Only the dependent's ID is nulled here. The employee and the
                                   ' other dependents keep their IDs.
                                   fuyoMeisaiRows(i).SetFuyoMyNumberIDNull()
                               End If
                           Next
                       End If
                   Else
                       ' MyNumberIDクリア
                       MyNumberAllClear(shainRow, nkyHaigushaData, nkyFuyoMeisaiData)
                   End If
               Next

               '再登録できなかった人のリスト
               Dim errListTable As New System.Data.DataTable("ErrList")
               ' Each ErrList row holds the employee code and name as stored. FuyoName carries the
               ' spouse or dependent name when the ambiguity was on that person, or an empty
               ' string when the employee's own name matched several records.
               errListTable.Columns.Add("ShainCode", GetType(String))
               errListTable.Columns.Add("ShainName", GetType(String))
               errListTable.Columns.Add("FuyoName", GetType(String))
               ' The second pass runs only when employee number records exist. Without them no ID
               ' is refilled and ErrList is returned empty.
               If isExistsHaigushaDsFlg Then
                   'マイナンバーの再設定
                   For Each shainRow As NkyShainInfoData.M_NkyShainInfoRow In nkyShainInfoData.M_NkyShainInfo
                       Dim numberRows() As DataRow
                       ' An employee whose ShainMyNumberID reads 0 is matched by normalized name
                       ' against the employee set. Exactly one match assigns that NumberID and
                       ' then refills the spouses and dependents under it. Several matches go to
                       ' ErrList and leave the employee unset, and no match leaves the employee
                       ' unset with no entry.
                       If shainRow.ShainMyNumberID = 0 Then
                           ' The name is embedded in the filter inside single quotes. The stored
                           ' side was normalized earlier, so only ShainName needs StrConvert here.
                           numberRows = numberHaigushaDs.Tables("M_CmmNumberInfo").Select(String.Format("Name = '{0}'", StrConvert(shainRow.ShainName)))
                           If numberRows.Length = 1 Then
                               Dim jugyoin As Integer = NullReplace.NInt(numberRows(0)("NumberID"))
                               shainRow.ShainMyNumberID = jugyoin
                               'MyNumberIDセット
                               HaigushaReset(isExistsHaigushaJugyoinDsFlg, numberHaigushaJugyoinDs, nkyHaigushaData, shainRow, errListTable)
                               FuyoshaReset(isExistsFuyofuyoDsFlg, numberFuyofuyoDs, nkyFuyoMeisaiData, shainRow, errListTable)
                           ElseIf 1 < numberRows.Length Then
                               '同姓同名が存在する場合、再設定をせずにエラーリストに追加
                               SetErrListTable(errListTable, shainRow, String.Empty)
                           End If
                       Else
                           ' An employee who kept an ID only has spouses and dependents with no ID
                           ' refilled under it; their already-confirmed IDs stay as they are.
                           HaigushaReset(isExistsHaigushaJugyoinDsFlg, numberHaigushaJugyoinDs, nkyHaigushaData, shainRow, errListTable)
                           FuyoshaReset(isExistsFuyofuyoDsFlg, numberFuyofuyoDs, nkyFuyoMeisaiData, shainRow, errListTable)
                       End If

                   Next

               End If

               'データ更新
               If nkyShainInfoData.HasChanges() Then
                   ' Saving replaces rather than updates: every row for the office and client is
                   ' deleted, then the whole in-memory table, changed rows or not, is inserted
                   ' again. This is why all rows were loaded at the start. Each of the three
                   ' tables is rewritten only when it has changes.
                   nkyShainInfoDac.DeleteInfo(userContext.JimushoID, _
                                              userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
                   nkyShainInfoDac.InsertInfo(nkyShainInfoData, Nothing, Nothing, userContext.SubSystemVersion, userContext.User.UserID)
               End If

               If nkyHaigushaData.HasChanges() Then
                   nkyHaigushaDac.DeleteInfo(userContext.JimushoID, _
                                             userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
                   nkyHaigushaDac.InsertInfo(nkyHaigushaData, Nothing, Nothing, userContext.SubSystemVersion, userContext.User.UserID)
               End If

               If nkyFuyoMeisaiData.HasChanges() Then
                   nkyFuyoMeisaiDac.DeleteInfo(userContext.JimushoID, _
                                                 userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)
                   nkyFuyoMeisaiDac.InsertInfo(nkyFuyoMeisaiData, Nothing, Nothing, userContext.SubSystemVersion, userContext.User.UserID)
               End If
               ' Reached only when number records existed; an empty table means no name was
               ' ambiguous.
               Return errListTable

           Catch ex As Exception
               ' Exceptions from loading, matching or saving reach the caller, unlike
               ' IsMNBCheckErr, which turns any exception into True.
               Throw ex
           Finally
               ' Runs on every path, including the early Return Nothing and the rethrow.
               numberDs.Dispose()
               numberHaigushaDs.Dispose()
               numberHaigushaJugyoinDs.Dispose()
               numberFuyofuyoDs.Dispose()
               nkyShainInfoData.Dispose()
               nkyShainInfoData = Nothing
               nkyHaigushaData.Dispose()
               nkyHaigushaData = Nothing
               nkyFuyoMeisaiData.Dispose()
               nkyFuyoMeisaiData = Nothing
           End Try

       End Function
       ''' <summary>
       ''' マイナンバークリア
       ''' </summary>
       ''' <param name="shainRow">職員情報データ</param>
       ''' <param name="nkyHaigushaData">配偶者情報データ（Dac処理）</param>
       ''' <param name="nkyFuyoMeisaiData">扶養配偶者明細情報データ（Dac処理）</param>
       ''' <remarks></remarks>
       Public Sub MyNumberAllClear( _
                   ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow, _
                   ByVal nkyHaigushaData As NkyShainHaigushaData, _
                   ByVal nkyFuyoMeisaiData As NkyShainFuyoshaData)
           ' Nulls the employee's own ID and every spouse and dependent ID under the same KanriID,
           ' whatever their current values. The rows change only in memory and are persisted by
           ' MNBReset's delete-then-insert step.
           shainRow.SetShainMyNumberIDNull()
           Dim haigushaRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow = DirectCast(nkyHaigushaData.M_NkyShainHaigusha.Select("KanriID = " & shainRow.KanriID, String.Empty), NkyShainHaigushaData.M_NkyShainHaigushaRow())
           For Each row As NkyShainHaigushaData.M_NkyShainHaigushaRow In haigushaRows
               row.SetHaiMyNumberIDNull()
           Next
           Dim fuyoMeisaiRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = DirectCast(nkyFuyoMeisaiData.M_NkyShainFuyosha.Select("KanriID = " & shainRow.KanriID, String.Empty), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())
           For Each row As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In fuyoMeisaiRows
               row.SetFuyoMyNumberIDNull()
           Next
       End Sub
       ''' <summary>
       ''' 配偶者マイナンバー再設定処理
       ''' </summary>
       ''' <param name="isExistsHaigushaDsFlg">マイナンバー共通データセットに配偶者が存在するか</param>
       ''' <param name="numberHaigushaDs">配偶者のマイナンバー共通データセット</param>
       ''' <param name="nkyHaigushaData">配偶者情報データ（Dac処理）</param>
       ''' <param name="shainRow">職員情報データ</param>
       ''' <remarks></remarks>
       Public Sub HaigushaReset( _
                   ByVal isExistsHaigushaDsFlg As Boolean, _
                   ByVal numberHaigushaDs As DataSet, _
                   ByVal nkyHaigushaData As NkyShainHaigushaData, _
                   ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow, _
                   ByVal errListTable As DataTable)

           ' Refills only this employee's spouses whose HaiMyNumberID is null or 0. It searches
           ' the spouse set for records under the employee's ShainMyNumberID whose name equals the
           ' normalized HaiName. Without a spouse set nothing can be matched, so the rows are left
           ' unchanged.
           If Not isExistsHaigushaDsFlg Then Exit Sub


           Dim haigushaRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow = _
                           DirectCast(nkyHaigushaData.M_NkyShainHaigusha.Select( _
                           String.Format("KanriID = {0} AND ISNULL(HaiMyNumberID,0) = 0", shainRow.KanriID)), NkyShainHaigushaData.M_NkyShainHaigushaRow())
           For Each haiguRow As NkyShainHaigushaData.M_NkyShainHaigushaRow In haigushaRows
               ' The employee's ID must already be set when this runs, because it forms the
               ' JugyoinNumberID half of the filter.
               Dim haiguNumberRows As DataRow() = numberHaigushaDs.Tables("M_CmmNumberInfo").Select( _
                                                              String.Format("JugyoinNumberID = {0} AND Name = '{1}'", _
                                                                              shainRow.ShainMyNumberID, _
                                                                              StrConvert(haiguRow.HaiName)))

               '共通テーブルの"氏名"と"配偶者"のスペース除去＋全て全角＋大文字の状態で1件のみ存在する時だけMyNumberIDセット
               If haiguNumberRows.Length = 1 Then
                   ' Exactly one match assigns its NumberID. Several matches add the spouse's
                   ' stored HaiName to ErrList and leave the ID empty, and no match leaves it
                   ' empty with no entry. For example, two records under JugyoinNumberID 10 that
                   ' both equal the normalized spouse name give one ErrList row for that employee.
                   haiguRow.HaiMyNumberID = NullReplace.NInt(haiguNumberRows(0)("NumberID"))

                   '再登録できなかった場合、エラーリストに追加
               ElseIf 1 < haiguNumberRows.Length Then
                   SetErrListTable(errListTable, shainRow, haiguRow.HaiName)
               End If

           Next

       End Sub

       ''' <summary>
       ''' 扶養者マイナンバー再設定処理
       ''' </summary>
       ''' <param name="isExistsFuyofuyoDsFlg">マイナンバー共通データセットに扶養者が存在するか</param>
       ''' <param name="numberFuyofuyoDs">扶養者のマイナンバー共通データセット</param>
       ''' <param name="nkyFuyoMeisaiData">扶養配偶者明細情報データ（Dac処理）</param>
       ''' <param name="shainRow">職員情報データ</param>
       ''' <remarks></remarks>
       Public Sub FuyoshaReset( _
                   ByVal isExistsFuyofuyoDsFlg As Boolean, _
                   ByVal numberFuyofuyoDs As DataSet, _
                   ByVal nkyFuyoMeisaiData As NkyShainFuyoshaData, _
                   ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow, _
                   ByVal errListTable As DataTable)

           ' Applies the same refill rule as HaigushaReset to this employee's dependents with no
           ' FuyoMyNumberID, using the dependent set and FuyoName. It returns at once when that
           ' set is missing.
           If Not isExistsFuyofuyoDsFlg Then Exit Sub


           Dim fuyoMeisaiRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = _
               DirectCast(nkyFuyoMeisaiData.M_NkyShainFuyosha.Select( _
               String.Format("KanriID = {0} AND ISNULL(FuyoMyNumberID,0) = 0", shainRow.KanriID)), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())

           For Each fuyoRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In fuyoMeisaiRows
               Dim fuyoNumberRows As DataRow() = numberFuyofuyoDs.Tables("M_CmmNumberInfo").Select( _
                       String.Format("JugyoinNumberID = {0} AND Name = '{1}'", _
                                       shainRow.ShainMyNumberID, _
                                       StrConvert(fuyoRow.FuyoName)))

               '共通テーブルの"氏名"と"扶養者"のスペース除去＋全て全角＋大文字の状態で1件のみ存在する時だけMyNumberIDセット
               If fuyoNumberRows.Length = 1 Then
                   ' A unique name match under the employee's ID assigns the NumberID. Several
                   ' matches add the stored FuyoName to ErrList, and no match leaves the ID empty
                   ' silently.
                   fuyoRow.FuyoMyNumberID = NullReplace.NInt(fuyoNumberRows(0)("NumberID"))
                   '再登録できなかった場合、エラーリストに追加
               ElseIf 1 < fuyoNumberRows.Length Then
                   SetErrListTable(errListTable, shainRow, fuyoRow.FuyoName)
               End If

           Next
       End Sub

       Private Function SetErrListTable(ByVal errListTable As DataTable, ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow, ByVal fuyoName As String) As DataTable
           ' Adds one row to the table passed in and returns that same table; callers ignore the
           ' return value and rely only on the added row.
           Dim row As DataRow = errListTable.NewRow()
           row("ShainCode") = shainRow.ShainCode
           row("ShainName") = shainRow.ShainName
           row("FuyoName") = fuyoName
           errListTable.Rows.Add(row)
           Return errListTable
       End Function
       ''' <summary>
       ''' マイナンバーリセット処理ができない状態かチェックする
       ''' </summary>
       ''' <returns>True=リセット不可、False=リセット可能</returns>
       ''' <param name="userContext"></param>
       ''' <remarks></remarks>
       Public Function IsMNBCheckErr(ByVal userContext As UserContextData) As Boolean

           ' Returns True when a reset cannot be done and False when it can. It runs checks like
           ' MNBReset's first pass without changing or saving the loaded rows. It returns False
           ' when there are no number records or no employee set, True at the first employee that
           ' fails, and True on any exception.
           Dim numberDs As New DataSet
           Dim numberHaigushaDs As New DataSet
           Dim numberHaigushaJugyoinDs As New DataSet
           Dim numberFuyofuyoDs As New DataSet
           Dim nkyShainInfoData As New NkyShainInfoData
           Dim nkyHaigushaData As New NkyShainHaigushaData
           Dim nkyFuyoMeisaiData As New NkyShainFuyoshaData

           Try
               Dim fwkMyNumberSaibanLogic As New FwkMyNumberSaibanLogic
               fwkMyNumberSaibanLogic.UpdateCurrentNumber(userContext)

               Dim cmmMnbToSysBusinessLogicInstance As Object = InstanceUtil.CreateInstance( _
                                                               "Number.BusinessLogic.dll", "CmmMnbToSysBusinessLogic")

               numberDs = DirectCast(InstanceUtil.ExcuteInstanceMethod(cmmMnbToSysBusinessLogicInstance, _
                   "SelectJyugyoinNumberInfo", New Object() {userContext}), DataSet)

               If numberDs.Tables("M_CmmNumberInfo").Rows.Count = 0 Then
                   ' Having no number records at all counts as resettable.
                   Return False
               End If
               For Each row As DataRow In numberDs.Tables("M_CmmNumberInfo").Rows
                   row("Name") = StrConvert(NullReplace.NStr(row("Name")))
               Next

               numberHaigushaDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 0", String.Empty))
               ' Unlike MNBReset, a missing employee set ends the check with False rather than
               ' treating every employee as mismatched.
               If numberHaigushaDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   Return False
               End If

               Dim isExistsHaigushaJugyoinDsFlg As Boolean = True
               numberHaigushaJugyoinDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 1", String.Empty))
               If numberHaigushaJugyoinDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   isExistsHaigushaJugyoinDsFlg = False
               End If

               Dim isExistsFuyofuyoDsFlg As Boolean = True
               numberFuyofuyoDs.Merge(numberDs.Tables("M_CmmNumberInfo").Select("DataKubun = 2", String.Empty))
               If numberFuyofuyoDs.Tables("M_CmmNumberInfo") Is Nothing Then
                   isExistsFuyofuyoDsFlg = False
               End If

               'データリテラシー対応(全件取得なので Where 句なし)
               Dim nkyShainInfoDac As New NkyShainInfoDac
               nkyShainInfoData.Merge(New NkyShainInfoDac().SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

               Dim nkyHaigushaDac As New NkyShainHaigushaDac
               nkyHaigushaData.Merge(nkyHaigushaDac.SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

               'データリテラシー対応(全件取得なので Where 句なし)
               Dim nkyFuyoMeisaiDac As New NkyShainFuyoshaDac
               nkyFuyoMeisaiData.Merge(nkyFuyoMeisaiDac.SelectInfo( _
                   userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

               For Each shainRow As NkyShainInfoData.M_NkyShainInfoRow In nkyShainInfoData.M_NkyShainInfo
                   ''職員マイナンバーが未設定の場合、職員の配偶者・扶養配偶者のMyNumberIDがセットされていればチェックする
                   If shainRow.ShainMyNumberID = 0 Then
                       Dim ret As Boolean = HaigushaCheck(isExistsHaigushaJugyoinDsFlg, False, numberHaigushaJugyoinDs, nkyHaigushaData, shainRow)
                       If ret Then
                           Return True
                       Else
                           ret = FuyoshaCheck(isExistsFuyofuyoDsFlg, False, numberFuyofuyoDs, nkyFuyoMeisaiData, shainRow)
                           If ret Then
                               Return True
                           Else
                               Continue For
                           End If
                       End If
                   End If

                   ' An employee with an ID must be found in the employee set with a matching
                   ' normalized name, otherwise the check fails at once. After that, spouses and
                   ' dependents are checked with JugyoinNumberID as well.
                   Dim numberRows() As DataRow = numberHaigushaDs.Tables("M_CmmNumberInfo").Select("NumberID =" & shainRow.ShainMyNumberID)
                   '共通テーブルの"氏名"と"職員"のスペース除去＋全て全角＋大文字の状態で比較
                   If 0 < numberRows.Length AndAlso _
                       StrConvert(NullReplace.NStr(shainRow.ShainName)).Equals(numberRows(0)("Name")) Then
                       Dim ret As Boolean = HaigushaCheck(isExistsHaigushaJugyoinDsFlg, True, numberHaigushaJugyoinDs, nkyHaigushaData, shainRow)
                       If ret Then
                           Return True
                       Else
                           ret = FuyoshaCheck(isExistsFuyofuyoDsFlg, True, numberFuyofuyoDs, nkyFuyoMeisaiData, shainRow)
                           If ret Then
                               Return True
                           Else
                               Continue For
                           End If
                       End If
                   Else
                       Return True
                   End If
               Next

               ' Every employee passed, so the reset is possible.
               Return False
           Catch ex As Exception
               'エラー時はマイナンバーリセット不可
               Return True
           Finally
               ' Runs on every path, including the early returns and the exception path.
               numberDs.Dispose()
               numberHaigushaDs.Dispose()
               numberHaigushaJugyoinDs.Dispose()
               numberFuyofuyoDs.Dispose()
               nkyShainInfoData.Dispose()
               nkyShainInfoData = Nothing
               nkyHaigushaData.Dispose()
               nkyHaigushaData = Nothing
               nkyFuyoMeisaiData.Dispose()
               nkyFuyoMeisaiData = Nothing
           End Try

       End Function
       ''' <summary>
       ''' 配偶者のチェック処理
       ''' </summary>
       ''' <param name="isExistsHaigushaDsFlg">マイナンバー共通データセットに配偶者が存在するか</param>
       ''' <param name="numberHaigushaDs">配偶者のマイナンバー共通データセット</param>
       ''' <param name="nkyHaigushaData">配偶者情報データ（Dac処理）</param>
       ''' <param name="shainRow">職員情報データ</param>
       ''' <returns>True=チェックエラー有、False=エラー無</returns>
       ''' <remarks></remarks>
       Public Function HaigushaCheck( _
                   ByVal isExistsHaigushaDsFlg As Boolean, _
                   ByVal isExistsShainMyNumberID As Boolean, _
                   ByVal numberHaigushaDs As DataSet, _
                   ByVal nkyHaigushaData As NkyShainHaigushaData, _
                   ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow) As Boolean

           ' Returns True at the first spouse of this employee with a positive HaiMyNumberID that
           ' cannot be confirmed. It returns False when there is no such spouse or all are
           ' confirmed. When isExistsShainMyNumberID is True, both JugyoinNumberID and NumberID
           ' must match; when False, NumberID alone is used. Without a spouse set, any spouse with
           ' a positive ID fails.
           Dim haigushaRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow = _
               DirectCast(nkyHaigushaData.M_NkyShainHaigusha.Select( _
               String.Format("KanriID = {0} AND ISNULL(HaiMyNumberID,0) > 0", shainRow.KanriID)), NkyShainHaigushaData.M_NkyShainHaigushaRow())
           If 0 < haigushaRows.Length Then
               For i = 0 To haigushaRows.Length - 1
                   Dim haiguNumberRows As DataRow()

                   ' haiguNumberRows stays unassigned when the set is missing. The OrElse chain
                   ' below tests the flag first, so the array is never read in that case.
                   If isExistsHaigushaDsFlg Then
                       If isExistsShainMyNumberID Then
                           haiguNumberRows = numberHaigushaDs.Tables("M_CmmNumberInfo").Select( _
                                                           String.Format("JugyoinNumberID = {0} AND NumberID = {1}", _
                                                                           shainRow.ShainMyNumberID, _
                                                                           haigushaRows(i).HaiMyNumberID))
                       Else
                           haiguNumberRows = numberHaigushaDs.Tables("M_CmmNumberInfo").Select( _
                                                           "NumberID = " & haigushaRows(i).HaiMyNumberID)
                       End If
                   End If
                   '共通テーブルの"氏名"と"配偶者"のスペース除去＋全て全角＋大文字の状態で比較
                   If Not isExistsHaigushaDsFlg OrElse 0 = haiguNumberRows.Length OrElse _
                       NullReplace.NStr(haiguNumberRows(0)("Name")) <> StrConvert(haigushaRows(i).HaiName) Then
                       ' Only the first matching record's name is compared. For example, a spouse
                       ' with ID 25 whose record name differs from the normalized HaiName fails
                       ' the whole check.
                       Return True
                   End If
               Next
           End If

           Return False
       End Function

       ''' <summary>
       ''' 扶養配偶者のチェック処理
       ''' </summary>
       ''' <param name="isExistsFuyofuyoDsFlg">マイナンバー共通データセットに扶養者が存在するか</param>
       ''' <param name="numberFuyofuyoDs">扶養情報のマイナンバー共通データセット</param>
       ''' <param name="nkyFuyoMeisaiData">扶養配偶者明細情報データ（Dac処理）</param>
       ''' <param name="shainRow">職員情報データ</param>
       ''' <returns>True=チェックエラー有、False=エラー無</returns>
       ''' <remarks></remarks>
       Public Function FuyoshaCheck( _
                   ByVal isExistsFuyofuyoDsFlg As Boolean, _
                   ByVal isExistsShainMyNumberID As Boolean, _
                   ByVal numberFuyofuyoDs As DataSet, _
                   ByVal nkyFuyoMeisaiData As NkyShainFuyoshaData, _
                   ByVal shainRow As NkyShainInfoData.M_NkyShainInfoRow) As Boolean

           ' Applies the same rule as HaigushaCheck to this employee's dependents with a positive
           ' FuyoMyNumberID, checked against the dependent set by FuyoName.
           Dim fuyoMeisaiRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow = _
               DirectCast(nkyFuyoMeisaiData.M_NkyShainFuyosha.Select( _
               String.Format("KanriID = {0} AND ISNULL(FuyoMyNumberID,0) > 0", shainRow.KanriID), _
               String.Empty), NkyShainFuyoshaData.M_NkyShainFuyoshaRow())
           If 0 < fuyoMeisaiRows.Length Then
               For i = 0 To fuyoMeisaiRows.Length - 1
                   Dim fuyoNumberRows As DataRow()
                   If isExistsFuyofuyoDsFlg Then
                       If isExistsShainMyNumberID Then
                           fuyoNumberRows = numberFuyofuyoDs.Tables("M_CmmNumberInfo").Select( _
                                                          String.Format("JugyoinNumberID = {0} AND NumberID = {1}", _
                                                                          shainRow.ShainMyNumberID, _
                                                                          fuyoMeisaiRows(i).FuyoMyNumberID))
                       Else
                           fuyoNumberRows = numberFuyofuyoDs.Tables("M_CmmNumberInfo").Select( _
                                                          "NumberID = " & fuyoMeisaiRows(i).FuyoMyNumberID)
                       End If

                   End If
                   '共通テーブルの"氏名"と"扶養配偶者"のスペース除去＋全て全角＋大文字の状態で比較
                   If Not isExistsFuyofuyoDsFlg OrElse 0 = fuyoNumberRows.Length OrElse _
                       NullReplace.NStr(fuyoNumberRows(0)("Name")) <> StrConvert(fuyoMeisaiRows(i).FuyoName) Then
                       ' One failing dependent is enough to make IsMNBCheckErr report that the
                       ' reset cannot be done.
                       Return True
                   End If
               Next
           End If
           Return False
       End Function

       ''' <summary>
       ''' Normalizes a name for comparison by applying Strings.RemoveSpace and then StrConv with
       ''' Uppercase Or Wide. StrConv uppercases letters and widens half-width characters, so "ab1"
       ''' becomes "ＡＢ１". Both sides of every name comparison pass through it: the number records
       ''' once in place, the other names at the point of comparison.
       ''' </summary>
       Private Function StrConvert(ByVal str As String) As String
           Return StrConv(Strings.RemoveSpace(str), VbStrConv.Uppercase Or VbStrConv.Wide)
       End Function
#End Region

End Class
