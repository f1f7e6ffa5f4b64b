Imports System.Configuration
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' Start of the payroll program: opens the menu (frmNkyMenu) of one office, user and client,
''' or a screen of the subsystem that the system around it opens by name.
''' </summary>
''' <remarks>
''' Nky.exe [--form FormName] [JimushoID UserID KomonsakiID]; without the three they come from the
''' appSettings of Nky.exe.config. Nky.exe --setup writes the machine's settings (registry
''' SystemInfo) and ends.
''' </remarks>
Public Module NkyStart

    ''' <summary>The subsystem of this program.</summary>
    Public Const SubSystemID As String = "Nky"

    ''' <summary>The assembly of the subsystem's screens (part 010).</summary>
    Private Const ScreenAssembly As String = "JalnorexIxvorioNkyUI"

    <STAThread()>
    Public Sub Main(ByVal args() As String)
        If args.Length > 0 AndAlso args(0) = "--setup" Then
            NkySetup.Run()
            Return
        End If

        ' The program works in its own folder (the system files it reads by relative names).
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Application.EnableVisualStyles()
        ' --form FormName: the screen of that name instead of the menu
        Dim formName As String = Nothing
        If args.Length > 1 AndAlso args(0) = "--form" Then
            formName = args(1)
            args = args.Skip(2).ToArray()
        End If
        Dim form As FormBase = Nothing
        Try
            Dim ctx As UserContextData = CreateUserContext(Arg(args, 0, "JimushoID"), Arg(args, 1, "UserID"), Arg(args, 2, "KomonsakiID"))
            form = OpenForm(ctx, If(formName, "frmNkyMenu"))
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Nky", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Environment.ExitCode = 1
            Return
        End Try
        ' The screen closes itself on Load when it cannot start (lock held, no data).
        If form.IsDisposed OrElse Not form.Visible Then
            Return
        End If
        Application.Run(New StartContext(form))
    End Sub

    ''' <summary>
    ''' Runs while a first screen is open: a screen that takes the place of the first one
    ''' (FormController.OpenReplace) goes on as the first.
    ''' </summary>
    Private Class StartContext
        Inherits ApplicationContext

        Public Sub New(ByVal form As Form)
            MyBase.New(form)
        End Sub

        Protected Overrides Sub OnMainFormClosed(ByVal sender As Object, ByVal e As EventArgs)
            Dim root As FormController.FormNode = FormController.Instance.RootNode
            If root IsNot Nothing AndAlso root.Form IsNot sender AndAlso Not root.Form.IsDisposed Then
                MainForm = root.Form
            Else
                MyBase.OnMainFormClosed(sender, e)
            End If
        End Sub
    End Class

    Private Function Arg(ByVal args() As String, ByVal index As Integer, ByVal settingName As String) As String
        If args.Length > index Then
            Return args(index)
        End If
        Return ConfigurationManager.AppSettings(settingName)
    End Function

    ''' <summary>Opens frmNkyMenu for <paramref name="ctx"/> (see <see cref="OpenForm"/>).</summary>
    Public Function OpenMenu(ByVal ctx As UserContextData) As MenuBase
        Return DirectCast(OpenForm(ctx, "frmNkyMenu"), MenuBase)
    End Function

    ''' <summary>
    ''' Opens the screen <paramref name="formName"/> through the FormController for
    ''' <paramref name="ctx"/>: the client's payroll data is created first where the client has
    ''' none, and a menu is told that it is opened from the system (MenuIn), so that its
    ''' start-up tasks run.
    ''' </summary>
    Public Function OpenForm(ByVal ctx As UserContextData, ByVal formName As String) As FormBase
        ' CreateKomonsaki leaves a client that has its payroll data as it is; it sets the
        ' version of the context it is given to 0, so it gets a copy.
        Dim createCtx As UserContextData = FormController.Instance.Copy2NewUserContext(ctx)
        If Not New NkyCreateKomonsakiLogicGW().CreateKomonsaki(createCtx) Then
            Throw New InvalidOperationException("The payroll data of client " & ctx.Komonsaki.KomonsakiID & " could not be created.")
        End If

        ' The screens of the subsystem (the menu and what it opens by name) are in its screen
        ' assembly, which the FormController finds once it is loaded.
        Reflection.Assembly.Load(ScreenAssembly)
        Dim form As FormBase = FormController.Instance.CreateForm(formName)
        form.UserContext = ctx
        If TypeOf form Is MenuBase Then
            DirectCast(form, MenuBase).MenuIn = True
        End If
        FormController.Instance.Open(form)
        Return form
    End Function

    ''' <summary>
    ''' The user context of <paramref name="userID"/> of office <paramref name="jimushoID"/>
    ''' working on client <paramref name="komonsakiID"/>, from the rows of the office
    ''' (M_CmmJimushoInfo), the user with the group of the user's row (M_FwkUserInfo) and the
    ''' client's latest year that uses this subsystem (M_CmmKomonsakiInfo, M_CmmKomonsakiShoriKbn).
    ''' </summary>
    Public Function CreateUserContext(ByVal jimushoID As String, ByVal userID As String, ByVal komonsakiID As String) As UserContextData
        If Rows("SELECT JimushoID FROM M_CmmJimushoInfo WHERE JimushoID = @JimushoID", "@JimushoID", jimushoID).Count = 0 Then
            Throw New ArgumentException("There is no office " & jimushoID & ".")
        End If
        Dim users As DataRowCollection = Rows("SELECT UserID, GroupKbn FROM M_FwkUserInfo WHERE JimushoID = @JimushoID AND UserID = @UserID", "@JimushoID", jimushoID, "@UserID", userID)
        If users.Count = 0 Then
            Throw New ArgumentException("Office " & jimushoID & " has no user " & userID & ".")
        End If
        Dim clients As DataRowCollection = Rows( _
            "SELECT K.NaibuID, K.KomonsakiID, K.KomonsakiName, K.FromJigyoNendo, K.ToJigyoNendo, K.ShimebiMonth, K.ShimebiDay, " & _
            "S.FromJigyoNendo AS SystemFromJigyoNendo, S.ToJigyoNendo AS SystemToJigyoNendo " & _
            "FROM M_CmmKomonsakiInfo K " & _
            "INNER JOIN M_CmmKomonsakiShoriKbn S ON S.JimushoID = K.JimushoID AND S.NaibuID = K.NaibuID AND S.SubSystemID = @SubSystemID AND S.SubSystemUseFlg = 1 " & _
            "WHERE K.JimushoID = @JimushoID AND K.KomonsakiID = @KomonsakiID ORDER BY K.NaibuID DESC", _
            "@JimushoID", jimushoID, "@KomonsakiID", komonsakiID, "@SubSystemID", SubSystemID)
        If clients.Count = 0 Then
            Throw New ArgumentException("Office " & jimushoID & " has no client " & komonsakiID & " that uses " & SubSystemID & ".")
        End If

        Dim row As DataRow = clients(0)
        Dim ctx As New UserContextData
        ctx.JimushoID = jimushoID
        ctx.User.UserID = userID
        ctx.User.GroupKbn = NStr(users(0)("GroupKbn"))
        ctx.SubSystemID = SubSystemID
        With ctx.Komonsaki
            .NaibuID = NInt(row("NaibuID"))
            .KomonsakiID = NStr(row("KomonsakiID"))
            .Name = NStr(row("KomonsakiName"))
            .FromBasicJigyoNendo = CDate(row("FromJigyoNendo"))
            .ToBasicJigyoNendo = CDate(row("ToJigyoNendo"))
            .FromJigyoNendo = CDate(row("SystemFromJigyoNendo"))
            .ToJigyoNendo = CDate(row("SystemToJigyoNendo"))
            .ShimebiMonth = NInt(row("ShimebiMonth"))
            .ShimebiDay = NInt(row("ShimebiDay"))
            .Kubun = Kubun.SAKI
        End With
        ' The data version of a year's payroll data is its year.
        ctx.SubSystemVersion = ctx.Komonsaki.FromJigyoNendo.Year
        Return ctx
    End Function

    ''' <summary>The rows of <paramref name="sql"/>, with the parameters given as name, value pairs.</summary>
    Private Function Rows(ByVal sql As String, ByVal ParamArray nameValues() As Object) As DataRowCollection
        Dim params As New DacBase.ParameterCollection
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            params.Add(CStr(nameValues(i)), nameValues(i + 1))
        Next
        Return DacBase.ExecSelect(sql, params, Function() New DataSet()).Tables(0).Rows
    End Function

End Module
