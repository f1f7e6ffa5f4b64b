Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' The print dialog every output screen builds on: the list of reports with the copies of each
''' (ReportListSheet), the output kind (preview, print, PDF, Excel), the print kind (on the
''' printed form, or the whole form on plain A4/A3 paper), single or several pages a sheet,
''' simplex or duplex, and whether My Numbers are printed. The screen gathers its data into a
''' PrintShijiDataInfo and calls ReportStartCallingAuto; the reports with copies run through
''' ReportController with the choices of the dialog.
''' </summary>
<ClassVersion("1.0.0")>
Partial Public Class frmFwkPrintShijiBase
    Inherits FormBase

    ''' <summary>The order the pages are put out in (set by the screens, kept for the report run).</summary>
    Public Enum Direction
        Vertical = 0
        Horizontal = 1
        Ascension = 2
        Descending = 3
        Ascend = 4
        Desc = 5
        Down = 6
        Right = 7
        Left = 8
        Row = 9
        Yoko = 10
        Portrait = 11
        Landscape = 12
        TateDesign = 13
        VerticalReverseFilenn = 14
    End Enum

    ''' <summary>The columns of ReportListSheet (the screens read the edit class from column 0 and
    ''' write the report name into column 3).</summary>
    Public Enum ColumnShurui
        ClassName = 0
        ReportPath = 1
        Sheet = 2
        ReportName = 3
        Teishutsu = 4
        Hikae = 5
        JimushoHikae = 6
        Jumen = 7
        Maisu = 8
    End Enum

    Public Event F1KeyDown()
    Public Event F2KeyDown()
    Public Event F3KeyDown()
    Public Event F4KeyDown()
    Public Event F5KeyDown()
    Public Event F6KeyDown()
    Public Event F7KeyDown()
    Public Event F8KeyDown()
    Public Event F9KeyDown()
    Public Event F10KeyDown()
    Public Event F11KeyDown()
    Public Event F12KeyDown()
    Public Event SF5KeyDown()
    Public Event SF12KeyDown()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "properties"

    ''' <summary>The report groups the dialog lists when it opens (GetReportList).</summary>
    Public Property GroupCode() As String()

    ''' <summary>ReportStartCallingAuto writes the pages as the PDF the cloud upload sends
    ''' (Temp\Work\&lt;client&gt;\Nky\UpLoadPdf.pdf under the user's application data) instead of the chosen output.</summary>
    Public Property IsPdfCloudUpload() As Boolean

    ''' <summary>The order the pages are put out in.</summary>
    Public Property OutputOrderDirection() As Direction = Direction.Vertical

    ''' <summary>The output is logged as an output of personal information.</summary>
    Public Property IsPersonalInfoOutput() As Boolean

    ''' <summary>The My Number choice is shown (reports that can print My Numbers).</summary>
    Public Property IsMyNumberKbn() As Boolean
        Get
            Return pnlMyNumber.Visible
        End Get
        Set(ByVal value As Boolean)
            pnlMyNumber.Visible = value
        End Set
    End Property

    ''' <summary>My Numbers may be printed as they are (else only masked or not at all).</summary>
    Public Property SetMyNumberOutputKbn() As Boolean
        Get
            Return optOutput.Enabled
        End Get
        Set(ByVal value As Boolean)
            optOutput.Enabled = value
            If Not value AndAlso optOutput.Checked Then optOutputMask.Checked = True
        End Set
    End Property

    ''' <summary>The DocuWorks printer choice is never offered (NkyCommon.DocuWorksChecked reads it).</summary>
    Public Property ForcedHideDocuWorksCheck() As Boolean

    Public Property TeishutsuVisible() As Boolean
        Get
            Return Not ReportListSheet.Columns(ColumnShurui.Teishutsu).Hidden
        End Get
        Set(ByVal value As Boolean)
            ReportListSheet.Columns(ColumnShurui.Teishutsu).Hidden = Not value
        End Set
    End Property

    Public Property HikaeVisible() As Boolean
        Get
            Return Not ReportListSheet.Columns(ColumnShurui.Hikae).Hidden
        End Get
        Set(ByVal value As Boolean)
            ReportListSheet.Columns(ColumnShurui.Hikae).Hidden = Not value
        End Set
    End Property

    Public Property JimushoHikaeVisible() As Boolean
        Get
            Return Not ReportListSheet.Columns(ColumnShurui.JimushoHikae).Hidden
        End Get
        Set(ByVal value As Boolean)
            ReportListSheet.Columns(ColumnShurui.JimushoHikae).Hidden = Not value
        End Set
    End Property

    Public Property JumenVisible() As Boolean
        Get
            Return Not ReportListSheet.Columns(ColumnShurui.Jumen).Hidden
        End Get
        Set(ByVal value As Boolean)
            ReportListSheet.Columns(ColumnShurui.Jumen).Hidden = Not value
        End Set
    End Property

    ''' <summary>The copies column ("部数").</summary>
    Public Property Etc1Visible() As Boolean
        Get
            Return Not ReportListSheet.Columns(ColumnShurui.Maisu).Hidden
        End Get
        Set(ByVal value As Boolean)
            ReportListSheet.Columns(ColumnShurui.Maisu).Hidden = Not value
        End Set
    End Property

    Public Property Etc1Caption() As String
        Get
            Return ReportListSheet.ColumnHeaders(ColumnShurui.Maisu).Caption
        End Get
        Set(ByVal value As String)
            ReportListSheet.ColumnHeaders(ColumnShurui.Maisu).Caption = value
        End Set
    End Property

    ''' <summary>The list of reports: edit class, report name, copies (see ColumnShurui), a row a report.</summary>
    Public ReadOnly Property ReportListSheet() As JalnorexSheet
        Get
            Return shtReportList
        End Get
    End Property

    ''' <summary>The cell (column, row) of the report list.</summary>
    Public ReadOnly Property ReportListSheet(ByVal column As Integer, ByVal row As Integer) As GrapeCity.Win.ElTabelle.Cell
        Get
            Return shtReportList(column, row)
        End Get
    End Property

    ''' <summary>The copies of a copy column (Teishutsu, Hikae, JimushoHikae, Jumen, Maisu) in the row of
    ''' the edit class; the columns that hold no number (ClassName, ReportPath, Sheet, ReportName) give the copies
    ''' of Maisu, as the screens ask whether a listed report is put out with them. 0 when the class is
    ''' not listed.</summary>
    Public ReadOnly Property ReportListSheet(ByVal className As String, ByVal column As ColumnShurui) As Integer
        Get
            Dim row As Integer = FindReportRow(className)
            If row < 0 Then Return 0
            If column < ColumnShurui.Teishutsu Then column = ColumnShurui.Maisu
            Return NInt(ReportListSheet(CInt(column), row).Value)
        End Get
    End Property

    ''' <summary>The name the report of the edit class is listed and put out under.</summary>
    Public WriteOnly Property ChangeReportName(ByVal className As String) As String
        Set(ByVal value As String)
            Dim row As Integer = FindReportRow(className)
            If row >= 0 Then ReportListSheet(ColumnShurui.ReportName, row).Value = value
        End Set
    End Property

#End Region

#Region "report list"

    ''' <summary>True from Load on: the screen has its user context and reads the report list at once.</summary>
    Private m_hasLoaded As Boolean

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        m_hasLoaded = True
        If Not DesignMode AndAlso GroupCode IsNot Nothing AndAlso GroupCode.Length > 0 Then GetReportList(GroupCode)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Lists the reports of the codes, one copy each: the reports of a code in the report list
    ''' (M_FwkReportList, through FwkReportListLogicGW) in their order; a code without rows there
    ''' lists the edit class it names, or else "&lt;code&gt;Edit" or "&lt;code&gt;EditControl" where it exists.
    ''' </summary>
    Public Sub GetReportList(ByVal ParamArray groupCodes As String())
        ' While the screen is created (a designer setting whose handler asks for a list) it has no
        ' user context yet: the codes are kept and listed at Load.
        If Not m_hasLoaded AndAlso UserContext Is Nothing Then
            GroupCode = groupCodes
            Return
        End If
        Dim list As DataSet = New FwkReportListLogicGW().GetReportList(UserContext, groupCodes).ReportList
        Dim classes As New List(Of String)
        Dim names As New List(Of String)
        For Each code As String In groupCodes
            Dim found As Boolean = False
            If list IsNot Nothing AndAlso list.Tables.Count > 0 Then
                For Each row As DataRow In list.Tables(0).Rows
                    If NStr(row("GroupCode")) = code Then
                        classes.Add(NStr(row("ClassName")))
                        names.Add(NStr(row("ReportName")))
                        found = True
                    End If
                Next
            End If
            If found Then Continue For
            For Each name As String In {code, code & "Edit", code & "EditControl"}
                If ReportController.FindEditType(name) IsNot Nothing AndAlso Not classes.Contains(name) Then
                    classes.Add(name)
                    names.Add(name)
                    Exit For
                End If
            Next
        Next
        ReportListSheet.MaxRows = classes.Count
        For i As Integer = 0 To classes.Count - 1
            ReportListSheet(ColumnShurui.ClassName, i).Value = classes(i)
            ReportListSheet(ColumnShurui.ReportName, i).Value = names(i)
            ReportListSheet(ColumnShurui.Maisu, i).Value = 1
        Next
    End Sub

    Private Function FindReportRow(ByVal className As String) As Integer
        For i As Integer = 0 To ReportListSheet.MaxRows - 1
            If String.Equals(NStr(ReportListSheet(ColumnShurui.ClassName, i).Value), className, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Sub btnAllSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAllSelect.Click
        For i As Integer = 0 To ReportListSheet.MaxRows - 1
            If NInt(ReportListSheet(ColumnShurui.Maisu, i).Value) = 0 Then ReportListSheet(ColumnShurui.Maisu, i).Value = 1
        Next
    End Sub

    Private Sub btnAllClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAllClear.Click
        For i As Integer = 0 To ReportListSheet.MaxRows - 1
            ReportListSheet(ColumnShurui.Maisu, i).Value = 0
        Next
    End Sub

#End Region

#Region "report run"

    ''' <summary>The My Number choice of the dialog (None when the choice is not shown).</summary>
    Public Function GetMyNumberKbnSelect() As MyNumberKbn
        If Not pnlMyNumber.Visible Then Return MyNumberKbn.None
        If optOutput.Checked AndAlso optOutput.Enabled Then Return MyNumberKbn.Output
        If optOutputMask.Checked Then Return MyNumberKbn.Visible
        Return MyNumberKbn.None
    End Function

    ''' <summary>The output the dialog's choice stands for.</summary>
    Protected Function SelectedOutputSyurui() As OutputSyurui
        If optPdf.Checked Then Return OutputSyurui.Pdf
        If optExcel.Checked Then Return OutputSyurui.Excel
        If optPrintOut.Checked Then Return OutputSyurui.Print
        Return OutputSyurui.Preview
    End Function

    ''' <summary>The print kind the dialog's choice stands for: the whole form on plain paper, or on the printed form.</summary>
    Protected Function SelectedPrintSyurui() As PrintSyurui
        If optDirectPrint.Checked OrElse optDirectPrintA3.Checked Then Return PrintSyurui.ZENMEN
        Return PrintSyurui.Normal
    End Function

    ''' <summary>Runs the reports of the data given whose rows in the list have copies (a class not listed runs once).</summary>
    Public Sub ReportStartCallingAuto(ByVal printShijiData As PrintShijiDataInfo)
        Dim infos As New OutputInfoCollection()
        For Each entry As PrintShijiDataInfo.Entry In printShijiData.Entries
            Dim row As Integer = FindReportRow(entry.ClassName)
            Dim busu As Integer = If(row < 0, 1, NInt(ReportListSheet(ColumnShurui.Maisu, row).Value))
            If busu <= 0 Then Continue For
            Dim name As String = If(row < 0, entry.ClassName, NStr(ReportListSheet(ColumnShurui.ReportName, row).Value))
            infos.add(UserContext, entry.ClassName, busu, ReportSyurui.Report, False, name, entry.Data, entry.Customize)
        Next
        If infos.Count = 0 Then Return
        ReportStartCalling(infos)
    End Sub

    ''' <summary>Asks where to save a file of the output kind (PDF, Excel, CSV); Nothing when the user cancels.</summary>
    Public Function ShowSaveFileDialog(ByVal fileName As String, ByVal kind As OutputSyurui) As String
        Using dlg As New SaveFileDialog()
            Select Case ReportController.OutputKindOf(kind)
                Case OutputKind.Excel
                    dlg.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
                    dlg.DefaultExt = "xls"
                Case OutputKind.Csv
                    dlg.Filter = "CSV (*.csv)|*.csv"
                    dlg.DefaultExt = "csv"
                Case Else
                    dlg.Filter = "PDF (*.pdf)|*.pdf"
                    dlg.DefaultExt = "pdf"
            End Select
            dlg.FileName = fileName
            dlg.OverwritePrompt = True
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return Nothing
            Return dlg.FileName
        End Using
    End Function

    ''' <summary>Runs the reports with the output, print kind and duplex chosen in the dialog (PDF and
    ''' Excel output ask where to save first).</summary>
    Public Sub ReportStartCalling(ByVal outputInfos As OutputInfoCollection)
        Dim controller As New ReportController(Me)
        Dim kind As OutputSyurui = SelectedOutputSyurui()
        If IsPdfCloudUpload Then
            kind = OutputSyurui.Pdf
            controller.OutputFileName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                "JalnorexSoftware", "ePAP", "Temp", "Work", UserContext.Komonsaki.KomonsakiID, "Nky", "UpLoadPdf")
        ElseIf (kind = OutputSyurui.Pdf OrElse kind = OutputSyurui.Excel) AndAlso outputInfos.Count > 0 Then
            Dim file As String = ShowSaveFileDialog(outputInfos.OutputInfos(0).Items(0).ReportName, kind)
            If file Is Nothing Then Return
            controller.OutputFileName = Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file))
            controller.OutputFolder = Path.GetDirectoryName(file)
        End If
        controller.IsPersonalInfoOutput = IsPersonalInfoOutput
        controller.PersonalInfoLogShori = Me.Text
        controller.ReportStart(UserContext, kind, SelectedPrintSyurui(), True, outputInfos, False,
                               optAutoDuplex.Checked OrElse optManualDuplex.Checked)
    End Sub

    ''' <summary>Writes a line of the personal information log (kind, job, the screen's notes).</summary>
    Public Sub RegistPersonalInfoLog(ByVal kbn As FwkConst.PersonalInfoLogKbn, ByVal data As Object, Optional ByVal note1 As String = "", Optional ByVal note2 As String = "")
        Dim komonsakiID As String = If(UserContext IsNot Nothing AndAlso UserContext.Komonsaki IsNot Nothing, UserContext.Komonsaki.KomonsakiID, String.Empty)
        Logger.Instance.WriteLine(LogLevel.Info, String.Format("PersonalInfo {0} {1} {2} {3} {4}", kbn, komonsakiID, Me.Text, note1, note2))
    End Sub

#End Region

#Region "function keys"

    Private Sub uclFunction_F1KeyDown() Handles uclFunction.F1KeyDown
        RaiseEvent F1KeyDown()
    End Sub
    Private Sub uclFunction_F2KeyDown() Handles uclFunction.F2KeyDown
        RaiseEvent F2KeyDown()
    End Sub
    Private Sub uclFunction_F3KeyDown() Handles uclFunction.F3KeyDown
        RaiseEvent F3KeyDown()
    End Sub
    Private Sub uclFunction_F4KeyDown() Handles uclFunction.F4KeyDown
        RaiseEvent F4KeyDown()
    End Sub
    Private Sub uclFunction_F5KeyDown() Handles uclFunction.F5KeyDown
        RaiseEvent F5KeyDown()
    End Sub
    Private Sub uclFunction_F6KeyDown() Handles uclFunction.F6KeyDown
        RaiseEvent F6KeyDown()
    End Sub
    Private Sub uclFunction_F7KeyDown() Handles uclFunction.F7KeyDown
        RaiseEvent F7KeyDown()
    End Sub
    Private Sub uclFunction_F8KeyDown() Handles uclFunction.F8KeyDown
        RaiseEvent F8KeyDown()
    End Sub
    Private Sub uclFunction_F9KeyDown() Handles uclFunction.F9KeyDown
        RaiseEvent F9KeyDown()
    End Sub
    Private Sub uclFunction_F10KeyDown() Handles uclFunction.F10KeyDown
        RaiseEvent F10KeyDown()
    End Sub
    Private Sub uclFunction_F11KeyDown() Handles uclFunction.F11KeyDown
        RaiseEvent F11KeyDown()
    End Sub
    Private Sub uclFunction_F12KeyDown() Handles uclFunction.F12KeyDown
        RaiseEvent F12KeyDown()
    End Sub
    Private Sub uclFunction_SF5KeyDown() Handles uclFunction.SF5KeyDown
        RaiseEvent SF5KeyDown()
    End Sub
    Private Sub uclFunction_SF12KeyDown() Handles uclFunction.SF12KeyDown
        RaiseEvent SF12KeyDown()
    End Sub

#End Region

End Class
