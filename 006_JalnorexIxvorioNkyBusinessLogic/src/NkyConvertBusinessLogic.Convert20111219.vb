' Upgrades a client's settings DataSet in place, one schema version at a time. Each Convert
' function rewrites or adds rows for its version, stamps row 0 of M_NkyBasicInfo with that
' version's UpdateVersion string, and returns the same DataSet object. Every function records the
' names of the tables it touched as keys in ConvertedTable, a member declared in another part of
' this partial class, always with a Nothing value, so only the key set matters here. Row 0 of
' M_NkyBasicInfo must exist before any of them runs. New rows take JimushoID and NaibuID from the
' passed UserContextData and the open-ended StartYmd and EndYmd values "00000000" and "99999999".
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class NkyConvertBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "各バージョンに応じた変換処理"
    ''' <summary>20111219変更（DBスキーマ変更）による変換</summary>
    ''' <param name="userContext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20111219(ByVal userContext As UserContextData, ByVal ds As System.Data.DataSet) As System.Data.DataSet

        ' Row 0 of M_NkyBasicInfo is the single basic-info row this conversion relies on. Both
        ' settings get fixed starting values rather than values derived from existing data.
        ds.Tables("M_NkyBasicInfo").Rows(0)("ShoyoShahoChoshuKbn") = False
        ds.Tables("M_NkyBasicInfo").Rows(0)("CalenderInputKbn") = "0"

        '' 給与支給欄入れ替え
        '' （インポート値の入れ換え)
        Dim ShikyuItems() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim MishikyuItems() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim ShikyuItemsIdx As Integer = 0
        Dim MishikyuItemsIdx As Integer = 0
        ' Picks named pay items from KoumokuID 4 upward in HyojiJunjo order, leaving out the two
        ' overtime entries by their exact names. The second query picks up unnamed items of any
        ' KoumokuID, which serve as filler.
        ShikyuItems = ds.Tables("M_NkyKyuyoShikyu").Select("4 <= KoumokuID AND (KoumokuName IS NOT NULL AND KoumokuName <> '') AND (KoumokuName <> '45超残業' AND KoumokuName <> '60超残業')", "HyojiJunjo")
        MishikyuItems = ds.Tables("M_NkyKyuyoShikyu").Select("KoumokuName IS NULL OR KoumokuName = ''", "HyojiJunjo")

        '' 給与一覧表レイアウトの支給欄はなるべく元の値を維持したいため、
        '' 支給の出力項目設定にあわせる。
        Dim Ln As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow
        ' Layout rows 3 through 23 (21 slots) are refilled in ID order, named items first and then
        ' blank ones. For example, with 15 named items, slots 3–17 get their IDs and slots 18–23
        ' take the first six blank items. The two index counters advance independently, so each
        ' item is used at most once.
        For Each Ln In CType(ds.Tables("M_NkyKyuyoListLayout").Select("3 <= ListLayoutID AND ListLayoutID <= 23", "ListLayoutID"), NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow())
            If ShikyuItemsIdx <= ShikyuItems.Length - 1 Then
                Ln.KoumokuID = ShikyuItems(ShikyuItemsIdx).KoumokuID
                ShikyuItemsIdx = ShikyuItemsIdx + 1
            Else
                Ln.KoumokuID = MishikyuItems(MishikyuItemsIdx).KoumokuID
                MishikyuItemsIdx = MishikyuItemsIdx + 1
            End If
        Next

        '' 給与控除欄入れ替え
        '' （インポート値の入れ換え)

        Dim KojoItems() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim MiKojoItems() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow

        Dim KojoItemsIdx As Integer = 0
        Dim MiKojoItemsIdx As Integer = 0

        ' Picks named deductions from KoumokuID 9 upward; unlike the pay query, no names are
        ' excluded.
        KojoItems = ds.Tables("M_NkyKyuyoKojo").Select("9 <= KoumokuID AND (KoumokuName IS NOT NULL AND KoumokuName <> '')", "HyojiJunjo")
        MiKojoItems = ds.Tables("M_NkyKyuyoKojo").Select("KoumokuName IS NULL OR KoumokuName = ''", "HyojiJunjo")


        '' 給与一覧表レイアウトの控除欄はなるべく元の値を維持したいため、
        '' 控除の出力項目設定にあわせる。
        Dim LnKojo As NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow
        ' Applies the same fill rule to deduction slots 38 through 44 (seven slots), drawing named
        ' deductions before blank ones.
        For Each LnKojo In CType(ds.Tables("M_NkyKyuyoListLayout").Select("38 <= ListLayoutID AND ListLayoutID <= 44", "ListLayoutID"), NkyKyuyoListLayoutData.M_NkyKyuyoListLayoutRow())
            If KojoItemsIdx <= KojoItems.Length - 1 Then
                LnKojo.KoumokuID = KojoItems(KojoItemsIdx).KoumokuID
                KojoItemsIdx = KojoItemsIdx + 1
            Else
                LnKojo.KoumokuID = MiKojoItems(MiKojoItemsIdx).KoumokuID
                MiKojoItemsIdx = MiKojoItemsIdx + 1
            End If
        Next

        ' Only the first row of each lookup is consulted below. KoyouKbnID 2 through 7 map in turn
        ' onto ShoteiRoudouKbn2 through ShoteiRoudouKbn7.
        Dim NikkyuRows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 2")
        Dim GetujiRows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 3")
        Dim Getsuji2Rows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 4")
        Dim Getsuji3Rows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 5")
        Dim Getsuji4Rows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 6")
        Dim Getsuji5Rows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = ds.Tables("M_NkyKoyouKbn").Select("KoyouKbnID = 7")

        '' 給与単価テーブルの所定労働区分（雇用区分）を雇用区分マスタに合わせる。
        For Each RowTanka As NkyKyuyoTankaData.M_NkyKyuyoTankaRow In DirectCast(ds.Tables("M_NkyKyuyoTanka"), NkyKyuyoTankaData.M_NkyKyuyoTankaDataTable)
            ' For each employment category, if its row exists and its trimmed KoyouKbnName equals
            ' the literal, the matching per-category column is set to "4"; otherwise the column
            ' copies the row's base ShoteiRoudouKbn. A missing category row therefore falls back
            ' to the copy, and the same decision is applied to every unit-price row.
            If (NikkyuRows.Length <> 0) AndAlso "日給".Equals(NikkyuRows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn2 = "4"
            Else
                RowTanka.ShoteiRoudouKbn2 = RowTanka.ShoteiRoudouKbn
            End If
            If (GetujiRows.Length <> 0) AndAlso "日給".Equals(GetujiRows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn3 = "4"
            Else
                RowTanka.ShoteiRoudouKbn3 = RowTanka.ShoteiRoudouKbn
            End If
            If (Getsuji2Rows.Length <> 0) AndAlso "日給".Equals(Getsuji2Rows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn4 = "4"
            Else
                RowTanka.ShoteiRoudouKbn4 = RowTanka.ShoteiRoudouKbn
            End If
            If (Getsuji3Rows.Length <> 0) AndAlso "日給".Equals(Getsuji3Rows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn5 = "4"
            Else
                RowTanka.ShoteiRoudouKbn5 = RowTanka.ShoteiRoudouKbn
            End If
            If (Getsuji4Rows.Length <> 0) AndAlso "日給".Equals(Getsuji4Rows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn6 = "4"
            Else
                RowTanka.ShoteiRoudouKbn6 = RowTanka.ShoteiRoudouKbn
            End If
            If (Getsuji5Rows.Length <> 0) AndAlso "日給".Equals(Getsuji5Rows(0).KoyouKbnName.Trim) Then
                RowTanka.ShoteiRoudouKbn7 = "4"
            Else
                RowTanka.ShoteiRoudouKbn7 = RowTanka.ShoteiRoudouKbn
            End If

        Next

        '' 雇用区分テーブルの入力区分とフラグを初期化する
        For Each RowKoyokbn As NkyKoyouKbnData.M_NkyKoyouKbnRow In DirectCast(ds.Tables("M_NkyKoyouKbn"), NkyKoyouKbnData.M_NkyKoyouKbnDataTable)
            ' ShoteiRoudouInputKbn is reset on every row. The two monthly flags are set to False
            ' only where they are still null, so any value already set is kept.
            RowKoyokbn.ShoteiRoudouInputKbn = "0"
            If RowKoyokbn.IsTsukiShoteiRoudouNissuKbnNull Then
                RowKoyokbn.TsukiShoteiRoudouNissuKbn = False
            End If
            If RowKoyokbn.IsTsukiShoteiRoudouJikanKbnNull Then
                RowKoyokbn.TsukiShoteiRoudouJikanKbn = False
            End If
        Next

        Dim NkyKoyou As NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderRow
        ' Remembers whether calendar rows were generated, so that M_NkyKoyouKbnCalender is listed
        ' in ConvertedTable only in that case.
        Dim InsertCalender As Boolean = False
        ' 「M_NkyKoyouKbnCalender」テーブルデータがない場合は登録を行う
        If ds.Tables("M_NkyKoyouKbnCalender").Rows.Count = 0 Then
            ' 基準日数の設定を行う
            Dim tmpDate As DateTime
            Dim KisanNissu() As Integer

            InsertCalender = True
            ' The leap-year test uses the calendar year of the client's FromJigyoNendo date. The
            ' third entry of the 12-value array (29 or 28) is the only one that test changes.
            tmpDate = userContext.Komonsaki.FromJigyoNendo
            If (Date.IsLeapYear(tmpDate.Year)) Then
                ' うるう年
                Dim KisanNissuArray() As Integer = New Integer() {31, 31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30}
                KisanNissu = KisanNissuArray
            Else
                ' 通常年
                Dim KisanNissuArray() As Integer = New Integer() {31, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30}
                KisanNissu = KisanNissuArray
            End If

            ' 雇用区分1～7までデータを作成
            For Koyo_Kbn_Id As Integer = 1 To 7
                ' 12ヶ月分のデータを作成
                For Index As Integer = 1 To 12
                    ' Builds 7 categories × 12 months = 84 rows. Tsuki runs from 1 to 12 and reads
                    ' KisanNissu(Tsuki - 1), so Tsuki 3 gets 29 in a leap year and 28 otherwise.
                    ' The working-day, working-hour and holiday counts start null, and both flags
                    ' start False.
                    NkyKoyou = DirectCast(ds.Tables("M_NkyKoyouKbnCalender"), NkyKoyouKbnCalenderData.M_NkyKoyouKbnCalenderDataTable).NewM_NkyKoyouKbnCalenderRow()
                    NkyKoyou.JimushoID = userContext.JimushoID
                    NkyKoyou.NaibuID = userContext.Komonsaki.NaibuID
                    NkyKoyou.KoyouKbnID = Koyo_Kbn_Id
                    NkyKoyou.Tsuki = Index
                    NkyKoyou.StartYmd = "00000000"
                    NkyKoyou.EndYmd = "99999999"
                    NkyKoyou.KisanNissu = KisanNissu(Index - 1)
                    NkyKoyou.KisanNissuKbn = False
                    NkyKoyou.SetShoteiRoudouNissuNull()
                    NkyKoyou.SetShoteiRoudouJikanNull()
                    NkyKoyou.ShoteiRoudouJikanKbn = False
                    NkyKoyou.SetShoteiKyujitsuNissuNull()
                    NkyKoyou.LastUpdateUserID = userContext.User.UserID
                    NkyKoyou.LastUpdateTime = System.DateTime.Now
                    ' データを追加する
                    ds.Tables("M_NkyKoyouKbnCalender").Rows.Add(NkyKoyou)
                Next
            Next
        End If


        '' 給与一覧・賃金台帳様式の出力様式がなければ追加する
        If (ds.Tables("M_NkyOutputStyle").Select("OutputStyleType = '1' AND OutputStyleCode = '019'").Length = 0) Then

            ' Output style '019' under type '1' is added only when absent, so running this step on
            ' data that already has it does not duplicate the row.
            Dim NkyOutputStyle As NkyOutputStyleData.M_NkyOutputStyleRow
            NkyOutputStyle = DirectCast(ds.Tables("M_NkyOutputStyle"), NkyOutputStyleData.M_NkyOutputStyleDataTable).NewM_NkyOutputStyleRow()
            NkyOutputStyle.JimushoID = userContext.JimushoID
            NkyOutputStyle.NaibuID = userContext.Komonsaki.NaibuID
            NkyOutputStyle.OutputStyleType = "1"
            NkyOutputStyle.OutputStyleCode = "019"
            NkyOutputStyle.StartYmd = "00000000"
            NkyOutputStyle.EndYmd = "99999999"
            NkyOutputStyle.OutputStyleName = "給与一覧・賃金台帳様式"
            NkyOutputStyle.OutputStyleKbn = "1"
            NkyOutputStyle.IsOutputStyleValueNull()
            ds.Tables("M_NkyOutputStyle").Rows.Add(NkyOutputStyle)

        End If

        '' 被保険者の履歴マージ時の整合性を取るため、空いた履歴を詰める
        Dim NkyUser As NkyUserContextData = SetNkyUserContext(userContext)
        ' The business date from the Nky user context is the cutoff. Formatting it as yyyyMMdd
        ' matches the eight-digit StartYmd values it is compared against.
        Dim toDate As DateTime = NkyUser.GyomuDate
        Dim strToDate As String = toDate.ToString("yyyyMMdd")

        '' 業務日付より後に適用される社員料率履歴を検索し、同じ開始日・保険種別の料率が存在しない場合は履歴を詰めて削除する
        Dim NkyRyoritsuRows As NkyShainRyoritsuData.M_NkyShainRyoritsuRow() = ds.Tables("M_NkyShainRyoritsu").Select("StartYmd > " & strToDate)
        ' The loop runs over the array returned by Select rather than over the Rows collection, so
        ' removing rows inside the loop does not disturb the iteration. A history row starting
        ' after the cutoff is removed only when no M_NkyRyoritsu row has the same StartYmd and
        ' HokenShubetsu, and the employee has no grade history row starting on that same day.
        For Each Ryoritsu As NkyShainRyoritsuData.M_NkyShainRyoritsuRow In NkyRyoritsuRows

            '' 同じ開始日・保険種別の料率が存在しない場合
            Dim NkyHokennRyoritsuRows As NkyRyoritsuData.M_NkyRyoritsuRow() = ds.Tables("M_NkyRyoritsu").Select(String.Format("StartYmd = '{0}' AND HokenShubetsu = {1}", Ryoritsu.StartYmd, Ryoritsu.HokenShubetsu))
            If 0 = NkyHokennRyoritsuRows.Length Then
                '' 日付の同一な社員等級履歴が存在する者を除外する
                Dim NkyShozokuDouCodeRows As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow() = ds.Tables("M_NkyShainToukyuRireki").Select(String.Format("KanriID = {0} AND StartYmd = '{1}'", Ryoritsu.KanriID, Ryoritsu.StartYmd))
                ' The employee's full history for that HokenShubetsu is fetched so that its
                ' predecessor can be adjusted before the row is removed.
                If 0 = NkyShozokuDouCodeRows.Length Then
                    '' 同じ社員・保険種別の料率履歴を取得する
                    Dim NkyShainRyoritsuRows As NkyShainRyoritsuData.M_NkyShainRyoritsuRow() = ds.Tables("M_NkyShainRyoritsu").Select(String.Format("KanriID = {0} AND HokenShubetsu = {1}", Ryoritsu.KanriID, Ryoritsu.HokenShubetsu))

                    '' 2件以上存在していれば整理する
                    If 1 < NkyShainRyoritsuRows.Length Then
                        ' Scanning starts at index 1 so that a predecessor at I - 1 always exists.
                        ' When the removed row is found, the row just before it in the Select
                        ' result inherits its EndYmd, which closes the gap. For example, with A
                        ' (20110401–20120331) and B (20120401–99999999), removing B gives A the
                        ' EndYmd 99999999. If the match sits at index 0, no other row is changed
                        ' before the removal.
                        For I As Integer = 1 To NkyShainRyoritsuRows.Length - 1
                            '' 基準日と同じレコードを発見
                            If NkyShainRyoritsuRows(I).StartYmd.Equals(Ryoritsu.StartYmd) Then
                                '' 前の履歴の終了日を引き継ぐ
                                NkyShainRyoritsuRows(I - 1).EndYmd = Ryoritsu.EndYmd
                                Exit For
                            End If
                        Next
                    End If

                    '' 該当の履歴を削除
                    ds.Tables("M_NkyShainRyoritsu").Rows.Remove(Ryoritsu)
                End If
            End If
        Next

        ' Stamping UpdateVersion records that this step has been applied. Each touched table is
        ' then listed in ConvertedTable once; the key is checked first because an earlier step may
        ' already have added it.
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20111219"
        If ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
            ConvertedTable.Add("M_NkyBasicInfo", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyKyuyoListLayout") = False Then
            ConvertedTable.Add("M_NkyKyuyoListLayout", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyKyuyoTanka") = False Then
            ConvertedTable.Add("M_NkyKyuyoTanka", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyKoyouKbn") = False Then
            ConvertedTable.Add("M_NkyKoyouKbn", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyKoyouKbnCalender") = False Then
            ' Unlike the other tables, the calendar is listed only when rows were inserted above.
            If InsertCalender Then
                ConvertedTable.Add("M_NkyKoyouKbnCalender", Nothing)
            End If
        End If

        If ConvertedTable.ContainsKey("M_NkyOutputStyle") = False Then
            ConvertedTable.Add("M_NkyOutputStyle", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyShainRyoritsu") = False Then
            ConvertedTable.Add("M_NkyShainRyoritsu", Nothing)
        End If

        ' The DataSet instance that came in is the one returned, now modified.
        Return ds
    End Function

    ''' <summary>20121213変更（DBスキーマ変更）による変換</summary>
    ''' <param name="userContext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20121213(ByVal userContext As UserContextData, ByVal ds As System.Data.DataSet) As System.Data.DataSet

        ' This step reads and writes columns by name through untyped DataRow access instead of the
        ' strongly typed row classes.
        Dim dRow As System.Data.DataRow

        '' 文書印刷TASより支払者名称を呼ぶための設定が必要
        If (ds.Tables("M_NkyOutputStyle").Select("OutputStyleType = '1' AND OutputStyleCode = '020'").Length = 0) Then
            ' Output style '020' with OutputStyleKbn "0" is added only when no type '1' row with
            ' that code exists.
            dRow = ds.Tables("M_NkyOutputStyle").NewRow()
            dRow("JimushoID") = userContext.JimushoID
            dRow("NaibuID") = userContext.Komonsaki.NaibuID
            dRow("OutputStyleType") = "1"
            dRow("OutputStyleCode") = "020"
            dRow("StartYmd") = "00000000"
            dRow("EndYmd") = "99999999"
            dRow("OutputStyleName") = "支払者名称"
            dRow("OutputStyleKbn") = "0"
            ds.Tables("M_NkyOutputStyle").Rows.Add(dRow)
        End If

        ' Every row of T_NkyShahoSantei has KoteikyuHendouKbnChangeKbn reset to False. An empty
        ' table leaves nothing to change, but the table is still listed below.
        For Each dRow In ds.Tables("T_NkyShahoSantei").Rows
            dRow("KoteikyuHendouKbnChangeKbn") = False
        Next

        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20121213"
        If ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
            ConvertedTable.Add("M_NkyBasicInfo", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyOutputStyle") = False Then
            ConvertedTable.Add("M_NkyOutputStyle", Nothing)
        End If

        If ConvertedTable.ContainsKey("T_NkyShahoSantei") = False Then
            ConvertedTable.Add("T_NkyShahoSantei", Nothing)
        End If

        Return ds
    End Function

    ''' <summary>20131219変更（DBスキーマ変更）による変換</summary>
    ''' <param name="userContext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20131219(ByVal userContext As UserContextData, ByVal ds As System.Data.DataSet) As System.Data.DataSet

        ' Only the basic-info row changes in this step: two settings get fixed defaults and the
        ' version is stamped, so M_NkyBasicInfo is the only table recorded.
        ds.Tables("M_NkyBasicInfo").Rows(0)("KoyoRyoritsuKbn") = 0
        ds.Tables("M_NkyBasicInfo").Rows(0)("ShainHyojiJunKbn") = "0"
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20131219"
        If ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
            ConvertedTable.Add("M_NkyBasicInfo", Nothing)
        End If
        Return ds
    End Function

    ''' <summary>20141001変更（DBスキーマ変更）による変換</summary>
    ''' <param name="userContext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Convert20141001(ByVal userContext As UserContextData, ByVal ds As System.Data.DataSet) As System.Data.DataSet
        Dim dRow As System.Data.DataRow
        ' Data item '01'/33/0 is added only when missing. It points at the CloudKyuyoKbn column of
        ' M_NkyShainInfo, marks that column updatable and sorts at HyojiJunjo 56.
        If (ds.Tables("M_NkyDataKoumoku").Select("DataKoumokuKbn = '01' AND DataKoumokuID = 33 AND DataSubKoumokuID = 0").Length = 0) Then
            '' 文書印刷TASよりクラウド利用フラグ
            dRow = ds.Tables("M_NkyDataKoumoku").NewRow()
            dRow("JimushoID") = userContext.JimushoID
            dRow("NaibuID") = userContext.Komonsaki.NaibuID
            dRow("DataKoumokuKbn") = "01"
            dRow("DataKoumokuID") = 33
            dRow("DataSubKoumokuID") = 0
            dRow("StartYmd") = "00000000"
            dRow("EndYmd") = "99999999"
            dRow("DataKoumokuName") = "クラウド利用"
            dRow("DataKoumokuTable") = "M_NkyShainInfo"
            dRow("DataKoumokuColumn") = "CloudKyuyoKbn"
            dRow("DataKoumokuUpdateFlg") = True
            dRow("HyojiJunjo") = 56
            ds.Tables("M_NkyDataKoumoku").Rows.Add(dRow)
        End If

        Dim NkyShain As NkyShainInfoData.M_NkyShainInfoRow
        ' Every employee row gets CloudKyuyoKbn set to False, the column the data item above
        ' refers to.
        For Each NkyShain In DirectCast(ds.Tables("M_NkyShainInfo"), NkyShainInfoData.M_NkyShainInfoDataTable)
            NkyShain.CloudKyuyoKbn = False
        Next

        ' The version stamp and table registration follow the pattern of the earlier steps. Here
        ' all three touched tables are recorded whether or not the data item was actually added.
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20141001"
        If ConvertedTable.ContainsKey("M_NkyDataKoumoku") = False Then
            ConvertedTable.Add("M_NkyDataKoumoku", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyShainInfo") = False Then
            ConvertedTable.Add("M_NkyShainInfo", Nothing)
        End If

        If ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
            ConvertedTable.Add("M_NkyBasicInfo", Nothing)
        End If

        Return ds
    End Function

#End Region

End Class
