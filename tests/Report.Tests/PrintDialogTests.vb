''' <summary>
''' The print dialog base of the output screens: the report list and ReportStartCallingAuto as
''' the screens call them.
''' </summary>
<Collection("Pap05DB_Report")>
Public Class PrintDialogTests

    ''' <summary>
    ''' Builds a new context on each call, so a test can change it (as the cloud upload test does
    ''' with KomonsakiID) without affecting the others; the form only receives it through
    ''' UserContext, before GetReportList or ReportStartCallingAuto is called.
    ''' </summary>
    Private Shared Function Context() As UserContextData
        Dim ctx As New UserContextData()
        ctx.SubSystemID = "Nky"
        ctx.Komonsaki = New KomonsakiSelectData()
        ctx.Komonsaki.KomonsakiID = "000456"
        ctx.Komonsaki.Name = "有限会社ダイアログ"
        Return ctx
    End Function

    ''' <summary>
    ''' One untyped table of a single branch row under the name M_NkyBankShiten; DataColumn defaults
    ''' to String, so every value is text, and the tests hand this set to NkyBankEdit.
    ''' </summary>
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
        ' The assertions only pass if the dialog writes its output into this Temp\Report folder
        ' under the roaming ApplicationData path.
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Temp", "Report")
        ' The GUID suffix makes the name unique, so the prefix searches below match only files
        ' written by this run, never files left by earlier ones.
        Dim name As String = "銀行一覧" & Guid.NewGuid().ToString("N")
        Using frm As New frmFwkPrintShijiBase()
            frm.UserContext = Context()
            ' Loading the NkyBank group must list an NkyBankEdit row whose Maisu cell starts at 1.
            frm.GetReportList("NkyBank")
            Assert.Equal(1, frm.ReportListSheet("NkyBankEdit", frmFwkPrintShijiBase.ColumnShurui.Maisu))
            ' Renaming the listed row is what lets the file search below look for the output under
            ' this unique name.
            frm.ChangeReportName("NkyBankEdit") = name
            Dim data As New PrintShijiDataInfo()
            data.Add("NkyBankEdit", Branches(), Nothing)

            ' No copies: nothing is put out.
            frm.ReportListSheet(frmFwkPrintShijiBase.ColumnShurui.Maisu, 0).Value = 0
            ' With Maisu at 0 the run must write no file under the name.
            frm.ReportStartCallingAuto(data)
            ' When nothing was ever written the folder may be missing, and Directory.GetFiles
            ' would throw on it, so a missing folder counts as empty.
            Assert.Empty(If(Directory.Exists(folder), Directory.GetFiles(folder, name & "*"), New String() {}))

            ' One copy, preview chosen: the pages are written as PDF under the listed name.
            frm.ReportListSheet(frmFwkPrintShijiBase.ColumnShurui.Maisu, 0).Value = 1
            ' The same PrintShijiDataInfo is started a second time, now with one Maisu.
            frm.ReportStartCallingAuto(data)
            ' Only the .pdf pattern together with the unique name is searched, so Assert.Single
            ' fails if the run wrote none or more than one PDF.
            Dim files As String() = Directory.GetFiles(folder, name & "*.pdf")
            Assert.Single(files)
            ' The Temp\Report folder is shared by all runs, so the file is removed to keep it from
            ' filling up.
            IO.File.Delete(files(0))
        End Using
    End Sub

    <Fact>
    Public Sub GroupWithSeveralReportsListsThemFromTheDatabase()
        ' A group of two reports, stored against their order; the kumiai group of the
        ' standard-remuneration screen follows with its one report of the setup rows.
        Dim code As String = "NkyTest" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The report rows are written straight into M_FwkReportList; the random eight-character
        ' suffix keeps this GroupCode apart from every other group.
        Using con As New SqlClient.SqlConnection(Configuration.ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString)
            con.Open()
            ' SortNo 2 is inserted before SortNo 1, so the expected order below shows that the
            ' list follows SortNo and not the order of insertion.
            For Each report As Object() In {New Object() {2, "NkyJuminzeiUchiwakeEdit", "内訳"}, New Object() {1, "NkyJuminzeiEdit", "納付先計"}}
                Using cmd As New SqlClient.SqlCommand("INSERT INTO M_FwkReportList (GroupCode, SortNo, ClassName, ReportName) VALUES (@GroupCode, @SortNo, @ClassName, @ReportName)", con)
                    cmd.Parameters.AddWithValue("@GroupCode", code)
                    cmd.Parameters.AddWithValue("@SortNo", report(0))
                    cmd.Parameters.AddWithValue("@ClassName", report(1))
                    cmd.Parameters.AddWithValue("@ReportName", report(2))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Using frm As New frmFwkPrintShijiBase()
            frm.UserContext = Context()

            ' Two group codes are given: the rows of the second group are expected after all rows
            ' of the first.
            frm.GetReportList(code, "NkySanteiKisoKumiaiMyNumber")

            Dim listed As New List(Of String)
            ' Each row is read as column 0 and column 3; the expected strings pin them to the
            ' class name and the report name.
            For i As Integer = 0 To frm.ReportListSheet.MaxRows - 1
                listed.Add(frm.ReportListSheet(0, i).Value & "/" & frm.ReportListSheet(3, i).Value)
            Next
            ' The last entry comes from the NkySanteiKisoKumiaiMyNumber group already in the
            ' database, and its class name is not the group code with Edit appended.
            Assert.Equal({"NkyJuminzeiEdit/納付先計", "NkyJuminzeiUchiwakeEdit/内訳", "NkySanteiKisoTodokeKumiaiMyNumberEdit/算定基礎届（健康保険組合用）"}, listed)
        End Using
    End Sub

    <Fact>
    Public Sub CloudUploadWritesThePdfTheUploadReads()
        Dim ctx As UserContextData = Context()
        ' A unique KomonsakiID gives this run its own Work folder, so the cleanup at the end
        ' deletes only what this test wrote.
        ctx.Komonsaki.KomonsakiID = "C" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The expected upload file sits under Temp\Work, then the KomonsakiID, then the subsystem
        ' Nky, both taken from the context passed in.
        Dim upload As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
            "JalnorexSoftware", "ePAP", "Temp", "Work", ctx.Komonsaki.KomonsakiID, "Nky", "UpLoadPdf.pdf")
        Using frm As New frmFwkPrintShijiBase()
            frm.UserContext = ctx
            ' No GetReportList is called here: with IsPdfCloudUpload set, the single report must
            ' still reach the fixed UpLoadPdf.pdf path.
            frm.IsPdfCloudUpload = True
            Dim data As New PrintShijiDataInfo()
            data.Add("NkyBankEdit", Branches(), Nothing)

            frm.ReportStartCallingAuto(data)

            ' Only the first five bytes are checked, and they must be the PDF signature.
            Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(upload).Take(5).ToArray()))
        End Using
        ' Two levels up from the file is the KomonsakiID folder; the recursive delete removes it
        ' together with the Nky folder and the PDF inside.
        Directory.Delete(Path.GetDirectoryName(Path.GetDirectoryName(upload)), True)
    End Sub
End Class
