' Builds the ShotokuKakudai Excel report from the NkyShotokuKakudaiOutputResultData carried in the
' output info, filling a cover sheet and one to three per-year detail sheets of a template picked
' by output kind, applicable-year start date and row count. OutputEdit is the entry point: it
' stores the data in m_ResultData, opens the template, calls SetHyoshi and then SetDetailData once
' per sheet (both read that field), and closes the form and clears the field in a Finally block.
' The start date FromTekiyoNendo is compared with 1 April 2018 and 1 April 2021 throughout, and
' these comparisons change the template, the sheets written, the cells filled and the rows each
' employee takes. Both writers cast the engine to EngineExcel, so OutputEdit expects that engine
' type, and SetDateValue formats every date cell they write.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 所得拡大率 Excel帳票出力クラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.3")> _
Public Class NkyShotokuKakudaiEdit
    Inherits EditBase

#Region "定数"

    ''' <summary>
    ''' 原簿フォーマットファイルパス（出力項目：全）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FormAll As String = "NkyShotokuKakudai1_{0:0000}"

    ''' <summary>
    ''' 原簿フォーマットファイルパス（出力項目：適用年のみ）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FormTekiyoOnly As String = "NkyShotokuKakudai2_{0:0000}"

    ''' <summary>
    ''' 原簿フォーマットファイルパス（課税対象額２３年４月追加）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FormShotokuKakudaiTZ As String = "NkyShotokuKakudaiTZ_{0:0000}"

    ''' <summary>
    ''' 原簿フォーマットファイルパス（令和３年４月追加）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FormShotokuKakudaiR03 As String = "NkyShotokuKakudaiR3_{0:0000}"

    ''' <summary>
    ''' 出力項目（全）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const OutputAll As String = "0"

    ''' <summary>シート名：表紙</summary>
    Private Const SheetNameHyoshi As String = "表紙"
    ''' <summary>シート名：適用年</summary>
    Private Const SheetNameTekiyo As String = "適用年"
    ''' <summary>シート名：基準年</summary>
    Private Const SheetNameKijun As String = "基準年"
    ''' <summary>シート名：前年</summary>
    Private Const SheetNameZen As String = "前年"

    ''' <summary>データ開始行</summary>
    Private Const BasePoint As Integer = 6

    ''' <summary>計算結果データ</summary>
    Private m_ResultData As NkyShotokuKakudaiOutputResultData

#End Region

    ''' <summary>
    ''' 帳票出力処理を行います。
    ''' </summary>
    ''' <param name="report">帳票エンジン</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        ' DirectCast throws InvalidCastException if Customize holds any other type. The field is
        ' shared state that SetHyoshi and SetDetailData read, so it must be set before they run,
        ' and it only holds data for the length of this call.
        m_ResultData = DirectCast(info.Customize, NkyShotokuKakudaiOutputResultData)

        Dim outputMaxCount As Integer
        ' The applicable-year-only template is the default. The output kind and the start-date
        ' checks below may replace it, and later assignments win.
        Dim form As String = FormTekiyoOnly
        Dim detailCount As Integer = 0

        ' 適用年の最大件数を取得
        If m_ResultData.TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs IsNot Nothing Then
            ' The row count starts from the applicable-year rows only. If that dataset is Nothing,
            ' the count stays 0 and the smallest template size is chosen below.
            detailCount = m_ResultData.TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs.C_NkyShotokuKakudaiOutputMeisai.Count()
        End If

        ' 出力データ区分が全件出力の場合
        If m_ResultData.OutputDataKbn.Equals(OutputAll) Then
            ' Full output switches to the three-sheet template and widens detailCount to the
            ' largest of the three datasets, so one template size fits every sheet that gets
            ' filled.
            form = FormAll
            ' 適用年・基準年・前年の最大件数を求める
            If m_ResultData.KijunNendoNkyShotokuKakudaiOutputMeisaiDs IsNot Nothing Then
                ' This takes in the Kijun rows whenever that dataset is present, even for start
                ' dates from 1 April 2018, where its sheet is not filled. Example: 80 applicable,
                ' 450 Kijun and 120 Zen rows give a detailCount of 450.
                If detailCount < m_ResultData.KijunNendoNkyShotokuKakudaiOutputMeisaiDs.C_NkyShotokuKakudaiOutputMeisai.Count() Then
                    detailCount = m_ResultData.KijunNendoNkyShotokuKakudaiOutputMeisaiDs.C_NkyShotokuKakudaiOutputMeisai.Count()
                End If
            End If
            ' A Nothing Zen dataset leaves detailCount unchanged, so a missing dataset never
            ' lowers the maximum.
            If m_ResultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs IsNot Nothing Then
                If detailCount < m_ResultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs.C_NkyShotokuKakudaiOutputMeisai.Count() Then
                    detailCount = m_ResultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs.C_NkyShotokuKakudaiOutputMeisai.Count()
                End If
            End If
        End If

        ' 課税対象額の実装により、項目が追加されました。　２３年４月
        If New DateTime(2018, 4, 1) <= m_ResultData.FromTekiyoNendo Then
            ' From a 1 April 2018 start, this template replaces both the all and applicable-only
            ' forms, whatever the output kind. The output kind then only decides which sheets are
            ' filled.
            form = FormShotokuKakudaiTZ
        End If

        ' This check comes after the 2018 check so that a start on or after 1 April 2021 ends on
        ' the R3 template. Swapping the two blocks would leave 2021 starts on the 2018 form.
        If New DateTime(2021, 4, 1) <= m_ResultData.FromTekiyoNendo Then
            form = FormShotokuKakudaiR03
        End If

        ' 件数区分をセットする
        outputMaxCount = 2000
        ' The count is rounded up to one of four template sizes: up to 100 gives 100, up to 500
        ' gives 500, up to 1000 gives 1000, and anything larger gives 2000. With the {0:0000}
        ' format, 450 rows under full output before 2018 open "NkyShotokuKakudai1_0500", and 1500
        ' rows open the _2000 variant. No size above 2000 exists here.
        If detailCount <= 100 Then
            outputMaxCount = 100
        ElseIf detailCount <= 500 Then
            outputMaxCount = 500
        ElseIf detailCount <= 1000 Then
            outputMaxCount = 1000
        End If

        ' The Finally makes FormClose run and the field get cleared even when opening the form or
        ' writing a sheet throws. The exception itself still propagates to the caller.
        Try
            ' テンプレートファイルを開く
            report.FormOpen(String.Format(form, outputMaxCount), True)

            ' 表紙の作成
            SetHyoshi(report)

            ' 適用年
            SetDetailData(report, SheetNameTekiyo, outputMaxCount)

            ' 出力データ区分が全件出力の場合
            If m_ResultData.OutputDataKbn.Equals(OutputAll) Then
                ' 基準年
                If m_ResultData.FromTekiyoNendo < New DateTime(2018, 4, 1) Then
                    ' The Kijun sheet is only filled for start dates before 1 April 2018, which
                    ' matches SetHyoshi, where the Kijun cover dates are written under the same
                    ' condition. The Zen sheet is filled for every start date under full output.
                    SetDetailData(report, SheetNameKijun, outputMaxCount)
                End If
                ' 前年
                SetDetailData(report, SheetNameZen, outputMaxCount)
            End If

        Finally
            ' FormClose runs on every exit from the Try, including when FormOpen itself failed.
            report.FormClose()
            ' The field is cleared after each run, so the writers must not be called outside
            ' OutputEdit: they would dereference Nothing.
            m_ResultData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 表紙の作成
    ''' </summary>
    ''' <param name="report"></param>
    ''' <remarks></remarks>
    Private Sub SetHyoshi(ByVal report As EngineBase)
        ' The sheet is selected through the engine before the XlsCreator cells are written. The
        ' cell addresses below refer to whichever sheet was last selected.
        report.Sheet(SheetNameHyoshi)

        ' This cast throws InvalidCastException if the engine passed to OutputEdit is not an
        ' EngineExcel.
        Dim xls As ExcelCreator.XlsCreator = CType(report, EngineExcel).xlsCreator
        With xls
            ' 顧問先ID
            .Cell("B11").Value = UserContext.Komonsaki.KomonsakiID
            ' 顧問先名
            .Cell("K11").Value = UserContext.Komonsaki.Name

            ' 適用年分が法人・個人の場合
            If m_ResultData.TekiyoNendoHojinKojinKbn Then
                ' When the flag is False, the cell keeps whatever text the template already holds.
                ' The same holds for the B19 and B23 labels below.
                .Cell("B13").Value = "適用年分"
            End If
            ' 適用年分(自)
            SetDateValue(xls, "C14", m_ResultData.FromTekiyoNendo)
            ' 適用年分(至)
            SetDateValue(xls, "C15", m_ResultData.ToTekiyoNendo)

            ' 基準年分が法人・個人の場合
            If m_ResultData.KijunNendoHojinKojinKbn Then
                ' This label is written whenever the Kijun flag is set, independent of the output
                ' kind and start date. Only the C20/C21 dates below depend on those.
                .Cell("B19").Value = "基準年分"
            End If

            ' 前年分が法人・個人の場合
            If m_ResultData.ZenNendoHojinKojinKbn Then
                ' The Zen label follows its own flag in the same way. The C24/C25 dates below are
                ' only written under full output.
                .Cell("B23").Value = "適用年の前年分"
            End If

            ' 出力データ区分が全件出力の場合
            If m_ResultData.OutputDataKbn.Equals(OutputAll) Then
                ' The Kijun period dates go only onto pre-2018 full-output covers, matching
                ' OutputEdit's choice to fill the Kijun sheet only for those start dates.
                If m_ResultData.FromTekiyoNendo < New DateTime(2018, 4, 1) Then
                    ' 基準年分(自)
                    SetDateValue(xls, "C20", m_ResultData.FromKijunNendo)
                    ' 基準年分(至)
                    SetDateValue(xls, "C21", m_ResultData.ToKijunNendo)
                End If
                ' 前年分(自)
                SetDateValue(xls, "C24", m_ResultData.FromZenNendo)
                ' 前年分(至)
                SetDateValue(xls, "C25", m_ResultData.ToZenNendo)
            End If

            ' 起算月
            .Cell("AF13").Value = m_ResultData.KyuyoShikyuFirstMonth
        End With
    End Sub

    ''' <summary>
    ''' 明細部分の作成
    ''' </summary>
    ''' <param name="report"></param>
    ''' <remarks></remarks>
    Private Sub SetDetailData(ByVal report As EngineBase, ByVal sheetName As String, ByVal detailMaxCount As Integer)

        ' The flag, dataset and footer text are chosen together from the sheet name, so each sheet
        ' gets its own year's rows and note.
        Dim hojinKojinKbn As Boolean        ' 法人人別区分
        Dim footMsg As String = String.Empty
        ' Starting from Nothing means a sheet name with no matching Case, or a year whose dataset
        ' is Nothing, writes header cells but no employee rows.
        Dim dsMeisai As CNkyShotokuKakudaiOutputMeisaiData = Nothing

        ' The match is on the exact sheet-name constants OutputEdit passes. An unknown name leaves
        ' hojinKojinKbn False and footMsg empty.
        Select Case sheetName
            Case SheetNameTekiyo
                hojinKojinKbn = m_ResultData.TekiyoNendoHojinKojinKbn
                dsMeisai = m_ResultData.TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs
                footMsg = "※適用年分開始時点の年齢です。"
            Case SheetNameKijun
                hojinKojinKbn = m_ResultData.KijunNendoHojinKojinKbn
                dsMeisai = m_ResultData.KijunNendoNkyShotokuKakudaiOutputMeisaiDs
                footMsg = "※基準年分開始時点の年齢です。"
            Case SheetNameZen
                hojinKojinKbn = m_ResultData.ZenNendoHojinKojinKbn
                dsMeisai = m_ResultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs
                footMsg = "※適用年の前年分開始時点の年齢です。"
        End Select

        ' The sheet is selected before any cell writes, because the XlsCreator cell calls act on
        ' the current sheet.
        report.Sheet(sheetName)
        With CType(report, EngineExcel).xlsCreator

            ' 法人人別区分が法人・個人の場合
            If hojinKojinKbn Then
                ' The footer note and the U5 marker are both written only when the year's flag is
                ' True. Otherwise the template's cell contents stay as they are.
                .Cell("J2").Value = footMsg
            End If

            ' 法人人別区分が法人・個人の場合
            If hojinKojinKbn Then
                .Cell("U5").Value = 1
            End If

            ' Only forms with a start date from 1 April 2021 carry these two header cells. Before
            ' that date, U3 and U4 are left as the template has them.
            If New DateTime(2021, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                .Cell("U3").Value = m_ResultData.kyuyoShimebi
                ' CType converts kyuyoShiharaiKbn to Integer; a value that cannot convert raises
                ' an exception here.
                .Cell("U4").Value = CType(m_ResultData.kyuyoShiharaiKbn, Integer)
            End If

        End With

        Dim outputCount As Integer = 0
        ' 該当データが存在する場合
        If dsMeisai IsNot Nothing Then
            ' outputCount is only used to size the border copy below. The row writes themselves
            ' follow the enumeration of the same table.
            outputCount = dsMeisai.C_NkyShotokuKakudaiOutputMeisai.Count()
            ' Row 6 is where the template's first four-row employee block begins. Each copy lands
            ' four rows below the previous one.
            Dim sp As Integer = 6

            ' Only the 2021 form gets its block borders replicated. Older forms rely on the
            ' template's prebuilt rows.
            If New DateTime(2021, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                ' データ出力行分、罫線をコピー
                For i As Integer = 1 To outputCount - 1
                    sp += 4
                    ' A6:BN9 is copied once for each row after the first. For 3 rows, copies land
                    ' at A10 and A14, giving blocks 6-9, 10-13 and 14-17, which match the rows the
                    ' loop below writes. With 0 or 1 rows the loop does not run.
                    CType(report, EngineExcel).xlsCreator.Cell("A6:BN9").Copy(String.Format("A{0}", sp))    ' 罫線のコピー
                Next
            End If

            ' point is the top row of the current employee's block. Each branch below leaves it at
            ' the next block's top row when it finishes.
            Dim point As Integer = 6
            ' Rows are written in the table's enumeration order, one block per row, with no
            ' sorting or filtering here.
            For Each row As CNkyShotokuKakudaiOutputMeisaiData.C_NkyShotokuKakudaiOutputMeisaiRow In dsMeisai.C_NkyShotokuKakudaiOutputMeisai

                ' D and Y2 are only written on forms with a start date from 1 April 2018. Y2 takes
                ' the note matching kazeiDataKbn and is rewritten with the same text for every
                ' row.
                If New DateTime(2018, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                    ' 通番
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("D{0}", point)).Value = row.NZennenShainCode
                    ' kazeiDataKbn "1" selects the note whose text goes with the plain Shikyu
                    ' amounts written below; any other value selects the Kazei note and amounts.
                    If m_ResultData.kazeiDataKbn = "1" Then
                        CType(report, EngineExcel).xlsCreator.Cell("Y2").Value = "※支給額には課税総額と非課税総額の計を出力しています。"
                    Else
                        CType(report, EngineExcel).xlsCreator.Cell("Y2").Value = "※支給額には課税総額を出力しています。"
                    End If
                End If
                ' 社員CD
                CType(report, EngineExcel).xlsCreator.Cell(String.Format("E{0}", point)).Value = row.NShainCode
                ' On the 2021 form the furigana goes on the block's top row and the name two rows
                ' lower, inside the same four-row block. Older forms put only the name on the top
                ' row.
                If New DateTime(2021, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                    ' フリガナ
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("F{0}", point)).Value = row.NShainNameFurigana
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("F{0}", point + 2)).Value = row.NShainName
                Else
                    ' 漢字
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("F{0}", point)).Value = row.NShainName
                End If
                ' 生年月日
                SetDateValue(CType(report, EngineExcel).xlsCreator, String.Format("I{0}", point), row.NBirthday)
                ' 労働保険・役職
                CType(report, EngineExcel).xlsCreator.Cell(String.Format("K{0}", point)).Value = row.NRodoHokenYakushokuKbn
                ' 入社日
                SetDateValue(CType(report, EngineExcel).xlsCreator, String.Format("L{0}", point), row.NNyushaYmd)
                ' 退社日
                SetDateValue(CType(report, EngineExcel).xlsCreator, String.Format("M{0}", point), row.NTaishokuYmd)
                ' From a 1 April 2018 start, each employee uses four rows. For the block at row 6,
                ' the amounts go: row 6 ShoyoShikyuHikazei, row 7 ShoyoShikyu or ShoyoShikyuKazei,
                ' row 8 KyuyoShikyuHikazei, row 9 KyuyoShikyu or KyuyoShikyuKazei. Values 1 to 12
                ' go to columns U through AF in order.
                If New DateTime(2018, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                    ' 額支給課税金額１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NShoyoShikyuHikazei1
                    ' 額支給課税金額２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NShoyoShikyuHikazei2
                    ' 額支給課税金額３
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NShoyoShikyuHikazei3
                    ' 額支給課税金額４
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NShoyoShikyuHikazei4
                    ' 額支給課税金額５
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NShoyoShikyuHikazei5
                    ' 額支給課税金額６
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NShoyoShikyuHikazei6
                    ' 額支給課税金額７
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NShoyoShikyuHikazei7
                    ' 額支給課税金額８
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NShoyoShikyuHikazei8
                    ' 額支給課税金額９
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NShoyoShikyuHikazei9
                    ' 額支給課税金額１０
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NShoyoShikyuHikazei10
                    ' 額支給課税金額１１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NShoyoShikyuHikazei11
                    ' 額支給課税金額１２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NShoyoShikyuHikazei12

                    ' Moves to the block's second row for the Shoyo amounts.
                    point += 1
                    ' The same kazeiDataKbn test as the Y2 note picks the plain Shikyu columns for
                    ' "1" and the Kazei columns otherwise, so the data matches the note.
                    If m_ResultData.kazeiDataKbn = "1" Then
                        ' 額支給１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NShoyoShikyu1
                        ' 額支給２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NShoyoShikyu2
                        ' 額支給３
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NShoyoShikyu3
                        ' 額支給４
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NShoyoShikyu4
                        ' 額支給５
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NShoyoShikyu5
                        ' 額支給６
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NShoyoShikyu6
                        ' 額支給７
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NShoyoShikyu7
                        ' 額支給８
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NShoyoShikyu8
                        ' 額支給９
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NShoyoShikyu9
                        ' 額支給１０
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NShoyoShikyu10
                        ' 額支給１１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NShoyoShikyu11
                        ' 額支給１２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NShoyoShikyu12

                    Else
                        ' 額支給課税１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NShoyoShikyuKazei1
                        ' 額支給課税２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NShoyoShikyuKazei2
                        ' 額支給課税３
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NShoyoShikyuKazei3
                        ' 額支給課税４
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NShoyoShikyuKazei4
                        ' 額支給課税５
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NShoyoShikyuKazei5
                        ' 額支給課税６
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NShoyoShikyuKazei6
                        ' 額支給課税７
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NShoyoShikyuKazei7
                        ' 額支給課税８
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NShoyoShikyuKazei8
                        ' 額支給課税９
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NShoyoShikyuKazei9
                        ' 額支給課税１０
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NShoyoShikyuKazei10
                        ' 額支給課税１１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NShoyoShikyuKazei11
                        ' 額支給課税１２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NShoyoShikyuKazei12
                    End If

                    ' Moves to the third row of the block for the Kyuyo Hikazei amounts.
                    point += 1
                    ' 額支給課税金額１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NKyuyoShikyuHikazei1
                    ' 額支給課税金額２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NKyuyoShikyuHikazei2
                    ' 額支給課税金額３
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NKyuyoShikyuHikazei3
                    ' 額支給課税金額４
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NKyuyoShikyuHikazei4
                    ' 額支給課税金額５
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NKyuyoShikyuHikazei5
                    ' 額支給課税金額６
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NKyuyoShikyuHikazei6
                    ' 額支給課税金額７
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NKyuyoShikyuHikazei7
                    ' 額支給課税金額８
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NKyuyoShikyuHikazei8
                    ' 額支給課税金額９
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NKyuyoShikyuHikazei9
                    ' 額支給課税金額１０
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NKyuyoShikyuHikazei10
                    ' 額支給課税金額１１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NKyuyoShikyuHikazei11
                    ' 額支給課税金額１２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NKyuyoShikyuHikazei12

                    ' Moves to the fourth row. The kazeiDataKbn choice here mirrors the Shoyo one
                    ' two rows up.
                    point += 1
                    If m_ResultData.kazeiDataKbn = "1" Then
                        ' 額給与１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NKyuyoShikyu1
                        ' 額給与２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NKyuyoShikyu2
                        ' 額給与３
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NKyuyoShikyu3
                        ' 額給与４
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NKyuyoShikyu4
                        ' 額給与５
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NKyuyoShikyu5
                        ' 額給与６
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NKyuyoShikyu6
                        ' 額給与７
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NKyuyoShikyu7
                        ' 額給与８
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NKyuyoShikyu8
                        ' 額給与９
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NKyuyoShikyu9
                        ' 額給与１０
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NKyuyoShikyu10
                        ' 額給与１１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NKyuyoShikyu11
                        ' 額給与１２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NKyuyoShikyu12
                    Else
                        ' 額給与課税１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NKyuyoShikyuKazei1
                        ' 額給与課税２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NKyuyoShikyuKazei2
                        ' 額給与課税３
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NKyuyoShikyuKazei3
                        ' 額給与課税４
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NKyuyoShikyuKazei4
                        ' 額給与課税５
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NKyuyoShikyuKazei5
                        ' 額給与課税６
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NKyuyoShikyuKazei6
                        ' 額給与課税７
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NKyuyoShikyuKazei7
                        ' 額給与課税８
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NKyuyoShikyuKazei8
                        ' 額給与課税９
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NKyuyoShikyuKazei9
                        ' 額給与課税１０
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NKyuyoShikyuKazei10
                        ' 額給与課税１１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NKyuyoShikyuKazei11
                        ' 額給与課税１２
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NKyuyoShikyuKazei12
                    End If
                    ' After this step, point is the next block's top row. For the block at row 6,
                    ' it is now 10, which is the first border copy's destination.
                    point += 1
                    ' On the 2021 form, the 24 date values are written back on the block's top
                    ' row, because point already sits four rows below it. Kyuyo dates 1 to 12 fill
                    ' AP to BA, and Shoyo dates 1 to 12 fill BB to BM, which stays inside the
                    ' copied A:BN range.
                    If New DateTime(2021, 4, 1) <= m_ResultData.FromTekiyoNendo Then
                        ' 給与計上日１
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AP{0}", point - 4)).Value = row.NKyuyoShikyubi1
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AQ{0}", point - 4)).Value = row.NKyuyoShikyubi2
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AR{0}", point - 4)).Value = row.NKyuyoShikyubi3
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AS{0}", point - 4)).Value = row.NKyuyoShikyubi4
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AT{0}", point - 4)).Value = row.NKyuyoShikyubi5
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AU{0}", point - 4)).Value = row.NKyuyoShikyubi6
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AV{0}", point - 4)).Value = row.NKyuyoShikyubi7
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AW{0}", point - 4)).Value = row.NKyuyoShikyubi8
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AX{0}", point - 4)).Value = row.NKyuyoShikyubi9
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AY{0}", point - 4)).Value = row.NKyuyoShikyubi10
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("AZ{0}", point - 4)).Value = row.NKyuyoShikyubi11
                        ' 給与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BA{0}", point - 4)).Value = row.NKyuyoShikyubi12
                        ' 賞与計上日1
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BB{0}", point - 4)).Value = row.NShoyoShikyubi1
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BC{0}", point - 4)).Value = row.NShoyoShikyubi2
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BD{0}", point - 4)).Value = row.NShoyoShikyubi3
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BE{0}", point - 4)).Value = row.NShoyoShikyubi4
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BF{0}", point - 4)).Value = row.NShoyoShikyubi5
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BG{0}", point - 4)).Value = row.NShoyoShikyubi6
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BH{0}", point - 4)).Value = row.NShoyoShikyubi7
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BI{0}", point - 4)).Value = row.NShoyoShikyubi8
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BJ{0}", point - 4)).Value = row.NShoyoShikyubi9
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BK{0}", point - 4)).Value = row.NShoyoShikyubi10
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BL{0}", point - 4)).Value = row.NShoyoShikyubi11
                        ' 賞与計上日
                        CType(report, EngineExcel).xlsCreator.Cell(String.Format("BM{0}", point - 4)).Value = row.NShoyoShikyubi12
                    End If
                Else
                    ' 額賞与支給１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point)).Value = row.NShoyoShikyu1
                    ' 額賞与支給２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point)).Value = row.NShoyoShikyu2
                    ' 額賞与支給３
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point)).Value = row.NShoyoShikyu3
                    ' 額賞与支給４
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point)).Value = row.NShoyoShikyu4
                    ' 額賞与支給５
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point)).Value = row.NShoyoShikyu5
                    ' 額賞与支給６
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point)).Value = row.NShoyoShikyu6
                    ' 額賞与支給７
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point)).Value = row.NShoyoShikyu7
                    ' 額賞与支給８
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point)).Value = row.NShoyoShikyu8
                    ' 額賞与支給９
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point)).Value = row.NShoyoShikyu9
                    ' 額賞与支給１０
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point)).Value = row.NShoyoShikyu10
                    ' 額賞与支給１１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point)).Value = row.NShoyoShikyu11
                    ' 額賞与支給１２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point)).Value = row.NShoyoShikyu12

                    ' 額給与支給１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("U{0}", point + 1)).Value = row.NKyuyoShikyu1
                    ' 額給与支給２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("V{0}", point + 1)).Value = row.NKyuyoShikyu2
                    ' 額給与支給３
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("W{0}", point + 1)).Value = row.NKyuyoShikyu3
                    ' 額給与支給４
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("X{0}", point + 1)).Value = row.NKyuyoShikyu4
                    ' 額給与支給５
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Y{0}", point + 1)).Value = row.NKyuyoShikyu5
                    ' 額給与支給６
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("Z{0}", point + 1)).Value = row.NKyuyoShikyu6
                    ' 額給与支給７
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AA{0}", point + 1)).Value = row.NKyuyoShikyu7
                    ' 額給与支給８
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AB{0}", point + 1)).Value = row.NKyuyoShikyu8
                    ' 額給与支給９
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AC{0}", point + 1)).Value = row.NKyuyoShikyu9
                    ' 額給与支給１０
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AD{0}", point + 1)).Value = row.NKyuyoShikyu10
                    ' 額給与支給１１
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AE{0}", point + 1)).Value = row.NKyuyoShikyu11
                    ' 額給与支給１２
                    CType(report, EngineExcel).xlsCreator.Cell(String.Format("AF{0}", point + 1)).Value = row.NKyuyoShikyu12
                    ' Before 1 April 2018, each employee uses two rows: Shoyo amounts on the top
                    ' row and Kyuyo amounts on the next. The first employee therefore fills rows 6
                    ' and 7, and the second starts at 8.
                    point += 2
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 日付を編集します。
    ''' </summary>
    ''' <param name="xls"></param>
    ''' <param name="cell"></param>
    ''' <param name="dt"></param>
    ''' <remarks></remarks>
    Private Sub SetDateValue(ByVal xls As ExcelCreator.XlsCreator, ByVal cell As String, ByVal dt As Object)

        ' An empty string is the default so that missing dates become blank cells rather than a
        ' placeholder date.
        Dim yy As Object = String.Empty
        ' DBNull and Date.MinValue both leave the cell blank. AndAlso stops CDate from running on
        ' DBNull, which would throw. Any other value that CDate cannot convert raises an
        ' exception.
        If Not IsDBNull(dt) AndAlso CDate(dt) <> Date.MinValue Then
            ' .Date drops the time part, so a value of 2019-04-01 13:45 is written as 2019-04-01
            ' 00:00.
            yy = CDate(dt).Date
        End If
        ' The cell is written in both cases, so a blank date also overwrites whatever the template
        ' had in that cell.
        xls.Cell(cell).Value = yy

    End Sub

End Class
