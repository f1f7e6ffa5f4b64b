Imports System.Reflection
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' Runs the reports of an OutputInfoCollection: for each report it makes the edit class named
''' there, gives it an engine (Excel books for the editors that write through ExcelCreator or when
''' Excel output is asked for, CoReports layouts otherwise), lets it fill the pages, and puts them
''' out as the output kind says: preview (a PDF opened for the user), print, PDF, Excel or CSV.
''' There is no printer here: a print is the PDF of the pages, the copies asked for, written to
''' the folder Print under OutputFolder.
''' </summary>
<ClassVersion("1.0.0")>
Public Class ReportController

    Private ReadOnly m_Owner As Form
    Private ReadOnly m_OutputFiles As New List(Of String)

    Public Sub New()
    End Sub

    Public Sub New(ByVal owner As Form)
        m_Owner = owner
    End Sub

    ''' <summary>Log the output as an output of personal information (with PersonalInfoLogShori as the job).</summary>
    Public Property IsPersonalInfoOutput() As Boolean

    ''' <summary>The name of the job written to the personal information log.</summary>
    Public Property PersonalInfoLogShori() As String = String.Empty

    ''' <summary>The folder the output files are written to.</summary>
    Public Property OutputFolder() As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Temp", "Report")

    ''' <summary>The file (path without extension) the first report is written to, instead of one named after the report in OutputFolder.</summary>
    Public Property OutputFileName() As String

    ''' <summary>The files the last ReportStart wrote.</summary>
    Public ReadOnly Property OutputFiles() As IList(Of String)
        Get
            Return m_OutputFiles
        End Get
    End Property

    ''' <summary>Makes the e-Tax data of the reports: their pages as PDF files, with ReportCommonInfo.Etax on.</summary>
    Public Sub ReportStart(ByVal userContext As UserContextData, ByVal outputInfos As OutputInfoCollection)
        Run(userContext, OutputKind.Pdf, PrintSyurui.NoPreview, False, True, outputInfos)
    End Sub

    ''' <summary>Runs the reports and puts them out as outputSyurui says.</summary>
    Public Sub ReportStart(ByVal userContext As UserContextData, ByVal outputSyurui As OutputSyurui, ByVal printSyurui As PrintSyurui,
                           ByVal isColor As Boolean, ByVal outputInfos As OutputInfoCollection, Optional ByVal isEtax As Boolean = False, Optional ByVal isDuplex As Boolean = False)
        Run(userContext, OutputKindOf(outputSyurui), printSyurui, isColor, isEtax, outputInfos)
    End Sub

    ''' <summary>The same with the apply date (yyyyMMdd) of the reports, which their OutputInfoItems already carry.</summary>
    Public Sub ReportStart(ByVal userContext As UserContextData, ByVal outputSyurui As OutputSyurui, ByVal printSyurui As PrintSyurui,
                           ByVal applyDate As String, ByVal isColor As Boolean, ByVal outputInfos As OutputInfoCollection)
        ReportStart(userContext, outputSyurui, printSyurui, isColor, outputInfos)
    End Sub

    ''' <summary>The output each OutputSyurui stands for.</summary>
    Public Shared Function OutputKindOf(ByVal outputSyurui As OutputSyurui) As OutputKind
        Select Case outputSyurui
            Case OutputSyurui.Print, OutputSyurui.Direct, OutputSyurui.DefaultPrinter, OutputSyurui.ClientReport
                Return OutputKind.Print
            Case OutputSyurui.Pdf
                Return OutputKind.Pdf
            Case OutputSyurui.Excel
                Return OutputKind.Excel
            Case OutputSyurui.CSV
                Return OutputKind.Csv
            Case Else
                Return OutputKind.Preview
        End Select
    End Function

    Private Sub Run(ByVal userContext As UserContextData, ByVal kind As OutputKind, ByVal printSyurui As PrintSyurui,
                    ByVal isColor As Boolean, ByVal isEtax As Boolean, ByVal outputInfos As OutputInfoCollection)
        m_OutputFiles.Clear()
        With ReportCommonInfo.Instance
            .PrintSyurui = printSyurui
            .Color = isColor
            .Etax = isEtax
        End With
        Dim folder As String = OutputFolder
        If kind = OutputKind.Print Then folder = Path.Combine(folder, "Print")
        Directory.CreateDirectory(folder)

        For Each info As OutputInfo In outputInfos.All
            Dim editType As Type = FindEditType(info.ClassName)
            If editType Is Nothing Then Throw New TypeLoadException("The report edit class " & info.ClassName & " was not found.")
            Dim useExcel As Boolean = kind = OutputKind.Excel OrElse info.ReportSyurui = ReportSyurui.Excel _
                OrElse info.ReportSyurui = ReportSyurui.ExcelReport OrElse WritesThroughExcelCreator(editType)
            Dim engine As EngineBase = If(useExcel, CType(New EngineExcel(), EngineBase), New CoReports2Engine())
            engine.LayoutFolder = LayoutFolderOf(userContext)
            engine.Copies = Math.Max(1, info.Busu)

            For Each item As OutputInfoItem In info.Items
                Dim edit As EditBase = CType(Activator.CreateInstance(editType), EditBase)
                edit.UserContext = If(item.UserContext, userContext)
                edit.OutputEdit(engine, item)
            Next

            Dim name As String = If(info.Items.Count > 0, info.Items(0).ReportName, info.ClassName)
            Dim fileBase As String
            If Not String.IsNullOrEmpty(OutputFileName) AndAlso m_OutputFiles.Count = 0 Then
                fileBase = OutputFileName
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(fileBase)))
            Else
                fileBase = Path.Combine(folder, SafeFileName(name) & If(kind = OutputKind.Preview OrElse kind = OutputKind.Print, "_" & Now.ToString("yyyyMMddHHmmssfff"), ""))
            End If
            Dim file As String = engine.Output(kind, fileBase)
            If file Is Nothing Then Continue For
            m_OutputFiles.Add(file)
            If IsPersonalInfoOutput Then
                Logger.Instance.WriteLine(LogLevel.Info, String.Format("PersonalInfoOutput {0} {1} {2} {3}", PersonalInfoLogShori, userContext.Komonsaki?.KomonsakiID, name, file))
            End If
            If kind = OutputKind.Preview Then ShowFile(file)
        Next
    End Sub

    ''' <summary>Opens the file with the program the desktop has for it (nothing happens where there is none).</summary>
    Private Shared Sub ShowFile(ByVal file As String)
        Try
            Process.Start(New ProcessStartInfo(file) With {.UseShellExecute = True})
        Catch ex As Exception
            Logger.Instance.WriteLine(LogLevel.Warn, "Preview not shown: " & file & " (" & ex.Message & ")")
        End Try
    End Sub

    Private Shared Function SafeFileName(ByVal name As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return name.Replace("\"c, "_"c)
    End Function

    Private Shared Function LayoutFolderOf(ByVal userContext As UserContextData) As String
        Try
            Return PathInfo.GetCrfFilePath(False, userContext.SubSystemID, userContext.SubSystemVersion, False)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>True when the edit class writes cells through ExcelCreator (a method of it holds an XlsCreator).</summary>
    Private Shared Function WritesThroughExcelCreator(ByVal editType As Type) As Boolean
        Const all As BindingFlags = BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        For Each m As MethodInfo In editType.GetMethods(all)
            Dim body As MethodBody = m.GetMethodBody()
            If body Is Nothing Then Continue For
            For Each l As LocalVariableInfo In body.LocalVariables
                If l.LocalType Is GetType(ExcelCreator.XlsCreator) Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>The edit class of the name: among the loaded assemblies, else in the report assemblies of the edit folder.</summary>
    Public Shared Function FindEditType(ByVal className As String) As Type
        Dim t As Type = FindLoaded(className)
        If t IsNot Nothing Then Return t
        Dim folders As New List(Of String) From {AppDomain.CurrentDomain.BaseDirectory}
        Try
            folders.Insert(0, PathInfo.GetEditAssemblyPath(False))
        Catch ex As Exception
        End Try
        For Each folder As String In folders
            If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Continue For
            For Each dll As String In Directory.GetFiles(folder, "*Report*.dll")
                Try
                    Assembly.LoadFrom(dll)
                Catch ex As Exception
                End Try
            Next
            t = FindLoaded(className)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    Private Shared Function FindLoaded(ByVal className As String) As Type
        For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types.Where(Function(x) x IsNot Nothing).ToArray()
            Catch ex As Exception
                Continue For
            End Try
            For Each t As Type In types
                If Not t.IsAbstract AndAlso GetType(EditBase).IsAssignableFrom(t) AndAlso
                   (t.Name = className OrElse t.FullName = className) Then Return t
            Next
        Next
        Return Nothing
    End Function
End Class
