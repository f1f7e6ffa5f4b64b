Imports Infragistics.Win
Imports Infragistics.Win.Misc

' The company's controls on the vendor controls (Infragistics stand-in) and on Windows Forms.

''' <summary>A label; JustifyFull spreads a short text over the width of the label.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexLabel
    Inherits UltraLabel

    ''' <summary>
    ''' Backing field for JustifyFull. While it is True, OnPaint draws the text one character at a
    ''' time instead of leaving it to the base label.
    ''' </summary>
    Private m_justifyFull As Boolean

    Public Property JustifyFull As Boolean
        Get
            Return m_justifyFull
        End Get
        Set(ByVal value As Boolean)
            m_justifyFull = value
            ' spread over its width, the label keeps the width it is given: the screens were laid out on
            ' Windows' narrower fonts, and grown to its text here デジタルマネー支払分の分割出力's label
            ' lay over its own する option
            If value Then
                Me.AutoSize = False
            End If
            ' Turning the flag on also turns AutoSize off, but turning it off does not turn
            ' AutoSize back on. The repaint makes either choice take effect at once.
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The base label paints in four cases: the flag is off, the text is empty, the text is a
        ' single character, or the text holds a line feed. A single character would make the
        ' divisor Text.Length - 1 zero. Text with a line feed is left to the base layout because
        ' the spreading loop works on one line only.
        If Not m_justifyFull OrElse String.IsNullOrEmpty(Me.Text) OrElse Me.Text.Length < 2 OrElse Me.Text.Contains(vbLf) Then
            MyBase.OnPaint(e)
            Exit Sub
        End If
        ' Each character gets an equal share of the width (均等割り付け), closer together where the
        ' text is wider than the label.
        Using back As New SolidBrush(Me.BackColor)
            ' The base painting is skipped here, so the background has to be filled by hand before
            ' the characters are drawn.
            e.Graphics.FillRectangle(back, Me.ClientRectangle)
        End Using
        ' Each character is measured on its own. Its width then decides where the next character
        ' starts.
        Dim sizes As SizeF() = Me.Text.Select(Function(c) e.Graphics.MeasureString(c.ToString(), Me.Font)).ToArray()
        Dim total As Single = sizes.Sum(Function(s) s.Width)
        ' The space left over is shared among the gaps between characters. For example, a label
        ' 100 wide holding three characters of width 20 has a total of 60, so the gap is (100 -
        ' 60) / 2 = 20. The characters are then drawn at x = 0, 40 and 80, and the last one ends
        ' at 100. When the text is wider than the label, the gap is negative and the characters
        ' crowd together.
        Dim gap As Single = (Me.ClientSize.Width - total) / (Me.Text.Length - 1)
        Dim x As Single = 0
        Using fore As New SolidBrush(If(Me.Enabled, Me.ForeColor, SystemColors.GrayText))
            For i As Integer = 0 To Me.Text.Length - 1
                ' Each character is centred vertically by its own measured height. Its left edge
                ' comes from the running x.
                e.Graphics.DrawString(Me.Text(i).ToString(), Me.Font, fore, x, (Me.ClientSize.Height - sizes(i).Height) / 2)
                x += sizes(i).Width + gap
            Next
        End Using
    End Sub

End Class

''' <summary>A label drawn over its parent's background.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexTransparentLabel
    Inherits Label

    ''' <summary>
    ''' SupportsTransparentBackColor is set before BackColor becomes Transparent. Windows Forms
    ''' refuses a transparent back colour on a control without that style.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

End Class

''' <summary>
''' A button. ExecuteEnterClick: Enter clicks the button; MoveShiftEnter: Shift+Enter moves the
''' focus back.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexButton
    Inherits UltraButton

    ''' <summary>
    ''' Enter clicks the button by default. When set to False, Enter moves the focus to the next
    ''' control instead.
    ''' </summary>
    Public Property ExecuteEnterClick As Boolean = True
    Public Property MoveShiftEnter As Boolean
    ''' <summary>
    ''' HelpController.SetKinokyokaButton reads this on menu buttons. It matches it, ignoring case,
    ''' against the lines of the improvement list and paints matching buttons red.
    ''' </summary>
    Public Property FunctionID As String

    ''' <summary>
    ''' Returning True stops the key here, so Enter never reaches the form's other handling of that
    ''' key. A key that is not handled goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            If ExecuteEnterClick Then
                Me.PerformClick()
            Else
                ' The arguments mean: forward, tab stops only, nested controls included, wrap past
                ' the last control.
                Me.Parent.SelectNextControl(Me, True, True, True, True)
            End If
            Return True
        End If
        ' The test compares keyData with the exact combination. Ctrl+Shift+Enter does not match
        ' and falls through to the base class.
        If keyData = (Keys.Enter Or Keys.Shift) AndAlso MoveShiftEnter Then
            Me.Parent.SelectNextControl(Me, False, True, True, True)
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

End Class

''' <summary>A button of a menu page: its menu number and the screen it opens (its Tag names the screen class).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexMenuButton
    Inherits JalnorexButton

    ''' <summary>
    ''' MenuNumber starts as an empty string, while FormID starts as Nothing.
    ''' </summary>
    Public Property MenuNumber As String = String.Empty
    Public Property FormID As String

End Class

''' <summary>A group box with a header.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexGroupBox
    Inherits UltraGroupBox
    Implements ISupportInitialize

    ''' <summary>
    ''' BeginInit and EndInit suspend layout while the designer code sets properties.
    ''' ResumeLayout(False) resumes without forcing a layout pass at that moment.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        SuspendLayout()
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        ResumeLayout(False)
    End Sub

End Class

''' <summary>A check box.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexCheckEditor
    Inherits Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Implements ISupportInitialize

    ''' <summary>
    ''' The interface is implemented so designer code may call BeginInit and EndInit. For this
    ''' control both calls do nothing.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

End Class

''' <summary>A radio button.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexRadioButton
    Inherits RadioButton

End Class

''' <summary>A panel.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexPanel
    Inherits Panel
    Implements ISupportInitialize

    ''' <summary>
    ''' This works the same way as JalnorexGroupBox: layout is suspended between BeginInit and
    ''' EndInit.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        SuspendLayout()
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        ResumeLayout(False)
    End Sub

End Class

''' <summary>A picture.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexPictureBox
    Inherits UltraPictureBox

End Class

''' <summary>A link.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexLinkLabel
    Inherits LinkLabel

End Class

''' <summary>A tab control.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexTabControl
    Inherits Infragistics.Win.UltraWinTabControl.UltraTabControl

End Class

''' <summary>A ruled line: vertical or horizontal, in a colour, width and dash style.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexLine
    Inherits Control

    ''' <summary>
    ''' The kind of line: a horizontal or vertical line (the screens name them in many ways), a
    ''' dashed or double horizontal line, or a frame around the control.
    ''' </summary>
    Public Enum LineTypes
        ''' <summary>
        ''' Many names share one value, and OnPaint chooses only by value. Every name equal to 0,
        ''' including Bottom and Solid, draws the same centred horizontal line.
        ''' </summary>
        Horizontal = 0
        Horizon = 0
        Horizonal = 0
        Hirizontal = 0
        Horizen = 0
        HorizonLine = 0
        HorizontalLine = 0
        H_Line = 0
        LineH = 0
        LINE_TYPE_HORIZONTAL = 0
        Level = 0
        Bottom = 0
        Line = 0
        Solid = 0
        StraightLine = 0
        SLine = 0
        ThinLines = 0
        ShortLines = 0
        ''' <summary>
        ''' Every name equal to 1, including Right, draws a vertical line through the horizontal
        ''' centre.
        ''' </summary>
        Vertical = 1
        Portrait = 1
        VerticalLine = 1
        VertLine = 1
        Virtical = 1
        VirticalLine = 1
        Perpendicular = 1
        V_Line = 1
        LineV = 1
        LINE_TYPE_VERTICAL = 1
        Right = 1
        ''' <summary>
        ''' Value 2 draws the horizontal line and forces a dashed pen, whatever LineStyle holds.
        ''' </summary>
        Dash = 2
        Dashed = 2
        Dotted = 2
        ''' <summary>
        ''' Value 3 draws two horizontal lines, one pixel above and one pixel below the centre.
        ''' </summary>
        DLine = 3
        solid_doubleline = 3
        ''' <summary>
        ''' Every name equal to 4 draws a frame around the whole client area, not a single line.
        ''' </summary>
        Corner = 4
        AllLine = 4
        TypeA = 4
        TypeC = 4
        Paper = 4
        Drawing = 4
        BackColorAndLeftRightLine = 4
    End Enum

    ''' <summary>
    ''' Defaults: a solid black horizontal line, one pixel wide.
    ''' </summary>
    Private m_lineType As LineTypes = LineTypes.Horizontal
    Private m_lineStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
    Private m_lineWidth As Integer = 1
    Private m_lineColor As Color = Color.Black

    Public Sub New()
        ' ResizeRedraw repaints the control on every resize, so the line stays centred. Double
        ' buffering keeps the repaint from flickering.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.BackColor = Color.Transparent
        ' The line takes no focus, so Tab passes over it.
        Me.TabStop = False
    End Sub

    Public Property LineType As LineTypes
        Get
            Return m_lineType
        End Get
        Set(ByVal value As LineTypes)
            m_lineType = value
            Invalidate()
        End Set
    End Property

    Public Property LineStyle As Drawing2D.DashStyle
        Get
            Return m_lineStyle
        End Get
        Set(ByVal value As Drawing2D.DashStyle)
            m_lineStyle = value
            Invalidate()
        End Set
    End Property

    Public Property LineWidth As Integer
        Get
            Return m_lineWidth
        End Get
        Set(ByVal value As Integer)
            ' The width is kept at 1 or more. For example, 0 or -3 is stored as 1.
            m_lineWidth = System.Math.Max(1, value)
            Invalidate()
        End Set
    End Property

    Public Property LineColor As Color
        Get
            Return m_lineColor
        End Get
        Set(ByVal value As Color)
            m_lineColor = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using pen As New Pen(m_lineColor, m_lineWidth)
            pen.DashStyle = If(m_lineType = LineTypes.Dash, Drawing2D.DashStyle.Dash, m_lineStyle)
            Dim w As Integer = Me.ClientSize.Width
            Dim h As Integer = Me.ClientSize.Height
            Select Case m_lineType
                Case LineTypes.Vertical
                    ' The centre uses integer division. For example, a width of 5 puts the line at
                    ' x = 2.
                    e.Graphics.DrawLine(pen, w \ 2, 0, w \ 2, h)
                Case LineTypes.DLine
                    ' For a height of 10, the two lines fall at y = 4 and y = 6.
                    e.Graphics.DrawLine(pen, 0, h \ 2 - 1, w, h \ 2 - 1)
                    e.Graphics.DrawLine(pen, 0, h \ 2 + 1, w, h \ 2 + 1)
                Case LineTypes.Corner
                    ' DrawRectangle covers one pixel more than the width and height it is given.
                    ' Passing w - 1 and h - 1 keeps the right and bottom edges inside the control.
                    e.Graphics.DrawRectangle(pen, 0, 0, w - 1, h - 1)
                Case Else
                    ' Case Else draws values 0 and 2, and any undefined value, as the horizontal
                    ' centre line.
                    e.Graphics.DrawLine(pen, 0, h \ 2, w, h \ 2)
            End Select
        End Using
    End Sub

End Class

''' <summary>A help box with up to four lines of quick help.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexQuickHelp
    Inherits UserControl

    ''' <summary>
    ''' Four labels, one per line: index 0 holds Q1 and index 3 holds Q4.
    ''' </summary>
    Private ReadOnly m_lines(3) As Label

    Public Sub New()
        ' Each label is added and then brought to the front. Docking handles the front control
        ' last, so each new label lands below the earlier ones, and Q1 ends up on top with Q4 at
        ' the bottom.
        For i As Integer = 0 To 3
            m_lines(i) = New Label()
            m_lines(i).Dock = DockStyle.Top
            m_lines(i).Height = 18
            Me.Controls.Add(m_lines(i))
            m_lines(i).BringToFront()
        Next
    End Sub

    Public Property Q1Text As String
        Get
            Return m_lines(0).Text
        End Get
        Set(ByVal value As String)
            m_lines(0).Text = value
        End Set
    End Property
    Public Property Q2Text As String
        Get
            Return m_lines(1).Text
        End Get
        Set(ByVal value As String)
            m_lines(1).Text = value
        End Set
    End Property
    Public Property Q3Text As String
        Get
            Return m_lines(2).Text
        End Get
        Set(ByVal value As String)
            m_lines(2).Text = value
        End Set
    End Property
    Public Property Q4Text As String
        Get
            Return m_lines(3).Text
        End Get
        Set(ByVal value As String)
            m_lines(3).Text = value
        End Set
    End Property
    ''' <summary>
    ''' This affects only the fourth line. A disabled Label draws its text greyed.
    ''' </summary>
    Public Property Q4Enabled As Boolean
        Get
            Return m_lines(3).Enabled
        End Get
        Set(ByVal value As Boolean)
            m_lines(3).Enabled = value
        End Set
    End Property

End Class

''' <summary>
''' The menu of electronic filing (e-Tax and eLTAX) on a menu page: its buttons open the
''' filing screens of the separate filing program when that is installed.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexDssMenu
    Inherits UserControl

    Private ReadOnly m_etax As New JalnorexButton()
    Private ReadOnly m_eltax As New JalnorexButton()

    Public Sub New()
        m_etax.Text = "e-Tax"
        m_etax.SetBounds(4, 4, 120, 32)
        m_eltax.Text = "eLTAX"
        m_eltax.SetBounds(130, 4, 120, 32)
        ' Each handler passes its own screen name. The screen is created afresh on every click.
        AddHandler m_etax.Click, Sub() OpenDss("frmDssMenuEtax")
        AddHandler m_eltax.Click, Sub() OpenDss("frmDssMenuELtax")
        Me.Controls.Add(m_etax)
        Me.Controls.Add(m_eltax)
    End Sub

    Public Property EnabledEtax As Boolean
        Get
            Return m_etax.Enabled
        End Get
        Set(ByVal value As Boolean)
            m_etax.Enabled = value
        End Set
    End Property

    Public Property EnabledELtax As Boolean
        Get
            Return m_eltax.Enabled
        End Get
        Set(ByVal value As Boolean)
            m_eltax.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The owner may be Nothing when the menu is not placed on a FormBase. The message is shown
    ''' when the created object is Nothing or is not a FormBase.
    ''' </summary>
    Private Sub OpenDss(ByVal formName As String)
        Dim owner As FormBase = TryCast(Me.FindForm(), FormBase)
        Dim frm As FormBase = TryCast(InstanceUtil.CreateInstance("Dss.UI.dll", formName), FormBase)
        If frm Is Nothing Then
            UIUtil.ShowInfomationMessage("電子申告のプログラムがインストールされていません。")
            Exit Sub
        End If
        ' The filing screen opens modally through FormController, owned by the menu's screen.
        FormController.Instance.ShowDialog(frm, owner, Nothing)
    End Sub

End Class

''' <summary>A file-save dialog.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexSaveFileDialog
    Implements IDisposable

    ''' <summary>
    ''' The wrapper owns this dialog and exposes only the properties below. Disposing the wrapper
    ''' disposes the dialog.
    ''' </summary>
    Private ReadOnly m_dialog As New SaveFileDialog()

    Public Property FileName As String
        Get
            Return m_dialog.FileName
        End Get
        Set(ByVal value As String)
            m_dialog.FileName = value
        End Set
    End Property
    Public Property Title As String
        Get
            Return m_dialog.Title
        End Get
        Set(ByVal value As String)
            m_dialog.Title = value
        End Set
    End Property
    Public Property Filter As String
        Get
            Return m_dialog.Filter
        End Get
        Set(ByVal value As String)
            m_dialog.Filter = value
        End Set
    End Property
    Public Property FilterIndex As Integer
        Get
            Return m_dialog.FilterIndex
        End Get
        Set(ByVal value As Integer)
            m_dialog.FilterIndex = value
        End Set
    End Property
    Public Property InitialDirectory As String
        Get
            Return m_dialog.InitialDirectory
        End Get
        Set(ByVal value As String)
            m_dialog.InitialDirectory = value
        End Set
    End Property
    Public Property DefaultExt As String
        Get
            Return m_dialog.DefaultExt
        End Get
        Set(ByVal value As String)
            m_dialog.DefaultExt = value
        End Set
    End Property

    ''' <summary>
    ''' The dialog is shown without an owner window.
    ''' </summary>
    Public Function ShowDialog() As DialogResult
        Return m_dialog.ShowDialog()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_dialog.Dispose()
    End Sub

End Class

''' <summary>A file-open dialog.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexOpenFileDialog
    Implements IDisposable

    Private ReadOnly m_dialog As New OpenFileDialog()

    Public Property FileName As String
        Get
            Return m_dialog.FileName
        End Get
        Set(ByVal value As String)
            m_dialog.FileName = value
        End Set
    End Property
    Public Property Filter As String
        Get
            Return m_dialog.Filter
        End Get
        Set(ByVal value As String)
            m_dialog.Filter = value
        End Set
    End Property
    Public Property InitialDirectory As String
        Get
            Return m_dialog.InitialDirectory
        End Get
        Set(ByVal value As String)
            m_dialog.InitialDirectory = value
        End Set
    End Property
    Public Property Title As String
        Get
            Return m_dialog.Title
        End Get
        Set(ByVal value As String)
            m_dialog.Title = value
        End Set
    End Property

    Public Function ShowDialog() As DialogResult
        Return m_dialog.ShowDialog()
    End Function

    ''' <summary>
    ''' Reset does not close any window. It returns the wrapped dialog's settings to their defaults,
    ''' which clears FileName, Filter, InitialDirectory and Title.
    ''' </summary>
    Public Sub Close()
        m_dialog.Reset()
    End Sub

    ''' <summary>
    ''' Disposing the wrapper releases the wrapped dialog. Do not use the wrapper after this call.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        m_dialog.Dispose()
    End Sub

End Class
