' Prints the employment-insurance exemption list. OutputEdit splits the rows of KoyoMenjoOutputTbl
' into pages of 24, opens one form per page and writes each row into numbered slots.
' ToStringWithJpnCalendar turns dates into Japanese-era text using the tokens in dataFormat. One
' row counter runs across all pages, so rows are used in table order. The fiscal year start, April
' 1 of the client's FromJigyoNendo year, drives the era-year headings and the age thresholds that
' decide the exemption columns.
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' [NkyKoyoMenjo]雇用保険免除一覧作成の編集クラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("10.1.1")>
Public Class NkyKoyoMenjoEdit
    Inherits EditBase

#Region "定数"
    '定数FormName
    Private Const FormName As String = "NkyKoyoMenjo"
    '定数Layer
    Private Const Layer As String = "DATA, LABEL, WAKU"

    'データセットの出力テーブル名
    Private Const KoyoMenjoOutputTbl As String = "KoyoMenjoOutputTbl"
    '0
    Private Const CharZero As Char = "0"c
    '雇用開始 雇用終了の閾値
    Private Const KoyoMenjoNenrei As Integer = 64
    '１帳票当たりの行数
    Private Const RowCountPerPage As Integer = 24

#End Region

#Region "31200"
    '2019/10/28　立替対応　added start ---------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 日付　和暦変更
    ''' </summary>
    Public dataFormat() As String = {"ggg", "yy", "MM", "dd", "元"}

#End Region
#Region "OutputEdit 帳票編集"
    ''' <summary>
    ''' 過年度　出力調整用の編集
    ''' </summary>
    ''' <param name="Report">編集対象帳票</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        ' True only between a successful FormOpen and its FormClose, so the Finally block closes a
        ' form left open by an exception and never closes one twice.
        Dim formCloseFlg As Boolean = False

        Try
            Dim dtUtil As New DateUtil        '共通日付処理

            ' Fiscal year start, e.g. FromJigyoNendo year 2019 gives 2019-04-01; every age
            ' threshold below is derived from this date.
            Dim startYMD As Date = New Date(UserContext.Komonsaki.FromJigyoNendo.Year, 4, 1)      '年度開始日
            '平成yy年
            Dim Heiseiyynen As String = Me.ToStringWithJpnCalendar(startYMD, "gggyy年")
            ' The day before the start is March 31, so this is the era year of the previous fiscal
            ' year; only the 2020 exemption text uses it.
            Dim startLastYMD As String = Me.ToStringWithJpnCalendar(startYMD.AddDays(-1), "gggyy年")

            '出力データ行数
            Dim dataRowCnt As Integer = info.Data.Tables(KoyoMenjoOutputTbl).Rows.Count
            'ページ数
            Dim pageCnt As Integer = 0
            ' Ceiling division with a minimum of one page: 0 rows give 1 empty page, 48 rows give
            ' 2, and 50 rows give 50 \ 24 + 1 = 3.
            If dataRowCnt = 0 Then
                pageCnt = 1
            Else
                If (dataRowCnt Mod RowCountPerPage = 0) Then
                    pageCnt = dataRowCnt \ RowCountPerPage
                Else
                    pageCnt = dataRowCnt \ RowCountPerPage + 1
                End If
            End If

            '対象データ行数カウンタ
            Dim rowCntr As Integer = 0

            ' rowCntr is not reset per page, so page n starts at table row 24 × n.
            For nowpage As Integer = 0 To pageCnt - 1
                formCloseFlg = False
                Report.FormOpen(FormName, True)
                formCloseFlg = True

                Report.LayerSet(Layer)
                PositionSetting(Report, info)

                '会社名
                Report.Text("Title-KaishaMei", UserContext.Komonsaki.Name)
                'ページ数
                Report.Text("PageNo", nowpage + 1)
                ' The column heading depends on the fiscal year: up to 2020 it is the exemption
                ' heading, and later years get the remarks heading.
                If UserContext.Komonsaki.FromJigyoNendo.Year <= 2020 Then
                    Report.Text("KoyoHokenMenjo", "雇用保険免除")
                Else
                    Report.Text("KoyoHokenMenjo", "備考")
                End If
                ' 被介護者・介護期間行数
                Dim wkShinseiCnt As Integer
                ' Inclusive upper bound for the slot loop. Full pages use 23, which gives 24 rows.
                ' The last page takes the remainder: 50 rows on page index 2 give 50 - 48 - 1 = 1,
                ' so slots 01 and 02 are filled. With no data it is -1 and the loop is skipped,
                ' leaving a page with headings only.
                If nowpage <> (pageCnt - 1) Then
                    wkShinseiCnt = RowCountPerPage - 1
                Else
                    wkShinseiCnt = dataRowCnt - RowCountPerPage * nowpage - 1
                End If

                For wkShinseiRec As Integer = 0 To wkShinseiCnt

                    ' Field names carry the two-digit slot number 01 to 24 from wkShinseiRec + 1,
                    ' while the data row comes from the running rowCntr.
                    Dim stRow As DataRow = info.Data.Tables(KoyoMenjoOutputTbl).Rows(rowCntr)

                    '■被介護者No
                    Report.Text("ShainCode-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), stRow("ShainCode"))
                    '■被介護者氏名
                    Report.Text("ShainName-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), stRow("ShainName"))
                    '■生年月日
                    If Not IsDBNull(stRow("Birthday")) Then
                        Report.Text("Birthday-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), Me.ToStringWithJpnCalendar(stRow("Birthday"), "gggyy年MM月dd日"))
                    Else
                        Report.Text("Birthday-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                    End If

                    '■年齢
                    Report.Text("Age-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), stRow("Age"))
                    '■状態
                    '　　資格取得区分：1 → 取得
                    '　　資格取得区分：2 → 免除
                    '　　資格取得区分：3 → 喪失
                    Select Case NullReplace.NStr(stRow("ShikakuShutokuKbn"))
                        Case "1"
                            Report.Text("Jotai-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "取得")
                        Case "2"
                            Report.Text("Jotai-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "免除")
                        Case "3"
                            Report.Text("Jotai-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "喪失")
                        Case Else
                            Report.Text("Jotai-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                    End Select

                    '■免除
                    Dim flag As Boolean = True
                    ' The mark is written only for fiscal years before 2020 and rows with
                    ' KoyouSoshitsuYmd. It goes to class 1 rows born before April 2 of the start
                    ' year minus 65 (for 2019, before 1954-04-02) and to any class 2 row. Clearing
                    ' flag suppresses the retirement text further down.
                    If startYMD.Year < 2020 AndAlso Not IsDBNull(stRow("KoyouSoshitsuYmd")) Then
                        '資格取得区分が1かつ
                        ' 生年月日<年度開始日-65年の4月2日、または資格取得区分が2
                        If (NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "1" AndAlso Not IsDBNull(stRow("Birthday")) AndAlso
                        CDate(stRow("BirthDay")) < New Date(startYMD.AddYears(-65).Year, 4, 2)) OrElse
                        NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "2" Then
                            Report.Text("Menjo-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "免除")
                            flag = False

                        Else
                            Report.Text("Menjo-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                        End If

                    Else
                        Report.Text("Menjo-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                    End If

                    '■免除期間（年）（月）
                    If startYMD.Year < 2020 AndAlso Not IsDBNull(stRow("KoyouSoshitsuYmd")) _
                        AndAlso NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "1" AndAlso Not IsDBNull(stRow("Birthday")) Then
                        ' The range is strictly after April 1 sixty-five years earlier and before
                        ' April 2 sixty-four years earlier. For fiscal 2019 that covers births
                        ' from 1954-04-02 to 1955-04-01, which get the current era year with the
                        ' from-April text. Births outside the range jump to the blank branch.
                        If (startYMD.AddYears(-65) < CDate(stRow("BirthDay"))) Then
                            If (CDate(stRow("BirthDay")) < New Date(startYMD.AddYears(-65 + 1).Year, 4, 2)) Then
                                Report.Text("MenjoYear-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), Heiseiyynen)
                                Report.Text("MenjoMonth-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "4月から免除")
                                flag = False
                            Else
                                GoTo fifth
                            End If
                        Else
                            GoTo fifth
                        End If
                    ElseIf UserContext.Komonsaki.FromJigyoNendo.Year = 2020 AndAlso Not IsDBNull(stRow("KoyouSoshitsuYmd")) Then
                        '年度=2020年
                        ' AND
                        ' 資格取得区分が"1"かつ
                        ' 生年月日<年度開始日-65年の4月2日の人、または資格取得区分が"2"の場合、
                        ' 【（和暦）年度】前年度 【（月）】3月まで免除
                        If (NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "1" AndAlso Not IsDBNull(stRow("Birthday")) AndAlso
                           CDate(stRow("BirthDay")) < New Date(startYMD.AddYears(-65).Year, 4, 2)) OrElse
                           NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "2" Then
                            ' Fiscal 2020 only: this uses the same condition as the mark column
                            ' with the threshold 1955-04-02, but shows the previous fiscal year's
                            ' era year with the until-March text.
                            Report.Text("MenjoYear-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), startLastYMD)
                            Report.Text("MenjoMonth-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), "年3月まで免除")
                            flag = False
                        Else
                            GoTo fifth
                        End If
                    Else
' Every path without an exemption period ends here and blanks both period fields, including later
' fiscal years and the jumps above.
fifth:
                        Report.Text("MenjoYear-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                        Report.Text("MenjoMonth-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), String.Empty)
                    End If

                    ' 資格取得区分が1、かつ退職日がある場合
                    If Not IsDBNull(stRow("TaishokuYmd")) AndAlso NullReplace.NStr(stRow("ShikakuShutokuKbn")) = "1" Then
                        ' 「免除」未設定の場合
                        If (flag) Then
                            ' The retirement month is printed only for class 1 rows with
                            ' TaishokuYmd, and only when neither the mark nor a period was
                            ' written.
                            Report.Text("Taishoku-" & (wkShinseiRec + 1).ToString.PadLeft(2, CharZero), Me.ToStringWithJpnCalendar(stRow("TaishokuYmd"), "gggyy年MM月退職"))
                        End If
                    End If

                    rowCntr += 1
                Next
                Report.Text("AgeYear", Heiseiyynen)
                Report.FormClose()
                formCloseFlg = False
            Next
        Finally
            If (formCloseFlg) Then
                Report.FormClose()
            End If
        End Try
    End Sub
    '2019/10/28　立替対応　added end -----------------------------------------------------------------------------------------------------
#End Region

#Region "ToStringWithJpnCalendar データの日付変更"
    ''' <summary>
    ''' yyyyMMdd th 和曆を変更
    ''' </summary>
    '''
    ''' <param name="dt">yyyyMMdd</param>
    ''' <param name="format">変更したいformat</param>
    ''' <returns>出力様変更後</returns>
    ''' <remarks></remarks>
    Private Function ToStringWithJpnCalendar(ByVal dt As Object, ByVal format As String) As String
        ' DBNull gives an empty string, and any other value must convert to Date. The dataFormat
        ' tokens are replaced in order: era name, then year, month and day.
        If dt Is DBNull.Value Then
            Return String.Empty
        End If
        '（和暦に変換） eraStringの中身：年号を(「例：平成 01」）
        Dim eraString As String
        Dim dtUtil = New DateUtil() '共通日付処理
        Dim era As JapaneseEra
        '宣言のみの場合　Nothing
        era = Nothing

        era = dtUtil.ToJapaneseEra(CType(dt, Date))
        '前もって入力したformatを変更する
        eraString = format

        eraString = eraString.Replace(dataFormat(0), era.Era)

        ' The first year of an era is written as dataFormat(4) instead of a number. Other years,
        ' and the month and day, are space-padded to two characters, e.g. year 5, March 9 with
        ' "gggyy年MM月dd日" gives the era name followed by " 5年 3月 9日".
        If 1 = era.Year Then
            eraString = eraString.Replace(dataFormat(1), dataFormat(4))

        Else
            eraString = eraString.Replace(dataFormat(1), era.Year.ToString.PadLeft(2, " "c))

        End If
        eraString = eraString.Replace(dataFormat(2), era.Month.ToString.PadLeft(2, " "c))
        eraString = eraString.Replace(dataFormat(3), era.Day.ToString.PadLeft(2, " "c))

        Return eraString
    End Function

#End Region

End Class
