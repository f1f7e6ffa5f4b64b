''' <summary>What AccessController.HasPermission is asked about: a user and a subsystem.</summary>
<ClassVersion("1.0.0")>
Public Class AccessControllerInfoData
    Public Property UserID As String
    Public Property SubSystemID As String
End Class

''' <summary>
''' Licences and permissions of the program, read from the database (FwkAccessControllerLogicGW):
''' they are granted only by the licence and permission rows there.
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class AccessController

    Private Shared ReadOnly s_instance As New AccessController()
    Private m_lastUserContext As UserContextData

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance As AccessController
        Get
            Return s_instance
        End Get
    End Property

    Private Function Gateway(ByVal userContext As UserContextData) As ServiceGateway.FwkAccessControllerLogicGW
        If userContext IsNot Nothing Then
            m_lastUserContext = userContext
        End If
        Return New ServiceGateway.FwkAccessControllerLogicGW()
    End Function

    ''' <summary>Whether the salary settings may be used (the licence NkyuyoSet).</summary>
    Public Function CheckNkyuyoSet(ByVal userContext As UserContextData) As FwkConst.NkyuyoSetKbn
        Return Gateway(userContext).CheckNkyuyoSet(userContext)
    End Function

    ''' <summary>Whether the user may use the subsystem (its licence and the user's permission).</summary>
    Public Function HasPermission(ByVal userContext As UserContextData, ByVal info As AccessControllerInfoData) As PermissionResultData
        Return Gateway(userContext).HasPermission(userContext, info.UserID, info.SubSystemID)
    End Function

    ''' <summary>Whether the client may use the subsystem <paramref name="subSystemID"/>.</summary>
    Public Function UseSubSystem(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal subSystemID As String) As Boolean
        Return Gateway(userContext).UseSubSystem(userContext, naibuID, subSystemID)
    End Function

    ''' <summary>"1" when the free cloud licence of the subsystem is in force, otherwise "0".</summary>
    Public Function CloudFreeLicence(ByVal subSystemID As String) As String
        Return Gateway(Nothing).CloudFreeLicence(m_lastUserContext, subSystemID)
    End Function

    ''' <summary>Whether an option of a subsystem is licensed.</summary>
    Public Function HasOptionLicence(ByVal userContext As UserContextData, ByVal subSystemID As String, ByVal optionID As String) As Boolean
        Return Gateway(userContext).HasOptionLicence(userContext, subSystemID, optionID).LicenceState = FwkConst.OptionLicenceKbn.Active
    End Function

    ''' <summary>Whether the user may use the My Number functions.</summary>
    Public Function HasMyNumberLicenceFuncPermission(ByVal userContext As UserContextData, ByVal userID As String) As FwkConst.LicenceFuncPermissionKbn
        Return Gateway(userContext).HasMyNumberLicenceFuncPermission(userContext, userID)
    End Function

    ''' <summary>True on the cloud installation (the setting SystemInfo\CloudKbn = 1).</summary>
    Public Function isCloud() As Boolean
        Return "1".Equals(RegUtil.GetSettingString("CloudKbn", "SystemInfo"))
    End Function

    ''' <summary>True in a remote desktop session.</summary>
    Public Function isRemote() As Boolean
        Return SystemInformation.TerminalServerSession
    End Function

End Class

''' <summary>
''' Locks of the screens (FwkExclusionLogicGW): a screen registers the lock of what it edits,
''' and nobody else can register it until the screen releases it.
''' </summary>
<ClassVersion("1.0.0")>
Public Class ExclusionController

    ''' <summary>Registers a lock; CheckResult is False when another holder holds it.</summary>
    Public Function ExclusionRegister(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                      ByVal level As ExclusionResultData.ExclusionLevel, ByVal isCheckOnly As Boolean) As ExclusionResultData
        Return New ServiceGateway.FwkExclusionLogicGW().ExclusionRegister(userContext, parameters, CInt(level), isCheckOnly)
    End Function

    ''' <summary>CheckResult is True when nobody holds the lock.</summary>
    Public Function ExclusionCheck(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                   ByVal level As ExclusionResultData.ExclusionLevel, ByVal isOtherOnly As Boolean) As ExclusionResultData
        Return New ServiceGateway.FwkExclusionLogicGW().ExclusionCheck(userContext, parameters, CInt(level), isOtherOnly)
    End Function

    ''' <summary>Releases the lock of the holder; True when one was released.</summary>
    Public Function ExclusionRelease(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                     ByVal isAllFunctions As Boolean) As Boolean
        Return New ServiceGateway.FwkExclusionLogicGW().ExclusionRelease(userContext, parameters, isAllFunctions)
    End Function

End Class

''' <summary>
''' The help of the screens: the help file (.chm) of the subsystem opened at the screen's topic
''' (HelpID, else the screen's name), and the item help mode.
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class HelpController

    Private Shared ReadOnly s_instance As New HelpController()

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance As HelpController
        Get
            Return s_instance
        End Get
    End Property

    ''' <summary>True while the item help mode is on (a click shows the help of the item).</summary>
    Public Property IsItemHelp As Boolean

    ''' <summary>Opens the help file <paramref name="helpFile"/> at <paramref name="topic"/>.</summary>
    Public Sub ShowHelp(ByVal parent As Control, ByVal helpFile As String, ByVal topic As String)
        If String.IsNullOrEmpty(helpFile) OrElse Not IO.File.Exists(helpFile) Then
            UIUtil.ShowInfomationMessage("ヘルプファイルが見つかりません。" & Environment.NewLine & helpFile)
            Exit Sub
        End If
        Help.ShowHelp(parent, helpFile, HelpNavigator.Topic, topic)
    End Sub

    ''' <summary>Opens the help of a screen (its HelpID, else its name).</summary>
    Public Sub ShowFormHelp(ByVal form As FormBase)
        Dim topic As String = If(String.IsNullOrEmpty(form.HelpID), form.Name, form.HelpID) & ".htm"
        ShowHelp(form, HelpFile(form), topic)
    End Sub

    ''' <summary>Opens the help of a screen at the topic <paramref name="helpKey"/>.</summary>
    Public Sub ShowTopic(ByVal form As FormBase, ByVal helpKey As String)
        ShowHelp(form, HelpFile(form), helpKey & ".htm")
    End Sub

    ''' <summary>Switches the item help mode of a screen.</summary>
    Public Sub ShowItemHelp(ByVal target As Control)
        Dim form As FormBase = TryCast(If(TryCast(target, FormBase), target.FindForm()), FormBase)
        If IsItemHelp AndAlso Not TypeOf target Is Form AndAlso form IsNot Nothing Then
            ' In the item help mode a click on an item shows the screen's help at the item.
            ShowHelp(form, HelpFile(form), If(String.IsNullOrEmpty(form.HelpID), form.Name, form.HelpID) & "_" & target.Name & ".htm")
            IsItemHelp = False
        Else
            IsItemHelp = Not IsItemHelp
        End If
        If form IsNot Nothing Then
            form.Cursor = If(IsItemHelp, Cursors.Help, Cursors.Default)
        End If
    End Sub

    Private Shared Function HelpFile(ByVal form As FormBase) As String
        Dim subSystem As String = If(form.UserContext IsNot Nothing AndAlso Not String.IsNullOrEmpty(form.UserContext.SubSystemID), form.UserContext.SubSystemID, "Nky")
        Return PathInfo.GetHelpChmPath(False) & subSystem & ".chm"
    End Function

    ''' <summary>
    ''' Shows, on a menu page, the mark of the functions that were improved in this version
    ''' (the menu buttons whose FunctionID is in the improvement list of the help folder).
    ''' </summary>
    Public Sub SetKinokyokaButton(ByVal menu As FormBase, ByVal page As Control, ByVal userContext As UserContextData)
        Dim listFile As String = IO.Path.Combine(PathInfo.GetHelpChmPath(False), "Kinokyoka.txt")
        If Not IO.File.Exists(listFile) Then
            Exit Sub
        End If
        Dim ids As New HashSet(Of String)(IO.File.ReadAllLines(listFile).Select(Function(l) l.Trim()), StringComparer.OrdinalIgnoreCase)
        For Each c As Control In AllControls(page)
            Dim button As JalnorexMenuButton = TryCast(c, JalnorexMenuButton)
            If button IsNot Nothing AndAlso Not String.IsNullOrEmpty(button.FunctionID) AndAlso ids.Contains(button.FunctionID) Then
                button.Appearance = If(button.Appearance, New Infragistics.Win.Appearance())
                button.Appearance.ForeColor = Color.Red
            End If
        Next
    End Sub

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child As Control In AllControls(c)
                Yield child
            Next
        Next
    End Function

End Class
