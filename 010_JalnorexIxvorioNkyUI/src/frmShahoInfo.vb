' Shows the basic-info and calendar settings for one start month, and opens "frmShahoRevision"
' from F8 or F9. Load fetches one result through NkyShahoInfoBusinessLogicGW and caches its parts
' in fields. It then fills the start-month combo and the two label lists. Selecting a combo entry
' stores its yyyymm in m_SanteiKaishiYm and rebuilds the three month and day boxes from the
' current or previous calendar. F8 and F9 fetch data for that month and pass it, with
' isTokureiYokugetsu, in a holder. After F9, Activated reruns Load so the display and the
' exclusion registration are restored.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.BaseGrid

<ClassVersion("1.5.1")>
Public Class frmShahoInfo
    Inherits frmNkyBase

#Region "フィールド"

    '表示用データキャッシュ
    Private m_NkyShahoInfo As NkyShahoInfoResultData
    '入力制御用データキャッシュ
    Private m_NkyBasicInfo As NkyBasicInfoData
    ''' <summary>
    ''' Calendar for the FromJigyoNendo year; SetDataCalender uses it when a month's year equals
    ''' FromJigyoNendo.Year.
    ''' </summary>
    Private m_NkyCalender As NkyCalenderData
    ''' <summary>
    ''' Calendar used for any month whose year differs from FromJigyoNendo.Year, such as October to
    ''' December of the year before.
    ''' </summary>
    Private m_PrevNkyCalender As NkyCalenderData
    Private m_NkyKyuyoShikyu As NkyKyuyoShikyuData
    ''' <summary>
    ''' Filled only by F8 and F9, from the data returned by GetSanteiData; its row count decides
    ''' which path each key takes.
    ''' </summary>
    Private t_NkyShahoSantei As NkyShahoSanteiData
    '機能キャッシュ（これらが取得できない場合は機能無効にする）
    Private m_SanteiKaishiYm As String

    '定数（部品ID
    Private Const NKY_ERR_SANTEINOTEXIST As String = "Nky_Err_SanteiNotExist"
    ''' <summary>
    ''' Message ID for the confirmation F8 shows when rows already exist; only a Yes answer opens
    ''' the revision form.
    ''' </summary>
    Private Const NKY_CON_TOUKYU_RECALCULATION As String = "Nky_Con_ToukyuRecalculation"
    ''' <summary>
    ''' TourokuKbn values put in the holder: F8 always sends "0" and F9 always sends "1".
    ''' </summary>
    Private Const TOUROKU_KBN_NEW As String = "0"
    Private Const TOUROKU_KBN_UPD As String = "1"

    '修正したときのフラグ
    Private isRevised As Boolean = False

    ''' <summary>
    ''' Set True in Load only for a February pay date with KyuyoShiharaibi other than 30 or 31. Load
    ''' never sets it back to False, so a reload keeps an earlier True.
    ''' </summary>
    Private isTokureiYokugetsu As Boolean = False

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' The designer controls must exist before Load fills them.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    '+++++++++++++++++++++++++++++++
    ' フォームのLOADイベント
    '+++++++++++++++++++++++++++++++
    Private Sub frmShahoInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ExclusionRegist runs before any data is read; Closing pairs it with ExclusionRelease.
        Try
            '排他制御を行う
            Me.ExclusionRegist()
            Dim NkyShahoinfo As NkyShahoInfoBusinessLogicGW

            NkyShahoinfo = New NkyShahoInfoBusinessLogicGW()
            ' One gateway call returns every dataset the form needs; the four fields below keep
            ' references to its parts.
            Me.m_NkyShahoInfo = NkyShahoinfo.GetData(UserContext)

            Me.m_NkyBasicInfo = Me.m_NkyShahoInfo.BasicInfoData
            Me.m_NkyCalender = Me.m_NkyShahoInfo.CalenderData
            Me.m_PrevNkyCalender = Me.m_NkyShahoInfo.PrevCalenderData
            Me.m_NkyKyuyoShikyu = Me.m_NkyShahoInfo.KyuyoShikyuData

            ' Looks up the pay-date row by the office and inner IDs plus the fixed keys 0, 1, 1
            ' and "00000000"; Nothing means no matching row.
            Dim kyuyoShikyubiMRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = Me.m_NkyShahoInfo.KyuyoShikyubiData.M_NkyKyuyoShikyubi.FindByJimushoIDNaibuIDShikyuKbnIDTsukiKaiStartYmd(Me.UserContext.JimushoID, Me.UserContext.Komonsaki.NaibuID, 0, 1, 1, "00000000")

            ' The flag becomes True only if every nested test passes. Example: Shikyubi in
            ' February with KyuyoShiharaibi 25 sets it. KyuyoShiharaibi 31, a null value or a
            ' missing row leaves it unchanged.
            If kyuyoShikyubiMRow IsNot Nothing AndAlso kyuyoShikyubiMRow.IsShikyubiNull = False Then
                If kyuyoShikyubiMRow.Shikyubi.Month = 2 Then
                    If m_NkyBasicInfo.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull = False Then
                        If m_NkyBasicInfo.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso m_NkyBasicInfo.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                            Me.isTokureiYokugetsu = True
                        End If
                    End If
                End If
            End If

            'データのセット
            Me.SetData()

            ' Only the text is set here; SetDataBasicInfo decides whether the label becomes
            ' visible.
            lblChuki.Text = "※『会社情報登録・訂正』の「賞与の支払規定回数」が、４回以上、「賞与社保徴収」が““しない””になっているため、次の①②をおこなってください。" + vbCrLf _
            + "　　①７月１日を基準にして、各社員の前１年間の賞与の総額を１２で割った金額を計算してください。" + vbCrLf _
            + "　　②　［Ｆ８：等級算出］ ［Ｆ９：修正］を選択すると、【社会保険算定入力】が表示されますので、各月の報酬を、①の金額を加算した金額に訂正してください。"

        Catch ex As Exception
            ' Any failure is only reported, so the form stays open with whatever was filled before
            ' the exception.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
    '++++++++++++++++++++++++++++++++++
    ' 画面がToumeiから切り替えた時も処理が必要
    '++++++++++++++++++++++++++++++++++
    Private Sub frmShahoInfo_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        ' The release sits in Finally so it runs on every close. F9 may already have released
        ' before opening the revision form.
        Try

            '排他制御を解く
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Me.ExclusionRelease()
        End Try
    End Sub

#End Region

#Region "Shahoデータセット関数"

    ' データセット
    Private Sub SetData()

        ' 基本情報
        Me.SetDataBasicInfo()

        ' 支給項目
        Me.SetDataKyuyoShikyu()

    End Sub

    'データセット（BasicInfo）
    Private Sub SetDataBasicInfo()

        ' Fills the last-run date, decides m_SanteiKaishiYm and loads the 13-entry start-month
        ' combo. Its SelectedIndex assignments drive SetDataCalender.
        Dim dateUtil As New DateUtil
        Dim temp_index As Integer
        Dim temp_tsuki As Integer
        Dim temp_tsuki_s As String
        Dim tokureiCode As String

        '基本情報より取得する
        Dim tempShahoSaishinKaishiYm As String = NullReplace.NStr( _
            CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishinKaishiYm).Trim
        ' A blank stored value becomes "0" so CInt below does not fail and the default start month
        ' is chosen.
        If tempShahoSaishinKaishiYm.Length = 0 Then
            tempShahoSaishinKaishiYm = "0"
        End If

        ' A DBNull run date clears the box; otherwise the box gets era, 2-wide year, month and
        ' day, each followed by its unit.
        If CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishuJikkouYmd IsNot DBNull.Value Then
            ' 前回更新年月
            Me.txtZenkaiKousinBi.Text = NullReplace.NStr(dateUtil.ToJapaneseEra( _
                CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishuJikkouYmd).Era) & _
                Strings.RSetFormat(dateUtil.ToJapaneseEra( _
                    CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishuJikkouYmd).Year, "##", 2) & "年" & _
                Strings.RSetFormat(dateUtil.ToJapaneseEra( _
                    CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishuJikkouYmd).Month, "##", 2) & "月" & _
                Strings.RSetFormat(dateUtil.ToJapaneseEra( _
                    CType(Me.m_NkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow).NShahoSaishuJikkouYmd).Day, "##", 2) & "日"
        Else
            Me.txtZenkaiKousinBi.Text = String.Empty
        End If

        ' Month part of the default start month: "04" normally, "03" when isTokureiYokugetsu is
        ' set.
        tokureiCode = "04"
        If Me.isTokureiYokugetsu Then
            tokureiCode = "03"
        End If

        ' 算定開始月
        If CInt((Me.UserContext.Komonsaki.FromJigyoNendo.Year - 1).ToString() + "10") > CInt(Replace(tempShahoSaishinKaishiYm, " ", "0")) Then
            Me.m_SanteiKaishiYm = Me.UserContext.Komonsaki.FromJigyoNendo.Year.ToString() + tokureiCode
        Else
            Me.m_SanteiKaishiYm = Replace(tempShahoSaishinKaishiYm, " ", "0")
        End If


        ' 算定開始月に年月のセット
        Me.cboSanteiKaisiGetu.Clear()
        ' Both the text and the item list are reset so a reload after F9 does not duplicate
        ' entries.
        Me.cboSanteiKaisiGetu.Items.Clear()

        ' Adds indexes 0 to 2 for months 10 to 12 of the year before FromJigyoNendo; each item's
        ' third argument is the yyyymm the change handler reads back.
        temp_index = 10
        Do While temp_index <= 12
            temp_tsuki = temp_index - 1
            temp_tsuki_s = temp_index.ToString
            Me.cboSanteiKaisiGetu.Items.Add(Nothing, NullReplace.NStr(dateUtil.ToJapaneseEra((Me.UserContext.Komonsaki.FromJigyoNendo.AddYears(-1)).AddMonths(temp_tsuki)).Era) & _
                Strings.RSetFormat(dateUtil.ToJapaneseEra((Me.UserContext.Komonsaki.FromJigyoNendo.AddYears(-1)).AddMonths(temp_tsuki)).Year, "##", 2) & "年" & _
                temp_tsuki_s & "月", _
                (Me.UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year).ToString() + temp_tsuki_s)

            If Me.m_SanteiKaishiYm.Equals((Me.UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year).ToString() + temp_tsuki_s) Then
                ' Assigning SelectedIndex fires CboSanteiKaisiGetu_Changed, the only caller of
                ' SetDataCalender, so the day boxes are filled here.
                Me.cboSanteiKaisiGetu.SelectedIndex = temp_index - 10
            End If

            temp_index += 1
        Loop

        ' Adds months 01 to 10 of FromJigyoNendo.Year at indexes 3 to 12; the yyyymm uses a
        ' two-digit month so it can equal m_SanteiKaishiYm.
        temp_index = 1
        Do While temp_index <= 10
            temp_tsuki = temp_index - 1
            Me.cboSanteiKaisiGetu.Items.Add(Nothing, NullReplace.NStr(dateUtil.ToJapaneseEra((Me.UserContext.Komonsaki.FromJigyoNendo.AddMonths(temp_tsuki))).Era) & _
                Strings.RSetFormat(dateUtil.ToJapaneseEra((Me.UserContext.Komonsaki.FromJigyoNendo.AddMonths(temp_tsuki))).Year, "##", 2) & "年" & _
                Strings.RSetFormat(temp_index, "##", 2) & "月", _
                (Me.UserContext.Komonsaki.FromJigyoNendo.Year).ToString() + Strings.RSetFormat(temp_index, "00", 2))

            If Me.m_SanteiKaishiYm.Equals((Me.UserContext.Komonsaki.FromJigyoNendo.Year).ToString() + Strings.RSetFormat(temp_index, "00", 2)) Then
                ' Offset 2 places month 1 at index 3. Example: "202404" matches temp_index 4 and
                ' selects index 6. A value matching no entry leaves nothing selected and the day
                ' boxes untouched.
                Me.cboSanteiKaisiGetu.SelectedIndex = temp_index + 2
            End If

            temp_index += 1
        Loop

        '４回以上の賞与徴収メッセージの表示
        If Me.m_NkyBasicInfo.M_NkyBasicInfo(0).ShoyoKiteiKaisu >= 4 AndAlso Me.m_NkyBasicInfo.M_NkyBasicInfo(0).ShoyoShahoChoshuKbn = False Then
            Me.lblChuki.Visible = True
        End If
    End Sub

    ' データセット（Calender）
    Private Sub SetDataCalender()

        ' Derives three consecutive months from m_SanteiKaishiYm and fills each day box from
        ' column 5 of that month's calendar row.
        Dim temp_tsuki1 As Integer
        Dim temp_tsuki2 As Integer
        Dim temp_tsuki3 As Integer
        Dim temp_year1 As Integer
        Dim temp_year2 As Integer
        Dim temp_year3 As Integer
        Dim temp_row As DataRow()


        ' m_SanteiKaishiYm must be yyyymm: characters 0 to 3 are the year and the rest the month.
        temp_tsuki1 = CInt(m_SanteiKaishiYm.Substring(4))

        temp_year1 = CInt(m_SanteiKaishiYm.Substring(0, 4))

        Me.txtKisoNisu1Getu.Text = temp_tsuki1.ToString

        temp_year2 = temp_year1
        ' Wraps past December. Example: "202311" gives months 11, 12 and 1, with years 2023, 2023
        ' and 2024.
        If temp_tsuki1 >= 12 Then
            Me.txtKisoNisu2Getu.Text = (temp_tsuki1 - 11).ToString
            temp_year2 += 1
        Else
            Me.txtKisoNisu2Getu.Text = (temp_tsuki1 + 1).ToString
        End If

        temp_year3 = temp_year1
        If temp_tsuki1 >= 11 Then
            Me.txtKisoNisu3Getu.Text = (temp_tsuki1 - 10).ToString
            temp_year3 += 1
        Else
            Me.txtKisoNisu3Getu.Text = (temp_tsuki1 + 2).ToString
        End If

        ' The year picks the table. A FromJigyoNendo-year month reads m_NkyCalender, any other
        ' reads m_PrevNkyCalender; no matching Tsuki row leaves the day box empty.
        If temp_year1 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            temp_row = Me.m_NkyCalender.M_NkyCalender.Select( _
                "Tsuki = " & Me.txtKisoNisu1Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu1Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu1Hi.Text = String.Empty
            End If
        Else
            temp_row = DirectCast(Me.m_PrevNkyCalender.M_NkyCalender, DataTable).Select("Tsuki = " & Me.txtKisoNisu1Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu1Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu1Hi.Text = String.Empty
            End If
        End If

        If temp_year2 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            temp_row = Me.m_NkyCalender.M_NkyCalender.Select( _
                "Tsuki = " & Me.txtKisoNisu2Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu2Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu2Hi.Text = String.Empty
            End If
        Else
            temp_row = DirectCast(Me.m_PrevNkyCalender.M_NkyCalender, DataTable).Select("Tsuki = " & Me.txtKisoNisu2Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu2Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu2Hi.Text = String.Empty
            End If
        End If


        If temp_year3 = Me.UserContext.Komonsaki.FromJigyoNendo.Year Then
            temp_row = Me.m_NkyCalender.M_NkyCalender.Select( _
                "Tsuki = " & Me.txtKisoNisu3Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu3Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu3Hi.Text = String.Empty
            End If
        Else
            temp_row = DirectCast(Me.m_PrevNkyCalender.M_NkyCalender, DataTable).Select("Tsuki = " & Me.txtKisoNisu3Getu.Text)
            If 0 < temp_row.Length Then
                Me.txtKisoNisu3Hi.Text = CStr(temp_row(0)(5))
            Else
                Me.txtKisoNisu3Hi.Text = String.Empty
            End If
        End If

        ' Runs after the day lookups, so only the shown month numbers shift by one, with 12
        ' becoming 1. Example: "202403" looks up 3, 4 and 5 but shows 4, 5 and 6.
        If isTokureiYokugetsu Then
            For Each txt As JalnorexTextEditor In New JalnorexTextEditor() {txtKisoNisu1Getu, txtKisoNisu2Getu, txtKisoNisu3Getu}
                If Not txt.Text.Equals(String.Empty) Then
                    If 12 <= Integer.Parse(txt.Text) Then
                        txt.Text = "1"
                    Else
                        txt.Text = (Integer.Parse(txt.Text) + 1).ToString()
                    End If
                End If
            Next
        End If

    End Sub

    ' 表示データセット（KyuyoShikyu）
    Private Sub SetDataKyuyoShikyu()
        ' Rebuilds both label lists from column 6 of the pay-item rows, ordered by KoumokuId.
        Dim i As Integer
        Dim temp_row As DataRow()

        ' 報酬月額の項目ラベル
        Me.lstSikyuu1.Items.Clear()
        ' Cleared first because Load can run again from Activated.
        Me.lstSikyuu2.Items.Clear()

        '非課税項目 HoushuShukeiKbn=1
        temp_row = Me.m_NkyKyuyoShikyu.M_NkyKyuyoShikyu.Select( _
            "HoushuShukeiKbn = 1", "KoumokuId asc")

        ' Rows with HoushuShukeiKbn 1 go to lstSikyuu1 and rows with 2 go to lstSikyuu2; other
        ' values appear in neither list.
        For i = 0 To temp_row.Length - 1
            ' 項目
            Me.lstSikyuu1.Items.Add(temp_row(i)(6))
        Next

        temp_row = Me.m_NkyKyuyoShikyu.M_NkyKyuyoShikyu.Select( _
            "HoushuShukeiKbn = 2", "KoumokuId asc")

        For i = 0 To temp_row.Length - 1
            ' 項目
            Me.lstSikyuu2.Items.Add(temp_row(i)(6))
        Next

    End Sub
#End Region

#Region "イベントメソッド"

    ''' <summary>
    ''' Replaces m_SanteiKaishiYm with the selected entry's yyyymm, which F8 and F9 then send to
    ''' GetSanteiData.
    ''' </summary>
    Private Sub CboSanteiKaisiGetu_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSanteiKaisiGetu.SelectedIndexChanged
        '算定開始月
        Me.m_SanteiKaishiYm = CStr(Me.cboSanteiKaisiGetu.SelectedItem.Description)

        Me.SetDataCalender()
    End Sub

#End Region

#Region "F9押下処理"

    ''' <summary>
    ''' Opens the revision form to update data that already exists, with TourokuKbn "1".
    ''' </summary>
    Private Sub frmShahoInfo_F9KeyDown() Handles Me.F9KeyDown

        Dim shahoInfo As NkyShahoInfoBusinessLogicGW
        Dim newForm As String
        Dim holder As NkyShahoInfoDataHolder


        Try
            ' 機能が使用できるか？
            If Not Me.uclBaseFunction.F9Enabled Then
                Exit Sub
            End If

            shahoInfo = New NkyShahoInfoBusinessLogicGW()
            ' m_NkyShahoInfo is replaced, but the cached basic-info and calendar fields still
            ' point to the data from the last Load.
            Me.m_NkyShahoInfo = shahoInfo.GetSanteiData(UserContext, m_SanteiKaishiYm)

            Me.t_NkyShahoSantei = Me.m_NkyShahoInfo.ShahoSanteiData

            ' F9 needs existing rows; with none it shows NKY_ERR_SANTEINOTEXIST and opens nothing.
            If Me.t_NkyShahoSantei.T_NkyShahoSantei.Count = 0 Then
                'データが存在しない場合、エラーを判定されます
                UIUtil.ShowMessage(UserContext, NKY_ERR_SANTEINOTEXIST, "", "", "", "", "", "")
                Exit Sub
            End If


            '遷移先へ値を渡す
            holder = New NkyShahoInfoDataHolder()
            holder.SanteiKaishiYm = Me.m_SanteiKaishiYm
            holder.TourokuKbn = TOUROKU_KBN_UPD
            holder.TokureiYokugetsu = Me.isTokureiYokugetsu

            '設定画面へ遷移
            '修正したのフラグ立てる
            Me.isRevised = True
            newForm = "frmShahoRevision"
            ' 排他制御を解除
            Me.ExclusionRelease()

            ' 条件設定画面表示
            FormController.Instance.Open(newForm, Me, holder)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "F8押下処理"

    ''' <summary>
    ''' Opens the revision form with TourokuKbn "0" for a fresh calculation. It goes straight in
    ''' when no rows exist and asks first when rows exist. Unlike F9, it neither releases the
    ''' exclusion nor marks a reload.
    ''' </summary>
    Private Sub frmShahoInfo_F8KeyDown() Handles Me.F8KeyDown

        Dim shahoInfo As NkyShahoInfoBusinessLogicGW
        Dim newForm As String

        Try
            ' 機能が使用できるか？
            If Not Me.uclBaseFunction.F8Enabled Then
                Exit Sub
            End If

            shahoInfo = New NkyShahoInfoBusinessLogicGW()
            Me.m_NkyShahoInfo = shahoInfo.GetSanteiData(UserContext, m_SanteiKaishiYm)

            Me.t_NkyShahoSantei = Me.m_NkyShahoInfo.ShahoSanteiData

            ' With no existing rows no confirmation is needed.
            If Me.t_NkyShahoSantei.T_NkyShahoSantei.Count = 0 Then

                '遷移先へ値を渡す
                Dim holder As NkyShahoInfoDataHolder = New NkyShahoInfoDataHolder()
                holder.SanteiKaishiYm = Me.m_SanteiKaishiYm
                holder.TourokuKbn = TOUROKU_KBN_NEW
                holder.TokureiYokugetsu = Me.isTokureiYokugetsu

                newForm = "frmShahoRevision"

                '設定画面へ遷移
                FormController.Instance.Open(newForm, Me, holder)
            Else

                'データが存在した場合確認メッセージを表示する
                If UIUtil.ShowMessage(UserContext, NKY_CON_TOUKYU_RECALCULATION, "", "", "", "", "", "").Equals(DialogResult.Yes) Then
                    '遷移先へ値を渡す
                    Dim holder As NkyShahoInfoDataHolder = New NkyShahoInfoDataHolder()
                    holder.SanteiKaishiYm = Me.m_SanteiKaishiYm
                    holder.TourokuKbn = TOUROKU_KBN_NEW
                    holder.TokureiYokugetsu = Me.isTokureiYokugetsu

                    newForm = "frmShahoRevision"

                    '設定画面へ遷移
                    FormController.Instance.Open(newForm, Me, holder)

                End If

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' After F9, this reruns the whole Load, which re-registers, refetches and refills every
    ''' control. Load catches its own errors, so isRevised is still cleared and the reload happens
    ''' once per F9.
    ''' </summary>
    Private Sub frmShahoInfo_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated


        Try
            '修正処理後、来たときに再取得
            If isRevised = True Then
                Me.frmShahoInfo_Load(sender, e)
                Me.isRevised = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
