' Seeds bonus-related master data for one client. Three methods each add a fixed set of rows to
' the typed table in the data set they receive, then return that same data set; nothing is written
' to a database here. Every row is keyed by the caller's JimushoID and the client's NaibuID, gets
' the period "00000000" to "99999999", and is stamped with the current user ID and time. The seed
' tables line up with one another: the 年末調整 other-item row (kind 5, ID 1, attribute code 001)
' matches the kind 5 attribute row 001. Layout slot 401 for employment class 1 points at kind 5
' item 1, and slots 301–308 point at kind 4 items 1–7, whose names match attribute codes 001–007.
' The methods do not call each other, and the shown code needs no order among them.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

#Region "各種Row作成メソッド"

    ''' <summary>賞与その他の項目情報を作成する</summary>
    ''' <returns>NkyShoyoSonotaData</returns>
    ''' <remarks>賞与その他の項目情報の作成を行う</remarks>
    Friend Function CreateShoyoSonota(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoSonotaData) As NkyShoyoSonotaData

        ' 初期値データ作成
        Dim sonota(,) As String = {{"5", "1", "年末調整", "True", "001", "2", Nothing}, _
                                   {"5", "2", Nothing, "False", Nothing, "2", "1"} _
                                  }

        ' 一括処理を行うためのループ
        For i As Integer = 0 To sonota.GetLength(0) - 1

            ' Each row of sonota is one item, with columns 0 KoumokuKbn, 1 KoumokuID, 2 name, 3
            ' use flag, 4 attribute code, 5 TitlePrintKbn and 6 HyojiJunjo. Nothing in columns 2
            ' to 6 becomes a database null. Two rows are added per call, both of kind "5".
            Dim wRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow

            ' 共通内容の設定
            wRow = ds.M_NkyShoyoSonota.NewM_NkyShoyoSonotaRow
            ' usercontext.Komonsaki and usercontext.User (used below) must be set; if either is
            ' missing, a NullReferenceException is thrown before the row is added.
            wRow.JimushoID = usercontext.JimushoID
            wRow.NaibuID = usercontext.Komonsaki.NaibuID
            ' KoumokuKbn is kept as text ("5"), while KoumokuID is parsed to Integer.
            wRow.KoumokuKbn = sonota(i, 0)
            ' Integer.Parse throws FormatException on non-numeric text; the table holds "1" and
            ' "2", giving KoumokuID 1 and 2.
            wRow.KoumokuID = Integer.Parse(sonota(i, 1))
            ' These are the lowest and highest eight-digit values, so the row's period has no
            ' effective start or end; the other two methods use the same pair.
            wRow.StartYmd = "00000000"
            wRow.EndYmd = "99999999"
            ' The null check tests Is Nothing, not the empty string, so "" would be stored as an
            ' empty name rather than null.
            If sonota(i, 2) Is Nothing Then
                wRow.SetKoumokuNameNull()
            Else
                wRow.KoumokuName = sonota(i, 2)
            End If
            If sonota(i, 3) Is Nothing Then
                wRow.SetKoumokuUseFlgNull()
            Else
                ' Boolean.Parse accepts "True" or "False" without regard to case; the first row
                ' gets True and the second gets False.
                wRow.KoumokuUseFlg = Boolean.Parse(sonota(i, 3))
            End If
            If sonota(i, 4) Is Nothing Then
                wRow.SetKoumokuZokuseiCodeNull()
            Else
                ' The code is stored as text, so the leading zeros of "001" are kept; it matches
                ' the kind 5 code "001" seeded by CreateShoyoKoumokuZokusei.
                wRow.KoumokuZokuseiCode = sonota(i, 4)
            End If
            If sonota(i, 5) Is Nothing Then
                wRow.SetTitlePrintKbnNull()
            Else
                wRow.TitlePrintKbn = sonota(i, 5)
            End If
            ' Only the second row has a display order: the first row's HyojiJunjo is null, and the
            ' second's is Integer.Parse("1") = 1.
            If sonota(i, 6) Is Nothing Then
                wRow.SetHyojiJunjoNull()
            Else
                wRow.HyojiJunjo = Integer.Parse(sonota(i, 6))
            End If
            wRow.LastUpdateUserID = usercontext.User.UserID
            ' The time is read once per row, so rows from one call may carry slightly different
            ' times.
            wRow.LastUpdateTime = DateTime.Now

            ' The row stays detached until this call, so leaving it out would drop the filled row.
            ' Because the row goes into the caller's table, ds changes in place, and calling the
            ' method twice adds both rows again.
            ds.M_NkyShoyoSonota.AddM_NkyShoyoSonotaRow(wRow)

        Next

        ' The same instance that was passed in is returned, so a caller may ignore the result or
        ' chain on it.
        Return ds

    End Function

    ''' <summary>賞与項目属性情報を作成する</summary>
    ''' <returns>NkyShoyoKoumokuZokuseiData</returns>
    ''' <remarks>賞与項目属性情報の作成を行う</remarks>
    Friend Function CreateShoyoKoumokuZokusei(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoKoumokuZokuseiData) As NkyShoyoKoumokuZokuseiData

        ' 初期値データ作成
        Dim zokusei(,) As String = {{"4", "001", "健康保険", Nothing}, _
                                     {"4", "002", "介護保険", Nothing}, _
                                     {"4", "003", "厚生年金", Nothing}, _
                                     {"4", "004", "年金基金", Nothing}, _
                                     {"4", "005", "社保調整", Nothing}, _
                                     {"4", "006", "雇用保険", Nothing}, _
                                     {"4", "007", "所得税", Nothing}, _
                                     {"5", "001", "年末調整", Nothing} _
                                    }

        ' 一括処理を行うためのループ
        For i As Integer = 0 To zokusei.GetLength(0) - 1

            ' zokusei has columns 0 KoumokuKbn, 1 KoumokuZokuseiCode, 2 name and 3 comment. Its
            ' eight rows are codes 001–007 under kind "4" and 001 under kind "5", so a code is
            ' unique only together with its kind.
            Dim wRow As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow

            ' 共通内容の設定
            wRow = ds.M_NkyShoyoKoumokuZokusei.NewM_NkyShoyoKoumokuZokuseiRow
            wRow.JimushoID = usercontext.JimushoID
            wRow.NaibuID = usercontext.Komonsaki.NaibuID
            wRow.KoumokuKbn = zokusei(i, 0)
            ' The code stays a string so that "001" keeps all three characters.
            wRow.KoumokuZokuseiCode = zokusei(i, 1)
            wRow.StartYmd = "00000000"
            wRow.EndYmd = "99999999"
            If zokusei(i, 2) Is Nothing Then
                wRow.SetKoumokuZokuseiNameNull()
            Else
                wRow.KoumokuZokuseiName = zokusei(i, 2)
            End If
            If zokusei(i, 3) Is Nothing Then
                ' Every seed row has Nothing in column 3, so the comment is null in all eight
                ' rows.
                wRow.SetCommentNull()
            Else
                wRow.Comment = zokusei(i, 3)
            End If
            wRow.LastUpdateUserID = usercontext.User.UserID
            wRow.LastUpdateTime = DateTime.Now

            ' Rows go into ds in place; repeated calls add the same eight rows again.
            ds.M_NkyShoyoKoumokuZokusei.AddM_NkyShoyoKoumokuZokuseiRow(wRow)

        Next

        Return ds

    End Function

    ''' <summary>賞与レイアウト情報を作成する</summary>
    ''' <returns>NkyShoyoLayoutData</returns>
    ''' <remarks>賞与レイアウト情報の作成を行う</remarks>
    Friend Function CreateShoyoLayout(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoLayoutData) As NkyShoyoLayoutData

        ' 初期値データ作成
        Dim layout(,) As String = {{"1", "201", "3", "1", "賞与額", "False"}, _
                                   {"1", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"1", "301", "4", "1", "健康保険", "False"}, _
                                   {"1", "302", "4", "2", "介護保険", "False"}, _
                                   {"1", "303", "4", "3", "厚生年金", "False"}, _
                                   {"1", "304", "4", "4", "年金基金", "False"}, _
                                   {"1", "305", "4", "5", "社保調整", "False"}, _
                                   {"1", "306", "4", "6", "雇用保険", "False"}, _
                                   {"1", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"1", "308", "4", "7", "所得税", "False"}, _
                                   {"1", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"1", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"1", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"1", "401", "5", "1", "年末調整", "False"}, _
                                   {"2", "201", "3", "1", "賞与額", "False"}, _
                                   {"2", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"2", "301", "4", "1", "健康保険", "False"}, _
                                   {"2", "302", "4", "2", "介護保険", "False"}, _
                                   {"2", "303", "4", "3", "厚生年金", "False"}, _
                                   {"2", "304", "4", "4", "年金基金", "False"}, _
                                   {"2", "305", "4", "5", "社保調整", "False"}, _
                                   {"2", "306", "4", "6", "雇用保険", "False"}, _
                                   {"2", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"2", "308", "4", "7", "所得税", "False"}, _
                                   {"2", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"2", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"2", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"3", "201", "3", "1", "賞与額", "False"}, _
                                   {"3", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"3", "301", "4", "1", "健康保険", "False"}, _
                                   {"3", "302", "4", "2", "介護保険", "False"}, _
                                   {"3", "303", "4", "3", "厚生年金", "False"}, _
                                   {"3", "304", "4", "4", "年金基金", "False"}, _
                                   {"3", "305", "4", "5", "社保調整", "False"}, _
                                   {"3", "306", "4", "6", "雇用保険", "False"}, _
                                   {"3", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"3", "308", "4", "7", "所得税", "False"}, _
                                   {"3", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"3", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"3", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"4", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"4", "301", "4", "1", "健康保険", "False"}, _
                                   {"4", "302", "4", "2", "介護保険", "False"}, _
                                   {"4", "303", "4", "3", "厚生年金", "False"}, _
                                   {"4", "304", "4", "4", "年金基金", "False"}, _
                                   {"4", "305", "4", "5", "社保調整", "False"}, _
                                   {"4", "306", "4", "6", "雇用保険", "False"}, _
                                   {"4", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"4", "308", "4", "7", "所得税", "False"}, _
                                   {"4", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"4", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"4", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"5", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"5", "301", "4", "1", "健康保険", "False"}, _
                                   {"5", "302", "4", "2", "介護保険", "False"}, _
                                   {"5", "303", "4", "3", "厚生年金", "False"}, _
                                   {"5", "304", "4", "4", "年金基金", "False"}, _
                                   {"5", "305", "4", "5", "社保調整", "False"}, _
                                   {"5", "306", "4", "6", "雇用保険", "False"}, _
                                   {"5", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"5", "308", "4", "7", "所得税", "False"}, _
                                   {"5", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"5", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"5", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"6", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"6", "301", "4", "1", "健康保険", "False"}, _
                                   {"6", "302", "4", "2", "介護保険", "False"}, _
                                   {"6", "303", "4", "3", "厚生年金", "False"}, _
                                   {"6", "304", "4", "4", "年金基金", "False"}, _
                                   {"6", "305", "4", "5", "社保調整", "False"}, _
                                   {"6", "306", "4", "6", "雇用保険", "False"}, _
                                   {"6", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"6", "308", "4", "7", "所得税", "False"}, _
                                   {"6", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"6", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"6", "321", Nothing, Nothing, "控除総計", "False"}, _
                                   {"7", "218", Nothing, Nothing, "総支給額", "False"}, _
                                   {"7", "301", "4", "1", "健康保険", "False"}, _
                                   {"7", "302", "4", "2", "介護保険", "False"}, _
                                   {"7", "303", "4", "3", "厚生年金", "False"}, _
                                   {"7", "304", "4", "4", "年金基金", "False"}, _
                                   {"7", "305", "4", "5", "社保調整", "False"}, _
                                   {"7", "306", "4", "6", "雇用保険", "False"}, _
                                   {"7", "307", Nothing, Nothing, "法定控除計", "False"}, _
                                   {"7", "308", "4", "7", "所得税", "False"}, _
                                   {"7", "319", Nothing, Nothing, "控除合計", "False"}, _
                                   {"7", "320", Nothing, Nothing, "調整", "False"}, _
                                   {"7", "321", Nothing, Nothing, "控除総計", "False"} _
                                  }

        ' 一括処理を行うためのループ
        For i As Integer = 1 To 7
            ' A full grid is built, not just the table entries: for each employment class i from 1
            ' to 7 (stored as KoyouKbnID), every slot j in 201–224 gets a row. The loops over
            ' 301–336 and 401–402 do the same, so each call adds 7 × (24 + 36 + 2) = 434 rows, of
            ' which 88 take values from the layout table.
            For j As Integer = 201 To 224

                Dim wRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

                ' レイアウト項目の設定
                wRow = ds.M_NkyShoyoLayout.NewM_NkyShoyoLayoutRow
                ' The values set next describe an empty slot: kind, item ID and display name are
                ' null, and the name-display flag is False. The scan over k overwrites them only
                ' when the table has an entry for this (i, j).
                wRow.JimushoID = usercontext.JimushoID
                wRow.NaibuID = usercontext.Komonsaki.NaibuID
                wRow.KoyouKbnID = i
                ' Classes 1–3 have a 賞与額 entry at slot 201, while classes 4–7 list only 218 in
                ' this range, so their slot 201 stays empty.
                wRow.KoumokuLayoutID = j
                wRow.StartYmd = "00000000"
                wRow.EndYmd = "99999999"
                wRow.SetKoumokuKbnNull()
                wRow.SetKoumokuIDNull()
                wRow.SetKoumokuDisplayNameNull()
                ' False is also the value every table entry carries in column 5, so filled and
                ' empty slots end up with the same flag.
                wRow.KoumokuHyojiNameKbn = False
                wRow.LastUpdateUserID = usercontext.User.UserID
                wRow.LastUpdateTime = DateTime.Now
                ' Every layout row is scanned for each slot, and the scan does not stop at the
                ' first hit, so if a pair were listed twice the later entry would win.
                For k As Integer = 0 To layout.GetLength(0) - 1
                    ' Keys are compared as strings. This works because the table uses plain
                    ' decimal text without padding: i = 1 and j = 201 give "1" and "201", which
                    ' match the 賞与額 row.
                    If layout(k, 0) = i.ToString AndAlso _
                       layout(k, 1) = j.ToString Then
                        ' Example: i = 1, j = 301 finds {"1","301","4","1","健康保険","False"} and
                        ' sets KoumokuKbn "4", KoumokuID 1, display name 健康保険 and flag False. For
                        ' i = 1, j = 202 nothing matches, and the defaults stay.
                        If layout(k, 2) Is Nothing Then
                            wRow.SetKoumokuKbnNull()
                        Else
                            wRow.KoumokuKbn = layout(k, 2)
                        End If
                        ' Total entries such as 218 総支給額 and 307 法定控除計 have Nothing in columns 2
                        ' and 3, so they get a display name but no kind or item ID.
                        If layout(k, 3) Is Nothing Then
                            wRow.SetKoumokuIDNull()
                        Else
                            wRow.KoumokuID = Integer.Parse(layout(k, 3))
                        End If
                        If layout(k, 4) Is Nothing Then
                            wRow.SetKoumokuDisplayNameNull()
                        Else
                            wRow.KoumokuDisplayName = layout(k, 4)
                        End If
                        If layout(k, 5) Is Nothing Then
                            wRow.SetKoumokuHyojiNameKbnNull()
                        Else
                            wRow.KoumokuHyojiNameKbn = Boolean.Parse(layout(k, 5))
                        End If
                    End If
                Next
                ' One row is added per slot, whether or not it matched.
                ds.M_NkyShoyoLayout.AddM_NkyShoyoLayoutRow(wRow)

            Next
        Next

        ' 一括処理を行うためのループ
        For i As Integer = 1 To 7
            ' In the deduction slots 301–336, every class from 1 to 7 has entries for 301–308 and
            ' 319–321. Slots 301–306 and 308 map to kind 4 items 1–7, and the others carry names
            ' only. Slots 309–318 and 322–336 stay empty.
            For j As Integer = 301 To 336

                Dim wRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

                ' レイアウト項目の設定
                wRow = ds.M_NkyShoyoLayout.NewM_NkyShoyoLayoutRow
                wRow.JimushoID = usercontext.JimushoID
                wRow.NaibuID = usercontext.Komonsaki.NaibuID
                wRow.KoyouKbnID = i
                wRow.KoumokuLayoutID = j
                wRow.StartYmd = "00000000"
                wRow.EndYmd = "99999999"
                wRow.SetKoumokuKbnNull()
                wRow.SetKoumokuIDNull()
                wRow.SetKoumokuDisplayNameNull()
                wRow.KoumokuHyojiNameKbn = False
                wRow.LastUpdateUserID = usercontext.User.UserID
                wRow.LastUpdateTime = DateTime.Now
                ' The same scan and later-entry-wins rule apply as in the 201–224 loop.
                For k As Integer = 0 To layout.GetLength(0) - 1
                    If layout(k, 0) = i.ToString AndAlso _
                       layout(k, 1) = j.ToString Then
                        If layout(k, 2) Is Nothing Then
                            wRow.SetKoumokuKbnNull()
                        Else
                            ' The kind stays as text ("4" or "5"), the same form the other two
                            ' methods store.
                            wRow.KoumokuKbn = layout(k, 2)
                        End If
                        If layout(k, 3) Is Nothing Then
                            wRow.SetKoumokuIDNull()
                        Else
                            wRow.KoumokuID = Integer.Parse(layout(k, 3))
                        End If
                        If layout(k, 4) Is Nothing Then
                            wRow.SetKoumokuDisplayNameNull()
                        Else
                            wRow.KoumokuDisplayName = layout(k, 4)
                        End If
                        If layout(k, 5) Is Nothing Then
                            wRow.SetKoumokuHyojiNameKbnNull()
                        Else
                            wRow.KoumokuHyojiNameKbn = Boolean.Parse(layout(k, 5))
                        End If
                    End If
                Next
                ' Every one of the 7 × 36 = 252 deduction-slot rows is added, whether it is filled
                ' or empty.
                ds.M_NkyShoyoLayout.AddM_NkyShoyoLayoutRow(wRow)

            Next
        Next

        ' 一括処理を行うためのループ
        For i As Integer = 1 To 7
            ' In slots 401–402 only class 1 has an entry (401, kind 5 item 1, 年末調整), so the other
            ' 13 of the 14 rows in this loop keep the empty values.
            For j As Integer = 401 To 402

                Dim wRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

                ' レイアウト項目の設定
                wRow = ds.M_NkyShoyoLayout.NewM_NkyShoyoLayoutRow
                wRow.JimushoID = usercontext.JimushoID
                wRow.NaibuID = usercontext.Komonsaki.NaibuID
                wRow.KoyouKbnID = i
                wRow.KoumokuLayoutID = j
                wRow.StartYmd = "00000000"
                wRow.EndYmd = "99999999"
                wRow.SetKoumokuKbnNull()
                wRow.SetKoumokuIDNull()
                wRow.SetKoumokuDisplayNameNull()
                wRow.KoumokuHyojiNameKbn = False
                wRow.LastUpdateUserID = usercontext.User.UserID
                wRow.LastUpdateTime = DateTime.Now
                For k As Integer = 0 To layout.GetLength(0) - 1
                    If layout(k, 0) = i.ToString AndAlso _
                       layout(k, 1) = j.ToString Then
                        If layout(k, 2) Is Nothing Then
                            wRow.SetKoumokuKbnNull()
                        Else
                            wRow.KoumokuKbn = layout(k, 2)
                        End If
                        If layout(k, 3) Is Nothing Then
                            wRow.SetKoumokuIDNull()
                        Else
                            wRow.KoumokuID = Integer.Parse(layout(k, 3))
                        End If
                        If layout(k, 4) Is Nothing Then
                            wRow.SetKoumokuDisplayNameNull()
                        Else
                            wRow.KoumokuDisplayName = layout(k, 4)
                        End If
                        If layout(k, 5) Is Nothing Then
                            wRow.SetKoumokuHyojiNameKbnNull()
                        Else
                            wRow.KoumokuHyojiNameKbn = Boolean.Parse(layout(k, 5))
                        End If
                    End If
                Next
                ' Rows are added in class-then-slot order within each loop, so the table ends with
                ' the 401–402 rows.
                ds.M_NkyShoyoLayout.AddM_NkyShoyoLayoutRow(wRow)

            Next
        Next

        ' The data set passed in is returned, now holding the 434 added layout rows after whatever
        ' rows it already had.
        Return ds
    End Function

#End Region


End Class
