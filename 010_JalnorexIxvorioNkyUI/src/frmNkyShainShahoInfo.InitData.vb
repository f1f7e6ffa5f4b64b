' Sets up the employee social-insurance page when it opens, using data taken from the parent
' frmNkyShainInfoInput form. The read-only properties filter that form's in-memory DataTables with
' DataTable.Select filter strings. Most of them keep only rows in force on tempDate, the business
' date as yyyyMMdd text. InitData copies the dataset references, sets tempDate, then runs the Set*
' routines in a fixed order. That order matters: SetToukyuRireki fills txtKenpoToukyu and
' tempHyojunHoushu, and later lookups read both. Several methods index (0) without a length check,
' so they need at least one matching row.
Option Strict Off


Imports System.Data.SqlClient
Imports du = Jalnorex.Ixvorio.Framework.Library.DateUtil
Imports tu = Jalnorex.Ixvorio.Framework.Library.TextUtil
Imports Jalnorex.Ixvorio.Framework.Library


Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase

    ' 料率関連
    Private ReadOnly Property NkyRyoritsuInfo(ByVal hokenShubetsu As String, ByVal kenpoToukyu As String) As NkyRyoritsuData.M_NkyRyoritsuRow()
        Get
            ' Returns master rate rows for a rate type. Types "1" and "2" first try a narrower
            ' match and use it only if it has a nonzero Ryoritsu; otherwise they fall through to
            ' the generic query at the end.
            Dim rows As NkyRyoritsuData.M_NkyRyoritsuRow()

            Dim whereStr As String = ""

            '（画面表示時は、在籍中を前提とするため以下の修正を入れる）
            '20080822
            If hokenShubetsu = "1" Then

                ' The office-specific rate is tried only when KenpoKbn is "0" and the employee has
                ' a nonzero JigyoshoCode. That code must also have an office row valid on
                ' tempDate, whose first JigyoshoID becomes the key.
                If NkyHokenInfo(0).KenpoKbn = "0" Then
                    If NkyShainInfo(0).JigyoshoCode <> 0 Then
                        '項目事業所あり
                        If NkyJigyoshoInfo(NkyShainInfo(0).JigyoshoCode).Length > 0 Then
                            ' Dates are yyyyMMdd strings, so text order matches date order. For
                            ' example, tempDate "20240401" gives the clause ('20240401' >=
                            ' StartYmd AND '20240401' <= EndYmd).
                            whereStr = "HokenShubetsu = " & hokenShubetsu & " AND JigyoshoID = '" & NkyJigyoshoInfo(NkyShainInfo(0).JigyoshoCode)(0).JigyoshoID & "' AND ShahoToukyu = 0" & " AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
                            rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())
                            If rows.Length > 0 AndAlso rows(0).Ryoritsu <> 0 Then
                                Return rows
                            End If

                        End If

                    End If

                End If


            ElseIf hokenShubetsu = "2" Then

                ' When KenpoKbn is "1", the rate is keyed by the caller's grade (kenpoToukyu) with
                ' JigyoshoID 0. A missing or zero rate falls back to the ShahoToukyu = 0 query
                ' below.
                If NkyHokenInfo(0).KenpoKbn = "1" Then
                    whereStr = "HokenShubetsu = " & hokenShubetsu & " AND JigyoshoID = 0 AND ShahoToukyu = '" & kenpoToukyu & "' AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
                    rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())
                    If rows.Length > 0 AndAlso rows(0).Ryoritsu <> 0 Then
                        Return rows
                    End If

                End If

            ElseIf hokenShubetsu = "3" Then
                ' For type "3", the current state of optKounaiinKbn1 picks stored type 4 or 3. The
                ' result is returned even when empty, with no fallback.
                If optKounaiinKbn1.Checked = True Then

                    '国面介護料率は介護料率を見ないと分からない。
                    whereStr = "HokenShubetsu = 4 AND JigyoshoID = 0 AND ShahoToukyu = 0 AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
                    rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())
                    Return rows
                Else

                    whereStr = "HokenShubetsu = 3 AND JigyoshoID = 0 AND ShahoToukyu = 0 AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
                    rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())
                    Return rows
                End If

            ElseIf hokenShubetsu = "4" Then
                ' Type "4" is mapped to stored type 5 and returned directly.
                whereStr = "HokenShubetsu = 5 AND JigyoshoID = 0 AND ShahoToukyu = 0 AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
                rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())
                Return rows

            End If

            ' This query is reached by any other type and by the failed "1" and "2" paths. For
            ' example, "5" gives "HokenShubetsu = 5 AND JigyoshoID = 0 AND ShahoToukyu = 0 AND
            ' (date clause)".
            whereStr = "HokenShubetsu = " & hokenShubetsu & " AND JigyoshoID = 0 AND ShahoToukyu = 0 AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"
            rows = DirectCast(ryoritsuData.M_NkyRyoritsu.Select(whereStr), NkyRyoritsuData.M_NkyRyoritsuRow())

            Return rows
        End Get
    End Property

    ' 給与控除関連
    Private ReadOnly Property NkyKyuyoKojoInfo(ByVal koumokuZokuseiCode As String) As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            ' Selects payroll-deduction rows with KoumokuKbn '4' for the given attribute, valid on
            ' tempDate. The attribute code is inserted unquoted, so it must be numeric text.
            Dim whereStr As String = "KoumokuKbn = '4'" & " AND KoumokuZokuseiCode = " & koumokuZokuseiCode & " AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"

            Return DirectCast(kyuyoKojoData.M_NkyKyuyoKojo.Select(whereStr), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
        End Get
    End Property

    ' 標準報酬月額健保関連
    Private ReadOnly Property NkyHyojunHoushuKenpo() As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow()
        Get
            ' Select with no filter returns every row of the health-insurance remuneration table.
            Return DirectCast(hyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.Select, NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow())
        End Get
    End Property
    ' 標準報酬月額健保関連
    Private ReadOnly Property NkyHyojunHoushuKenpo1() As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow()
        Get
            Dim rows As NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow()
            Dim whereStr As String = ""

            ' Finds the bracket containing tempHyojunHoushu, with the lower bound inclusive and
            ' the upper bound exclusive. A value equal to one row's HoushuJyogen therefore matches
            ' the next row, whose HoushuKagen equals it.
            whereStr = "'" & tempHyojunHoushu & "' >= HoushuKagen AND'" & tempHyojunHoushu & "' < HoushuJyogen "
            rows = DirectCast(hyojunHoushuKenpoData.M_NkyHyojunHoushuKenpo.Select(whereStr), NkyHyojunHoushuKenpoData.M_NkyHyojunHoushuKenpoRow())

            Return rows
        End Get
    End Property
    ' 標準報酬月額厚年関連
    Private ReadOnly Property NkyHyojunHoushuKounen() As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
        Get
            ' Select with no filter returns every row of the pension remuneration table.
            Return DirectCast(hyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Select, NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow())
        End Get
    End Property
    ' 標準報酬月額厚年関連
    Private ReadOnly Property NkyHyojunHoushuKounen1() As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
        Get
            Dim rows As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
            Dim whereStr As String = ""

            ' Uses the same bracket rule as NkyHyojunHoushuKenpo1, applied to the pension table.
            whereStr = "'" & tempHyojunHoushu & "' >= HoushuKagen AND '" & tempHyojunHoushu & "' < HoushuJyogen "
            rows = DirectCast(hyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Select(whereStr), NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow())

            Return rows
        End Get
    End Property

    ' 標準報酬月額厚年関連（最大）
    Private ReadOnly Property NkyHyojunHoushuKounenMax() As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
        Get
            Dim rows As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
            Dim whereStr As String = ""

            ' Keeps only rows whose ToukyuKyokaiKbn is '2'. There is no date condition, so
            ' matching rows from every period are returned.
            whereStr = " '2' = ToukyuKyokaiKbn "
            rows = DirectCast(hyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Select(whereStr), NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow())

            Return rows
        End Get
    End Property


    ' 標準報酬月額厚年関連（最小）
    Private ReadOnly Property NkyHyojunHoushuKounenMIn() As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
        Get
            Dim rows As NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow()
            Dim whereStr As String = ""

            ' Keeps only rows whose ToukyuKyokaiKbn is '1', again with no date condition.
            whereStr = " '1' = ToukyuKyokaiKbn "
            rows = DirectCast(hyojunHoushuKounenData.M_NkyHyojunHoushuKounen.Select(whereStr), NkyHyojunHoushuKounenData.M_NkyHyojunHoushuKounenRow())

            Return rows
        End Get
    End Property


    ' 事業所関連
    Private ReadOnly Property NkyJigyoshoInfo(ByVal jigyoshoCode As Integer) As NkyJigyoshoData.M_NkyJigyoshoRow()
        Get
            ' Returns the office rows for the code that are valid on tempDate. NkyRyoritsuInfo
            ' checks the length before taking the first JigyoshoID.
            Dim whereStr As String = "JigyoshoCode = " & jigyoshoCode.ToString & " AND ('" & tempDate & "' >= StartYmd AND'" & tempDate & "' <= EndYmd)"

            Return DirectCast(jigyoshoData.M_NkyJigyosho.Select(whereStr), NkyJigyoshoData.M_NkyJigyoshoRow())
        End Get
    End Property

    ' NKY基本情報関連
    Private ReadOnly Property NkyBasicInfoData() As NkyBasicInfoData.M_NkyBasicInfoRow()
        Get
            ' Select(String.Empty) returns every row. SetToukyuRireki reads element (0) without a
            ' length check, so the table must hold a row.
            Return DirectCast(nkyBasicInfo.M_NkyBasicInfo.Select(String.Empty), NkyBasicInfoData.M_NkyBasicInfoRow())
        End Get
    End Property

    ''' <summary>
    ''' Fキーの設定を行います。
    ''' </summary>
    ''' <param name="flg">Fキーが押下できるか否か</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        ' The F5 caption and enabled state are always set together. A parent that is not
        ' frmNkyShainInfoInput makes the cast throw, which is caught and shown.
        Try

            ' --- Fキー制御
            Dim oForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            If flg Then
                oForm.UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                oForm.UclBaseFunctionControl.F5KeyText = String.Empty
            End If

            oForm.UclBaseFunctionControl.F5Enabled = flg

        Catch ex As Exception

            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Loads all page state from the parent form and then fills the controls. The Set* calls read
    ''' fields assigned earlier in this method, so the order must be kept.
    ''' </summary>
    Private Sub InitData()
        popFlag = 1

        Dim oForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
        ' KanriID comes from the first row of the first table, which must exist. NInt converts a
        ' null value.
        kanriID = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(oForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))
        processMode = oForm.shainMode

        ' These assignments copy references to the parent's dataset objects. Row edits made here,
        ' such as NRyoritsu in SetRyoritsu, therefore change the parent's data.
        shainInfoData = oForm.NkyShainInfoInputData.NkyShainInfoData
        syaYinNyuyokuKodoHosiki = oForm.GetSyaYinNyuyokuKodoHosiki()
        shainToukyuRirekiData = oForm.NkyShainInfoInputData.NkyShainToukyuRirekiData
        shainKanyuRirekiData = oForm.NkyShainInfoInputData.NkyShainKanyuRirekiData
        shainRyoritsuData = oForm.NkyShainInfoInputData.NkyShainRyoritsuData
        hokenData = oForm.NkyShainInfoInputData.NkyHokenData
        ryoritsuData = oForm.NkyShainInfoInputData.NkyRyoritsuData
        kyuyoKojoData = oForm.NkyShainInfoInputData.NkyKyuyoKojoData
        hyojunHoushuKenpoData = oForm.NkyShainInfoInputData.NkyHyojunHoushuKenpoData
        hyojunHoushuKounenData = oForm.NkyShainInfoInputData.NkyHyojunHoushuKounenData
        shainHokenData = oForm.NkyShainInfoInputData.NkyShainHokenData
        bukaData = oForm.NkyShainInfoInputData.NkyBukaData
        jigyoshoData = oForm.NkyShainInfoInputData.NkyJigyoshoData
        nkyBasicInfo = oForm.NkyShainInfoInputData.NkyBasicInfoData

        ' tempDate must be set before the calls below, because every date-filtered property builds
        ' its filter from it.
        tempDate = Format(UserContext.GyomuDate, "yyyyMMdd")
        tempKenpoHoushu = New Decimal
        SetTeiseiMode()
        setLbl()
        GetShainHokenInfo()
        ' Must run before SetRyoritsu, which reads txtKenpoToukyu.DBValue, and before any use of
        ' tempHyojunHoushu, since this call sets both.
        SetToukyuRireki()
        SetRyoritsu()
        SetKenpo()
        SetKaigo()
        SetKounen()
        SetKikin()
        SetKoyou()
        ' The routines above pass codes "1" to "5", one per insurance type; this call passes "6".
        SetHihokenshaKbnRdo("6")
        SetgameSyigyo()
        ' A new holder is created on each InitData and given the parent's bonus payment-date data.
        nkyShainShahoDataHolder = New NkyShainShahoDataHolder()
        nkyShainShahoDataHolder.ParmNkyShainShoyoShikyubi = oForm.NkyShainInfoInputData.NkyShainShoyoShikyubiData

        ' Hides the child-support labels when the business date's year is below the one in the
        ' condition.
        If UserContext.GyomuDate.Year < 2026 Then
            lblKosodateShienkin.Visible = False
            lblKosodateShienkinGaku.Visible = False
        End If
    End Sub

    Private Sub setLbl()
        Dim oForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        ' txtShainCode and Code receive the same code. The name lookup below reads
        ' txtShainCode.DBValue, so it must come after this line.
        txtShainCode.Text = oForm.GetShainCode(NullReplace.NStr(kanriID))
        Code = oForm.GetShainCode(NullReplace.NStr(kanriID))
        lblShainName.Text = oForm.GetShainName(NullReplace.NStr(txtShainCode.DBValue))

        lblBukaName.Text = oForm.GetBukaName(oForm.GetBukaCode(NullReplace.NStr(kanriID)))


        '*2012.02.28*****************************************
        '* 画面に表示される社員選択用のラジオボタンを
        '* 画面起動時に選択（フォームで選択した社員を
        '* 保持している添字に応じてラジオボタンを選択）
        '******************************************************
        If oForm.shainStatus = 0 Then
            optShainSentaku1.Checked = True
        End If
        ' These are independent Ifs on shainStatus. A value outside 0 to 2 checks none of the
        ' three buttons.
        If oForm.shainStatus = 1 Then
            optShainSentaku2.Checked = True
        End If
        If oForm.shainStatus = 2 Then
            optShainSentaku3.Checked = True
        End If
        '*****************************************************

    End Sub

    ''' <summary>
    ''' Only modes 1 and 2 change the label text and colour. Any other processMode leaves the label
    ''' as it was.
    ''' </summary>
    Private Sub SetTeiseiMode()

        Dim oForm As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

        If processMode = 1 Then
            lblTeiseiMode.Text = "追加モード"
            lblTeiseiMode.BackColor = Color.SpringGreen
            processMode = 1
        ElseIf processMode = 2 Then
            lblTeiseiMode.Text = "訂正モード"
            lblTeiseiMode.BackColor = Color.Yellow
            processMode = 2
        End If

    End Sub

    ''' <summary>
    ''' 社員保有情報設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub GetShainHokenInfo()
        ' Copies the acquisition and loss dates for each insurance into fields, with trailing
        ' spaces trimmed. The first employee-insurance row must exist.
        With NkyShainHokenInfo(0)
            kenpoShutokuYmd = NullReplace.NStr(.NKenpoShutokuYmd).TrimEnd()
            kenpoSoshitsuYmd = NullReplace.NStr(.NKenpoSoshitsuYmd).TrimEnd()
            kaigoShutokuYmd = NullReplace.NStr(.NKaigoShutokuYmd).TrimEnd()
            kaigoSoshitsuYmd = NullReplace.NStr(.NKaigoSoshitsuYmd).TrimEnd()
            kounenShutokuYmd = NullReplace.NStr(.NKounenShutokuYmd).TrimEnd()
            kounenSoshitsuYmd = NullReplace.NStr(.NKounenSoshitsuYmd).TrimEnd()
            kikinShutokuYmd = NullReplace.NStr(.NKikinShutokuYmd).TrimEnd()
            kikinSoshitsuYmd = NullReplace.NStr(.NKikinSoshitsuYmd).TrimEnd()
            koyouShutokuYmd = NullReplace.NStr(.NKoyouShutokuYmd).TrimEnd()
            koyouSoshitsuYmd = NullReplace.NStr(.NKoyouSoshitsuYmd).TrimEnd()
        End With
    End Sub

    ''' <summary>
    ''' 等級履歴設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub SetToukyuRireki()
        ' Cleared first so the memo stays blank when there is no history or no remuneration
        ' change.
        lblMemo.Text = String.Empty

        ' With no grade-history rows, the remuneration fields and text boxes are left unchanged.
        If NkyShainToukyuRirekiInfo.Length <> 0 Then
            With NkyShainToukyuRirekiInfo(0)

                kenpoHoushu = NullReplace.NDec(.NKenpoHoushu)
                heikinHoushu = NullReplace.NDec(.NHeikinHoushu)
                mikomiHoushuTsuka = NullReplace.NDec(.NMikomiHoushuTsuka)
                mikomiHoushuGenbutsu = NullReplace.NDec(.NMikomiHoushuGenbutsu)

                Dim endYmd As String
                endYmd = NullReplace.NStr(.NEndYmd).TrimEnd()
                ' An end date equal to ENDYMD_9 skips the change check entirely.
                If ENDYMD_9.Equals(endYmd) = False Then

                    ' The yyyyMMdd text is rebuilt as yyyy/MM/dd and moved one day forward. For
                    ' example, "20240331" becomes 2024/04/01 and tempEndYmd "20240401". A string
                    ' shorter than 8 characters throws here.
                    formatEndYmd = CType(endYmd.Substring(0, 4) & "/" & endYmd.Substring(4, 2) & "/" & endYmd.Substring(6, 2), Date)
                    formatEndYmd = formatEndYmd.AddDays(1)

                    Dim tempEndYmd As String = Format(formatEndYmd, "yyyyMMdd")

                    ' The history row for the day after the end date is looked up through the
                    ' form's default indexed property. If none is found, tempKenpoHoushu becomes
                    ' zero.
                    If Me(tempEndYmd).Length <> 0 Then
                        tempKenpoHoushu = NullReplace.NDec(Me(tempEndYmd)(0).NKenpoHoushu)
                    Else
                        tempKenpoHoushu = New Decimal()
                    End If
                    ' The memo is written only when the next period's remuneration differs. For
                    ' example, 300000 followed by 320000 produces a message, while equal values
                    ' produce none.
                    If kenpoHoushu.CompareTo(tempKenpoHoushu) <> 0 Then
                        Dim conv As String = NullReplace.NStr(formatEndYmd)
                        If Not "".Equals(conv) Then
                            conv = EditYmd(du.ToJapaneseEra(formatEndYmd))
                        End If
                        ' When HokenChoshuKbn is "1", the displayed change date is one month after
                        ' the next-day date, for example 2024/04/01 becomes 2024/05/01.
                        Dim chousaKbn As String = NkyBasicInfoData(0).HokenChoshuKbn
                        If "1".Equals(chousaKbn) Then
                            Dim de As DateTime = formatEndYmd
                            de = de.AddMonths(1)
                            conv = NullReplace.NStr(de)
                            If Not "".Equals(conv) Then
                                conv = EditYmd(du.ToJapaneseEra(de))
                            End If
                        End If
                        lblMemo.Text = "※ " & conv & "から標準報酬が \" & kenpoHoushu.ToString(STR_FORMAT) & " から \" & tempKenpoHoushu.ToString(STR_FORMAT) & " に変更されます。"
                    End If
                End If

                ' tempHyojunHoushu is set here; NkyHyojunHoushuKenpo1 and NkyHyojunHoushuKounen1
                ' use it for their bracket lookups.
                txtKenpoHoushu.DBValue = NullReplace.NDec(.NKenpoHoushu)
                tempHyojunHoushu = NullReplace.NDec(.NKenpoHoushu)
                txtKenpoToukyu.DBValue = NullReplace.NDec(.NKenpoToukyu)
                txtKounenToukyu.DBValue = NullReplace.NDec(.NKounenToukyu)

            End With
        End If
    End Sub

    Private Sub SetRyoritsu()
        Dim hokenShubetsu As Integer


        Dim nkyRyoritsuRow As NkyRyoritsuData.M_NkyRyoritsuRow()
        Dim shainRytitsuRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow()
        ' Types 1 to 5 are each looked up in the master and in the employee rate table. Both
        ' lookups must return at least one row, since element (0) is read unchecked.
        For hokenShubetsu = 1 To 5

            nkyRyoritsuRow = NkyRyoritsuInfo(hokenShubetsu.ToString, NullReplace.NStr(txtKenpoToukyu.DBValue))
            shainRytitsuRow = NkyShainRyoritsuInfo1(hokenShubetsu.ToString)

            With shainRytitsuRow(0)

                ' Copies the master rate into the employee's own rate row, which is shared with
                ' the parent dataset.
                .NRyoritsu = nkyRyoritsuRow(0).NRyoritsu
            End With
        Next

    End Sub

    Private Sub SetKenpo()

        ' Each insurance routine sets its radio buttons by code. Codes "1" to "4" also call
        ' SetHihokenRyo, while employment insurance ("5") does not.
        SetHihokenshaKbnRdo("1")
        SetHihokenRyo("1")

        txtKenpoCode.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKenpoCode).TrimEnd()

    End Sub

    Private Sub SetKaigo()

        SetHihokenshaKbnRdo("2")
        SetHihokenRyo("2")

    End Sub

    Private Sub SetKounen()

        SetHihokenshaKbnRdo("3")

        ' A true NKounaiinKbn checks optKounaiinKbn1. NkyRyoritsuInfo("3") reads that button at
        ' the time it is called, and SetRyoritsu runs before this line in InitData.
        If (NullReplace.NBool(NkyShainInfo(0).NKounaiinKbn) = True) Then
            '国内者以外
            optKounaiinKbn1.Checked = True
            optKounaiinKbn2.Checked = False
        Else
            '国内者
            optKounaiinKbn1.Checked = False
            optKounaiinKbn2.Checked = True
        End If

        SetHihokenRyo("3")

        ' Both pension codes are trimmed of trailing spaces before display.
        txtKounenCode1.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKounenCode1).TrimEnd()
        txtKounenCode2.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKounenCode2).TrimEnd()

    End Sub

    Private Sub SetKikin()

        SetHihokenshaKbnRdo("4")
        SetHihokenRyo("4")

        txtKikinKanyushaCode.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKikinKanyushaCode).TrimEnd()

    End Sub

    Private Sub SetKoyou()

        SetHihokenshaKbnRdo("5")

        txtKoyouHihokenshaCode1.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKoyouHihokenshaCode1).TrimEnd()
        txtKoyouHihokenshaCode2.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKoyouHihokenshaCode2).TrimEnd()
        txtKoyouHihokenshaCode3.Text = NullReplace.NStr(NkyShainHokenInfo(0).NKoyouHihokenshaCode3).TrimEnd()

        SetNValueCombo(Me.cboKoyouRoudouHokenKbn, "0") ' 初期値セット

        ' The stored YakushokuKbn, trimmed, is applied after the "0" default.
        SetNValueCombo(Me.cboKoyouRoudouHokenKbn, NullReplace.NStr(NkyShainHokenInfo(0).NYakushokuKbn).TrimEnd())

    End Sub

End Class
