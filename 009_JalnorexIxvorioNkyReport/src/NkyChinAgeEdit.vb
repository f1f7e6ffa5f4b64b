' Fills an Excel workbook from the result object passed in info.Customize. First it picks one of
' three templates by where the applied-year date range falls around 2024-04-01. Then it writes the
' cover sheet, the applied-year detail sheet and the previous-year detail sheet, in that order.
' The helpers read the result through the m_ResultData field, which OutputEdit sets on entry and
' clears on exit, so they only work inside that call. Each helper casts the engine to EngineExcel
' to write cells directly.
Imports ExcelCreator
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Public Class NkyChinAgeEdit
    Inherits EditBase

    Private Const OutputAll As String = "0"
    Private Const SheetNameHyoshi As String = "表紙"
    Private Const SheetNameTekiyo As String = "適用年"
    Private Const SheetNameZen As String = "前年"
    ''' <summary>
    ''' Holds the result for the length of one OutputEdit call only. It is Nothing at all other
    ''' times.
    ''' </summary>
    Private m_ResultData As Nky.Data.NkyShotokuKakudaiOutputResultData

    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)

        ' The cast happens before the Try, so if Customize is not of this type, nothing has been
        ' opened and FormClose is not reached.
        m_ResultData = DirectCast(info.Customize, Nky.Data.NkyShotokuKakudaiOutputResultData)

        Try
            ' Template choice: a range ending on or before 2024-03-31 uses R4. A range starting on
            ' or before 2024-03-31 and ending on or after 2024-04-01 uses R4_2. Any other range
            ' uses R6. For example, 2023-04-01 to 2024-03-31 gives R4, 2023-10-01 to 2024-09-30
            ' gives R4_2, and 2024-04-01 to 2025-03-31 gives R6.
            If New Date(2024, 3, 31) >= m_ResultData.ToTekiyoNendo Then
                report.FormOpen("NkyChinAgeR4", True)

            Else

                If New Date(2024, 3, 31) >= m_ResultData.FromTekiyoNendo AndAlso
                    New Date(2024, 4, 1) <= m_ResultData.ToTekiyoNendo Then

                    report.FormOpen("NkyChinAgeR4_2", True)
                Else

                    report.FormOpen("NkyChinAgeR6", True)
                End If

            End If

            ' Each helper selects its own sheet by name before writing, so every sheet name must
            ' exist in each of the three templates.
            SetHyoshi(report)
            SetDetailData(report, SheetNameTekiyo)
            SetDetailData(report, SheetNameZen)
        Finally
            ' This runs even when FormOpen or a sheet helper throws, so the form is closed and the
            ' field cleared on every path through the Try.
            report.FormClose()
            m_ResultData = Nothing
        End Try
    End Sub

#Region "表紙シートの内容を設定する"
    ''' <summary>表紙シートの内容を設定する</summary>
    Private Sub SetHyoshi(ByVal report As EngineBase)

        report.Sheet(SheetNameHyoshi)
        ' エンジンからエクセルインスタンスを取得
        Dim xls As XlsCreator = DirectCast(report, EngineExcel).xlsCreator

        ' 興文先ID(会社コード)
        xls.Cell("B7").Value = MyBase.UserContext.Komonsaki.KomonsakiID
        ' 会社名
        xls.Cell("K7").Value = MyBase.UserContext.Komonsaki.Name

        ' When the flag is False, B9 keeps whatever text the template already holds.
        If m_ResultData.TekiyoNendoHojinKojinKbn Then
            xls.Cell("B9").Value = "適用年分"
        End If

        ' Dates go through SetDateValue, so a DBNull or Date.MinValue leaves the cell empty
        ' instead of showing a default date.
        SetDateValue(xls, "C10", m_ResultData.FromTekiyoNendo)
        SetDateValue(xls, "C11", m_ResultData.ToTekiyoNendo)

        SetDateValue(xls, "C14", m_ResultData.FromZenNendo)
        SetDateValue(xls, "C15", m_ResultData.ToZenNendo)

    End Sub


#End Region

#Region "明細データシートの内容を設定する"
    ''' <summary>明細データシートの内容を設定する</summary>
    ''' <param name="report"><see cref="EngineBase"/></param>
    Private Sub SetDetailData(ByVal report As EngineBase, ByVal sheetName As String)

        Dim reportNote As String = String.Empty
        Dim rowNoFrom As Integer
        Dim hojinKojinKbn As Boolean
        Dim rowNo As Integer
        Dim meisaiData As Nky.Data.CNkyShotokuKakudaiOutputMeisaiData
        Dim rowNoTo As Integer
        Dim xls As XlsCreator
        Dim i As Integer

        ' An unrecognised sheet name leaves meisaiData Nothing and the flag False. Only the header
        ' cells are written, and the method returns at the Nothing check below.
        Select Case sheetName
            Case SheetNameTekiyo
                hojinKojinKbn = m_ResultData.TekiyoNendoHojinKojinKbn
                meisaiData = m_ResultData.TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs
                reportNote = "※適用年分開始時点の年齢です。"
            Case SheetNameZen
                hojinKojinKbn = m_ResultData.ZenNendoHojinKojinKbn
                meisaiData = m_ResultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs
                reportNote = ""
        End Select

        report.Sheet(sheetName)
        xls = DirectCast(report, EngineExcel).xlsCreator

        ' The first salary month goes in X2 only on the applied-year sheet.
        If SheetNameTekiyo = sheetName Then
            xls.Cell("X2").Value = m_ResultData.KyuyoShikyuFirstMonth
        End If

        ' The previous-year note is an empty string, so K2 on that sheet is blanked rather than
        ' given text.
        If hojinKojinKbn Then
            xls.Cell("K2").Value = reportNote
        End If
        ' kazeiDataKbn "1" means taxed plus non-taxed totals, and any other value means taxed
        ' only. The same test chooses the source columns for every row below, so the note always
        ' matches the figures.
        If m_ResultData.kazeiDataKbn = "1" Then
            xls.Cell("Y2").Value = "※支給額には課税総額と非課税総額の計を出力しています。"
        Else
            xls.Cell("Y2").Value = "※支給額には課税総額を出力しています。"
        End If

        ' With no detail data the sheet keeps only its header, and template row 7 is left as the
        ' template has it.
        If meisaiData Is Nothing Then
            Return
        End If

        ' Template row 7 (A:CZ) is copied down count - 1 times, starting at row 8, so every detail
        ' row keeps its layout. For example, 3 rows copy into A8 and A9, and the data fills rows 7
        ' to 9. With 0 or 1 rows nothing is copied.
        rowNoTo = meisaiData.C_NkyShotokuKakudaiOutputMeisai.Count
        rowNoFrom = 8

        For i = 1 To rowNoTo - 1
            xls.Cell("A7:CZ7").Copy(String.Format("A{0}", rowNoFrom))
            rowNoFrom += 1
        Next

        rowNo = 7

        ' Columns D to N hold employee identity and dates. X to AI hold salary for months 1 to 12,
        ' AJ to AU hold bonus for months 1 to 12, and AZ to BK hold non-taxed salary for months 1
        ' to 12.
        For Each row As Nky.Data.CNkyShotokuKakudaiOutputMeisaiData.C_NkyShotokuKakudaiOutputMeisaiRow In meisaiData.C_NkyShotokuKakudaiOutputMeisai.Rows

            xls.Cell(String.Format("D{0}", rowNo)).Value = row.NZennenShainCode
            xls.Cell(String.Format("E{0}", rowNo)).Value = row.NShainCode
            xls.Cell(String.Format("F{0}", rowNo)).Value = row.NShainName
            xls.Cell(String.Format("G{0}", rowNo)).Value = row.NShainNameFurigana
            SetDateValue(xls, String.Format("J{0}", rowNo), row.NBirthday)
            xls.Cell(String.Format("L{0}", rowNo)).Value = row.NRodoHokenYakushokuKbn
            SetDateValue(xls, String.Format("M{0}", rowNo), row.NNyushaYmd)
            SetDateValue(xls, String.Format("N{0}", rowNo), row.NTaishokuYmd)
            ' Both branches write to the same X to AU columns. Only the source fields differ:
            ' combined totals when the flag is "1", taxed-only amounts otherwise.
            If m_ResultData.kazeiDataKbn = "1" Then
                xls.Cell(String.Format("X{0}", rowNo)).Value = row.NKyuyoShikyu1
                xls.Cell(String.Format("Y{0}", rowNo)).Value = row.NKyuyoShikyu2
                xls.Cell(String.Format("Z{0}", rowNo)).Value = row.NKyuyoShikyu3
                xls.Cell(String.Format("AA{0}", rowNo)).Value = row.NKyuyoShikyu4
                xls.Cell(String.Format("AB{0}", rowNo)).Value = row.NKyuyoShikyu5
                xls.Cell(String.Format("AC{0}", rowNo)).Value = row.NKyuyoShikyu6
                xls.Cell(String.Format("AD{0}", rowNo)).Value = row.NKyuyoShikyu7
                xls.Cell(String.Format("AE{0}", rowNo)).Value = row.NKyuyoShikyu8
                xls.Cell(String.Format("AF{0}", rowNo)).Value = row.NKyuyoShikyu9
                xls.Cell(String.Format("AG{0}", rowNo)).Value = row.NKyuyoShikyu10
                xls.Cell(String.Format("AH{0}", rowNo)).Value = row.NKyuyoShikyu11
                xls.Cell(String.Format("AI{0}", rowNo)).Value = row.NKyuyoShikyu12

                xls.Cell(String.Format("AJ{0}", rowNo)).Value = row.NShoyoShikyu1
                xls.Cell(String.Format("AK{0}", rowNo)).Value = row.NShoyoShikyu2
                xls.Cell(String.Format("AL{0}", rowNo)).Value = row.NShoyoShikyu3
                xls.Cell(String.Format("AM{0}", rowNo)).Value = row.NShoyoShikyu4
                xls.Cell(String.Format("AN{0}", rowNo)).Value = row.NShoyoShikyu5
                xls.Cell(String.Format("AO{0}", rowNo)).Value = row.NShoyoShikyu6
                xls.Cell(String.Format("AP{0}", rowNo)).Value = row.NShoyoShikyu7
                xls.Cell(String.Format("AQ{0}", rowNo)).Value = row.NShoyoShikyu8
                xls.Cell(String.Format("AR{0}", rowNo)).Value = row.NShoyoShikyu9
                xls.Cell(String.Format("AS{0}", rowNo)).Value = row.NShoyoShikyu10
                xls.Cell(String.Format("AT{0}", rowNo)).Value = row.NShoyoShikyu11
                xls.Cell(String.Format("AU{0}", rowNo)).Value = row.NShoyoShikyu12
            Else
                xls.Cell(String.Format("X{0}", rowNo)).Value = row.NKyuyoShikyuKazei1
                xls.Cell(String.Format("Y{0}", rowNo)).Value = row.NKyuyoShikyuKazei2
                xls.Cell(String.Format("Z{0}", rowNo)).Value = row.NKyuyoShikyuKazei3
                xls.Cell(String.Format("AA{0}", rowNo)).Value = row.NKyuyoShikyuKazei4
                xls.Cell(String.Format("AB{0}", rowNo)).Value = row.NKyuyoShikyuKazei5
                xls.Cell(String.Format("AC{0}", rowNo)).Value = row.NKyuyoShikyuKazei6
                xls.Cell(String.Format("AD{0}", rowNo)).Value = row.NKyuyoShikyuKazei7
                xls.Cell(String.Format("AE{0}", rowNo)).Value = row.NKyuyoShikyuKazei8
                xls.Cell(String.Format("AF{0}", rowNo)).Value = row.NKyuyoShikyuKazei9
                xls.Cell(String.Format("AG{0}", rowNo)).Value = row.NKyuyoShikyuKazei10
                xls.Cell(String.Format("AH{0}", rowNo)).Value = row.NKyuyoShikyuKazei11
                xls.Cell(String.Format("AI{0}", rowNo)).Value = row.NKyuyoShikyuKazei12

                xls.Cell(String.Format("AJ{0}", rowNo)).Value = row.NShoyoShikyuKazei1
                xls.Cell(String.Format("AK{0}", rowNo)).Value = row.NShoyoShikyuKazei2
                xls.Cell(String.Format("AL{0}", rowNo)).Value = row.NShoyoShikyuKazei3
                xls.Cell(String.Format("AM{0}", rowNo)).Value = row.NShoyoShikyuKazei4
                xls.Cell(String.Format("AN{0}", rowNo)).Value = row.NShoyoShikyuKazei5
                xls.Cell(String.Format("AO{0}", rowNo)).Value = row.NShoyoShikyuKazei6
                xls.Cell(String.Format("AP{0}", rowNo)).Value = row.NShoyoShikyuKazei7
                xls.Cell(String.Format("AQ{0}", rowNo)).Value = row.NShoyoShikyuKazei8
                xls.Cell(String.Format("AR{0}", rowNo)).Value = row.NShoyoShikyuKazei9
                xls.Cell(String.Format("AS{0}", rowNo)).Value = row.NShoyoShikyuKazei10
                xls.Cell(String.Format("AT{0}", rowNo)).Value = row.NShoyoShikyuKazei11
                xls.Cell(String.Format("AU{0}", rowNo)).Value = row.NShoyoShikyuKazei12
            End If
            ' Non-taxed salary is written whichever branch ran above.
            xls.Cell(String.Format("AZ{0}", rowNo)).Value = row.NKyuyoShikyuHikazei1
            xls.Cell(String.Format("BA{0}", rowNo)).Value = row.NKyuyoShikyuHikazei2
            xls.Cell(String.Format("BB{0}", rowNo)).Value = row.NKyuyoShikyuHikazei3
            xls.Cell(String.Format("BC{0}", rowNo)).Value = row.NKyuyoShikyuHikazei4
            xls.Cell(String.Format("BD{0}", rowNo)).Value = row.NKyuyoShikyuHikazei5
            xls.Cell(String.Format("BE{0}", rowNo)).Value = row.NKyuyoShikyuHikazei6
            xls.Cell(String.Format("BF{0}", rowNo)).Value = row.NKyuyoShikyuHikazei7
            xls.Cell(String.Format("BG{0}", rowNo)).Value = row.NKyuyoShikyuHikazei8
            xls.Cell(String.Format("BH{0}", rowNo)).Value = row.NKyuyoShikyuHikazei9
            xls.Cell(String.Format("BI{0}", rowNo)).Value = row.NKyuyoShikyuHikazei10
            xls.Cell(String.Format("BJ{0}", rowNo)).Value = row.NKyuyoShikyuHikazei11
            xls.Cell(String.Format("BK{0}", rowNo)).Value = row.NKyuyoShikyuHikazei12

            rowNo += 1

        Next

    End Sub


#End Region

    ''' <summary>
    ''' Writes a date cell as a date only, with the time part dropped by .Date. DBNull becomes an
    ''' empty string. Nothing also ends up empty, because CDate(Nothing) returns the default Date,
    ''' which equals Date.MinValue. Any other value must convert with CDate, or the call throws.
    ''' </summary>
    Private Sub SetDateValue(ByVal xls As XlsCreator, ByVal cell As String, ByVal dt As Object)
        Dim dateString As Object = String.Empty

        If Not IsDBNull(dt) AndAlso CDate(dt) <> Date.MinValue Then
            dateString = CDate(dt).Date
        End If

        xls.Cell(cell).Value = dateString
    End Sub

End Class
