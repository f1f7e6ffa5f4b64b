' Shared helpers for the year-end adjustment screens: Japanese-era date formatting and validation,
' enabling and coloring of cells and controls, guide text per form, block-based row insert, delete
' and copy on grid sheets, social-insurance date and premium calculations, bank lookup,
' output-file writing, and calls to a cloud service for company, employee and pay data. Grid
' helpers treat a sheet as blocks of span rows, with the first block serving as the row template.
' Most of them bracket their work with SheetEditStrat and SheetEditEnd, which must be paired so
' that redraw is turned back on. Premium work starts with GetShahoHokenCalcDs; the caller fills
' its rows, and HokenryoGet then rounds each amount through HokenryoAcc. Cloud calls share one
' chain (GetHirobaLoginData, GetGroupID, CloudServiceSetting, then the service method) and treat
' return code "00" as success.
Imports System.IO
Imports System.Text
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.UIUtil
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' e-PAP年末調整で使用する共通メソッドを提供する規定クラスです。
''' </summary>
''' <remarks></remarks>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("11.3.0")>
Partial Public Class NkyCommon

    ''' <summary>
    ''' Font applied by SetKoteiGuide to the guide label each time it is filled, so the guide text,
    ''' whose line breaks are placed by hand in GetKoteiGuide, wraps at the same points on every
    ''' form.
    ''' </summary>
    Friend Const KOTEI_GUADE_FONT_FAMILY As String = "ＭＳ ゴシック"
    Friend Const KOTEI_GUADE_FONT_SIZE As Single = 11.0F

    ''' <summary>
    ''' Rounding-method codes. They hold the same strings that HokenryoAcc compares as literals: "0"
    ''' takes the ToHalfAjust path, "1" floors, "2" raises any nonzero fraction, and "3" hands the
    ''' choice to the insurance-side setting, which adds the fifty-sen rule.
    ''' </summary>
    Friend Const HASUSHORI_0 As String = "0"
    Friend Const HASUSHORI_1 As String = "1"
    Friend Const HASUSHORI_2 As String = "2"
    Friend Const HASUSHORI_3 As String = "3"

    ''' <summary>
    ''' 項目区分が「4」（保険料控除）
    ''' </summary>
    ''' <remarks></remarks>
    Friend Const KOUMOKUKBN As String = "KoumokuKbn = '4'"

    '保険の種類
    Friend Const HOKENSYUBTU_1 As String = "1"
    ''' <summary>
    ''' Insurance kind codes. HokenryoGet computes a premium only for kinds "1" to "4" and stores 0
    ''' for any other kind, so kinds 5 and 6 never get an amount from it.
    ''' </summary>
    Friend Const HOKENSYUBTU_2 As String = "2"
    Friend Const HOKENSYUBTU_3 As String = "3"
    Friend Const HOKENSYUBTU_4 As String = "4"
    Friend Const HOKENSYUBTU_5 As String = "5"
    Friend Const HOKENSYUBTU_6 As String = "6"

    '控除対象用
    Friend Const KOUMOKUZOKUSEICODE_001 As String = "001"
    ''' <summary>
    ''' Deduction attribute codes. HokenryoGet looks up the deduction row for kinds 1 to 4 with
    ''' KoumokuZokuseiCode 001 to 004 in the same order and takes that row's rounding code.
    ''' </summary>
    Friend Const KOUMOKUZOKUSEICODE_002 As String = "002"
    Friend Const KOUMOKUZOKUSEICODE_003 As String = "003"
    Friend Const KOUMOKUZOKUSEICODE_004 As String = "004"

    '0 @Kintai
    Friend Const ItemValueKintai As String = "0"

    '1 @Shikyu
    Friend Const ItemValueShikyu As String = "1"

    '2 @Kojo
    Friend Const ItemValueKojo As String = "2"

    '3 @Sonota
    Friend Const ItemValueSonota As String = "3"

    '6 @GetsuziGenzei
    Friend Const ItemValueGetsujiGenzei As String = "6"

    ''' <summary>
    ''' 和暦形式の日付文字列に変換し返します。
    ''' </summary>
    ''' <param name="dt">変換する日付</param>
    ''' <param name="format">出力形式</param>
    ''' <param name="isgannen">「1」元年を使うに指定するかどうか</param>
    ''' <returns>和暦形式の日付文字列</returns>
    ''' <remarks></remarks>
    Friend Shared Function ToStringWithJpnCalendar(ByVal dt As Object, ByVal format As String,
                                                   Optional ByVal isgannen As Boolean = False) As String

        ' A DBNull gives an empty string, so a bound column can be passed straight in. Any other
        ' value must be convertible by CDate.
        If dt Is DBNull.Value Then
            Return String.Empty
        End If

        Dim strTmp As String

        Dim du As New DateUtil
        Dim dpn As New JapaneseEra
        dpn = du.ToJapaneseEra(CDate(dt))

        ' Within each group, tokens are replaced longest first: "ggg" before "gg" and "g", "yy"
        ' before "y". Otherwise each letter of a longer token would be replaced on its own.
        ' Example: format "ggyy年MM月dd日" for era year 5, April 1 gives the first character of the
        ' era name followed by "05年04月01日".
        strTmp = format
        strTmp = strTmp.Replace("ggg", dpn.Era)
        strTmp = strTmp.Replace("gg", dpn.Era.Substring(0, 1))
        strTmp = strTmp.Replace("g", CStr(dpn.Symbol))

        ' With isgannen set, the first year of an era prints as 元 for both "yy" and "y". Otherwise
        ' "yy" pads to two digits and "y" prints the bare number; for example, year 5 gives "05"
        ' and "5".
        If isgannen AndAlso 1 = dpn.Year Then
            strTmp = strTmp.Replace("yy", "元")
            strTmp = strTmp.Replace("y", "元")
        Else
            strTmp = strTmp.Replace("yy", dpn.Year.ToString("00"))
            strTmp = strTmp.Replace("y", dpn.Year.ToString("##"))
        End If

        ' Month and day follow the same rule: "MM" and "dd" pad to two digits, while "M" and "d"
        ' print the bare value, so month 4 gives "04" or "4".
        strTmp = strTmp.Replace("MM", dpn.Month.ToString("00"))
        strTmp = strTmp.Replace("M", dpn.Month.ToString("##"))
        strTmp = strTmp.Replace("dd", dpn.Day.ToString("00"))
        strTmp = strTmp.Replace("d", dpn.Day.ToString("##"))

        Return strTmp

    End Function

    ''' <summary>
    ''' 事業年度を取得します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="offset">オフセット</param>
    ''' <returns>事業年度</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetJigyouNendo(ByVal usercontext As UserContextData, Optional ByVal offset As Integer = 0) As Integer
        ' Returns the era year, not the Gregorian year, of Komonsaki.FromJigyoNendo shifted by
        ' offset years; an offset of -1 gives the era year of the previous year's start. The
        ' number is era-relative, as ToStringWithJpnCalendar's year-1 check shows, so it restarts
        ' when the era changes.
        Dim du As New DateUtil
        Dim from As New JapaneseEra

        from = du.ToJapaneseEra(usercontext.Komonsaki.FromJigyoNendo.AddYears(offset))

        Return from.Year

    End Function

    ''' <summary>
    ''' 指定日付が存在する年月日であるかを返します。
    ''' </summary>
    ''' <param name="year">年</param>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    ''' <returns>存在する日付であればTrue。</returns>
    ''' <remarks></remarks>
    Friend Shared Function IsExistsDate(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Boolean

        ' The empty Case lets years within DateTime's range (1 to 9999) fall through. Any other
        ' year returns False before GetLastDay could build an invalid DateTime and throw.
        Select Case year
            Case DateTime.MinValue.Year To DateTime.MaxValue.Year
            Case Else
                Return False
        End Select

        If month < 1 OrElse 12 < month Then
            Return False
        End If

        ' The day is checked against the real length of the month, so leap years count:
        ' IsExistsDate(2024, 2, 29) is True and IsExistsDate(2023, 2, 29) is False.
        If day < 1 OrElse GetLastDay(year, month) < day Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 指定した年月の最終日を返します。
    ''' </summary>
    ''' <param name="year">年</param>
    ''' <param name="month">月</param>
    ''' <returns>月末</returns>
    ''' <remarks></remarks>
    Private Shared Function GetLastDay(ByVal year As Integer, ByVal month As Integer) As Integer

        ' December 9999 is handled separately because adding a month to its first day would pass
        ' DateTime.MaxValue and throw. Its last day is read from MaxValue instead.
        If DateTime.MaxValue.Year = year AndAlso DateTime.MaxValue.Month = month Then
            Return DateTime.MaxValue.Day
        End If

        ' For every other month, the last day is the day before the first of the next month.
        ' Example: for 2024 and month 2, March 1 minus one day gives 29.
        Dim prev = New DateTime(year, month, 1)
        prev = prev.AddMonths(1)

        Return prev.AddDays(-1).Day

    End Function

    ''' <summary>
    ''' 日付文字列が和暦として有効であるかを返します。
    ''' </summary>
    ''' <param name="gg">元号</param>
    ''' <param name="genYY">元号年</param>
    ''' <param name="month">月</param>
    ''' <param name="day">日</param>
    ''' <returns>指定の日付文字列が和暦として有効であればTrue、有効でなければFalse</returns>
    ''' <remarks></remarks>
    Friend Shared Function IsValidJpDate(ByVal gg As String, ByVal genYY As Integer, ByVal month As Integer, ByVal day As Integer) As Boolean
        ' Validity is decided by parsing rather than by range checks. The JapaneseCalendar itself
        ' then enforces era boundaries: a date is valid only if the era name, era year, month and
        ' day form a real date in that calendar.
        Dim isvaild As Boolean = False

        Dim culture As New System.Globalization.CultureInfo("ja-JP", True)
        ' The ja-JP culture has its calendar switched to JapaneseCalendar so that "gg" matches era
        ' names and "yy" reads era-relative years; a Gregorian calendar would not accept era
        ' input.
        culture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

        '日付の妥当性チェック
        Try

            ' The era year is written with two digits to match "yy", and month and day are
            ' zero-padded, which the single "M" and "d" patterns still accept when parsing. Any
            ' parse or format exception goes to the Catch and gives False.
            Dim strTmp As String = String.Format("{0}{1:00}年{2:00}月{3:00}日", gg, genYY, month, day)

            Dim dtd As DateTime = DateTime.ParseExact(strTmp, "ggyy年M月d日", culture)
            isvaild = True

        Catch ex As Exception
            isvaild = False
            Exit Try
        End Try

        Return isvaild

    End Function

    ''' <summary>
    ''' ラジオボタンの活性を設定します。
    ''' </summary>
    ''' <param name="opt">オプション</param>
    ''' <param name="isEnable">活性状態</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetEnable(ByVal opt As JalnorexRadioButton, ByVal isEnable As Boolean)

        ' Disabling leaves Enabled untouched and only turns off AutoCheck and TabStop. Clicks then
        ' no longer change the check and Tab skips the button, while gray text marks it as
        ' inactive. Enabling restores the normal window text color.
        If isEnable Then
            opt.AutoCheck = True
            opt.TabStop = True
            opt.ForeColor = SystemColors.WindowText
        Else
            opt.AutoCheck = False
            opt.TabStop = False
            opt.ForeColor = Color.Gray
        End If

    End Sub

    ''' <summary>
    ''' セルの活性を設定します。
    ''' </summary>
    ''' <param name="sht">シート</param>
    ''' <param name="pos">列行座標</param>
    ''' <param name="isEnable">活性状態</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetEnable(ByVal sht As JalnorexSheet, ByVal pos As Position, ByVal isEnable As Boolean,
                                Optional ByVal txtstate As Framework.UI.UIUtil.TextState = Framework.UI.UIUtil.TextState.Active)
        ' Only an enabled cell looks at txtstate. Each state sets back color, fore color and
        ' CanActivate, and most also set Lock, so switching states leaves the cell in a known
        ' combination. A state not listed leaves the cell as it was.
        If isEnable Then
            Select Case txtstate
                Case Framework.UI.UIUtil.TextState.Gaikokujin  '「3」(外国人)
                    ' Gaikokujin shows the cell in the lavender that SetRendoOnly also uses for
                    ' linked read-only fields, and makes it impossible to activate. Lock is not
                    ' touched in this state, so it keeps its previous value.
                    sht.Controller.SetCellBackColor(New Position(pos.Column, pos.Row), Color.FromArgb(220, 210, 255))
                    sht.Controller.SetCellForeColor(New Position(pos.Column, pos.Row), SystemColors.WindowText)
                    sht(pos.Column, pos.Row).CanActivate = False

                Case Framework.UI.UIUtil.TextState.Overwrite   '「2」(上書可能用)
                    ' Overwrite: the cell can take focus but stays locked, so it can be selected
                    ' but not typed into. The colors come from the sheet's own overwrite settings.
                    sht.Controller.SetCellBackColor(New Position(pos.Column, pos.Row), sht.OverWriteBackColor)
                    sht.Controller.SetCellForeColor(New Position(pos.Column, pos.Row), sht.UseOverWriteForeColor)
                    sht(pos.Column, pos.Row).Lock = True
                    sht(pos.Column, pos.Row).CanActivate = True

                Case Framework.UI.UIUtil.TextState.Yellow   '「1」(黄色)
                    ' Yellow: same activation as Active, but with the sheet's overwrite-in-use
                    ' colors and the lock released, so the user can type into it.
                    sht.Controller.SetCellBackColor(New Position(pos.Column, pos.Row), sht.UseOverWriteBackColor)
                    sht.Controller.SetCellForeColor(New Position(pos.Column, pos.Row), sht.UseOverWriteForeColor)
                    sht(pos.Column, pos.Row).Lock = False
                    sht(pos.Column, pos.Row).CanActivate = True

                Case Framework.UI.UIUtil.TextState.Active   '「0」(白色)
                    sht.Controller.SetCellBackColor(New Position(pos.Column, pos.Row), SystemColors.Window)
                    sht.Controller.SetCellForeColor(New Position(pos.Column, pos.Row), SystemColors.WindowText)
                    sht(pos.Column, pos.Row).Lock = False
                    sht(pos.Column, pos.Row).CanActivate = True
                Case Else

            End Select
        Else
            ' A disabled cell is painted with the sheet's gray area color directly on the cell and
            ' made unfocusable. Fore color and Lock are left unchanged; re-enabling with a state
            ' sets them again, except that Gaikokujin leaves Lock alone.
            sht(pos.Column, pos.Row).BackColor = sht.GrayAreaColor
            sht(pos.Column, pos.Row).CanActivate = False
        End If

    End Sub

    ''' <summary>
    ''' フォームのコントロール配置ガイドを描画します。
    ''' </summary>
    ''' <param name="form">フォーム</param>
    ''' <param name="lblKoteiGuide">ガイドラベル</param>
    ''' <param name="koteiGuideName">ガイドラベル名</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetKoteiGuide(ByVal form As System.Windows.Forms.Control, Optional ByVal lblKoteiGuide As System.Windows.Forms.Control = Nothing, Optional ByVal koteiGuideName As String = "lblKoteiGuide")

        ' When no label is passed, the control is looked up on the form by name, "lblKoteiGuide"
        ' by default. A form without such a control is left untouched.
        If lblKoteiGuide Is Nothing Then
            lblKoteiGuide = FindControl(form, koteiGuideName)
        End If

        If Not lblKoteiGuide Is Nothing Then
            lblKoteiGuide.Font = New Font(KOTEI_GUADE_FONT_FAMILY, KOTEI_GUADE_FONT_SIZE)
            ' The text is chosen by the form's runtime type name. Renaming the form class, or
            ' showing a subclass of it, therefore gives an empty guide unless GetKoteiGuide is
            ' updated too.
            lblKoteiGuide.Text = GetKoteiGuide(form.GetType().Name)
        End If

    End Sub

    Private Shared Function GetKoteiGuide(ByVal frmName As String) As String

        ' The two characters built here wrap the quoted option names inside the messages below.
        Dim chtori As String = ChrW(&H201C)
        Dim chtoriE As String = ChrW(&H201D)

        Dim msg As String = Nothing

        ' Each case returns fixed text for one form type name, with ControlChars.CrLf placed by
        ' hand to break lines. Forms that share a case, such as the two Kyuyo input forms, get
        ' identical text. An unknown name returns an empty string, which clears the label.
        Select Case frmName
            Case "frmNkyBasicInfo"   '01.基礎情報登録・訂正

                msg = "年末調整計算をおこなうための基礎となる会社情報の登録します。" & ControlChars.CrLf
                msg = msg & "｢給与ﾃﾞｰﾀ入力方式｣｢保険控除入力方式｣｢精算年｣｢過不足調整月｣｢支払報告書･支給種別欄｣｢過不足調整月算出" & ControlChars.CrLf
                msg = msg & "税額 源泉徴収簿･徴収充当金｣｢給料支給日｣｢賞与支給日｣は『21.社員ﾃﾞｰﾀ入力』で社員ごとに変更できます。" & ControlChars.CrLf
                msg = msg & "｢精算年｣が" & chtori & "翌年" & chtoriE & "の場合は、｢過不足調整月｣で" & chtori & "給料１月(１回)" & chtoriE & "または" & chtori & "賞与１回" & chtoriE & "のみ選択できます。"

            Case "frmNkyBuKaEntry"   '06.部課マスタ設定

                msg = "[Ｆ９：一括引用]を選択すると、トップメニュー内『顧問先基本情報』【部門情報】で登録している｢部課" & ControlChars.CrLf
                msg = msg & "コード｣｢部課名称｣が引用できます。" & ControlChars.CrLf
                msg = msg & "登録した部課情報は、次回開くと｢部課コード｣順に表示されます。" & ControlChars.CrLf
                msg = msg & "＜［Shift］を押しながらファンクションキーを押した場合に利用できる機能＞ＳＦ６…一覧出力"

            Case "frmNkyBuKaInyo"   '部課コード引用画面

                msg = "≪顧問先情報・部門情報≫欄に表示されている部門をすべて『ｅ-ＰＡＰ年末調整』に引用します。" & ControlChars.CrLf
                msg = msg & "≪顧問先情報・部門情報≫欄には、トップメニュー内『顧問先基本情報』【部門情報】で登録している｢部課" & ControlChars.CrLf
                msg = msg & "コード｣｢部課名称｣が表示されています。" & ControlChars.CrLf
                msg = msg & "『ｅ-ＰＡＰ年末調整』で登録している部課情報をすべて削除してから引用します。"

            Case "frmNkyShichosonEntry"   '08.市町村マスタ設定

                msg = "手入力だけでなく、トップメニュー内『共通マスタ設定』【共通ガイド・市町村名称】で登録している全国" & ControlChars.CrLf
                msg = msg & "共通の市町村情報から、処理中の顧問先で使用する市町村情報を追加登録することができます。" & ControlChars.CrLf
                msg = msg & "登録した市町村情報は、次回開くと、｢市町村コード｣順に表示されます。" & ControlChars.CrLf
                msg = msg & "＜［Shift］を押しながらファンクションキーを押した場合に利用できる機能＞ＳＦ６…一覧出力"

            Case "frmNkyYakushokuEntry"   '09.役職マスタ設定

                msg = "手入力だけでなく、トップメニュー内『共通マスタ設定』【項目ガイド・役職名】で登録している「役職名" & ControlChars.CrLf
                msg = msg & "称」から追加登録することができます。追加登録後、｢役職区分｣を登録してください。｢役職区分｣は、｢給与" & ControlChars.CrLf
                msg = msg & "所得の源泉徴収票｣を税務署に提出する社員かどうかの判断に使用します。" & ControlChars.CrLf
                msg = msg & "＜［Shift］を押しながらファンクションキーを押した場合に利用できる機能＞ＳＦ６…一覧出力"

            Case "frmNkyKyuyoInyo"   '11.給与からのデータ引用

                msg = "｢取り込み方法｣が" & chtori & "新規" & chtoriE & "の場合は、すでに入力している社員データをすべて削除してから取り込みます。" & ControlChars.CrLf
                msg = msg & "｢扶養情報の移行は?｣は、【扶養情報】≪扶養者｢扶養者内訳｣｢扶養人数｣≫欄に引用するデータを選択します。" & ControlChars.CrLf
                msg = msg & chtori & "扶養者内訳を移行" & chtoriE & "…｢扶養者内訳｣にデータを引用。｢扶養人数｣は移行後『e-PAP年末調整』で自動計算。" & ControlChars.CrLf
                msg = msg & chtori & "扶養人数を移行" & chtoriE & "……｢扶養人数｣にデータを上書き(緑色)で引用。｢扶養者内訳｣は移行前のまま。"

            Case "frmNkyKyuyoModoshi"   '「給与への不足超過額の転記」

                msg = "『e-PAP年末調整』で計算した過不足額を『給与Ｗｉｎ＆給与案内人』の給与（賞与）明細に反映します。" & ControlChars.CrLf
                msg = msg & "『11.給与からのデータ引用』時に｢最終支給分の所得税の移行は？｣で" & chtori & "しない" & chtoriE & "を選択した場合は、" & chtori & "本年" & chtoriE & ControlChars.CrLf
                msg = msg & "の" & chtori & "所得税欄" & chtoriE & "に" & chtori & "転記" & chtoriE & "で戻してください。" & ControlChars.CrLf
                msg = msg & "年末調整不要の社員は、『給与Ｗｉｎ＆給与案内人』に移行できません。"

            Case "frmNkyShainBasicInput"   '社員データ入力　(基本情報入力)

                msg = "＜年月日の入力＞ ｢元号｣…1かM：明治　2かT：大正　3かS：昭和　4かH：平成" & ControlChars.CrLf
                msg = msg & "｢過不足調整月｣…｢精算区分｣が" & chtori & "翌年" & chtoriE & "の場合は、翌年の" & chtori & "給料1月(1回)" & chtoriE & "または" & chtori & "賞与1回" & chtoriE & "になります。" & ControlChars.CrLf
                msg = msg & "退職者(給与総額が30万円以下を除く)も、市区町村へ給与支払報告書の提出が必要です。" & ControlChars.CrLf
                msg = msg & "ＳＦ６…前年参照　　ＳＦ７…均等割(｢社員名｣のみ)　　ＳＦ８…削除"

            Case "frmNkyShainZennenCodeSelect"   '移行元プログラムの年末調整データの関連付け

                msg = "移行する給与ｼｽﾃﾑ側で、今年、社員ｺｰﾄﾞを変更したため、前年と当年の社員ｺｰﾄﾞが一致していない場合、『源泉徴収簿(ｻﾝﾌﾟﾙｵﾘｼﾞﾅﾙ2)』の＜前年の年末調整結果＞が、正しく出力できません。" & ControlChars.CrLf
                msg = msg & "｢変更後社員ｺｰﾄﾞ｣で該当する前年の社員ｺｰﾄﾞを選択し、関連付けをおこなってください。" & ControlChars.CrLf
                msg = msg & "『e-PAP年末調整』で｢社員ｺｰﾄﾞ｣を変更した場合は、該当社員の＜前年の年末調整結果＞が出力できます。"

            Case "frmNkyShainFuyoInput"   '社員データ入力　(扶養者入力)

                msg = "≪扶養者≫欄の｢※｣の項目は必ず入力してください。扶養者は１０人まで入力できます。入力すると｢扶養" & ControlChars.CrLf
                msg = msg & "人数｣が自動計算されます。｢扶養人数｣を訂正したい場合は[Ｆ５:上書切替]を選択し､訂正してください｡" & ControlChars.CrLf
                msg = msg & "＜［Shift］を押しながらファンクションキーを押した場合に利用できる機能＞" & ControlChars.CrLf
                msg = msg & "ＳＦ６…所得者住所複写　　ＳＦ７…扶養挿入　　ＳＦ８：扶養削除"

            Case "frmNkyShainHaigushaInput"   '社員データ入力　(配偶者情報入力)

                msg = "｢配偶者の所得金額情報｣｢所得者本人の本年中の合計所得金額の見積額｣は、『保険料控除申告書』に印字され" & ControlChars.CrLf
                msg = msg & "ます。" & ControlChars.CrLf
                msg = msg & "｢配偶者住所｣｢職業｣～｢異動事由｣は、『扶養控除等申告書』に印字されます。"

            Case "frmNkyShainKyuyo1Input", "frmNkyShainKyuyo2Input"   '社員データ入力　(給与１情報入力) (給与２情報入力)

                msg = "｢支給日｣は、『01.会社基本情報登録・訂正』で登録した｢給料支給日｣｢賞与支給日｣が表示されます。社員ご" & ControlChars.CrLf
                msg = msg & "とに異なる場合は、[Ｆ５：上書切替]を選択し、訂正してください。" & ControlChars.CrLf
                msg = msg & "＜［Shift］を押しながらファンクションキーを押した場合に利用できる機能＞" & ControlChars.CrLf
                msg = msg & "ＳＦ６…項目複写（１行上の項目を複写）　　ＳＦ７…役員賞与入力"

            Case "frmNkyShainEkikinInput"   '役員賞与入力

                msg = "入力した賞与のうち、役員賞与に該当する金額を入力します。" & ControlChars.CrLf
                msg = msg & "入力した金額は、『納付書』の｢役員賞与｣欄に集計されます。"

            Case "frmNkyShainNenchoInput"   '社員データ入力　(年調情報入力)

                msg = "｢住宅借入金等特別控除可能額⑳｣…別途作成している『給与所得者の住宅借入金等特別控除申告書』の" & ControlChars.CrLf
                msg = msg & "｢住宅借入金等特別控除額｣を入力してください。" & ControlChars.CrLf
                msg = msg & "前年繰越分の｢還付又は徴収した税額｣…徴収額の場合は、マイナス(－)をつけて入力してください。" & ControlChars.CrLf
                msg = msg & "｢徴収税額充当金額｣｢本年/翌年還付･徴収金額｣…【基本情報】｢充当金区分｣｢精算区分｣に従い表示されます。"

            Case "frmNkyShainHokenShinkokuInput"   '社員データ入力　（保険料控除申告情報入力）

                msg = "｢保険控除の入力方式｣が" & chtori & "合計入力" & chtoriE & "の場合、｢社会保険　申告控除分｣に含まれる｢国民年金保険料等の金額｣は、【年末調整情報】｢⑪のうち国民年金保険料等の金額｣で入力してください。"

            Case "frmNkyGuideEntry"   '保険料ガイド設定

                msg = "｢社会保険の種類｣｢保険料支払先の名称(社会保険支払先)｣のガイド項目の追加・訂正・削除がおこなえます。" & ControlChars.CrLf
                msg = msg & "登録したガイド項目は、全顧問先で使用できます。"

            Case "frmNkyShainHojoInput"   '社員データ入力　（補助情報入力)

                msg = "【基本情報】～【年末調整情報】で入力していない情報を入力します。（必要に応じて入力する項目です。）" & ControlChars.CrLf
                msg = msg & "「住宅借入金等特別控除可能額」…【年末調整情報】の「算出年税額⑲」より｢住宅借入金等特別控除可能" & ControlChars.CrLf
                msg = msg & "額⑳｣が多い場合、｢住宅借入金等特別控除可能額⑳｣が表示されます。" & ControlChars.CrLf
                msg = msg & "｢国民年金保険料等の金額｣…【年末調整情報】｢⑪のうち国民年金保険料等の金額｣と連動しています。"

            Case "frmNkyKyuyoTsukiInput"   '給与月額入力

                msg = "月および賞与回数を固定して金額が入力できます。" & ControlChars.CrLf
                msg = msg & "｢種別｣により、表示される項目が異なります。" & ControlChars.CrLf
                msg = msg & "入力した給与データは、『21.社員データ入力』と連動しています。"

            Case "frmNkyShainCodeChange"   '社員コードの変更

                msg = "社員ごとに社員コードを変更します。"

            Case "frmNkySokatsuhyoInfo"   '給与支払報告書(総括表)情報入力

                msg = "水色の項目は、[Ｆ５:上書切替]を選択すると訂正できます。" & ControlChars.CrLf
                msg = msg & "当社では、『給与支払報告書(総括表)』を印刷するための専用用紙｢給与支払報告書白紙(Ａ４・ミシン目" & ControlChars.CrLf
                msg = msg & "入り)｣を販売しています。"

            Case "frmNkySokatsuhyoCommonInfo"   '給与支払報告書(総括表)共通情報入力

                ' msg is still Nothing when this case starts, and VB string concatenation treats
                ' Nothing as empty, so the result is just the message text.
                msg = msg & "全市区町村の給与総括表で使用する、共通情報を登録します。"

            Case "frmNkyTokubetsuChoshuInput"   '特別徴収票出力指示　（退職所得＆普通）

                msg = "『21.社員データ入力』で｢中途退職日｣を入力している社員の『退職所得の源泉徴収票』が作成できます。" & ControlChars.CrLf
                msg = msg & "水色の項目は、[Ｆ５:上書切替]を選択すると訂正できます。" & ControlChars.CrLf
                msg = msg & "[Ｆ９:出力指示]を選択すると、【特別徴収票（退職）出力指示】が表示されます。当社では、『退職所得の源泉徴収票・特別徴収票』を印刷するための専用用紙｢給与支払報告書白紙(A4・ﾐｼﾝ目入り)｣を販売しています。"

            Case "frmNkyNofushoMaitsuki"   '納付書作成指示（毎月課税）

                msg = "[集計]を選択すると、入力した各社員のデータより集計します。" & ControlChars.CrLf
                msg = msg & "集計をおこなった場合は、次のように集計されます。必要に応じて訂正してください。" & ControlChars.CrLf
                msg = msg & "・翌年精算分の過不足税額は「年末調整による不足税額・超過税額｣に含まれていません。" & ControlChars.CrLf
                msg = msg & "・前年の繰越過不足税額を、該当する月の「年末調整による不足税額・超過税額｣に集計しています。"

            Case "frmNkyNofushoTokurei"   '納付書作成指示(特例)

                msg = "[集計]を選択すると、入力した各社員のデータより集計します。" & ControlChars.CrLf
                msg = msg & "集計をおこなった場合は、次のように集計されます。必要に応じて訂正してください。" & ControlChars.CrLf
                msg = msg & "・翌年精算分の過不足税額は「年末調整に不足税額・超過税額｣に含まれていません。" & ControlChars.CrLf
                msg = msg & "・前年の繰越過不足税額を、該当期間の「年末調整による不足税額・超過税額｣に集計しています。"

            Case Else

                msg = String.Empty

        End Select

        Return msg

    End Function

    ''' <summary>
    ''' 例外メッセージを表示します。
    ''' </summary>
    ''' <param name="ex">例外</param>
    ''' <remarks></remarks>
    Friend Shared Sub ShowExceptionMessage(ByVal ex As Exception)
        ' Passes ex.Message as the main text and the exception itself to ShowErrorMessage, with an
        ' OK button and the Hand icon. SheetDeleteKeyDown uses this as its catch-all report.
        ShowErrorMessage(ex.Message, ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
    End Sub

    ''' <summary>
    ''' エラーメッセージを取得します
    ''' </summary>
    ''' <param name="msg">エラーメッセージ</param>
    ''' <param name="ex">Exception</param>
    ''' <returns>エラーメッセージ</returns>
    ''' <remarks></remarks>
    Private Shared Function GetErrorMessage(ByRef msg As String, ByVal ex As Exception) As String
        ' A Nothing exception ends the recursion and returns msg as built so far. Because msg is
        ' ByRef, each recursive call appends to the caller's string, so the final Return includes
        ' every level of inner exception.
        If IsNothing(ex) Then
            Return msg
        End If

        ' When text already exists, a blank line and a separator line go before the next
        ' exception's message and stack trace. Example: msg "A" and an exception with one inner
        ' exception give "A", separator, outer message and trace, separator, inner message and
        ' trace. With an empty msg, the first exception starts at the top without a separator.
        If Not String.Empty.Equals(msg) Then
            msg += ControlChars.CrLf
            msg += ControlChars.CrLf
            msg += "InnerException ------------------------------------------"
            msg += ControlChars.CrLf

        End If

        msg += ex.Message
        msg += ControlChars.CrLf
        msg += ex.StackTrace

        ' 内部の例外が存在する場合は、内部の例外を再帰する
        GetErrorMessage(msg, ex.InnerException)

        Return msg

    End Function

    ''' <summary>
    ''' 値をEssamComboEditorに設定します
    ''' </summary>
    ''' <param name="cmb">コンポーネント</param>
    ''' <param name="val">値</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetNValueCombo(ByVal cmb As JalnorexComboEditor, ByVal val As Object)
        ' DBNull clears the selection. Otherwise items are scanned in order and the first match is
        ' selected. If nothing matches, the current selection is kept, unlike SetComboxSelectItem,
        ' which falls back to index 0.
        If val Is DBNull.Value Then
            cmb.SelectedIndex = -1
            Exit Sub
        End If
        For Each item As GrapeCity.Win.Input.ComboItem In cmb.Items
            ' Select Case True takes the first case that is true, so String and Integer are tested
            ' before the catch-all Object case. Items without a Value are skipped first, so
            ' ToString is never called on Nothing.
            Select Case True
                Case item.Value Is Nothing
                    Continue For

                Case TypeOf val Is String
                    If item.Value.ToString = val.ToString Then
                        cmb.SelectedItem = item
                        Exit Sub
                    End If

                Case TypeOf val Is Integer
                    ' Integer values are compared as numbers after parsing both sides, so an item
                    ' value "01" matches 1. This requires each item's Value reached in the scan to
                    ' parse as an Integer; otherwise Integer.Parse throws.
                    If Integer.Parse(item.Value.ToString) = Integer.Parse(val.ToString) Then
                        cmb.SelectedItem = item
                        Exit Sub
                    End If
                Case TypeOf val Is Object
                    ' Any other type is matched by reference against the ComboItem itself, so
                    ' passing one of the combo's own items selects it. A boxed value such as a
                    ' Decimal never matches here.
                    If item Is val Then
                        cmb.SelectedItem = item
                        Exit Sub
                    End If
            End Select
        Next

    End Sub

    ''' <summary>
    ''' JalnorexComboEditorより値を取得します
    ''' </summary>
    ''' <param name="cmb">コンポーネント</param>
    ''' <returns>値</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetNValueCombo(ByVal cmb As JalnorexComboEditor) As Object
        ' Mirror of SetNValueCombo: no selection reads back as DBNull, and a selection returns its
        ' item's Value. A value can therefore make the round trip between a DataRow column and the
        ' combo.
        If cmb.SelectedIndex = -1 Then
            Return DBNull.Value
        Else
            Return cmb.SelectedItem.Value
        End If
    End Function

    ''' <summary>
    ''' シートの編集操作を開始します。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <remarks></remarks>
    Friend Shared Sub SheetEditStrat(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx)

        '編集を確定。
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)

        ' The Enter key action just above commits any cell being edited before rows are moved, so
        ' an edit in progress is not lost or copied stale. Focus then moves to cont when one is
        ' given, taking it off the sheet during the bulk changes.
        If (Not cont Is Nothing) Then
            cont.Focus()
        End If

        ' Redraw stays off until SheetEditEnd runs. Every caller must pair the two calls, or the
        ' sheet stops repainting.
        sht.Redraw = False

    End Sub

    ''' <summary>
    ''' シートの編集操作を終了します。
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <remarks></remarks>
    Friend Shared Sub SheetEditEnd(ByVal sht As JalnorexSheetEx, Optional ByVal shtFocus As Boolean = True)
        ' Redraw is turned back on first, so the grid repaints once with all changes applied.
        ' Passing shtFocus False lets ChangeSheetMaxRowEnd restore painting without moving focus
        ' to the sheet.
        sht.Redraw = True
        If shtFocus Then
            sht.Focus()
        End If
    End Sub

    ''' <summary>
    ''' シート上のDELTEキー押下処理を行います。
    ''' </summary>
    ''' <param name="sht">シート</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Friend Shared Sub SheetDeleteKeyDown(ByVal sht As JalnorexSheetEx, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            ' Only the Delete key in a cell with a NumberEditor is handled here. For other keys
            ' and editors, e.Handled stays False and the grid's own handling runs.
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Delete

                    If TypeOf sht.ActiveCell.Editor Is GrapeCity.Win.ElTabelle.Editors.NumberEditor Then
                        Dim numEd As GrapeCity.Win.ElTabelle.Editors.NumberEditor = CType(sht.ActiveCell.Editor, GrapeCity.Win.ElTabelle.Editors.NumberEditor)
                        ' A read-only number cell swallows the key, so nothing changes. An
                        ' editable one is cleared to Nothing, which GetNValue later reads as
                        ' DBNull, and the key is marked handled so the grid does not process it
                        ' too.
                        If numEd.ReadOnly Then
                            e.Handled = True
                            Exit Sub
                        End If

                        sht.ActiveCell.Value = Nothing
                        e.Handled = True

                    End If

            End Select

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 可変長行の追加処理を行います
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>挿入開始行位置(0始まり行位置)</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function AddFlexibleRow(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer

        'シート編集開始処理
        SheetEditStrat(cont, sht)

        Dim blankRow As Integer

        Dim srcRows As Range
        Dim destPos As Position
        Dim index As Integer

        '空き行を取得
        blankRow = GetBlankRow(sht, span)

        ' A blank block found by GetBlankRow is reused and no rows are added. The returned row can
        ' therefore lie anywhere in the sheet, not only at the bottom.
        If blankRow > -1 Then
            AddFlexibleRow = blankRow
        Else
            '空き行が存在しない場合
            '追加先行位置を取得
            sht.MaxRows += span

            ' Otherwise the sheet grows by one block, and the first block (rows 0 to span-1, all
            ' columns) is copied into it as the template, row heights included. Example: MaxRows
            ' 10, span 2 and no blank block make MaxRows 12; rows 0-1 are copied to 10-11, and 10
            ' is returned.
            srcRows = New Range(0, 0, sht.MaxColumns - 1, span - 1)
            AddFlexibleRow = sht.MaxRows - span
            destPos = New Position(0, AddFlexibleRow)
            sht.Copy(srcRows, destPos, DataTransferMode.AllWithFormula)

            For index = 0 To span - 1
                sht.Rows(AddFlexibleRow + index).Height = sht.Rows(index).Height
            Next
            sht.Controller.InitCell()
        End If

        'シート編集系操作完了
        SheetEditEnd(sht)

    End Function

    ''' <summary>
    ''' 可変長行の途中行挿入処理を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>挿入開始行位置(0始まり行位置)</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function InsertFlexibleRow(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer

        Dim srcRange As Range
        Dim bottomFlg As Boolean

        Dim activeRowPos As Integer = sht.ActivePosition.Row

        ' Mod binds more tightly than subtraction, so this is the active row rounded down to the
        ' start of its block. Example: active row 7 with span 3 gives 7 - 1 = 6.
        Dim insertStartRow As Integer = activeRowPos - sht.ActivePosition.Row Mod span

        ' bottomRowPos is the first row of the last block. The shift below pushes the last block's
        ' contents off the end, so the sheet must first grow when that block holds data or when
        ' the insert is at that block.
        Dim bottomRowPos As Integer = sht.MaxRows - span

        Dim index As Integer

        SheetEditStrat(cont, sht)

        Try

            ' The last block is tested before anything changes. When it has data, or the insert
            ' point is that block, a template block is appended exactly as in AddFlexibleRow, and
            ' the shift then has a blank block to fill.
            If IsBlankRow(sht, sht.MaxRows - span, span) = False _
                OrElse insertStartRow = bottomRowPos Then
                sht.MaxRows += span
                bottomRowPos += span
                bottomFlg = True
                '追加範囲
                srcRange = New Range(0, 0, sht.MaxColumns - 1, span - 1)
                sht.Copy(srcRange, New Position(0, sht.MaxRows - span), DataTransferMode.AllWithFormula)

                For index = 0 To span - 1
                    sht.Rows(sht.MaxRows - (span - index)).Height = sht.Rows(index).Height
                Next

                sht.Controller.InitCell()

            End If

            ' Every row from the insert point to the row before the last block is copied down one
            ' block, overwriting the last block, which is now known to be blank. Example: span 2,
            ' MaxRows 8, rows 6-7 blank and active row 3 give insert row 2; rows 2-5 are copied to
            ' 4-7, and rows 2-3 are then cleared.
            srcRange = New Range(0, insertStartRow, sht.MaxColumns - 1, sht.MaxRows - (span + 1))
            sht.Copy(srcRange, New Position(0, insertStartRow + span), DataTransferMode.AllWithValue)

            ' Only values are cleared; the new block keeps the formatting it received from the
            ' copy.
            ClearRow(sht, insertStartRow, span)

        Catch ex As Exception
            Throw ex

        Finally
            'シート編集系操作完了
            SheetEditEnd(sht)

        End Try

        ' After SheetEditEnd, the cursor moves to column 0 of the new block and another Enter key
        ' action is sent. The returned value is the block's first row.
        If -1 < insertStartRow Then
            sht.ActivePosition = New Position(0, insertStartRow)
        End If

        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)

        Return insertStartRow

    End Function

    ''' <summary>
    ''' 可変長行の削除処理を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <param name="defultrows">デフォルトの行数</param>
    ''' <param name="msgFlg">メッセージ表示区分</param>
    ''' <param name="deleleRow">指定行</param>
    ''' <returns>挿入開始行位置(0始まり行位置)</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function DeleteFlexibleRow(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, ByVal defultrows As Integer,
        Optional ByVal msgFlg As Boolean = True, Optional ByVal deleleRow As Integer = 0) As Integer

        Dim srcRange, srcRange2 As Range

        SheetEditStrat(cont, sht)

        Dim delRow As Integer

        ' A deleleRow of 0 means "use the active cell's block". A nonzero value is used as given
        ' and is not aligned to a block start, so callers must pass a block's first row.
        If deleleRow = 0 Then
            delRow = sht.ActivePosition.Row - sht.ActivePosition.Row Mod span
        Else
            delRow = deleleRow
        End If

        ' At the default row count the sheet is never shrunk. The rows below move up one block and
        ' the last block is cleared, so the sheet keeps defultrows rows.
        If sht.MaxRows = defultrows Then

            ' When the deleted block is the last one, nothing lies below it to move, and only the
            ' clear runs.
            If delRow < sht.MaxRows - span Then
                srcRange = New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1)
                sht.Copy(srcRange, New Position(0, delRow), DataTransferMode.AllWithValue)

            End If

            ClearRow(sht, sht.MaxRows - span, span)

        Else

            ' Above the default count, the rows below move up one block, and the sheet then
            ' shrinks by span.
            If delRow < sht.MaxRows - span Then
                srcRange2 = New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1)
                sht.Copy(srcRange2, New Position(0, delRow), DataTransferMode.AllWithValue)
            End If

            sht.MaxRows -= span

            sht.Controller.InitCell()

            ' If the returned row now lies past the end, it is pulled back by one row, not one
            ' block. Example: MaxRows 10, defultrows 6, span 2, deleting block 8: MaxRows becomes
            ' 8, so 8 becomes 7, the last remaining row.
            If sht.MaxRows - 1 < delRow Then
                delRow -= 1
            End If

        End If

        'シート編集系操作完了
        SheetEditEnd(sht)

        Return delRow

    End Function

    ''' <summary>
    ''' 可変長行の削除処理を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <param name="defultrows">デフォルトの行数</param>
    ''' <param name="msgFlg">メッセージ表示区分</param>
    ''' <returns>挿入開始行位置(0始まり行位置)</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function DeleteRows(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, ByVal defultrows As Integer,
        Optional ByVal msgFlg As Boolean = True) As Integer
        ' Delegates with sheetEditControl True, so the delete runs inside its own SheetEditStrat
        ' and SheetEditEnd pair.
        Return DeleteRows(True, cont, sht, span, defultrows, msgFlg)
    End Function

    ''' <summary>
    ''' 可変長行の削除処理を行います。
    ''' </summary>
    ''' <param name="sheetEditControl">シート編集系処理開始終了呼び出しフラグ</param>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <param name="defultrows">デフォルトの行数</param>
    ''' <param name="msgFlg">メッセージ表示区分</param>
    ''' <returns>挿入開始行位置(0始まり行位置)</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function DeleteRows(ByVal sheetEditControl As Boolean, ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, ByVal defultrows As Integer,
        Optional ByVal msgFlg As Boolean = True) As Integer

        Dim srcRange, srcRange2 As Range

        ' With sheetEditControl False, a caller can run several deletes inside one SheetEditStrat
        ' and SheetEditEnd pair of its own. In that mode InitCell is also skipped after shrinking,
        ' so the caller must run it.
        If sheetEditControl Then
            SheetEditStrat(cont, sht)
        End If

        ' Unlike DeleteFlexibleRow, this takes no explicit row. The block always comes from the
        ' active cell, rounded down with the same Mod arithmetic.
        Dim delRow As Integer = sht.ActivePosition.Row - sht.ActivePosition.Row Mod span

        ' The default-size and shrinking branches behave as in DeleteFlexibleRow, including the
        ' one-row step back when the returned row falls past the end.
        If sht.MaxRows = defultrows Then
            If delRow < sht.MaxRows - span Then
                srcRange = New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1)
                sht.Copy(srcRange, New Position(0, delRow), DataTransferMode.AllWithValue)

            End If

            ClearRow(sht, sht.MaxRows - span, span)

        Else

            If delRow < sht.MaxRows - span Then

                srcRange2 = New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1)

                sht.Copy(srcRange2, New Position(0, delRow), DataTransferMode.AllWithValue)

            End If

            sht.MaxRows -= span

            If sheetEditControl Then
                sht.Controller.InitCell()
            End If

            If sht.MaxRows - 1 < delRow Then
                delRow -= 1
            End If

        End If

        If sheetEditControl Then
            'シート編集系操作完了
            SheetEditEnd(sht)
        End If

        Return delRow

    End Function

    ''' <summary>
    ''' シート上の範囲コピー処理(可変行)を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>先頭行座標</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function CopyFlexibleRow(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, Optional ByVal fastColum As Integer = 0) As Integer

        Dim activeRowIndex As Integer

        ' Row 0 has no row above it at block distance to copy from, so it returns -1 without
        ' touching the sheet.
        activeRowIndex = sht.ActivePosition.Row

        If activeRowIndex = 0 Then
            Return -1
        End If

        Dim lastRow As Integer
        lastRow = sht.MaxRows - span

        'シート編集開始処理
        SheetEditStrat(cont, sht)

        Dim fastColumtn As Integer
        Dim index As Integer
        Dim fastRow As Integer
        fastRow = sht.MaxColumns - span

        Dim span2 As Range
        ' For each column from fastColum to the last, the single row span rows above the active
        ' row is copied into the active row. Only that one row is copied, even when span is
        ' greater than 1. Example: span 2, active row 5: row 3 goes to row 5, and 7 is returned.
        For fastColumtn = fastColum To sht.MaxColumns - 1
            span2 = New Range(fastColumtn, activeRowIndex - span, fastColumtn, activeRowIndex - span)
            sht.Copy(span2, New Position(fastColumtn, activeRowIndex), DataTransferMode.AllWithValue)
        Next

        ' When the active row is the first row of the last block, a template block is appended as
        ' in AddFlexibleRow, so the returned row (active + span) exists.
        If activeRowIndex = lastRow Then

            sht.MaxRows += span
            Dim span3 As Range = New Range(0, 0, sht.MaxColumns - 1, span - 1)
            Dim copy2 As Position = New Position(0, sht.MaxRows - span)
            sht.Copy(span3, copy2, DataTransferMode.AllWithFormula)

            For index = 0 To span - 1
                sht.Rows(copy2.Row + index).Height = sht.Rows(index).Height
            Next

            sht.Controller.InitCell()

        End If

        SheetEditEnd(sht)

        Return activeRowIndex + span

    End Function

    ''' <summary>
    ''' シート上の列コピー処理(可変列)を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>先頭行座標</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function CopyFlexibleColumn(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer

        Dim activeRowIndex As Integer
        Dim activeColumnIndex As Integer

        ' Within the active column only, the span rows directly above the active row are copied
        ' down, starting at the active row. Example: span 2, active cell at column 4, row 6: rows
        ' 4-5 of column 4 go to rows 6-7. The return value is the column index plus span, not a
        ' row.
        activeRowIndex = sht.ActivePosition.Row
        activeColumnIndex = sht.ActivePosition.Column

        ' As with the row copy, row 0 returns -1 because nothing lies above it.
        If activeRowIndex = 0 Then
            Return -1
        End If

        Dim lastRow As Integer
        lastRow = sht.MaxRows - span

        'シート編集開始処理
        SheetEditStrat(cont, sht)


        Dim lastColumn As Integer
        lastColumn = sht.MaxColumns - span

        Dim span2 As Range
        span2 = New Range(activeColumnIndex, activeRowIndex - span, activeColumnIndex, activeRowIndex - 1)
        sht.Copy(span2, New Position(activeColumnIndex, activeRowIndex), DataTransferMode.AllWithValue)

        SheetEditEnd(sht)

        Return activeColumnIndex + span

    End Function

    ''' <summary>
    ''' 固定長行の挿入処理を行います。
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <param name="lastrow">固定行の最後の行の行数</param>
    ''' <remarks></remarks>
    Friend Overloads Shared Function InsertFixedRow(ByVal sht As JalnorexSheetEx, ByVal span As Integer, Optional ByVal lastrow As Integer = -1) As Integer

        ' By default, lastrow is the first row of the last block. The fixed layout never grows, so
        ' an insert shifts rows down within the existing row count.
        If lastrow = -1 Then
            lastrow = sht.MaxRows - span
        End If

        Dim iRow As Integer

        Dim activePos As Position

        ' When the active row is lastrow there is no room below it, so -1 is returned without any
        ' change.
        activePos = sht.ActivePosition

        'アクティブセルが最終行でない場合、行挿入処理を実行する
        If activePos.Row <> lastrow Then
            '最終行に空き行が存在するかをチェック
            If IsBlankRow(sht, lastrow, span) Then
                ' Insertion happens only when the last block is blank, because the move pushes
                ' its contents off. When nothing is inserted, the function returns -1.
                sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
                sht.Redraw = False

                activePos = sht.ActivePosition

                iRow = activePos.Row

                ' Rows from the active row to the row before the last block move down one block
                ' into the blank last block. Example: span 1, MaxRows 10, lastrow 9, active row 3:
                ' rows 3-8 move to 4-9, and 3 is returned.
                sht.Move(New Range(0, iRow, sht.MaxColumns - 1, lastrow - span), New Position(0, iRow + span), DataTransferMode.AllWithValue)

                sht.Redraw = True

                sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)

                Return iRow

            End If

        End If

        Return -1

    End Function

    ''' <summary>
    ''' 固定長行の削除処理を行います。
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <param name="lastrow">固定行の最後の行の行数</param>
    ''' <remarks></remarks>
    Friend Overloads Shared Function DeleteFixedRow(ByVal sht As JalnorexSheetEx, ByVal span As Integer, Optional ByVal lastrow As Integer = -1) As Integer

        ' lastrow defaults to MaxRows - span. The row count never changes in this routine.
        If lastrow = -1 Then
            lastrow = sht.MaxRows - span
        End If

        '編集を確定
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
        ' Unlike the flexible routines, this one sets Redraw directly instead of calling
        ' SheetEditStrat, so focus is not moved.
        sht.Redraw = False

        Dim iRow As Integer
        Dim activePos As Position

        activePos = sht.ActivePosition

        iRow = activePos.Row

        ' On the last row, only that one row's values are cleared, whatever span is. Elsewhere the
        ' rows below move up by span into the active row. Example: span 1, lastrow 9, active row
        ' 3: rows 4-9 move to 3-8, and 3 is returned.
        If lastrow = iRow Then
            '最終行の場合
            ClearRow(sht, iRow, 1)
        Else
            sht.Move(New Range(0, iRow + span, sht.MaxColumns - 1, lastrow), _
                New Position(0, iRow), DataTransferMode.AllWithValue)
        End If

        sht.Redraw = True
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)

        Return iRow

    End Function

    ''' <summary>
    ''' シート上の範囲コピー処理(固定行)を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>先頭行座標</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function CopyFixedRow(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, Optional ByVal fastColumn As Integer = 0, Optional ByVal lastColumn As Integer = 0) As Integer

        Dim lastRow As Integer

        Dim activeRowIndex As Integer
        Dim index2 As Integer

        activeRowIndex = sht.ActivePosition.Row

        ' Same single-row copy as CopyFlexibleRow, but without edit bracketing or growth; Redraw
        ' is toggled directly and focus is not changed.
        If activeRowIndex = 0 Then
            Return -1
        End If

        lastRow = sht.MaxRows - span

        sht.Redraw = False

        ' A lastColumn of 0 means the copy stops at column MaxColumns - span, and later columns
        ' are not copied. Example: MaxColumns 12 and span 2 copy columns fastColumn to 10.
        If lastColumn = 0 Then
            lastColumn = sht.MaxColumns - span
        End If

        Dim span2 As Range
        For index2 = fastColumn To lastColumn
            span2 = New Range(index2, activeRowIndex - span, index2, activeRowIndex - span)
            sht.Copy(span2, New Position(index2, activeRowIndex), DataTransferMode.AllWithValue)
        Next

        sht.Redraw = True

        ' On the last block the active row itself is returned, because a fixed layout has no next
        ' block. Otherwise the next block's row is returned.
        If lastRow = activeRowIndex Then
            Return activeRowIndex
        Else
            Return activeRowIndex + span
        End If

    End Function

    ''' <summary>
    ''' シート上の列コピー処理(固定列)を行います。
    ''' </summary>
    ''' <param name="cont">対象コントロール</param>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>先頭行座標</returns>
    ''' <remarks></remarks>
    Friend Overloads Shared Function CopyFixedColumn(ByVal cont As System.Windows.Forms.Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer

        Dim lastRow As Integer

        Dim activeRowIndex As Integer
        Dim index2 As Integer
        Dim activeColumnIndex As Integer

        ' Same copy as CopyFlexibleColumn, with Redraw toggled directly instead of the edit
        ' bracket. The returned value is again a column index plus span.
        activeRowIndex = sht.ActivePosition.Row
        activeColumnIndex = sht.ActivePosition.Column

        If activeRowIndex = 0 Then
            Return -1
        End If

        lastRow = sht.MaxRows - span

        sht.Redraw = False

        Dim lastColumn As Integer
        lastColumn = sht.MaxColumns - span

        Dim span2 As Range
        span2 = New Range(activeColumnIndex, activeRowIndex - span, activeColumnIndex, activeRowIndex - 1)
        sht.Copy(span2, New Position(activeColumnIndex, activeRowIndex), DataTransferMode.AllWithValue)

        sht.Redraw = True

        Return activeColumnIndex + span

    End Function

#Region "privateメソッド"

    ''' <summary>
    ''' 指定された行間隔で水平方向の行が全て空き行であるか判定します
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="row">判定対象行インデックス</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Private Shared Function IsBlankRow(ByVal sht As JalnorexSheetEx, ByVal row As Integer, ByVal span As Integer) As Boolean

        ' Every row of the block, from row through row + span - 1, is inspected. Label cells,
        ' cells that cannot be activated, and locked cells are ignored.
        Dim index As Integer
        ' The caller must keep row + span - 1 below MaxRows, since every row of the block is
        ' indexed.
        For i As Integer = 0 To span - 1
            For index = 0 To sht.MaxColumns - 1
                If Not TypeOf sht(index, row + i).Editor Is GrapeCity.Win.ElTabelle.Editors.LabelEditor _
                    AndAlso sht(index, row + i).CanActivate _
                    AndAlso Not sht(index, row + i).Lock Then

                    ' A cell counts as filled whenever it holds a value, a negative number
                    ' included.
                    If Not sht(index, row + i).Value Is Nothing Then
                        Return False
                    End If

                End If
            Next
        Next

        ' Reached only when no editable cell in the block holds a value. A block whose only
        ' content sits in label, locked or non-activatable cells therefore still counts as blank.
        Return True

    End Function

    ''' <summary>
    ''' 指定された行間隔パターンで最初に見つかった空き行のインデックスを取得します。
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="span">行間隔</param>
    ''' <returns>空き行インデックス</returns>
    ''' <remarks></remarks>
    Private Overloads Shared Function GetBlankRow(ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer

        Dim row As Integer
        ' Only block starts (0, span, 2 × span, …) are tested, and the first blank block from the
        ' top wins. A blank run that straddles two blocks is not found.
        For row = 0 To sht.MaxRows - 1 Step span
            If IsBlankRow(sht, row, span) Then
                Return row
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' 対象行に対して空文字を設定します
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="row">対象行インデックス</param>
    ''' <param name="span">行間隔</param>
    ''' <remarks></remarks>
    Private Shared Sub ClearRow(ByVal sht As JalnorexSheetEx, ByVal row As Integer, ByVal span As Integer)

        Dim index, i As Integer
        ' Sets every cell's Value to Nothing across all columns of the span rows starting at row.
        ' Formats, locks and heights stay as they are. The caller must keep row + span within
        ' MaxRows.
        For index = 0 To sht.MaxColumns - 1
            For i = 0 To span - 1
                sht(index, row + i).Value = Nothing
            Next
        Next
    End Sub
#End Region

    ''' <summary>
    ''' シートの行数を切り替えます。(開始処理)
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="dataCount">データ数</param>
    ''' <param name="defaultDisplayRowCount">デフォルト表示行数</param>
    ''' <remarks></remarks>
    Friend Shared Sub ChangeSheetMaxRowStrat(ByVal sht As JalnorexSheetEx, ByVal dataCount As Integer, ByVal defaultDisplayRowCount As Integer)

        Dim maxRows As Integer
        Dim beforeRowCount As Integer
        Dim index As Integer
        ' The row count is the larger of the default display count and the data count, so the
        ' sheet never shows fewer than the default rows. Example: with default 10, 15 records give
        ' 15 rows and 4 records give 10.
        maxRows = defaultDisplayRowCount

        If maxRows < dataCount Then
            maxRows = dataCount
        End If

        ' Starts the edit bracket without moving focus. ChangeSheetMaxRowEnd must follow once the
        ' caller has filled the rows, because Redraw stays off until then.
        SheetEditStrat(Nothing, sht)

        ' The whole current area is cleared before resizing, so earlier data is not left in the
        ' newly loaded rows.
        sht.Clear(New Range(0, 0, sht.MaxColumns - 1, sht.MaxRows - 1), DataTransferMode.AllWithValue)

        beforeRowCount = sht.MaxRows

        sht.MaxRows = maxRows

        ' Only when the sheet grows are the rows from defaultDisplayRowCount onward rebuilt from
        ' row 0 as the template, height included. Rows below that count must already be laid out.
        If beforeRowCount < sht.MaxRows Then
            For index = defaultDisplayRowCount To sht.MaxRows - 1
                sht.Copy(New Range(0, 0, sht.MaxColumns - 1, 0), New Position(0, index), DataTransferMode.AllWithFormula)
                sht.Rows(index).Height = sht.Rows(0).Height
            Next

            sht.Controller.InitCell()
        End If

    End Sub

    ''' <summary>
    ''' シートの行数を切り替えます。(終了処理)
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <remarks></remarks>
    Friend Shared Sub ChangeSheetMaxRowEnd(ByVal sht As JalnorexSheetEx)
        ' Restores drawing without moving focus to the sheet, then commits with an Enter key
        ' action.
        SheetEditEnd(sht, False)
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
    End Sub

    ''' <summary>
    ''' 数値セルに数値をセットする
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="pos">位置</param>
    ''' <param name="obj">セットする数値</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetNValue(ByVal sht As JalnorexSheetEx, ByVal pos As Position, ByVal obj As Object)

        ' DBNull becomes Nothing, the empty cell value that GetNValue turns back into DBNull.
        If obj Is DBNull.Value Then
            sht(pos.Column, pos.Row).Value = Nothing
            Exit Sub
        End If

        ' For a number cell given a numeric value, the value is passed through
        ' DecimalUtil.CutDecimal with the editor's MaxValue, MinValue and display digits before it
        ' is stored. Other cells, and non-numeric values, are stored unchanged.
        If TypeOf (sht(pos.Column, pos.Row).Editor) Is GrapeCity.Win.ElTabelle.Editors.NumberEditor AndAlso IsNumeric(obj) Then
            Dim dec As GrapeCity.Win.ElTabelle.Editors.NumberEditor = DirectCast(sht(pos.Column, pos.Row).Editor, GrapeCity.Win.ElTabelle.Editors.NumberEditor)
            sht(pos.Column, pos.Row).Value = DecimalUtil.CutDecimal(CDec(obj), dec.MaxValue, dec.MinValue, dec.DisplayFormat.Digit)
            Exit Sub
        End If

        sht(pos.Column, pos.Row).Value = obj

    End Sub

    ''' <summary>
    ''' シートより数値を取得します
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="pos">位置</param>
    ''' <returns>数値</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetNValue(ByVal sht As JalnorexSheetEx, ByVal pos As Position) As Object

        ' An empty cell reads as DBNull, so the result can be assigned straight to a DataRow
        ' column that allows nulls. Any other value is returned as the cell holds it.
        If sht(pos.Column, pos.Row).Value Is Nothing Then
            Return DBNull.Value
        Else
            Return sht(pos.Column, pos.Row).Value
        End If

    End Function

    ''' <summary>
    ''' 項目ヘルプを表示します。
    ''' </summary>
    ''' <param name="sht">対象シート</param>
    ''' <param name="kind">シートヘルプ種別</param>
    ''' <param name="clickedCell">左クリックされたセル</param>
    ''' <remarks></remarks>
    Friend Shared Sub ShowSheetKomokuHelp(ByVal sht As JalnorexSheet, ByVal kind As Framework.Data.FwkConst.SheetHelpKind, ByVal clickedCell As Position)
        ' The help key is built from the sheet name: the sheet head uses the name alone, a row
        ' adds "_Row" and the row index, and a column adds "_Col" and the column index. Example:
        ' sheet "shtKyuyo" with row 3 clicked gives "shtKyuyo_Row3". Other kinds show nothing.
        Select Case kind
            Case Framework.Data.FwkConst.SheetHelpKind.SheetHead
                sht.Controller.ShowCellHelp(sht.Name)
            Case Framework.Data.FwkConst.SheetHelpKind.Row
                sht.Controller.ShowCellHelp(sht.Name & "_Row" & clickedCell.Row)
            Case Framework.Data.FwkConst.SheetHelpKind.Column
                sht.Controller.ShowCellHelp(sht.Name & "_Col" & clickedCell.Column)
        End Select
    End Sub

    ''' <summary>
    ''' 連動項目の設定(読み取り専用・使用可能)
    ''' </summary>
    ''' <param name="obj">オブジェクト</param>
    ''' <param name="isRendoOnly">連動項目</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetRendoOnly(ByVal obj As System.Windows.Forms.Control, ByVal isRendoOnly As Boolean)

        ' Linked fields are made ReadOnly and removed from the tab order, with a color to mark
        ' them. Text and numeric editors use lavender when linked and the window color otherwise.
        ' Result editors use a green shade when linked and a light blue otherwise. Controls of any
        ' other type are ignored.
        Select Case True
            Case TypeOf obj Is JalnorexTextEditor
                Dim ctrl As JalnorexTextEditor
                ctrl = CType(obj, JalnorexTextEditor)

                If isRendoOnly = True Then
                    ctrl.ReadOnly = True
                    ctrl.TabStop = False
                    ctrl.BackColor = Color.FromArgb(220, 210, 255)
                Else
                    ctrl.ReadOnly = False
                    ctrl.TabStop = True
                    ctrl.BackColor = SystemColors.Window
                End If

            Case TypeOf obj Is JalnorexNumericEditor
                Dim ctrl As JalnorexNumericEditor
                ctrl = CType(obj, JalnorexNumericEditor)

                If isRendoOnly = True Then
                    ctrl.ReadOnly = True
                    ctrl.TabStop = False
                    ctrl.BackColor = Color.FromArgb(220, 210, 255)
                Else
                    ctrl.ReadOnly = False
                    ctrl.TabStop = True
                    ctrl.BackColor = SystemColors.Window
                End If

            Case TypeOf obj Is JalnorexResultTextEditor
                Dim ctrl As JalnorexResultTextEditor
                ctrl = CType(obj, JalnorexResultTextEditor)

                If isRendoOnly = True Then
                    ctrl.ReadOnly = True
                    ctrl.TabStop = False
                    ctrl.BackColor = Color.FromArgb(216, 228, 187)
                Else
                    ctrl.ReadOnly = False
                    ctrl.TabStop = True
                    ctrl.BackColor = Color.FromArgb(216, 228, 248)
                End If

        End Select
    End Sub


    ''' <summary>
    ''' 日付から時間を外して返します
    ''' </summary>
    ''' <param name="dt">変換元の日付時刻</param>
    ''' <returns>日付</returns>
    ''' <remarks></remarks>
    Friend Shared Function CutTime(ByVal dt As DateTime) As Date

        ' The time part is dropped by formatting only year, month and day and converting back with
        ' CDate, which gives midnight of the same day.
        Return CDate(dt.ToString("yyyy/MM/dd"))

    End Function

    ''' <summary>
    ''' DataLengthの桁数に空文字（半角スペース）を結合して返します
    ''' </summary>
    ''' <param name="item">アイテム</param>
    ''' <param name="DataLength">DataLength（文字列の桁数）</param>
    ''' <returns>アイテム</returns>
    ''' <remarks></remarks>
    Friend Shared Function SetLength(ByVal item As Integer, Optional ByVal DataLength As Integer = 2) As String
        ' Right-aligns the number with leading spaces to DataLength characters; longer numbers are
        ' not cut. Example: 5 gives " 5", 12 gives "12", and 123 gives "123".
        Dim itemStr As String = item.ToString
        Return itemStr.PadLeft(DataLength)
    End Function

    ''' <summary>
    ''' 月末日を取得します
    ''' </summary>
    ''' <param name="month">月</param>
    ''' <returns>日数</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetLastDay(ByVal month As Integer) As Integer

        ' Unlike the private year-aware overload, this table ignores the year, so February is
        ' always 28. Months outside 1 to 12 return 0.
        Dim lastday As Integer
        Select Case month
            Case 1
                lastday = 31
            Case 2
                lastday = 28
            Case 3
                lastday = 31
            Case 4
                lastday = 30
            Case 5
                lastday = 31
            Case 6
                lastday = 30
            Case 7
                lastday = 31
            Case 8
                lastday = 31
            Case 9
                lastday = 30
            Case 10
                lastday = 31
            Case 11
                lastday = 30
            Case 12
                lastday = 31
            Case Else
                lastday = 0
        End Select
        Return lastday
    End Function

    ''' <summary>
    ''' valueがcomboのどのアイテムに該当するか調べ、該当するアイテムを選択状態にする
    ''' </summary>
    ''' <param name="combo">チェック対象combo</param>
    ''' <param name="value">検索値</param>
    ''' <remarks></remarks>
    Friend Shared Sub SetComboxSelectItem(ByVal combo As JalnorexComboEditor, ByVal value As Object)
        Dim existsItem As Boolean = False

        ' Both sides go through NStr before comparison, so values of different types match by
        ' their text; an integer 1 matches an item value "1". The first matching item is selected.
        For Each item As GrapeCity.Win.Input.ComboItem In combo.Items
            If (NStr(item.Value).Equals(NStr(value))) Then
                combo.SelectedItem = item
                existsItem = True
                Exit For
            End If
        Next

        '該当するアイテムがない場合、先頭を選択状態にする
        If (existsItem = False) Then
            ' When nothing matches, the first item is selected instead of keeping the old choice,
            ' so a combo with items always ends up with a selection.
            combo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' 社員コード（従業員番号）の妥当性チェック（数字が1～6ケタで入力されているか？）
    ''' </summary>
    ''' <param name="testString">チェックする文字列</param>
    ''' <returns>チェックOK：True　チェックNG：False</returns>
    ''' <remarks></remarks>
    Friend Shared Function IsValidNumericShainCode(ByVal testString As String) As Boolean
        Dim result As Boolean = False
        ' NumberStyles.None accepts digits only, with no sign, spaces, decimal point or group
        ' separators, so " 12", "-5" and "1.0" all fail to parse.
        Dim value As Double = 0

        '空白等の文字列、文字ならFalse
        result = Double.TryParse(testString, Globalization.NumberStyles.None, System.Globalization.NumberFormatInfo.InvariantInfo, value)

        ' A parsed value must also lie between 1 and 999999. Example: "000123" parses to 123 and
        ' is valid, while "0" and "1234567" are not.
        If (result = True) Then
            '数字に変換できればさらに0より大きく、999999以下かチェック
            If (0 < value) AndAlso (value <= 999999) Then
                result = True
            Else
                result = False
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' 社員コード（従業員番号）を6ケタ(前がゼロパディング）に変換する
    ''' </summary>
    ''' <param name="targetString">変換対象文字列</param>
    ''' <returns>
    ''' 成功：targetStringを6ケタにしたデータ
    ''' 失敗：targetStringに指定した文字列
    ''' </returns>
    ''' <remarks></remarks>
    Friend Shared Function ZeroPaddingShainCode(ByVal targetString As String) As String
        ' A valid code of up to six characters is left-padded with zeros, so "123" gives "000123".
        ' Invalid codes come back unchanged, as do valid ones written with more than six
        ' characters, such as "0000123".
        If (Not NkyCommon.IsValidNumericShainCode(targetString)) OrElse (6 < targetString.Length) Then
            Return targetString
        Else
            Return targetString.PadLeft(6, "0"c)
        End If
    End Function

    ''' <summary>
    ''' 単価作成分類別項目データセット作成
    ''' </summary>
    ''' <param name="mNkyKyuyoKeisanShikiData">給与計算式データ</param>
    ''' <param name="mNkyKyuyoKeisanUchiwakeData">給与計算式内訳データ</param>
    ''' <param name="mTankaSikiResult">単価作成分類別項目データセット</param>
    ''' <returns>単価作成分類別項目データセット</returns>
    ''' <remarks></remarks>
    Friend Shared Function TankaSikiLogic(ByVal mNkyKyuyoKeisanShikiData As NkyKyuyoKeisanShikiData, ByVal mNkyKyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData, ByVal mTankaSikiResult As DataSet) As DataSet

        ' Returns Nothing, not the DataSet passed in, when either source table is empty. Callers
        ' must therefore handle a Nothing result even when they supplied mTankaSikiResult.
        If mNkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Rows.Count = 0 OrElse _
           mNkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Rows.Count = 0 Then Return Nothing

        If mTankaSikiResult Is Nothing Then
            mTankaSikiResult = New DataSet
        End If
        Dim selStr1 As String
        Dim nkyr_row_ As Nky.Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        ' The base list holds one row per item with KoyouKbnID '1' and KoumokuKbn '3', ordered by
        ' KoumokuID, each starting with TankaSiki 0.
        Dim selectedStr As String = "KoyouKbnID = '1' AND KoumokuKbn = '3'"
        nkyr_row_ = CType(mNkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(selectedStr, "KoumokuID"), Nky.Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        Dim tempTable As New System.Data.DataTable

        tempTable.Columns.Add("KoumokuKbn", GetType(String))
        tempTable.Columns.Add("KoumokuID", GetType(Integer))
        tempTable.Columns.Add("TankaSiki", GetType(Integer))

        Dim tempRow As DataRow
        If nkyr_row_.Length > 0 Then
            For i As Integer = 0 To nkyr_row_.Length - 1
                tempRow = tempTable.NewRow
                tempRow.Item(0) = nkyr_row_(i).KoumokuKbn
                tempRow.Item(1) = nkyr_row_(i).KoumokuID
                tempRow.Item(2) = 0
                tempTable.Rows.Add(tempRow)
            Next
        End If

        ' First marking pass: any category-3 row whose ParameterKoumokuKbn is '2', whatever its
        ' KoyouKbnID, sets TankaSiki to 1 on the base row with the same KoumokuKbn and KoumokuID.
        ' Items found only under other KoyouKbnID values have no base row and change nothing.
        Dim selectedStr1 As String = "KoumokuKbn = '3' AND ParameterKoumokuKbn = '2'"
        nkyr_row_ = CType(mNkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(selectedStr1, "KoumokuID"), Nky.Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        If nkyr_row_.Length > 0 Then
            For i As Integer = 0 To tempTable.Rows.Count - 1
                For j As Integer = 0 To nkyr_row_.Length - 1

                    If CStr(tempTable.Rows(i).Item(0)).Equals(nkyr_row_(j).KoumokuKbn) AndAlso
                       CInt(tempTable.Rows(i).Item(1)) = nkyr_row_(j).KoumokuID Then
                        tempTable.Rows(i).Item(2) = 1
                    End If
                Next
            Next
        End If


        ' Second pass: for each category-3 row with ParameterKoumokuKbn '9', the breakdown table
        ' is searched for a row with the same KoyouKbnID and KoumokuID and ParameterKoumokuKbn
        ' '2'. If one exists, the matching base row is also marked 1.
        selStr1 = "KoumokuKbn = '3' AND ParameterKoumokuKbn = '9'"
        nkyr_row_ = CType(mNkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.Select(selStr1, "KoumokuID"), Nky.Data.NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())
        If nkyr_row_.Length > 0 Then

            Dim uchiwakeRows() As Nky.Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
            Dim selStr2 As String
            For i As Integer = 0 To nkyr_row_.Length - 1
                With nkyr_row_(i)
                    selStr2 = "KoyouKbnID = '" & .KoyouKbnID & "'AND KoumokuKbn = '3' AND ParameterKoumokuKbn = '2' AND KoumokuID = '" & .KoumokuID & "'"
                End With

                uchiwakeRows = CType(mNkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwake.Select(selStr2, String.Empty), Nky.Data.NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())
                If uchiwakeRows.Length >= 1 Then

                    For j As Integer = 0 To tempTable.Rows.Count - 1

                        ' The first breakdown row is enough, since the filter already fixes its
                        ' KoumokuKbn and KoumokuID to the shiki row's values.
                        If CStr(tempTable.Rows(j).Item(0)).Equals(uchiwakeRows(0).KoumokuKbn) AndAlso
                           CInt(tempTable.Rows(j).Item(1)) = uchiwakeRows(0).KoumokuID Then
                            tempTable.Rows(j).Item(2) = 1
                        End If
                    Next
                End If
            Next
        End If


        ' The table is added without a name, so the DataSet assigns a default one. Calling again
        ' with the same DataSet adds another table instead of replacing the first.
        mTankaSikiResult.Tables.Add(tempTable)

        Return mTankaSikiResult

    End Function

    ''' <summary>
    ''' 変換可能なDecimal型データの文字列を入力
    ''' </summary>
    ''' <param name="value">文字列</param>
    ''' <returns>評価結果
    ''' 処理成功：True
    ''' 処理失敗：False</returns>
    ''' <remarks></remarks>
    Friend Shared Function IsDecimal(ByVal value As String) As Boolean

        Try
            ' Any exception from Decimal.Parse, including one for Nothing, gives False. Parsing
            ' uses the current culture's number format.
            Decimal.Parse(value)
        Catch
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 変換可能なDateTime型データの文字列を入力
    ''' </summary>
    ''' <param name="value">文字列</param>
    ''' <returns>評価結果
    ''' 処理成功：True
    ''' 処理失敗：False</returns>
    ''' <remarks></remarks>
    Friend Shared Function IsDate(ByVal value As String) As Boolean

        Try
            ' Same pattern with Date.Parse under the current culture, so the accepted formats
            ' depend on the machine's regional settings.
            Date.Parse(value)
        Catch
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' 「回次｜支給月日」の表示内容を取得します
    ''' </summary>
    ''' <param name="Kai">回次</param>
    ''' <param name="Shikyubi">支給月日</param>
    ''' <remarks></remarks>
    Friend Shared Function ShoyoShikyuKai(ByVal Kai As String, ByVal Shikyubi As Date) As String

        Dim dtl As JapaneseEra
        Dim du As DateUtil
        du = New DateUtil
        Dim ret As String

        dtl = du.ToJapaneseEra(Shikyubi)

        ' Month and day are padded with spaces to two characters so that labels line up. Example:
        ' Kai "2" with a pay date of June 10 gives "2回支給分  6月10日支給".
        ret = Kai + "回支給分 " + SetLength(dtl.Month, 2) + "月" + SetLength(dtl.Day, 2) + "日支給"

        Return ret

    End Function

    ''' <summary>
    ''' NkyUserContextDataクラスにセットする
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>NkyUserContextData</returns>
    ''' <remarks></remarks>
    Friend Shared Function SetNkyUserContext(ByVal userContext As UserContextData) As NkyUserContextData

        ' Copies the base context into a new NkyUserContextData, then adds the subsystem ID, the
        ' fiscal start as yyyyMMdd (for example "20240101"), a business date, the Komonsaki
        ' address fields, ZennenNaibuID and ZenZennenNaibuID.
        Dim nkyUserContext As New NkyUserContextData()
        nkyUserContext.SetUserContext(userContext)

        '当月業務日付の取得
        Dim biz_ As New Nky.UI.ServiceGateway.NkyMenuBusinessLogicGW
        ' A single GetData call supplies the payday rows, the current Komonsaki info and the two
        ' further Komonsaki data sets read below.
        Dim menuData As Nky.Data.NkyMenuResultData = biz_.GetData(userContext)
        nkyUserContext.SubSystemID = "Nky"

        nkyUserContext.JigyoStartYmd = nkyUserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")

        ' GyomuDate is the Shikyubi of the latest Tsuki among rows with ShikyuKbnID '0' and
        ' InputFlg True. If there is no such row, or its date is null, it falls back to the fiscal
        ' start.
        Dim whereString As String = "ShikyuKbnID = '0' AND InputFlg = True"
        Dim nkyr_row_ As Nky.Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()
        nkyr_row_ = CType(menuData.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(whereString, "Tsuki DESC"), Nky.Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())

        If nkyr_row_.Length > 0 AndAlso Not nkyr_row_(0).IsShikyubiNull Then
            nkyUserContext.GyomuDate = nkyr_row_(0).Shikyubi
        Else
            nkyUserContext.GyomuDate = nkyUserContext.Komonsaki.FromJigyoNendo
        End If

        '顧問先情報から郵便番号を取得
        If menuData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            With menuData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0)
                nkyUserContext.KomonsakiZipCode = .ZipCode
                nkyUserContext.KomonsakiAddress1 = .Address1
                nkyUserContext.KomonsakiAddress2 = .Address2
                nkyUserContext.KomonsakiTel1 = .Tel1
            End With
        Else
            nkyUserContext.KomonsakiZipCode = ""
            nkyUserContext.KomonsakiAddress1 = ""
            nkyUserContext.KomonsakiAddress2 = ""
            nkyUserContext.KomonsakiTel1 = ""
        End If

        ' When a data set has no row, the address fields above get empty strings and these IDs get
        ' 0, so every context field is set.
        If menuData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            nkyUserContext.ZennenNaibuID = menuData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            nkyUserContext.ZennenNaibuID = 0
        End If

        If menuData.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            nkyUserContext.ZenZennenNaibuID = menuData.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            nkyUserContext.ZenZennenNaibuID = 0
        End If

        Return nkyUserContext

    End Function

    ''' <summary>
    ''' 社保資格情報の取得
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="paramDate">生年月日・入社日・退職日</param>
    ''' <returns>資格取得・喪失年月日</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetShahoTokusouInfo(ByVal usercontext As UserContextData, ByVal paramDate As Hashtable) As Hashtable
        ' Builds a Hashtable of acquisition and loss dates under keys such as KenpoSoshitsuYmd.
        ' The input must hold Birthday, NyushaYmd and TaishokuYmd, using DBNull.Value for an
        ' unknown date, since only DBNull is tested. A key is added only when its rule applies, so
        ' callers must check for missing keys.
        Dim ret As New Hashtable

        Dim Kojinbi As DateTime
        Dim birthDay As DateTime
        Dim ninusaki As DateTime
        Dim du As DateUtil
        Dim nendo As Integer = usercontext.Komonsaki.FromJigyoNendo.Year
        du = New DateUtil

        ' Any exception is swallowed by the empty Catch, and the keys added before it are
        ' returned.
        Try

            If paramDate("Birthday") IsNot DBNull.Value Then
                birthDay = CType(paramDate("Birthday"), Date)
                ' Kojinbi holds the birthday without its time part for the age calculations below.
                Kojinbi = New Date(birthDay.Year, birthDay.Month, birthDay.Day)
            End If


            '健康保険 資格喪失年月日 75歳
            If paramDate("Birthday") IsNot DBNull.Value Then
                ' Every rule removes the key before adding it because Hashtable.Add throws on an
                ' existing key. This lets later rules overwrite dates set earlier.
                ret.Remove("KenpoSoshitsuYmd")
                ' KenpoSoshitsuYmd defaults to the 75th birthday date itself, without the one-day
                ' step back used for the other ages.
                ret.Add("KenpoSoshitsuYmd", GetAgeDate(CType(paramDate("Birthday"), Date), 75))
            End If

            '介護保険 資格取得年月日
            If paramDate("Birthday") IsNot DBNull.Value Then
                ret.Remove("KaigoShutokuYmd")
                ' The other age-based defaults are the day before the 40th, 65th and 70th birthday
                ' dates. Example: someone born 1960-05-10 turns 40 on 2000-05-10, which gives
                ' KaigoShutokuYmd 2000-05-09.
                ret.Add("KaigoShutokuYmd", GetAgeDate(CType(paramDate("Birthday"), Date), 40).AddDays(-1))
            End If

            '介護保険 資格喪失年月日 65歳
            If paramDate("Birthday") IsNot DBNull.Value Then
                ret.Remove("KaigoSoshitsuYmd")
                ret.Add("KaigoSoshitsuYmd", GetAgeDate(CType(paramDate("Birthday"), Date), 65).AddDays(-1))
            End If

            '厚生年金 資格喪失年月日 70歳
            If paramDate("Birthday") IsNot DBNull.Value Then
                ret.Remove("KounenSoshitsuYmd")
                ret.Add("KounenSoshitsuYmd", GetAgeDate(CType(paramDate("Birthday"), Date), 70).AddDays(-1))
            End If

            '雇用保険 資格喪失年月日
            If paramDate("Birthday") IsNot DBNull.Value Then

                Dim Birth As Date = CType(paramDate("Birthday"), Date)
                ' MMdd strings compare in calendar order. Birthdays on or before April 1 end on
                ' March 31 of the year birth + 64, and later birthdays on March 31 of birth + 65.
                ' Example: 1960-04-01 gives 2024-03-31, and 1960-04-02 gives 2025-03-31.
                If Birth.ToString("MMdd").CompareTo("0401") <= 0 Then
                    ret.Remove("KoyouSoshitsuYmd")
                    ret.Add("KoyouSoshitsuYmd", New Date(CType(paramDate("Birthday"), Date).AddYears(64).Year, 3, 31))
                Else
                    ret.Remove("KoyouSoshitsuYmd")
                    ret.Add("KoyouSoshitsuYmd", New Date(CType(paramDate("Birthday"), Date).AddYears(65).Year, 3, 31))
                End If

            End If

            '後期高齢者 資格喪失年月日 70歳
            If paramDate("Birthday") IsNot DBNull.Value Then
                ret.Remove("KikinSoshitsuYmd")
                ret.Add("KikinSoshitsuYmd", GetAgeDate(CType(paramDate("Birthday"), Date), 70).AddDays(-1))
            End If

            If paramDate("NyushaYmd") IsNot DBNull.Value Then
                Dim taishokudate As Date = CType(paramDate("NyushaYmd"), Date)
                ' ninusaki holds the entry date without its time part for the age calculations.
                ninusaki = New Date(taishokudate.Year, taishokudate.Month, taishokudate.Day)
                Dim NinushaYmd As Date

                '健康保険 資格取得年月日
                NinushaYmd = CType(paramDate("NyushaYmd"), Date)

                ' KenpoShutokuYmd is the entry date unless entry falls after the 75th-birthday
                ' loss date. With no birthday it is always the entry date.
                If paramDate("Birthday") IsNot DBNull.Value Then
                    If NinushaYmd.CompareTo(CDate(ret("KenpoSoshitsuYmd"))) <= 0 Then
                        ret.Remove("KenpoShutokuYmd")
                        ret.Add("KenpoShutokuYmd", CType(paramDate("NyushaYmd"), Date))
                    End If
                Else
                    ret.Remove("KenpoShutokuYmd")
                    ret.Add("KenpoShutokuYmd", CType(paramDate("NyushaYmd"), Date))
                End If

                '介護保険 資格取得年月日
                If paramDate("Birthday") IsNot DBNull.Value AndAlso DateUtil.AgeCalc(Kojinbi, ninusaki) >= 40 AndAlso DateUtil.AgeCalc(Kojinbi, ninusaki) < 65 Then
                    ' KaigoShutokuYmd is replaced by the entry date when age at entry is 40 to 64;
                    ' otherwise the birthday-based default set above stays.
                    ret.Remove("KaigoShutokuYmd")
                    ret.Add("KaigoShutokuYmd", CType(paramDate("NyushaYmd"), Date))
                End If

                '厚生年金 資格取得年月日
                ret.Remove("KounenShutokuYmd")
                ' KounenShutokuYmd and KoyouShutokuYmd are always the entry date, with no age
                ' condition.
                ret.Add("KounenShutokuYmd", CType(paramDate("NyushaYmd"), Date))

                '雇用保険 資格取得年月日
                ret.Remove("KoyouShutokuYmd")
                ret.Add("KoyouShutokuYmd", CType(paramDate("NyushaYmd"), Date))

                '後期高齢者 資格取得年月日
                If paramDate("Birthday") IsNot DBNull.Value Then


                    ' KikinShutokuYmd is the entry date only when age at entry is under 70, or
                    ' when the birthday is unknown.
                    If DateUtil.AgeCalc(Kojinbi, ninusaki) < 70 Then
                        ret.Remove("KikinShutokuYmd")
                        ret.Add("KikinShutokuYmd", CType(paramDate("NyushaYmd"), Date))
                    End If
                Else
                    ret.Remove("KikinShutokuYmd")
                    ret.Add("KikinShutokuYmd", CType(paramDate("NyushaYmd"), Date))
                End If

            End If


            ' A retirement moves a loss date to the day after retirement, but only when that is
            ' earlier than the age-based date. Without a birthday, the day after retirement is
            ' always used. Example: with an age-based loss on 2030-05-09 and retirement on
            ' 2025-03-31, the loss date becomes 2025-04-01.
            If paramDate("TaishokuYmd") IsNot DBNull.Value Then
                Dim Taishoku_tmp As Date = CType(paramDate("TaishokuYmd"), Date)
                If paramDate("Birthday") IsNot DBNull.Value Then
                    '健康保険 資格喪失年月日 75歳
                    If CInt(Taishoku_tmp.CompareTo(CType(ret("KenpoSoshitsuYmd"), Date))) < 0 Then
                        ret.Remove("KenpoSoshitsuYmd")
                        ret.Add("KenpoSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                    End If
                Else
                    ret.Remove("KenpoSoshitsuYmd")
                    ret.Add("KenpoSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                End If

                '介護保険 資格喪失年月日 65歳
                If paramDate("Birthday") IsNot DBNull.Value Then
                    Dim Kaigososhitsu As Date = GetAgeDate(CType(paramDate("Birthday"), Date), 40)
                    ' The Kaigo loss date changes only when retirement falls on or after the day
                    ' before the 40th birthday date and before the 65-based loss date.
                    If CInt(Taishoku_tmp.CompareTo(Kaigososhitsu.AddDays(-1))) >= 0 AndAlso CInt(Taishoku_tmp.CompareTo(CType(ret("KaigoSoshitsuYmd"), Date))) < 0 Then
                        ret.Remove("KaigoSoshitsuYmd")
                        ret.Add("KaigoSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                    End If
                Else
                    ret.Remove("KaigoSoshitsuYmd")
                    ret.Add("KaigoSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))

                End If

                '厚生年金 資格喪失年月日 70歳
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' The Kounen, Koyou and Kikin loss dates follow the same retirement rule as
                    ' Kenpo: the day after retirement when that is earlier, or always when the
                    ' birthday is unknown.
                    If CInt(Taishoku_tmp.CompareTo(CType(ret("KounenSoshitsuYmd"), Date))) < 0 Then
                        ret.Remove("KounenSoshitsuYmd")
                        ret.Add("KounenSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                    End If
                Else
                    ret.Remove("KounenSoshitsuYmd")
                    ret.Add("KounenSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                End If

                '雇用保険 資格喪失年月日
                If paramDate("Birthday") IsNot DBNull.Value Then
                    If CInt(Taishoku_tmp.CompareTo(CType(ret("KoyouSoshitsuYmd"), Date))) < 0 Then
                        ret.Remove("KoyouSoshitsuYmd")
                        ret.Add("KoyouSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                    End If
                Else
                    ret.Remove("KoyouSoshitsuYmd")
                    ret.Add("KoyouSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                End If

                '後期高齢者 資格喪失年月日 70歳
                If paramDate("Birthday") IsNot DBNull.Value Then
                    If CInt(Taishoku_tmp.CompareTo(CType(ret("KikinSoshitsuYmd"), Date))) < 0 Then
                        ret.Remove("KikinSoshitsuYmd")
                        ret.Add("KikinSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                    End If
                Else
                    ret.Remove("KikinSoshitsuYmd")
                    ret.Add("KikinSoshitsuYmd", CType(paramDate("TaishokuYmd"), Date).AddDays(1))
                End If

            End If

        Catch ex As Exception

        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 生年月日から指定の年齢に達する日付を取得します
    ''' </summary>
    ''' <param name="birthDate">生年月日</param>
    ''' <param name="age">満年齢</param>
    ''' <returns>指定の年齢に達する日付</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetAgeDate(ByVal birthDate As Date, ByVal age As Integer) As Date
        ' AddYears turns February 29 into February 28 in non-leap years; the day then differs and
        ' one day is added, giving March 1. Example: 2000-02-29 with age 75 gives 2075-03-01.
        ' Every other birthday keeps its month and day.
        Dim ret As New Date
        ret = birthDate.AddYears(age)
        If birthDate.Day() <> ret.Day() Then
            ret = birthDate.AddYears(age).AddDays(1)
        End If
        Return ret
    End Function

    ''' <summary>
    ''' 金額の編集
    ''' </summary>
    ''' <param name="money">金額</param>
    ''' <returns>編集した金額</returns>
    ''' <remarks>
    ''' </remarks>
    Friend Shared Function formatMoney(ByVal money As String) As String
        ' Nothing or an empty string gives an empty string. Any other text goes through NDec and
        ' is formatted with at least one integer digit and the pattern's two decimal places,
        ' without group separators.
        If money Is Nothing OrElse String.Empty.Equals(money) Then
            Return String.Empty
        Else
            Return Format(NDec(money), "#####0.#0")
        End If

    End Function

    ''' <summary>
    ''' 出力日付を取得する
    ''' </summary>
    ''' <param name="outputDate">出力日付</param>
    ''' <returns>適用開始年月日</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetApplyDate(ByVal outputDate As Object) As Date
        Dim retDate As Date
        ' DBNull or an empty string falls back to today's date. Any other value must be
        ' convertible by CDate.
        If outputDate Is DBNull.Value OrElse String.Empty.Equals(outputDate) Then
            'システム日付をセットする
            retDate = DateTime.Today
        Else
            retDate = CDate(outputDate)
        End If
        Return retDate
    End Function

    ''' <summary>
    ''' 銀行支店情報を取得する
    ''' </summary>
    ''' <param name="nkyBankShitenData">銀行支店データ</param>
    ''' <param name="bankCode">銀行コード</param>
    ''' <param name="shitenCode">支店コード</param>
    ''' <returns>銀行支店情報</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetBankShitenInfo(ByRef nkyBankShitenData As NkyBankShitenData, ByVal bankCode As String, ByVal shitenCode As String) As Hashtable

        Dim result As New Hashtable

        ' Codes are trimmed of trailing spaces before filtering, so padded input still matches. A
        ' blank branch code looks for rows whose SHITENCODE is null.
        Dim bankcode_ As String = NStr(bankCode).TrimEnd
        Dim shitencode_ As String = NStr(shitenCode).TrimEnd

        Dim whereString As String
        If Not String.Empty.Equals(shitencode_) Then
            whereString = " BANKCODE ='" & bankcode_ & "' AND SHITENCODE = '" & shitencode_ & "'"
        Else
            whereString = " BANKCODE ='" & bankcode_ & "' AND SHITENCODE IS NULL "
        End If

        Dim nkyr_row_ As Nky.Data.NkyBankShitenData.M_NkyBankShitenRow()
        nkyr_row_ = CType(nkyBankShitenData.M_NkyBankShiten.Select(whereString), Nky.Data.NkyBankShitenData.M_NkyBankShitenRow())

        ' An exact match fills all six keys from the first row found.
        If 0 < nkyr_row_.Length Then
            'レコードが取得できる場合
            result.Add("BankCode", bankcode_)
            result.Add("BankName", NStr(nkyr_row_(0).BankName).TrimEnd)
            result.Add("BankNameFurigana", NStr(nkyr_row_(0).BankNameFurigana).TrimEnd)
            result.Add("ShitenCode", NStr(nkyr_row_(0).ShitenCode).TrimEnd)
            result.Add("ShitenName", NStr(nkyr_row_(0).ShitenName).TrimEnd)
            result.Add("ShitenNameFurigana", NStr(nkyr_row_(0).ShitenNameFurigana).TrimEnd)

        Else
            'レコードが取得できない場合（銀行情報のみ）
            whereString = " BANKCODE ='" & bankcode_ & "' "
            ' Without a match, the bank alone is looked up in HyojiJunjo order, and its first row
            ' supplies the bank names with empty branch fields. If the bank is also missing, only
            ' BankCode is filled. All six keys are present in every case, so callers can read them
            ' without checks.
            nkyr_row_ = CType(nkyBankShitenData.M_NkyBankShiten.Select(whereString, "HyojiJunjo asc"), Nky.Data.NkyBankShitenData.M_NkyBankShitenRow())

            If 0 < nkyr_row_.Length Then

                result.Add("BankCode", bankcode_)
                result.Add("BankName", NStr(nkyr_row_(0).BankName).TrimEnd)
                result.Add("BankNameFurigana", NStr(nkyr_row_(0).BankNameFurigana).TrimEnd)
                '支店情報は初期値を代入しておく
                result.Add("ShitenCode", String.Empty)
                result.Add("ShitenName", String.Empty)
                result.Add("ShitenNameFurigana", String.Empty)

            Else
                '処理継続するために初期化する
                result.Add("BankCode", bankcode_)
                result.Add("BankName", String.Empty)
                result.Add("BankNameFurigana", String.Empty)
                result.Add("ShitenCode", String.Empty)
                result.Add("ShitenName", String.Empty)
                result.Add("ShitenNameFurigana", String.Empty)

            End If

        End If

        Return result

    End Function

    Private Shared Function CreateInitFolder(ByVal path As String) As Boolean
        ' Returns True when the folder already exists or is created. Any exception, such as an
        ' invalid path or lack of permission, returns False instead of propagating.
        Try
            If Not System.IO.Directory.Exists(path) Then
                System.IO.Directory.CreateDirectory(path)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' FBデータ作成
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="fileIndex">ファイル種別</param>
    ''' <param name="bankName">銀行名</param>
    ''' <param name="ymd">年月</param>
    ''' <param name="writerInfo">出力データ</param>
    ''' <returns>出力した場合True</returns>
    ''' <remarks></remarks>
    Friend Shared Function CreateOutFile(ByVal userContext As UserContextData, ByVal naibuID As String, ByVal fileIndex As String, ByVal bankName As String, _
       ByVal ymd As String, ByVal writerInfo As ArrayList) As Boolean

        Dim initPath As String
        Dim defaultFolder As String

        Dim flgReturn As Boolean

        Dim fwkDao As New FwkFolderSettingLogicGW
        Dim nkyDao As New NkyFBDataBusinessLogicGW

        '出力先設定の初期値を取得する
        Dim nkyOutputStyleData As NkyOutputStyleData = nkyDao.SelectOutputStyleInfo(userContext, 1, "018")
        ' The folder is chosen in this order: the saved output-style path if it exists, the same
        ' path if it can be created, the framework export folder if it exists or can be created,
        ' and finally the root of the path held in the environment variable read at the last step.
        ' M_NkyOutputStyle must hold at least one row, since row 0 is read without a check.
        initPath = fwkDao.GetFolderPath(userContext, "ExportFolderPath")

        '出力形式マスタのパスがあるか?
        If Not nkyOutputStyleData.M_NkyOutputStyle(0).IsOutputStyleValueNull AndAlso IO.Directory.Exists(nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue) Then
            defaultFolder = nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue
        ElseIf Not nkyOutputStyleData.M_NkyOutputStyle(0).IsOutputStyleValueNull AndAlso CreateInitFolder(nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue) Then
            defaultFolder = nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue
        ElseIf IO.Directory.Exists(initPath) Then
            defaultFolder = initPath
        ElseIf CreateInitFolder(initPath) Then
            defaultFolder = initPath
        Else
            defaultFolder = IO.Path.GetPathRoot(System.Environment.GetEnvironmentVariable("ePAPLocalPath"))
        End If

        Dim defaultFileName As String
        defaultFileName = String.Empty
        ' fileIndex "1", "2" or "3" selects the name prefix, which is followed by the bank name
        ' and ymd. Any other value leaves the suggested name empty.
        If "1".Equals(fileIndex) Then
            defaultFileName = "給与FB" & bankName & ymd & ".txt"
        ElseIf "2".Equals(fileIndex) Then
            defaultFileName = "賞与FB" & bankName & ymd & ".txt"
        ElseIf "3".Equals(fileIndex) Then
            defaultFileName = "住民税FB" & bankName & ymd & ".txt"
        End If

        ' Komonsaki users in a remote session get the framework's own save dialog; everyone else
        ' gets the standard SaveFileDialog. The write and the folder update are the same in both
        ' branches.
        If userContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote() Then
            Dim saveFile As New JalnorexSaveFileDialog
            saveFile.InitialDirectory = defaultFolder
            saveFile.FileName = defaultFileName
            saveFile.Filter = "テキスト文書(*.txt)|*.txt|すべてのファイル|*.*"
            saveFile.Title = "保存先の指定"

            If saveFile.ShowDialog() = DialogResult.OK Then

                Dim fs As IO.FileStream = Nothing
                Try
                    ' FileMode.Create truncates an existing file. Entries are written back to back
                    ' with no separator, so each string must carry its own line ending, and each
                    ' passes through ChangeYouon first. Encoding.Default is the system's ANSI code
                    ' page.
                    fs = New IO.FileStream(saveFile.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                    Dim sw As New IO.StreamWriter(fs, System.Text.Encoding.Default)
                    For i As Integer = 0 To writerInfo.Count - 1
                        sw.Write(ChangeYouon(NStr(writerInfo(i))))
                    Next

                    ' Closing the writer flushes its buffer, and the Finally also closes the
                    ' stream, so the file handle is released even if writing throws. Such
                    ' exceptions are not caught here, and the folder setting is then not updated.
                    sw.Close()
                    flgReturn = True

                Finally
                    If fs IsNot Nothing Then
                        fs.Close()
                    End If
                End Try

                '保存フォルダの更新
                nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue = IO.Path.GetDirectoryName(saveFile.FileName)
                ' The chosen directory is saved as the new default under output style "018", so
                ' the next export starts there.
                nkyDao.UpdateOutputStyleInfo(userContext, 1, "018", nkyOutputStyleData)
            Else
                ' Cancelling returns False and leaves both the file system and the saved folder
                ' unchanged.
                flgReturn = False
            End If
        Else
            Dim saveFile As New SaveFileDialog
            saveFile.InitialDirectory = defaultFolder
            saveFile.FileName = defaultFileName
            saveFile.Filter = "テキスト文書(*.txt)|*.txt|すべてのファイル|*.*"
            saveFile.Title = "保存先の指定"
            ' OverwritePrompt asks before replacing an existing file; the remote-session branch
            ' does not set it.
            saveFile.OverwritePrompt = True

            If saveFile.ShowDialog() = DialogResult.OK Then

                Dim fs As IO.FileStream = Nothing
                Try
                    fs = New IO.FileStream(saveFile.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                    Dim sw As New IO.StreamWriter(fs, System.Text.Encoding.Default)
                    For i As Integer = 0 To writerInfo.Count - 1
                        sw.Write(ChangeYouon(NStr(writerInfo(i))))
                    Next

                    sw.Close()
                    flgReturn = True

                Finally
                    If fs IsNot Nothing Then
                        fs.Close()
                    End If
                End Try

                '保存フォルダの更新
                nkyOutputStyleData.M_NkyOutputStyle(0).OutputStyleValue = IO.Path.GetDirectoryName(saveFile.FileName)
                nkyDao.UpdateOutputStyleInfo(userContext, 1, "018", nkyOutputStyleData)
            Else
                flgReturn = False
            End If
        End If

        Return flgReturn

    End Function

    ''' <summary>
    ''' 半角カナの拗音・促音・長音を変換します。
    ''' </summary>
    ''' <param name="YouonString">変換対象文字列</param>
    ''' <returns>変換後文字列</returns>
    ''' <remarks></remarks>
    Friend Shared Function ChangeYouon(ByVal YouonString As String) As String

        ' Each small half-width kana is replaced by its full-size half-width form, and the
        ' long-vowel mark by a hyphen, one character for one, so fixed-width records keep their
        ' length. Example: "ｷｬｯｼｭ" becomes "ｷﾔﾂｼﾕ". The input must not be Nothing; CreateOutFile
        ' passes it through NStr first.
        YouonString = YouonString.Replace("ｬ"c, "ﾔ"c)
        YouonString = YouonString.Replace("ｭ"c, "ﾕ"c)
        YouonString = YouonString.Replace("ｮ"c, "ﾖ"c)
        YouonString = YouonString.Replace("ｧ"c, "ｱ"c)
        YouonString = YouonString.Replace("ｨ"c, "ｲ"c)
        YouonString = YouonString.Replace("ｩ"c, "ｳ"c)
        YouonString = YouonString.Replace("ｪ"c, "ｴ"c)
        YouonString = YouonString.Replace("ｫ"c, "ｵ"c)
        YouonString = YouonString.Replace("ｯ"c, "ﾂ"c)

        YouonString = YouonString.Replace("ｰ"c, "-"c)

        Return YouonString
    End Function

    ''' <summary>
    ''' 保険料計算用データセットを取得する
    ''' </summary>
    ''' <returns>保険料計算用データセット</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetShahoHokenCalcDs() As DataSet

        ' Creates an empty table named ShahoHoken with five untyped columns. HokenryoGet reads and
        ' writes them by index (1 kind, 2 pay amount, 3 rate, 4 premium), so the column order must
        ' not change.
        Dim shahoHokenCalcDs As New DataSet
        Dim shahoHokenDt As New DataTable
        shahoHokenDt.TableName = "ShahoHoken"

        Dim kanriIDCol As New DataColumn
        kanriIDCol.ColumnName = "KanriID"
        shahoHokenDt.Columns.Add(kanriIDCol)

        Dim hokenSyubtu As New DataColumn
        hokenSyubtu.ColumnName = "HokenSyubtu"
        shahoHokenDt.Columns.Add(hokenSyubtu)

        Dim houshu As New DataColumn
        houshu.ColumnName = "Houshu"
        shahoHokenDt.Columns.Add(houshu)

        Dim ryoritsu As New DataColumn
        ryoritsu.ColumnName = "Ryoritsu"
        shahoHokenDt.Columns.Add(ryoritsu)

        Dim hokenryo As New DataColumn
        hokenryo.ColumnName = "Hokenryo"
        shahoHokenDt.Columns.Add(hokenryo)
        shahoHokenCalcDs.Tables.Add(shahoHokenDt)

        Return shahoHokenCalcDs

    End Function


    ''' <summary>
    ''' 保険料計算用データセットにデータを設定する
    ''' </summary>
    ''' <param name="shahoHokenCalcDs">保険料計算用データセット</param>
    ''' <param name="parakyuyoKojoData">給与控除データセット</param>
    ''' <param name="parahokenData">保険情報データセット</param>
    ''' <param name="tempDate">年月</param>
    ''' <returns>保険料計算用データセット</returns>
    ''' <remarks></remarks>
    Friend Shared Function HokenryoGet(ByVal shahoHokenCalcDs As DataSet,
                                       ByVal parakyuyoKojoData As NkyKyuyoKojoData,
                                       ByVal parahokenData As NkyHokenData,
                                       ByVal tempDate As String) As DataSet

        Dim ds As New DataSet

        Dim whereString As String
        Dim hokenryo As Decimal
        Dim hokenryoCalc As Decimal

        Dim hokenrow_ As NkyHokenData.M_NkyHokenRow()
        Dim koumokuRow_ As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()

        Dim houshu As Decimal
        Dim ryoritsu As Decimal
        Dim kaigoHasuShori As String = String.Empty
        Dim hokenSyubtu As String = String.Empty
        Dim kenpoHasuShori As String = String.Empty
        Dim kounenHasuShori As String = String.Empty
        Dim kikinHasuShori As String = String.Empty
        Dim kojoHasuShori As String = String.Empty

        ds = shahoHokenCalcDs

        ' tempDate is embedded in the filter as a quoted literal and compared with StartYmd and
        ' EndYmd. It must therefore be written in a form that compares in date order against those
        ' columns.
        whereString = "'" & tempDate & "' >= StartYmd AND '" & tempDate & "' <= EndYmd AND JigyoshoID = '0' "
        hokenrow_ = CType(parahokenData.M_NkyHoken.Select(whereString), Nky.Data.NkyHokenData.M_NkyHokenRow())

        If 0 < ds.Tables(0).Rows.Count Then

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                hokenSyubtu = NStr(ds.Tables(0).Rows(i).Item(1)).TrimEnd
                houshu = NDec(ds.Tables(0).Rows(i).Item(2))
                ' Ryoritsu is stored per thousand, so it is divided by 1000. Example: Houshu
                ' 245000 at 91.5 gives 245000 × 0.0915 = 22417.5.
                ryoritsu = NDec(ds.Tables(0).Rows(i).Item(3)) / 1000

                ' Each matching insurance row overwrites the rounding codes in turn, so with
                ' several rows the last one wins. With no rows the codes stay empty, and
                ' HokenryoAcc's default branch applies when the deduction-side code is "3".
                If hokenrow_.Length > 0 Then
                    For j As Integer = 0 To hokenrow_.Length - 1
                        With hokenrow_(j)
                            kenpoHasuShori = NStr(.NKenpoHasuShori).TrimEnd
                            kounenHasuShori = NStr(.NKounenHasuShori).TrimEnd
                            kikinHasuShori = NStr(.NKikinHasuShori).TrimEnd
                        End With

                    Next
                End If

                hokenryoCalc = houshu * ryoritsu
                ' The product is rounded to three decimals before the rounding rules run. hokenryo
                ' is reset to 0, so kinds other than 1 to 4 store 0.
                hokenryoCalc = Decimal.Round(hokenryoCalc, 3)
                hokenryo = 0

                ' Kinds 1 and 2 both pair their deduction rounding with NKenpoHasuShori, kind 3
                ' uses NKounenHasuShori, and kind 4 uses NKikinHasuShori. kojoHasuShori is
                ' declared outside the loop, so when no deduction row matches, the value from an
                ' earlier row is reused.
                If "1".Equals(hokenSyubtu) Then
                    whereString = "KoumokuKbn = '4' AND KoumokuZokuseiCode = 001"
                    koumokuRow_ = CType(parakyuyoKojoData.M_NkyKyuyoKojo.Select(whereString), Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
                    If koumokuRow_.Length > 0 Then

                        For j As Integer = 0 To koumokuRow_.Length - 1
                            With koumokuRow_(j)
                                kojoHasuShori = NStr(.NKojoHasuShori).TrimEnd
                            End With
                        Next

                    End If
                    hokenryo = HokenryoAcc(hokenryoCalc, kojoHasuShori, kenpoHasuShori)
                End If

                If "2".Equals(hokenSyubtu) Then
                    whereString = "KoumokuKbn = '4' AND KoumokuZokuseiCode = 002"
                    koumokuRow_ = CType(parakyuyoKojoData.M_NkyKyuyoKojo.Select(whereString), Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
                    If koumokuRow_.Length > 0 Then

                        For j As Integer = 0 To koumokuRow_.Length - 1
                            With koumokuRow_(j)
                                kojoHasuShori = NStr(.NKojoHasuShori).TrimEnd
                            End With
                        Next

                    End If
                    hokenryo = HokenryoAcc(hokenryoCalc, kojoHasuShori, kenpoHasuShori)
                End If

                If "3".Equals(hokenSyubtu) Then
                    whereString = "KoumokuKbn = '4' AND KoumokuZokuseiCode = 003"
                    koumokuRow_ = CType(parakyuyoKojoData.M_NkyKyuyoKojo.Select(whereString), Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
                    If koumokuRow_.Length > 0 Then

                        For j As Integer = 0 To koumokuRow_.Length - 1
                            With koumokuRow_(j)
                                kojoHasuShori = NStr(.NKojoHasuShori).TrimEnd
                            End With
                        Next

                    End If
                    hokenryo = HokenryoAcc(hokenryoCalc, kojoHasuShori, kounenHasuShori)
                End If

                If "4".Equals(hokenSyubtu) Then
                    whereString = "KoumokuKbn = '4' AND KoumokuZokuseiCode = 004"
                    koumokuRow_ = CType(parakyuyoKojoData.M_NkyKyuyoKojo.Select(whereString), Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
                    If koumokuRow_.Length > 0 Then

                        For j As Integer = 0 To koumokuRow_.Length - 1
                            With koumokuRow_(j)
                                kojoHasuShori = NStr(.NKojoHasuShori).TrimEnd
                            End With
                        Next

                    End If
                    hokenryo = HokenryoAcc(hokenryoCalc, kojoHasuShori, kikinHasuShori)
                End If

                ' The result goes into column 4 of the same row. The DataSet returned is the one
                ' passed in, changed in place.
                ds.Tables(0).Rows(i).Item(4) = hokenryo

            Next

        End If

        Return ds

    End Function

    Private Shared Function HokenryoAcc(ByVal hokenryo As Decimal, ByVal kojoHasuShori As String, ByVal kenpoHasuShori As String) As Decimal

        '50銭算式の時に使用
        Dim useHalfD As Decimal = 0.5D
        Dim useHalfI As Decimal = 0.51D

        ' kojoHasuShori picks the rule. "3" hands the choice to the third argument, which
        ' HokenryoGet fills with the insurance-side code. An unknown code on either side takes the
        ' same path as "0".
        Dim integerNum As Decimal = Decimal.Floor(hokenryo)
        Dim decimalNum As Decimal = Decimal.Round(hokenryo, 2)
        ' fraction is the part after the point, rounded to two decimals. Decimal.Round's default
        ' midpoint rule is to-even, so 1234.505 gives 0.50 and 1234.515 gives 0.52. The "2"
        ' and "3" rules test this value, not the raw fraction.
        Dim fraction As Decimal = decimalNum - integerNum

        If "0".Equals(kojoHasuShori) Then
            ' Rule "0": rounded to one decimal first, then passed to Math.ToHalfAjust with zero
            ' digits.
            hokenryo = Decimal.Round(hokenryo, 1)
            hokenryo = Framework.Library.Math.ToHalfAjust(hokenryo, 0)
        ElseIf "1".Equals(kojoHasuShori) Then
            hokenryo = Decimal.Floor(hokenryo)
        ElseIf "2".Equals(kojoHasuShori) Then
            ' Rule "2": any nonzero two-decimal fraction raises the amount to the next whole
            ' number, so 1234.2 gives 1235.
            If fraction.CompareTo(0) <> 0 Then
                hokenryo = Decimal.Add(Decimal.Floor(hokenryo), 1)
            End If
        ElseIf "3".Equals(kojoHasuShori) Then
            If "0".Equals(kenpoHasuShori) Then
                hokenryo = Decimal.Round(hokenryo, 1)
                hokenryo = Framework.Library.Math.ToHalfAjust(hokenryo, 0)
            ElseIf "1".Equals(kenpoHasuShori) Then
                hokenryo = Decimal.Floor(hokenryo)
            ElseIf "2".Equals(kenpoHasuShori) Then
                ' Insurance-side "2" uses Math.RoundUp with zero digits, under the same
                ' nonzero-fraction test.
                If fraction.CompareTo(0) <> 0 Then
                    hokenryo = Framework.Library.Math.RoundUp(hokenryo, 0)
                End If
            ElseIf "3".Equals(kenpoHasuShori) Then
                ' This is the fifty-sen rule: a fraction of 0.50 or less is dropped, so
                ' 1234.50 becomes 1234. Because fraction has two decimals, nothing lies between
                ' 0.50 and 0.51, and each value takes exactly one of the two branches.
                If useHalfD.CompareTo(fraction) >= 0 Then
                    hokenryo = Decimal.Floor(hokenryo)
                End If
                ' Above 0.50, the amount is rounded to one decimal and passed to ToHalfAjust.
                ' Example: 22417.51 has fraction 0.51 and takes this path, while 22417.50 is
                ' floored to 22417 above.
                If useHalfI.CompareTo(fraction) <= 0 Then
                    If fraction.CompareTo(0) <> 0 Then
                        hokenryo = Decimal.Round(hokenryo, 1)
                        hokenryo = Framework.Library.Math.ToHalfAjust(hokenryo, 0)
                    End If
                End If
            Else
                hokenryo = Decimal.Round(hokenryo, 1)
                hokenryo = Framework.Library.Math.ToHalfAjust(hokenryo, 0)
            End If
        Else
            hokenryo = Decimal.Round(hokenryo, 1)
            hokenryo = Framework.Library.Math.ToHalfAjust(hokenryo, 0)
        End If

        Return hokenryo

    End Function

    ''' <summary>
    ''' 社員情報を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="yobiMotoTyp">呼び出し元種別</param>
    ''' <param name="taisyoSyainKbn">対象社員区分</param>
    ''' <param name="bukaCodeFrom">部課コード(From)</param>
    ''' <param name="bukaCodeTo">部課コード(To)</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kai">回</param>
    ''' <param name="santeiKaishiYm">算定開始年月</param>
    ''' <param name="taisyokuYmd">退職年月日</param>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetShainInfo(ByVal userContext As UserContextData, ByVal yobiMotoTyp As String, ByVal taisyoSyainKbn As String,
                                        ByVal bukaCodeFrom As String, ByVal bukaCodeTo As String, ByVal tsuki As Integer, ByVal kai As Integer,
                                        ByVal santeiKaishiYm As Integer, Optional ByVal taisyokuYmd As Date = Nothing) As DataSet
        Dim biz As NkyShainSearchBusinessLogicGW
        biz = New NkyShainSearchBusinessLogicGW
        Dim shainSearchData As NkyShainSearchResultData
        shainSearchData = New NkyShainSearchResultData

        'データ取得
        shainSearchData = biz.GetData(userContext, 1, yobiMotoTyp, taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, tsuki,
                                                             kai, santeiKaishiYm)

        Dim nkyR As NkyBasicInfoData = shainSearchData.NkyBasicInfoData
        ' M_NkyBasicInfo must hold at least one row. Its ShainHyojiJunKbn picks the sort order,
        ' and an unknown code sorts the same way as "0".
        Dim basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = nkyR.M_NkyBasicInfo.Item(0)

        '並び順設定値 0:部課->社員コード 1:社員コード 2:支給日->部課コード->社員コード 3:支給日->社員コード
        Dim objsortname As String
        Select Case True
            Case basicInfoRow.ShainHyojiJunKbn.Equals("0")
                objsortname = "BukaCode ASC, ShainCode ASC"
            Case basicInfoRow.ShainHyojiJunKbn.Equals("1")
                objsortname = "ShainCode ASC"
            Case basicInfoRow.ShainHyojiJunKbn.Equals("2")
                objsortname = "Shikyubi ASC, BukaCode ASC, ShainCode ASC"
            Case basicInfoRow.ShainHyojiJunKbn.Equals("3")
                objsortname = "Shikyubi ASC, ShainCode ASC"
            Case Else
                objsortname = "BukaCode ASC, ShainCode ASC"
        End Select

        '退職者除外（指定日以前の退職者は除外する）
        Dim selNinusya As String = String.Empty
        ' Comparing with Nothing tests for the Date default, so omitting taisyokuYmd keeps every
        ' employee. Otherwise only employees with no TaishokuYmd, or one after the date, remain.
        ' Example: date 2024-03-31 keeps someone retiring 2024-04-01 and drops someone retiring
        ' 2024-03-31.
        If taisyokuYmd <> Nothing Then
            selNinusya = "TaishokuYmd IS NULL or TaishokuYmd > #" & taisyokuYmd & "#"
        End If

        ' Select returns the rows in the requested order but does not reorder the table itself. A
        ' clone is therefore filled with the selected rows and swapped in under the same name, so
        ' the returned DataSet holds the filtered, sorted list.
        Dim rows As DataRow() = shainSearchData.NkyShainInfoDataSet.Tables(0).Select(selNinusya, objsortname)
        Dim ninusyadatatable As New DataTable
        ninusyadatatable = shainSearchData.NkyShainInfoDataSet.Tables(0).Clone()

        Dim i As Integer
        For i = 0 To rows.Length - 1
            ninusyadatatable.ImportRow(rows(i))
        Next

        shainSearchData.NkyShainInfoDataSet.Tables.Remove(ninusyadatatable.TableName)
        shainSearchData.NkyShainInfoDataSet.Tables.Add(ninusyadatatable)

        Return shainSearchData.NkyShainInfoDataSet

    End Function

    ''' <summary>
    ''' クラウドサービスから会社情報を取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="canNomalProcess">会社確認メッセージを表示するか</param>
    ''' <returns>会社情報（取得できない場合Nothing）</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetCompanyInfo(ByVal userContext As UserContextData, Optional ByVal canNomalProcess As Boolean = True) As net.essamcloud.www.companyInfo
        ' The outer Try reports errors raised outside the service calls with a full exception
        ' message. The inner Try turns any error during the service calls into a connection
        ' message. Every failure path returns Nothing.
        Dim css As New net.essamcloud.www.CloudServiceService
        Try
            Try
                Dim loginData As HirobaLoginData = GetHirobaLoginData(userContext)
                If loginData Is Nothing Then
                    Return Nothing
                End If

                Dim groupID As String = GetGroupID(userContext)
                css = CloudServiceSetting(css)

                Try
                    Dim result As net.essamcloud.www.companyInfo = css.getCompanyInfo(loginData.HirobaUserID, loginData.HirobaPassword, groupID)
                    ' Return code "00" means success; with canNomalProcess set, the company name
                    ' is shown for confirmation, and answering No returns Nothing. For "20", a
                    ' blank group ID gets a missing-ID message and any other ID a wrong-ID
                    ' message. Any other code shows the service's returnMsg.
                    Select Case result.returnCD
                        Case "00"
                            If canNomalProcess Then
                                Dim companies(0) As net.essamcloud.www.company
                                companies(0) = result.company
                                If ShowMessage(userContext, "Nky_Con_CloudKyuyo_Corp", "KaishaName", companies(0).companyName, "", "", "", "") = DialogResult.No Then
                                    Return Nothing
                                End If
                            End If
                        Case "20"
                            If groupID.Trim = String.Empty Then
                                ShowMessage(userContext, "Nky_Err_CorpIDNoEntry", "", "", "", "", "", "")
                            Else
                                ShowMessage(userContext, "Nky_Err_CloudKyuyoCorpID", "corpID", groupID, "", "", "", "")
                            End If
                            Return Nothing
                        Case Else
                            ShowErrorMessage(result.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                            Return Nothing
                    End Select

                    ' A successful company lookup is not enough: the application-use check must
                    ' also return "00" with appliUseKbn True before the company info is returned.
                    Dim useInfo As net.essamcloud.www.appliUseInfo = css.getAppliUseInfo(loginData.HirobaUserID, loginData.HirobaPassword, groupID, "MEMBER_KBN_4")
                    If useInfo.returnCD.Equals("00") Then
                        If Not useInfo.appliUseKbn Then
                            ShowMessage(userContext, "Nky_Err_CloudKyuyoApplication", "", "", "", "", "", "")
                            Return Nothing
                        End If
                    Else
                        ShowErrorMessage(useInfo.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                        Return Nothing
                    End If

                    Return result

                Catch ex As Exception
                    ShowMessage(userContext, "Nky_Err_CloudConnection", "", "", "", "", "", "")
                    Return Nothing
                End Try

            Catch ex As Exception
                Dim msg As String = "webサービス呼び出し中にエラーが発生しました。"
                ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                Return Nothing
            End Try
        Finally
            ' Setting the local to Nothing only drops this method's reference; the proxy is not
            ' disposed here.
            css = Nothing
        End Try
    End Function

    ''' <summary>
    ''' クラウドサービスから従業員一覧を取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>従業員一覧（取得できない場合Nothing）</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetEmployeeList(ByVal userContext As UserContextData) As net.essamcloud.www.employeeList
        Dim css As New net.essamcloud.www.CloudServiceService
        Try
            ' Same login and group-ID chain as GetCompanyInfo, without the confirmation or the
            ' application-use check. Any code other than "00" shows returnMsg and gives Nothing.
            Dim loginData As HirobaLoginData = GetHirobaLoginData(userContext)
            If loginData Is Nothing Then
                Return Nothing
            End If

            Dim groupID As String = GetGroupID(userContext)
            css = CloudServiceSetting(css)

            Try
                Dim result As net.essamcloud.www.employeeList = css.getEmployeeList(loginData.HirobaUserID, loginData.HirobaPassword, groupID)
                If result.returnCD <> "00" Then
                    ShowErrorMessage(result.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                    Return Nothing
                End If
                Return result

            Catch ex As Exception
                ShowMessage(userContext, "Nky_Err_CloudConnection", "", "", "", "", "", "")
                Return Nothing
            End Try

        Catch ex As Exception
            Dim msg As String = "webサービス呼び出し中にエラーが発生しました。"
            ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            Return Nothing
        Finally
            css = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ログイン設定を取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>ログイン設定（利用しない場合Nothing）</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetHirobaLoginData(ByVal userContext As UserContextData) As HirobaLoginData
        Dim hirobaGW As New FwkHirobaLogicGW
        Try
            ' A membership setting of None shows a message and returns Nothing, which every cloud
            ' caller here treats as a reason to stop. Otherwise the setting is fetched a second
            ' time and that object is returned.
            If hirobaGW.GetLoginSetting(userContext, userContext.User.UserID).HirobaMemberSetting = FwkConst.HirobaMember.None Then
                ShowMessage(userContext, "Nky_Err_Tsudoi_Use", "", "", "", "", "", "")
                Return Nothing
            End If

            Return hirobaGW.GetLoginSetting(userContext, userContext.User.UserID)

        Catch ex As Exception
            Dim msg As String = "ゆりかごユーザID取得時にエラーが発生しました。"
            ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            Return Nothing
        Finally
            hirobaGW = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 企業IDを取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>企業ID</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetGroupID(ByVal userContext As UserContextData) As String
        Dim meisaiGW As New NkyKyuyoMeisaiOutputBusinessLogicGW
        Try
            ' The value row is found by JimushoID and KomonsakiID. A missing row gives an empty
            ' string, as does an error once its message is shown. Callers still pass an empty ID
            ' to the service; GetCompanyInfo shows a separate message when code "20" comes back
            ' with a blank ID.
            Dim valueRow As CmmKomonsakiValueData.M_CmmKomonsakiValueRow = CType(meisaiGW.GetCmmKomonsakiValueData(userContext), CmmKomonsakiValueData).M_CmmKomonsakiValue.FindByJimushoIDKomonsakiID(userContext.JimushoID, userContext.Komonsaki.KomonsakiID)
            If valueRow Is Nothing Then
                Return String.Empty
            End If

            Return valueRow.CorporateID

        Catch ex As Exception
            Dim msg As String = "企業ID取得時にエラーが発生しました。"
            ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            Return String.Empty
        Finally
            meisaiGW = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 給与明細データをクラウドへ送信します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="shikyuTuski">支給月</param>
    ''' <param name="comment">コメント</param>
    ''' <param name="kyuyoMeisaiOutputData">給与明細データ</param>
    ''' <remarks></remarks>
    Friend Shared Sub SendKyuyoCloudMeisaiData(ByVal userContext As UserContextData, ByVal shikyuTuski As Integer, ByVal comment As String, ByVal kyuyoMeisaiOutputData As DataSet)
        Dim itemName As String = Nothing
        Dim itemValue As Decimal
        Dim css As New net.essamcloud.www.CloudServiceService
        Try
            Try
                Dim loginData As HirobaLoginData = GetHirobaLoginData(userContext)
                If loginData Is Nothing Then
                    Exit Sub
                End If

                Dim groupID As String = GetGroupID(userContext)
                css = CloudServiceSetting(css)

                Try
                    Dim payData As New net.essamcloud.www.payData
                    Dim headers As New List(Of net.essamcloud.www.payHeader)
                    Dim details As New List(Of net.essamcloud.www.payDetail)
                    ' itemKbns and itemCounts are parallel arrays. For each employee, category 0
                    ' walks 36 positions, 1 walks 23, 2 walks 33, 3 walks 2 and 6 walks 2.
                    Dim itemKbns As String() = {ItemValueKintai, ItemValueShikyu, ItemValueKojo, ItemValueSonota, ItemValueGetsujiGenzei}
                    Dim itemCounts As Integer() = {36, 23, 33, 2, 2}
                    Dim errList As New List(Of String)

                    ' nen is the Gregorian year of the fiscal start, and tsuki is the pay month.
                    ' Each Specified flag must be set, or the serializer leaves the matching value
                    ' out.
                    payData.nen = userContext.Komonsaki.FromJigyoNendo.Year
                    payData.nenSpecified = True
                    payData.tsuki = shikyuTuski
                    payData.tsukiSpecified = True
                    payData.comment = comment

                    For Each row As DataRow In kyuyoMeisaiOutputData.Tables(0).Rows
                        Dim header As New net.essamcloud.www.payHeader
                        header.employeeCD = NStr(row("ShainCode"))
                        ' A null Shikyubi leaves shikyuDateSpecified False, so no pay date is sent
                        ' for that employee.
                        If row("Shikyubi") IsNot DBNull.Value Then
                            header.shikyuDate = CDate(row("Shikyubi"))
                            header.shikyuDateSpecified = True
                        End If
                        header.employeeName = NStr(row("ShainName"))
                        ' The furigana is converted to full-width hiragana before it is sent.
                        header.employeeNameRuby = StrConv(NStr(row("ShainNameFurigana")), VbStrConv.Wide Or VbStrConv.Hiragana)
                        header.employeeKbnName = NStr(row("KoyouKbnName"))
                        header.taxKbn = String.Empty
                        header.fuyoSuu = NInt(row("Fuyosu"))
                        header.fuyoSuuSpecified = True
                        header.kazeiSogaku = NDec(row("KazeiTaisho"))
                        header.kazeiSogakuSpecified = True
                        header.hikazeiSogaku = NDec(row("HikazeiTaisho"))
                        header.hikazeiSogakuSpecified = True
                        header.tsukinHi = NDec(row("TrafficChargePerMonth"))
                        header.tsukinHiSpecified = True
                        header.souShikyugaku = NDec(row("TotalShikyu"))
                        header.souShikyugakuSpecified = True
                        header.koujyoSokei = NDec(row("KojoSokei"))
                        header.koujyoSokeiSpecified = True
                        ' etcGokei is the sum of the two Sonota values, which are also sent as
                        ' details under category 3.
                        header.etcGokei = NDec(row("SonotaKoumokuSetteichi1")) + NDec(row("SonotaKoumokuSetteichi2"))
                        header.etcGokeiSpecified = True
                        header.sashihikiShikyugaku = NDec(row("SAShihikiShikyu"))
                        header.sashihikiShikyugakuSpecified = True
                        header.nenkanSouShikyugaku = NDec(row("NenTotalShikyu"))
                        header.nenkanSouShikyugakuSpecified = True
                        header.publicKbn = False
                        header.publicKbnSpecified = True
                        header.comment = NStr(row("Comment"))
                        headers.Add(header)

                        For i As Integer = 0 To itemKbns.Length - 1
                            For j As Integer = 1 To itemCounts(i)
                                ' Deduction positions 8 and 31 are skipped, so no detail is ever
                                ' sent for them.
                                If itemKbns(i).Equals(ItemValueKojo) Then
                                    Select Case j
                                        Case 8, 31
                                            Continue For
                                    End Select
                                End If

                                Dim detail As New net.essamcloud.www.payDetail
                                detail.employeeCD = NStr(row("ShainCode"))
                                detail.itemKbn = itemKbns(i)
                                detail.locationNo = j
                                detail.locationNoSpecified = True

                                Select Case detail.itemKbn
                                    Case ItemValueKintai
                                        itemName = NStr(row(String.Format("KintaiTankaKoumokuDisplayName{0}", j)))
                                        itemValue = NDec(row(String.Format("KintaiTankaKoumokuSetteichi{0}", j)))
                                    Case ItemValueShikyu
                                        itemName = NStr(row(String.Format("ShikyuKoumokuDisplayName{0}", j)))
                                        itemValue = NDec(row(String.Format("ShikyuKoumokuSetteichi{0}", j)))
                                    Case ItemValueKojo
                                        ' Deduction positions map to row columns as follows: 1-6
                                        ' to KojoKoumoku 1-6, 7 to ShahoKei, 9-10 to KojoKoumoku
                                        ' 7-8, 11-30 to Free 1-20, 32 to KojoGokei, and 33 to
                                        ' Chosei. Example: position 12 reads
                                        ' KojoKoumokuDisplayNameFree2.
                                        Select Case detail.locationNo
                                            Case 1 To 6
                                                itemName = NStr(row(String.Format("KojoKoumokuDisplayName{0}", j)))
                                                itemValue = NDec(row(String.Format("KojoKoumokuSetteichi{0}", j)))
                                            Case 7
                                                itemName = "法定控除計"
                                                itemValue = NDec(row("ShahoKei"))
                                            Case 9, 10
                                                itemName = NStr(row(String.Format("KojoKoumokuDisplayName{0}", j - 2)))
                                                itemValue = NDec(row(String.Format("KojoKoumokuSetteichi{0}", j - 2)))
                                            Case 11 To 30
                                                itemName = NStr(row(String.Format("KojoKoumokuDisplayNameFree{0}", j - 10)))
                                                itemValue = NDec(row(String.Format("KojoKoumokuSetteichiFree{0}", j - 10)))
                                            Case 32
                                                itemName = "控除合計"
                                                itemValue = NDec(row("KojoGokei"))
                                            Case 33
                                                itemName = "調整"
                                                itemValue = NDec(row("Chosei"))
                                        End Select
                                    Case ItemValueSonota
                                        itemName = NStr(row(String.Format("SonotaKoumokuDisplayName{0}", j)))
                                        itemValue = NDec(row(String.Format("SonotaKoumokuSetteichi{0}", j)))
                                    Case ItemValueGetsujiGenzei
                                        Select Case detail.locationNo
                                            Case 1
                                                ' Both reduction positions blank the name when
                                                ' GetsujiGenzeiGaku is 0. Position 2 appends 残 to
                                                ' the same output name and reports GetsujiGenzeiZan.
                                                If NDec(row("GetsujiGenzeiGaku")) = 0 Then
                                                    itemName = String.Empty
                                                Else
                                                    itemName = NStr(row("TeigakuGenzeiOutputName"))
                                                End If
                                                itemValue = NDec(row("GetsujiGenzeiGaku"))
                                            Case 2
                                                If NDec(row("GetsujiGenzeiGaku")) = 0 Then
                                                    itemName = String.Empty
                                                Else
                                                    itemName = NStr(row("TeigakuGenzeiOutputName")) & "残"
                                                End If
                                                itemValue = NDec(row("GetsujiGenzeiZan"))
                                        End Select
                                End Select

                                ' A detail is sent only when its trimmed name is not blank or its
                                ' value is nonzero, so empty positions are left out of the
                                ' payload.
                                If Not String.Empty.Equals(itemName.Trim) OrElse itemValue <> 0 Then
                                    detail.itemName = itemName
                                    detail.itemValue = itemValue
                                    detail.itemValueSpecified = True
                                    details.Add(detail)
                                End If
                            Next
                        Next
                    Next

                    payData.payHeader = headers.ToArray()
                    payData.payDetail = details.ToArray()

                    ' All employees go in a single setPay call; headers and details are linked
                    ' only through employeeCD.
                    Dim result As net.essamcloud.www.payResultData = css.setPay(loginData.HirobaUserID, loginData.HirobaPassword, groupID, payData)
                    If Not result.returnCD.Equals("00") Then
                        ' When the failure carries per-employee errors, one line is built for
                        ' each: the code padded to 6 characters and the name padded with spaces to
                        ' 30 Shift_JIS bytes, so full-width names line up. Example: a name of four
                        ' full-width characters counts 8 bytes and gets 22 spaces. Without
                        ' per-employee errors, returnMsg is shown instead.
                        If result.payHeader IsNot Nothing Then
                            For Each errHeader As net.essamcloud.www.payHeader In result.payHeader
                                Dim paddedName As String = errHeader.employeeName & New String(" "c, System.Math.Max(0, 30 - Encoding.GetEncoding("Shift_JIS").GetByteCount(errHeader.employeeName)))
                                errList.Add(String.Format("　{0}：{1}　{2}", errHeader.employeeCD.PadRight(6), paddedName, errHeader.errMsg))
                            Next
                            ShowBigMessage(userContext, "Nky_Err_CloudKyuyoDataSoshin", "meisai", "給与明細", "errShain", String.Join(ControlChars.CrLf, errList.ToArray()), "", "")
                            Exit Sub
                        End If
                        ShowErrorMessage(result.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                        Exit Sub
                    End If

                    If result.returnCD.Equals("00") Then
                        ' Success shows the completion message. The method returns nothing, so
                        ' callers learn the outcome only from the messages.
                        ShowMessage(userContext, "Nky_Inf_ShoriEnd", "", "", "", "", "", "")
                    End If

                Catch ex As Exception
                    Dim msg As String = "給与明細クラウド用配列データ送信時にエラーが発生しました。"
                    ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                End Try

            Catch ex As Exception
                Dim msg As String = "webサービス呼び出し中にエラーが発生しました。"
                ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            End Try
        Finally
            css = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 賞与明細データをクラウドへ送信します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="shikyuKai">支給回</param>
    ''' <param name="comment">コメント</param>
    ''' <param name="shoyoMeisaiOutputData">賞与明細データ</param>
    ''' <remarks></remarks>
    Friend Shared Sub SendShoyoCloudMeisaiData(ByVal userContext As UserContextData, ByVal shikyuKai As Integer, ByVal comment As String, ByVal shoyoMeisaiOutputData As DataSet)
        Dim itemName As String = Nothing
        Dim itemValue As Decimal
        Dim css As New net.essamcloud.www.CloudServiceService
        Try
            Try
                Dim loginData As HirobaLoginData = GetHirobaLoginData(userContext)
                If loginData Is Nothing Then
                    Exit Sub
                End If

                Dim groupID As String = GetGroupID(userContext)
                css = CloudServiceSetting(css)

                Try
                    Dim bonusData As New net.essamcloud.www.bonusData
                    Dim headers As New List(Of net.essamcloud.www.bonusHeader)
                    Dim details As New List(Of net.essamcloud.www.bonusDetail)
                    ' Bonus data has no category 0 and walks 10 payment, 18 deduction, 2 other and
                    ' 2 reduction positions. Deduction positions 8 and 16 are skipped.
                    Dim itemKbns As String() = {ItemValueShikyu, ItemValueKojo, ItemValueSonota, ItemValueGetsujiGenzei}
                    Dim itemCounts As Integer() = {10, 18, 2, 2}
                    Dim errList As New List(Of String)

                    bonusData.nen = userContext.Komonsaki.FromJigyoNendo.Year
                    bonusData.nenSpecified = True
                    bonusData.kai = shikyuKai
                    bonusData.kaiSpecified = True
                    bonusData.comment = comment

                    For Each row As DataRow In shoyoMeisaiOutputData.Tables(0).Rows
                        Dim header As New net.essamcloud.www.bonusHeader
                        header.employeeCD = NStr(row("ShainCode"))
                        If row("Shikyubi") IsNot DBNull.Value Then
                            header.shikyuDate = CDate(row("Shikyubi"))
                            header.shikyuDateSpecified = True
                        End If
                        header.employeeName = NStr(row("ShainName"))
                        header.employeeNameRuby = StrConv(NStr(row("ShainNameFurigana")), VbStrConv.Wide Or VbStrConv.Hiragana)
                        header.employeeKbnName = NStr(row("KoyouKbnName"))
                        header.taxKbn = String.Empty
                        header.fuyoSuu = NInt(row("Fuyosu"))
                        header.fuyoSuuSpecified = True
                        header.kazeiSogaku = NDec(row("KazeiTaisho"))
                        header.kazeiSogakuSpecified = True
                        header.hikazeiSogaku = NDec(row("HikazeiTaisho"))
                        header.hikazeiSogakuSpecified = True
                        header.souShikyugaku = NDec(row("TotalShikyu"))
                        header.souShikyugakuSpecified = True
                        header.koujyoSokei = NDec(row("KojoSokei"))
                        header.koujyoSokeiSpecified = True
                        ' The bonus header matches the pay header but has no commuting amount;
                        ' etcGokei again sums the two Sonota values.
                        header.etcGokei = NDec(row("SonotaKoumokuSetteichi1")) + NDec(row("SonotaKoumokuSetteichi2"))
                        header.etcGokeiSpecified = True
                        header.sashihikiShikyugaku = NDec(row("SashihikiShikyu"))
                        header.sashihikiShikyugakuSpecified = True
                        header.nenkanSouShikyugaku = NDec(row("NenTotalShikyu"))
                        header.nenkanSouShikyugakuSpecified = True
                        header.publicKbn = False
                        header.publicKbnSpecified = True
                        header.comment = NStr(row("Comment"))
                        headers.Add(header)

                        For i As Integer = 0 To itemKbns.Length - 1
                            For j As Integer = 1 To itemCounts(i)
                                If itemKbns(i).Equals(ItemValueKojo) Then
                                    Select Case j
                                        Case 8, 16
                                            Continue For
                                    End Select
                                End If

                                Dim detail As New net.essamcloud.www.bonusDetail
                                detail.employeeCD = NStr(row("ShainCode"))
                                detail.itemKbn = itemKbns(i)
                                detail.locationNo = j
                                detail.locationNoSpecified = True

                                Select Case detail.itemKbn
                                    Case ItemValueShikyu
                                        itemName = NStr(row(String.Format("ShikyuKoumokuDisplayName{0}", j)))
                                        itemValue = NDec(row(String.Format("ShikyuKoumokuSetteichi{0}", j)))
                                    Case ItemValueKojo
                                        ' Deduction mapping for bonuses: 1-6 direct, 7 to
                                        ' ShahoKei, 9-15 to KojoKoumoku 7-13, 17 to KojoGokei, and
                                        ' 18 to Chosei. Example: position 15 reads
                                        ' KojoKoumokuSetteichi13.
                                        Select Case detail.locationNo
                                            Case 1 To 6
                                                itemName = NStr(row(String.Format("KojoKoumokuDisplayName{0}", j)))
                                                itemValue = NDec(row(String.Format("KojoKoumokuSetteichi{0}", j)))
                                            Case 7
                                                itemName = "法定控除計"
                                                itemValue = NDec(row("ShahoKei"))
                                            Case 9 To 15
                                                itemName = NStr(row(String.Format("KojoKoumokuDisplayName{0}", j - 2)))
                                                itemValue = NDec(row(String.Format("KojoKoumokuSetteichi{0}", j - 2)))
                                            Case 17
                                                itemName = "控除合計"
                                                itemValue = NDec(row("KojoGokei"))
                                            Case 18
                                                itemName = "調整"
                                                itemValue = NDec(row("Chosei"))
                                        End Select
                                    Case ItemValueSonota
                                        itemName = NStr(row(String.Format("SonotaKoumokuDisplayName{0}", j)))
                                        itemValue = NDec(row(String.Format("SonotaKoumokuSetteichi{0}", j)))
                                    Case ItemValueGetsujiGenzei
                                        Select Case detail.locationNo
                                            Case 1
                                                If NDec(row("GetsujiGenzeiGaku")) = 0 Then
                                                    itemName = String.Empty
                                                Else
                                                    itemName = NStr(row("TeigakuGenzeiOutputName"))
                                                End If
                                                itemValue = NDec(row("GetsujiGenzeiGaku"))
                                            Case 2
                                                If NDec(row("GetsujiGenzeiGaku")) = 0 Then
                                                    itemName = String.Empty
                                                Else
                                                    itemName = NStr(row("TeigakuGenzeiOutputName")) & "残"
                                                End If
                                                itemValue = NDec(row("GetsujiGenzeiZan"))
                                        End Select
                                End Select

                                If Not String.Empty.Equals(itemName.Trim) OrElse itemValue <> 0 Then
                                    detail.itemName = itemName
                                    detail.itemValue = itemValue
                                    detail.itemValueSpecified = True
                                    details.Add(detail)
                                End If
                            Next
                        Next
                    Next

                    bonusData.bonusHeader = headers.ToArray()
                    bonusData.bonusDetail = details.ToArray()

                    ' One setBonus call carries every employee, so a failure reports all employees
                    ' together.
                    Dim result As net.essamcloud.www.bonusResultData = css.setBonus(loginData.HirobaUserID, loginData.HirobaPassword, groupID, bonusData)
                    If Not result.returnCD.Equals("00") Then
                        If result.bonusHeader IsNot Nothing Then
                            For Each errHeader As net.essamcloud.www.bonusHeader In result.bonusHeader
                                ' Same error layout as the pay send: code padded to 6 characters
                                ' and name padded to 30 Shift_JIS bytes.
                                Dim paddedName As String = errHeader.employeeName & New String(" "c, System.Math.Max(0, 30 - Encoding.GetEncoding("Shift_JIS").GetByteCount(errHeader.employeeName)))
                                errList.Add(String.Format("　{0}：{1}　{2}", errHeader.employeeCD.PadRight(6), paddedName, errHeader.errMsg))
                            Next
                            ShowBigMessage(userContext, "Nky_Err_CloudKyuyoDataSoshin", "meisai", "賞与明細", "errShain", String.Join(ControlChars.CrLf, errList.ToArray()), "", "")
                            Exit Sub
                        End If
                        ShowErrorMessage(result.returnMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                        Exit Sub
                    End If

                    If result.returnCD.Equals("00") Then
                        ShowMessage(userContext, "Nky_Inf_ShoriEnd", "", "", "", "", "", "")
                    End If

                Catch ex As Exception
                    Dim msg As String = "賞与明細クラウド用配列データ送信時にエラーが発生しました。"
                    ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                End Try

            Catch ex As Exception
                Dim msg As String = "webサービス呼び出し中にエラーが発生しました。"
                ShowErrorMessage(GetErrorMessage(msg, ex), MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            End Try
        Finally
            css = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' クラウドサービスの接続設定を行います。
    ''' </summary>
    ''' <param name="css">クラウドサービス</param>
    ''' <returns>設定後のクラウドサービス</returns>
    ''' <remarks></remarks>
    Friend Shared Function CloudServiceSetting(ByVal css As net.essamcloud.www.CloudServiceService) As net.essamcloud.www.CloudServiceService
        css.Credentials = New System.Net.NetworkCredential("<USER_NAME>", "<PASSWORD>")
        ' The timeout is in milliseconds. A registry value that reads as 0 gives 300000, which is
        ' five minutes; any other value is used as stored.
        If NInt(RegUtil.GetSettingInteger("JalnorexCloudTimeout", "SystemInfo")) = 0 Then
            css.Timeout = 300000
        Else
            css.Timeout = RegUtil.GetSettingInteger("JalnorexCloudTimeout", "SystemInfo")
        End If
        Return css
    End Function

    ''' <summary>
    ''' マイナンバーの再設定を行います。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="frmProgress">進捗ダイアログ</param>
    ''' <returns>重複がある場合またはエラーの場合True</returns>
    ''' <remarks></remarks>
    Friend Shared Function MNBReset(ByVal userContext As UserContextData, ByVal frmProgress As JalnorexProgressDialog) As Boolean
        Dim shainList As String = Nothing

        ' The progress dialog is shown before the reset call and closed in Finally, so it
        ' disappears whether the reset succeeds or throws.
        frmProgress.Title = "再設定中.....　"
        frmProgress.Message = "ただいま処理中です。" & ControlChars.CrLf & "しばらくお待ちください。"
        frmProgress.UseWaitMessage = True
        frmProgress.Show()

        Dim resultTable As DataTable = Nothing
        Dim resetGW As New NkyMNBResetBusinessLogicGW
        Try
            resultTable = resetGW.MNBReset(userContext)
        Catch ex As Exception
            ' A failure shows a message and returns True, the same value as finding duplicates, so
            ' callers cannot tell the two cases apart from the result alone.
            ShowMessage(userContext, "Nky_Err_ResetErr", "", "", "", "", "", "")
            Return True
        Finally
            resetGW = Nothing
            frmProgress.Close()
        End Try

        If resultTable IsNot Nothing AndAlso 0 < resultTable.Rows.Count Then
            For Each row As DataRow In resultTable.Rows
                ' Each duplicate line has the employee code padded to 5 characters. A dependent's
                ' row shows the dependent's name with the employee's name in parentheses;
                ' otherwise only the employee's name appears. False is returned only when the
                ' reset succeeded with no rows.
                Dim shainCode As String = NStr(row("ShainCode")).PadRight(5)
                If NStr(row("FuyoName")).Equals(String.Empty) Then
                    shainList = shainList & shainCode & "：" & NStr(row("ShainName")) & ControlChars.CrLf
                Else
                    shainList = shainList & shainCode & "：" & NStr(row("FuyoName")) & "　（社員名：" & NStr(row("ShainName")) & "）" & ControlChars.CrLf
                End If
            Next
            ShowBigMessage(userContext, "Nky_Inf_MNBChohuku", "ShainData", shainList, "", "", "", "")
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' DocuWorks出力を行うかを返します。
    ''' </summary>
    ''' <param name="forcedHideDocuWorksCheck">DocuWorksチェックを強制的に行わない場合True</param>
    ''' <returns>DocuWorks出力を行う場合True</returns>
    ''' <remarks></remarks>
    Friend Shared Function DocuWorksChecked(ByVal forcedHideDocuWorksCheck As Boolean) As Boolean
        Dim ret As Boolean = False
        ' True only when not forced off and all three conditions hold: the use setting reads "1",
        ' the helper reports the printer, and the output setting reads "1". The printer check runs
        ' only after the first setting passes.
        If Not forcedHideDocuWorksCheck Then
            Dim dw As New DocuWorks
            If RegUtil.GetSettingString("DocuWorksUseKbn", "SystemInfo") = "1" AndAlso dw.HasDocuWorksPrinter() AndAlso RegUtil.GetSettingString("DocuWorksOutputKbn", "SystemInfo") = "1" Then
                ret = True
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' 比較元と比較先のデータに変更があるかを返します。
    ''' </summary>
    ''' <param name="srcTable">比較元テーブル</param>
    ''' <param name="targetTable">比較先テーブル</param>
    ''' <param name="isChecked">チェック済みの場合True</param>
    ''' <returns>変更がある場合True</returns>
    ''' <remarks></remarks>
    Friend Shared Function CheckChangedData(ByVal srcTable As DataTable, ByVal targetTable As DataTable, ByVal isChecked As Boolean) As Boolean
        ' isChecked True returns False at once, without comparing.
        If isChecked Then
            Return False
        End If

        Dim primaryKeys As DataColumn() = srcTable.PrimaryKey
        ' Column names are compared upper-cased. Primary-key columns and the row-version and
        ' last-update columns are never compared.
        Dim ignoreColumns As New List(Of String)(primaryKeys.Length + 2)
        For Each keyColumn As DataColumn In primaryKeys
            ignoreColumns.Add(keyColumn.ColumnName.ToUpper)
        Next
        ignoreColumns.AddRange(New String() {"ROWVERSION", "LASTUPDATEUSERID", "LASTUPDATETIME"})

        '末尾の空白を除いて比較する列
        Dim trimColumns As New List(Of String)
        '文字列として比較する列
        Dim strColumns As New List(Of String)
        '数値として比較する列
        Dim decColumns As New List(Of String)

        ' Per-table lists decide how columns compare: after TrimEnd, as plain NStr text, or as
        ' NDec numbers. Every other column uses Object.Equals on the raw values, where "ABC "
        ' differs from "ABC" and an Integer 1 differs from a Decimal 1.
        Select Case srcTable.TableName.ToUpper
            Case "M_NkyShainInfo".ToUpper
                trimColumns.AddRange(New String() {"ZIPCODE", "TEL", "BUKACODE"})
            Case "M_NkyShainFuyosha".ToUpper
                ' FUYOZOKUGARACODE is ignored here, while FUYOZOKUGARA is compared as text.
                ignoreColumns.Add("FUYOZOKUGARACODE")
                strColumns.AddRange(New String() {"FUYONAME", "FUYONAMEFURIGANA", "FUYOZOKUGARA"})
            Case "M_NkyShainFuyoNinzu".ToUpper
                decColumns.AddRange(New String() {"FUYOSU", "GENSENFUYOSU", "FUYOTOTAL", "FUYOTOKUTEISU", "FUYOROJINSU", "FUYOROSHINSU",
                                                  "FUYOROSHINGAISU", "FUYOSHOGAITOTAL", "FUYOSHOGAITOKUSU", "FUYOSHOGAIDOTOKUSU", "NENSHOSU", "KOJOTAISHOGAI"})
            Case "M_NkyShainJyuminzei".ToUpper
                trimColumns.Add("SHICHOSONCODE")
                strColumns.Add("JYUMINZEIKOJINCODE")
                decColumns.AddRange(New String() {"JYUMINZEI1", "JYUMINZEI2", "JYUMINZEI3", "JYUMINZEI4", "JYUMINZEI5", "JYUMINZEI6",
                                                  "JYUMINZEI7", "JYUMINZEI8", "JYUMINZEI9", "JYUMINZEI10", "JYUMINZEI11", "JYUMINZEI12"})
        End Select

        ' Only srcTable rows are walked: a source row missing from targetTable counts as a change,
        ' but extra rows in targetTable do not. Both tables need a primary key, since Rows.Find
        ' requires one.
        For Each srcRow As DataRow In srcTable.Rows
            Dim keyValues(primaryKeys.Length - 1) As Object
            For keyIndex As Integer = 0 To primaryKeys.Length - 1
                keyValues(keyIndex) = srcRow(primaryKeys(keyIndex).ColumnName)
            Next

            Dim targetRow As DataRow = targetTable.Rows.Find(keyValues)
            If targetRow Is Nothing Then
                Return True
            End If

            For Each col As DataColumn In srcTable.Columns
                If Not ignoreColumns.Contains(col.ColumnName.ToUpper) Then
                    If trimColumns.Contains(col.ColumnName.ToUpper) Then
                        ' The trim comparison treats "123 " and "123" as equal.
                        If Not NStr(srcRow(col.ColumnName)).TrimEnd.Equals(NStr(targetRow(col.ColumnName)).TrimEnd) Then
                            Return True
                        End If
                    ElseIf strColumns.Contains(col.ColumnName.ToUpper) Then
                        If Not NStr(srcRow(col.ColumnName)).Equals(NStr(targetRow(col.ColumnName))) Then
                            Return True
                        End If
                    ElseIf decColumns.Contains(col.ColumnName.ToUpper) Then
                        Dim srcValue As Decimal = NDec(srcRow(col.ColumnName))
                        If Not srcValue.Equals(NDec(targetRow(col.ColumnName))) Then
                            Return True
                        End If
                    ElseIf Not srcRow(col.ColumnName).Equals(targetRow(col.ColumnName)) Then
                        Return True
                    End If
                End If
            Next
        Next

        Return False
    End Function

    ''' <summary>
    ''' 行政区の変更が必要な社員を確認します。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>処理を継続できる場合True</returns>
    ''' <remarks></remarks>
    Friend Shared Function CheckGyoseiku(ByVal userContext As NkyUserContextData) As Boolean
        Dim menuGW As NkyMenuBusinessLogicGW
        Dim ret As Boolean = True
        menuGW = New NkyMenuBusinessLogicGW
        ' Two passes run over the check result. Pass 0 lists employees with a ReplaceCode and
        ' calls ChangeGyoseiku on Yes. Pass 1 lists those without one and, on Yes, writes the list
        ' to a text file and opens it. Nothing happens when the service returns Nothing.
        Dim menuData As NkyMenuResultData = menuGW.CheckGyoseiku(userContext)

        If menuData IsNot Nothing Then
            For index As Integer = 0 To 1
                Dim filter As String
                Dim messageID As String
                Dim paramName As String
                If index = 0 Then
                    filter = "ReplaceCode IS NOT NULL"
                    messageID = "Nky_Con_GyoseikuChangeShain"
                    paramName = "GyoseikuChangeShain"
                Else
                    filter = "ReplaceCode IS NULL"
                    messageID = "Nky_Con_GyoseikuNotChangeShain"
                    paramName = "GyoseikuNotChangeShain"
                End If

                Dim rows As DataRow() = menuData.CheckGyoseikuResultData.Tables(0).Select(filter, "ShainCode")
                If 0 < rows.Length Then
                    Dim sb As New StringBuilder(80 * rows.Length)
                    For Each row As DataRow In rows
                        If 0 < sb.Length Then
                            sb.AppendLine()
                        End If
                        ' Each line is the code right-aligned in 6 characters, a period, the name
                        ' and ShichosonName. Example: code "12" gives "    12.Name：City".
                        sb.AppendFormat("{0, 6}.{1}：{2}", NStr(row("ShainCode")), NStr(row("ShainName")), NStr(row("ShichosonName")))
                    Next

                    ' Only a Yes answer acts; any other answer skips this pass and moves on.
                    If ShowBigMessage(userContext, messageID, paramName, sb.ToString, "", "", "", "") = DialogResult.Yes Then
                        If index = 0 Then
                            menuGW.ChangeGyoseiku(userContext, menuData)
                        Else
                            ' An earlier file at the fixed path under the user's application-data
                            ' folder is deleted first. If that fails, the error is logged and
                            ' shown, ret becomes False and no new file is written.
                            Dim filePath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware\ePAP\行政区チェック.txt")
                            If IO.File.Exists(filePath) Then
                                Try
                                    IO.File.Delete(filePath)
                                Catch ex As Exception
                                    ret = False
                                    Logger.Instance.WriteLine(LogLevel.Error, ex.ToString())
                                    ShowErrorMessage("過去に出力されたテキストの削除に失敗しました。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                                End Try
                            End If

                            If ret Then
                                Dim params(0) As MessageParameter
                                params(0) = New MessageParameter
                                params(0).ChangeString = sb.ToString
                                params(0).Parameter = paramName
                                ' The file text is the message's expanded contents with the list
                                ' put in place of the parameter, written as Shift_JIS.
                                ' Process.Start then opens it with the program associated with
                                ' .txt files.
                                Dim messageInfo As MessageInfoData = (New FwkMessageInfoLogicGW()).GetMessageInfoEX(userContext, messageID, params)
                                IO.File.WriteAllText(filePath, messageInfo.MessageContents, Encoding.GetEncoding("Shift_JIS"))
                                Process.Start(filePath)
                            End If
                        End If
                    End If
                End If
            Next

            ' The result data is disposed after both passes. The return value is False only when
            ' deleting the earlier text file failed.
            menuData.Dispose()
            menuData = Nothing
        End If

        menuGW = Nothing
        Return ret
    End Function

End Class
