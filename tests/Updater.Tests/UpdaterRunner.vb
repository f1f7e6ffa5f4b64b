Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs the updater's Main in an application domain of its own whose base folder is the package
''' folder (the updater reads Update.ini, ePAP\ and SQL\ beside itself) and whose settings are the
''' updater's .exe.config. Every message box is answered with OK.
''' </summary>
Public Class UpdaterRunner
    Inherits MarshalByRefObject

    Private Const ConfigName As String = "JalnorexIxvorioInstallerUpdateSe.exe.config"
    Private m_Running As Boolean

    ''' <summary>
    ''' Runs the updater in a new domain on the package folder and returns its exit code. The settings
    ''' are the package's JalnorexIxvorioInstallerUpdateSe.exe.config when it has one.
    ''' </summary>
    Public Shared Function RunIn(ByVal packageFolder As String, ByVal ParamArray args As String()) As Integer
        Dim setup As New AppDomainSetup With {
            .ApplicationBase = packageFolder.TrimEnd("/"c) & "/",
            .ConfigurationFile = Path.Combine(If(File.Exists(Path.Combine(packageFolder, ConfigName)), packageFolder, BinFolder), ConfigName)}
        Dim domain As AppDomain = AppDomain.CreateDomain("updater", Nothing, setup)
        Dim runner As UpdaterRunner = CType(domain.CreateInstanceFromAndUnwrap(GetType(UpdaterRunner).Assembly.Location, GetType(UpdaterRunner).FullName), UpdaterRunner)
        Return runner.Run(BinFolder, args)
    End Function

    Public Function Run(ByVal testBinFolder As String, ByVal args As String()) As Integer
        BinFolder = testBinFolder
        ' The updater and its libraries sit beside this assembly, not in the package folder.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf ResolveFromBin
        m_Running = True
        Dim closer As New Thread(AddressOf AnswerMessageBoxes) With {.IsBackground = True}
        closer.Start()
        Try
            RunMain(args)
            Return Environment.ExitCode
        Finally
            m_Running = False
            Environment.ExitCode = 0
        End Try
    End Function

    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Sub RunMain(ByVal args As String())
        Global.Jalnorex.Ixvorio.Installer.UpdateSetup.Main.Main(args)
    End Sub

    ''' <summary>The build output folder of the tests (the test runner loads a shadow copy of this assembly).</summary>
    Private Shared BinFolder As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Function ResolveFromBin(ByVal sender As Object, ByVal e As ResolveEventArgs) As Reflection.Assembly
        Dim name As String = New Reflection.AssemblyName(e.Name).Name
        For Each extension As String In {".dll", ".exe"}
            Dim candidate As String = Path.Combine(BinFolder, name & extension)
            If File.Exists(candidate) Then
                Return Reflection.Assembly.LoadFrom(candidate)
            End If
        Next
        Return Nothing
    End Function

    Private Sub AnswerMessageBoxes()
        Do While m_Running
            Thread.Sleep(100)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    Dim box As Form = f
                    box.BeginInvoke(New MethodInvoker(Sub() box.DialogResult = DialogResult.OK))
                Next
            Catch ex As Exception
                ' A form closed or the list changed while it was read; look again.
            End Try
        Loop
    End Sub

End Class
