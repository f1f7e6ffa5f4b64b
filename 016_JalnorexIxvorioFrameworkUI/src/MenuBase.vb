''' <summary>
''' Base of a subsystem's menu screen: the header with the client's name and years, the
''' function bar and the status bar. Its F-key events come from the function bar.
''' </summary>
<ClassVersion("1.0.0")>
Public Class MenuBase
    Inherits FormBase

    ''' <summary>
    ''' F1 to F12 and Shift+F1 to Shift+F12, 24 events in all; each is raised again from the
    ''' function bar's event of the same name, so a subsystem's menu handles these and not the
    ''' bar's.
    ''' </summary>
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
    Public Event SF1KeyDown()
    Public Event SF2KeyDown()
    Public Event SF3KeyDown()
    Public Event SF4KeyDown()
    Public Event SF5KeyDown()
    Public Event SF6KeyDown()
    Public Event SF7KeyDown()
    Public Event SF8KeyDown()
    Public Event SF9KeyDown()
    Public Event SF10KeyDown()
    Public Event SF11KeyDown()
    Public Event SF12KeyDown()

    ''' <summary>
    ''' WithEvents binds the Handles clauses below to the object in the field; putting another bar
    ''' into it moves the handlers to that bar.
    ''' </summary>
    Protected WithEvents uclBaseHeader As JalnorexHeaderControl
    Protected WithEvents uclBaseFunction As JalnorexFunctionControl
    Protected WithEvents staMenu As JalnorexStatusBar

    Public Sub New()
        ' Made before the layout block so the Dock settings below apply to them.
        uclBaseHeader = New JalnorexHeaderControl()
        uclBaseFunction = New JalnorexFunctionControl()
        staMenu = New JalnorexStatusBar()
        ' Layout waits until the size and all docked children are set; ResumeLayout(False) runs no
        ' layout pass at once.
        Me.SuspendLayout()
        Me.ClientSize = New Size(1016, 696)
        uclBaseHeader.Name = "uclBaseHeader"
        uclBaseHeader.Dock = DockStyle.Top
        uclBaseHeader.TabStop = False
        uclBaseFunction.Name = "uclBaseFunction"
        uclBaseFunction.Dock = DockStyle.Bottom
        ' Only F12 gets a caption here; the other keys' captions are left to the subsystem's menu.
        uclBaseFunction.F12KeyText = "終了"
        staMenu.Name = "staMenu"
        staMenu.Dock = DockStyle.Bottom
        ' WinForms docks the last-added child first: the header takes the top, staMenu the very
        ' bottom, and the function bar sits just above the status bar.
        Me.Controls.Add(uclBaseFunction)
        Me.Controls.Add(staMenu)
        Me.Controls.Add(uclBaseHeader)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>True when the menu was opened from the system's menu (the host); a menu opened otherwise closes.</summary>
    Public Property MenuIn As Boolean

    ''' <summary>The function bar.</summary>
    Public ReadOnly Property UclBaseFunctionControl As JalnorexFunctionControl
        Get
            ' Lets a subsystem's menu set captions and keys on the bar it gets from here.
            Return uclBaseFunction
        End Get
    End Property

    ''' <summary>Clears the text of the status bar.</summary>
    Public Sub ClearText()
        ' Only the text panel is cleared; the load panel keeps its value.
        staMenu.Text = String.Empty
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Skipped in the designer; the header is filled before MyBase.OnLoad raises Load, so the
        ' screen's Load handlers see it filled and can change it.
        If Not DesignMode AndAlso UserContext IsNot Nothing Then
            uclBaseHeader.SetUserContext(UserContext)
        End If
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Each handler only forwards: the bar's event raises the menu's event of the same name, with
    ''' no arguments.
    ''' </summary>
    Private Sub uclBaseFunction_F1KeyDown() Handles uclBaseFunction.F1KeyDown
        RaiseEvent F1KeyDown()
    End Sub
    Private Sub uclBaseFunction_F2KeyDown() Handles uclBaseFunction.F2KeyDown
        RaiseEvent F2KeyDown()
    End Sub
    Private Sub uclBaseFunction_F3KeyDown() Handles uclBaseFunction.F3KeyDown
        RaiseEvent F3KeyDown()
    End Sub
    Private Sub uclBaseFunction_F4KeyDown() Handles uclBaseFunction.F4KeyDown
        RaiseEvent F4KeyDown()
    End Sub
    Private Sub uclBaseFunction_F5KeyDown() Handles uclBaseFunction.F5KeyDown
        RaiseEvent F5KeyDown()
    End Sub
    Private Sub uclBaseFunction_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        RaiseEvent F6KeyDown()
    End Sub
    Private Sub uclBaseFunction_F7KeyDown() Handles uclBaseFunction.F7KeyDown
        RaiseEvent F7KeyDown()
    End Sub
    Private Sub uclBaseFunction_F8KeyDown() Handles uclBaseFunction.F8KeyDown
        RaiseEvent F8KeyDown()
    End Sub
    Private Sub uclBaseFunction_F9KeyDown() Handles uclBaseFunction.F9KeyDown
        RaiseEvent F9KeyDown()
    End Sub
    Private Sub uclBaseFunction_F10KeyDown() Handles uclBaseFunction.F10KeyDown
        RaiseEvent F10KeyDown()
    End Sub
    Private Sub uclBaseFunction_F11KeyDown() Handles uclBaseFunction.F11KeyDown
        RaiseEvent F11KeyDown()
    End Sub
    ''' <summary>
    ''' F12 is forwarded like the rest; what the key does is left to the handler of F12KeyDown.
    ''' </summary>
    Private Sub uclBaseFunction_F12KeyDown() Handles uclBaseFunction.F12KeyDown
        RaiseEvent F12KeyDown()
    End Sub
    ''' <summary>
    ''' The Shift keys are forwarded in the same way, SF1 to SF12.
    ''' </summary>
    Private Sub uclBaseFunction_SF1KeyDown() Handles uclBaseFunction.SF1KeyDown
        RaiseEvent SF1KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF2KeyDown() Handles uclBaseFunction.SF2KeyDown
        RaiseEvent SF2KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF3KeyDown() Handles uclBaseFunction.SF3KeyDown
        RaiseEvent SF3KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF4KeyDown() Handles uclBaseFunction.SF4KeyDown
        RaiseEvent SF4KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF5KeyDown() Handles uclBaseFunction.SF5KeyDown
        RaiseEvent SF5KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF6KeyDown() Handles uclBaseFunction.SF6KeyDown
        RaiseEvent SF6KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF7KeyDown() Handles uclBaseFunction.SF7KeyDown
        RaiseEvent SF7KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF8KeyDown() Handles uclBaseFunction.SF8KeyDown
        RaiseEvent SF8KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF9KeyDown() Handles uclBaseFunction.SF9KeyDown
        RaiseEvent SF9KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF10KeyDown() Handles uclBaseFunction.SF10KeyDown
        RaiseEvent SF10KeyDown()
    End Sub
    Private Sub uclBaseFunction_SF11KeyDown() Handles uclBaseFunction.SF11KeyDown
        RaiseEvent SF11KeyDown()
    End Sub
    ''' <summary>
    ''' The last forwarder; a new key needs its own event, handler and Handles clause like these.
    ''' </summary>
    Private Sub uclBaseFunction_SF12KeyDown() Handles uclBaseFunction.SF12KeyDown
        RaiseEvent SF12KeyDown()
    End Sub

End Class
