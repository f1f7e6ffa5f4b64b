''' <summary>
''' The print dialog base of the output screens: the report list and ReportStartCallingAuto as
''' the screens call them.
''' </summary>
Public Class PrintDialogTests

    Private Shared Function Context() As UserContextData
        Dim ctx As New UserContextData()
        ctx.SubSystemID = "Nky"
        ctx.Komonsaki = New KomonsakiSelectData()
        ctx.Komonsaki.KomonsakiID = "000456"
        ctx.Komonsaki.Name = "有限会社ダイアログ"
        Return ctx
    End Function

    Private Shared Function Branches() As DataSet
        Dim ds As New DataSet()
        Dim t As DataTable = ds.Tables.Add("M_NkyBankShiten")
        For Each c As String In {"bankCode", "bankName", "bankNameFurigana", "shitenCode", "shitenName", "shitenNameFurigana"}
            t.Columns.Add(c)
        Next
        t.Rows.Add("0001", "銀行", "ギンコウ", "001", "支店", "シテン")
        Return ds
    End Function

    <Fact>
    Public Sub ListedReportRunsUnderItsNameOnlyWithCopies()
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Temp", "Report")
        Dim name As String = "銀行一覧" & Guid.NewGuid().ToString("N")
        Using frm As New frmFwkPrintShijiBase()
            frm.UserContext = Context()
            frm.GetReportList("NkyBank")
            Assert.Equal(1, frm.ReportListSheet("NkyBankEdit", frmFwkPrintShijiBase.ColumnShurui.Maisu))
            frm.ChangeReportName("NkyBankEdit") = name
            Dim data As New PrintShijiDataInfo()
            data.Add("NkyBankEdit", Branches(), Nothing)

            ' No copies: nothing is put out.
            frm.ReportListSheet(frmFwkPrintShijiBase.ColumnShurui.Maisu, 0).Value = 0
            frm.ReportStartCallingAuto(data)
            Assert.Empty(If(Directory.Exists(folder), Directory.GetFiles(folder, name & "*"), New String() {}))

            ' One copy, preview chosen: the pages are written as PDF under the listed name.
            frm.ReportListSheet(frmFwkPrintShijiBase.ColumnShurui.Maisu, 0).Value = 1
            frm.ReportStartCallingAuto(data)
            Dim files As String() = Directory.GetFiles(folder, name & "*.pdf")
            Assert.Single(files)
            IO.File.Delete(files(0))
        End Using
    End Sub

    <Fact>
    Public Sub CloudUploadWritesThePdfTheUploadReads()
        Dim ctx As UserContextData = Context()
        ctx.Komonsaki.KomonsakiID = "C" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim upload As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
            "JalnorexSoftware", "ePAP", "Temp", "Work", ctx.Komonsaki.KomonsakiID, "Nky", "UpLoadPdf.pdf")
        Using frm As New frmFwkPrintShijiBase()
            frm.UserContext = ctx
            frm.IsPdfCloudUpload = True
            Dim data As New PrintShijiDataInfo()
            data.Add("NkyBankEdit", Branches(), Nothing)

            frm.ReportStartCallingAuto(data)

            Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(upload).Take(5).ToArray()))
        End Using
        Directory.Delete(Path.GetDirectoryName(Path.GetDirectoryName(upload)), True)
    End Sub
End Class
