Imports GrapeCity.Win.Input

' The company's input controls on the InputMan controls (GrapeCity.Win.Input stand-in). DBValue is
' the value as it goes to and comes from the database: DBNull.Value when the control is empty.
' SetError/ClearError mark a control whose input is wrong.

''' <summary>What the input controls share: the error mark and the colours.</summary>
Friend Module EditorColors
    Public ReadOnly ErrorBackColor As Color = Color.FromArgb(255, 192, 192)

    Public Function IsEmpty(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse value Is DBNull.Value OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0)
    End Function
End Module

''' <summary>A text input.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexTextEditor
    Inherits Edit

    Private m_isError As Boolean
    Private m_normalBackColor As Color = Color.Empty
    Private m_enabledBackColor As Color = Color.Empty

    Public Property DBValue As Object
        Get
            If String.IsNullOrEmpty(Me.Text) Then
                Return DBNull.Value
            End If
            Return Me.Text
        End Get
        Set(ByVal value As Object)
            Me.Text = If(EditorColors.IsEmpty(value), String.Empty, value.ToString())
        End Set
    End Property

    Public Property DisabledBackColor As Color = SystemColors.Control
    Public Property DisabledForeColor As Color = SystemColors.GrayText
    Public Property FocusForeColor As Color = Color.Empty
    Public Property MenuEqualizeEnabled As Boolean
    Public Property IsSpaceAlign As Boolean
    Public Property EqualizeLength As Integer

    Public ReadOnly Property IsError As Boolean
        Get
            Return m_isError
        End Get
    End Property

    Public Sub SetError()
        If Not m_isError Then
            m_normalBackColor = Me.BackColor
            m_isError = True
        End If
        Me.BackColor = EditorColors.ErrorBackColor
    End Sub

    Public Sub ClearError()
        If m_isError Then
            m_isError = False
            Me.BackColor = m_normalBackColor
        End If
    End Sub

    Public Overloads Sub Clear()
        Me.Text = String.Empty
        ClearError()
    End Sub

    Private m_typing As Boolean
    Private m_menu As Boolean

    ''' <summary>True while a key typed into the field (a character, Back, Delete, a paste) or a choice of its
    ''' right-click menu changes its text; what the program writes through Text or DBValue is not typed.</summary>
    Friend ReadOnly Property IsTyping As Boolean
        Get
            Return m_typing OrElse m_menu
        End Get
    End Property

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        m_typing = Not e.Handled
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        m_typing = True
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>A key's edit is made in the message that raised its KeyDown or KeyPress; a choice of the
    ''' right-click menu (Paste, Cut, Delete) before the WM_CONTEXTMENU that showed the menu returns.</summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim menu As Boolean = m_menu
        m_menu = menu OrElse m.Msg = &H7B
        Try
            MyBase.WndProc(m)
        Finally
            m_typing = False
            m_menu = menu
        End Try
    End Sub

    ''' <summary>
    ''' Disabled, the editor shows DisabledBackColor; enabled again, the colour it had before. Mono
    ''' disables each open form while a message box is up, and tells the editor once for each.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        If Not Me.Enabled AndAlso DisabledBackColor <> Color.Empty Then
            If m_enabledBackColor = Color.Empty Then m_enabledBackColor = Me.BackColor
            Me.BackColor = DisabledBackColor
        ElseIf Me.Enabled AndAlso m_enabledBackColor <> Color.Empty Then
            Me.BackColor = m_enabledBackColor
            m_enabledBackColor = Color.Empty
        End If
    End Sub

End Class

''' <summary>
''' A text input for a calculated value that the user may write over: IsOverWrite is True when
''' the shown value is the user's own (OverWriteCheckedChanged tells when that changes).
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexResultTextEditor
    Inherits JalnorexTextEditor
    Implements IResultEditor

    Public Event OverWriteCheckedChanged()

    Private m_isOverWrite As Boolean
    Private m_readOnly As Boolean
    Private m_state As UIUtil.TextState = UIUtil.TextState.Overwrite

    Public Property UseOverWrite As Boolean = True
    Public Property OverWriteBackColor As Color = UIUtil.OverwriteBackColor
    Public Property UseOverWriteBackColor As Color = UIUtil.OverwriteBackColor
    Public Property OverWriteForeColor As Color = Color.Black
    Public Property UseOverWriteForeColor As Color = Color.Black
    Public Property IsAddToZero As Boolean

    Public Property IsOverWrite As Boolean
        Get
            Return m_isOverWrite
        End Get
        Set(ByVal value As Boolean)
            If m_isOverWrite <> value Then
                m_isOverWrite = value
                m_state = If(value, UIUtil.TextState.Athena, UIUtil.TextState.Overwrite)
                Me.BackColor = If(value, OverWriteBackColor, UIUtil.ActiveBackColor)
                RaiseEvent OverWriteCheckedChanged()
            End If
            Me.ReadOnly = m_readOnly AndAlso Not m_isOverWrite
        End Set
    End Property

    Public Property ResultTextState As UIUtil.TextState Implements IResultEditor.ResultTextState
        Get
            Return m_state
        End Get
        Set(ByVal value As UIUtil.TextState)
            ' Athena (Init): the user's own value, in the colour of the override (F5); Overwrite (Over):
            ' the calculated or the client's value, in yellow.
            Select Case value
                Case UIUtil.TextState.Athena
                    IsOverWrite = True
                    Me.BackColor = OverWriteBackColor
                Case UIUtil.TextState.Overwrite
                    IsOverWrite = False
                    Me.BackColor = UIUtil.YellowBackColor
                Case Else
                    Me.BackColor = UIUtil.StateBackColor(value)
            End Select
            m_state = value
        End Set
    End Property

    ''' <summary>The ReadOnly that the designer or the page sets; the override (IsOverWrite) lifts it while on.</summary>
    Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
        If Me.ReadOnly OrElse Not m_isOverWrite Then m_readOnly = Me.ReadOnly
        MyBase.OnReadOnlyChanged(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' A change typed by the user makes the value the user's own.
        If UseOverWrite AndAlso IsTyping Then
            IsOverWrite = True
        End If
    End Sub

End Class

''' <summary>A text input of several lines.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexMultiLineTextBox
    Inherits JalnorexTextEditor

    Public Sub New()
        Me.Multiline = True
    End Sub

    ''' <summary>The most lines the text may have (0: any).</summary>
    Public Property MaxRow As Integer
    Public Property IsScaleChanging As Boolean
    Public Property AutoScrollMargin As Size

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr AndAlso MaxRow > 0 AndAlso Me.Lines.Length >= MaxRow Then
            e.Handled = True
            Exit Sub
        End If
        MyBase.OnKeyPress(e)
    End Sub

End Class

''' <summary>A text input of several lines for a value that the user may write over.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexResultMultiLineTextBox
    Inherits JalnorexResultTextEditor

    Public Sub New()
        Me.Multiline = True
    End Sub

    Public Property MaxRow As Integer
    Public Property IsScaleChanging As Boolean

End Class

''' <summary>A number input.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexNumericEditor
    Inherits Number

    Private m_isError As Boolean
    Private m_normalBackColor As Color = Color.Empty

    Public Property DBValue As Object
        Get
            If Me.Value Is Nothing Then
                Return DBNull.Value
            End If
            Return Me.Value.Value
        End Get
        Set(ByVal value As Object)
            If EditorColors.IsEmpty(value) Then
                Me.Value = Nothing
            Else
                Me.Value = CDec(value)
            End If
        End Set
    End Property

    Public ReadOnly Property IsError As Boolean
        Get
            Return m_isError
        End Get
    End Property

    Public Sub SetError()
        If Not m_isError Then
            m_normalBackColor = Me.BackColor
            m_isError = True
        End If
        Me.BackColor = EditorColors.ErrorBackColor
    End Sub

    Public Sub ClearError()
        If m_isError Then
            m_isError = False
            Me.BackColor = m_normalBackColor
        End If
    End Sub

    Public Overloads Sub Clear()
        Me.Value = Nothing
        ClearError()
    End Sub

End Class

''' <summary>A number input for a calculated value that the user may write over.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexResultNumericEditor
    Inherits JalnorexNumericEditor
    Implements IResultEditor

    Public Event OverWriteCheckedChanged()

    Private m_isOverWrite As Boolean
    Private m_readOnly As Boolean
    Private m_state As UIUtil.TextState = UIUtil.TextState.Overwrite

    Public Property UseOverWrite As Boolean = True
    Public Property OverWriteBackColor As Color = UIUtil.OverwriteBackColor

    Public Property IsOverWrite As Boolean
        Get
            Return m_isOverWrite
        End Get
        Set(ByVal value As Boolean)
            If m_isOverWrite <> value Then
                m_isOverWrite = value
                m_state = If(value, UIUtil.TextState.Athena, UIUtil.TextState.Overwrite)
                Me.BackColor = If(value, OverWriteBackColor, UIUtil.ActiveBackColor)
                RaiseEvent OverWriteCheckedChanged()
            End If
            Me.ReadOnly = m_readOnly AndAlso Not m_isOverWrite
        End Set
    End Property

    Public Property ResultTextState As UIUtil.TextState Implements IResultEditor.ResultTextState
        Get
            Return m_state
        End Get
        Set(ByVal value As UIUtil.TextState)
            Select Case value
                Case UIUtil.TextState.Athena
                    IsOverWrite = True
                    Me.BackColor = OverWriteBackColor
                Case UIUtil.TextState.Overwrite
                    IsOverWrite = False
                    Me.BackColor = UIUtil.YellowBackColor
                Case Else
                    Me.BackColor = UIUtil.StateBackColor(value)
            End Select
            m_state = value
        End Set
    End Property

    ''' <summary>The ReadOnly that the designer or the page sets; the override (IsOverWrite) lifts it while on.</summary>
    Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
        If Me.ReadOnly OrElse Not m_isOverWrite Then m_readOnly = Me.ReadOnly
        MyBase.OnReadOnlyChanged(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        If UseOverWrite AndAlso (m_typing OrElse m_menu) Then
            IsOverWrite = True
        End If
    End Sub

    Private m_typing As Boolean
    Private m_menu As Boolean

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        m_typing = Not e.Handled
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        m_typing = True
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>A key's edit is made in the message that raised its KeyDown or KeyPress; a choice of the
    ''' right-click menu (Paste, Cut, Delete) before the WM_CONTEXTMENU that showed the menu returns.</summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim menu As Boolean = m_menu
        m_menu = menu OrElse m.Msg = &H7B
        Try
            MyBase.WndProc(m)
        Finally
            m_typing = False
            m_menu = menu
        End Try
    End Sub

End Class

''' <summary>A drop-down list; DBValue is its text (the content of the chosen item, or the text typed).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexComboEditor
    Inherits Combo

    ''' <summary>The designer's settings between BeginInit and EndInit raise no SelectedIndexChanged (the screen's handlers expect it only once the screen runs).</summary>
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If IsInitializing Then Return
        MyBase.OnSelectedIndexChanged(e)
    End Sub

    Private m_isError As Boolean
    Private m_normalBackColor As Color = Color.Empty

    Public Property DBValue As Object
        Get
            If String.IsNullOrEmpty(Me.Value) Then
                Return DBNull.Value
            End If
            Return Me.Value
        End Get
        Set(ByVal value As Object)
            If EditorColors.IsEmpty(value) Then
                Me.SelectedIndex = -1
                Me.Value = String.Empty
                Exit Property
            End If
            Dim index As Integer = FindObject(value.ToString())
            If index >= 0 Then
                Me.SelectedIndex = index
            Else
                Me.Value = value.ToString()
            End If
        End Set
    End Property

    Public Property MenuLeftEnabled As Boolean
    Public Property MenuCenterEnabled As Boolean
    Public Property MenuRightEnabled As Boolean

    ''' <summary>The index of the item whose value is <paramref name="value"/> (-1: none).</summary>
    Public Function FindObject(ByVal value As String) As Integer
        For i As Integer = 0 To Me.Items.Count - 1
            Dim v As Object = Me.Items(i).Value
            If v IsNot Nothing AndAlso String.Equals(v.ToString(), value) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The index of the first item after <paramref name="startIndex"/> whose content (or value,
    ''' or description, as <paramref name="target"/> says) is <paramref name="s"/>; -1: none.
    ''' </summary>
    Public Overloads Function FindStringExact(ByVal s As String, ByVal startIndex As Integer, ByVal target As TargetMember) As Integer
        For i As Integer = System.Math.Max(0, startIndex + 1) To Me.Items.Count - 1
            Dim item As ComboItem = Me.Items(i)
            Dim text As Object
            Select Case target
                Case TargetMember.Value
                    text = item.Value
                Case TargetMember.Description
                    text = item.Description
                Case Else
                    text = item.Content
            End Select
            If text IsNot Nothing AndAlso String.Equals(text.ToString(), s) Then
                Return i
            End If
        Next
        Return -1
    End Function

    Public ReadOnly Property IsError As Boolean
        Get
            Return m_isError
        End Get
    End Property

    Public Sub SetError()
        If Not m_isError Then
            m_normalBackColor = Me.BackColor
            m_isError = True
        End If
        Me.BackColor = EditorColors.ErrorBackColor
    End Sub

    Public Sub ClearError()
        If m_isError Then
            m_isError = False
            Me.BackColor = m_normalBackColor
        End If
    End Sub

    ''' <summary>Clears the text and the selection (SelectedIndex -1): no item is chosen, a blank one neither.</summary>
    Public Overloads Sub Clear()
        Me.SelectedIndex = -1
        ClearError()
    End Sub

End Class

''' <summary>A date input; DBValue is the date (DBNull.Value when empty).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexDateTimeEditor
    Inherits [Date]

    ''' <summary>The designer's settings between BeginInit and EndInit raise no ValueChanged (the screen's handlers expect it only once the screen runs).</summary>
    Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
        If IsInitializing Then Return
        MyBase.OnValueChanged(e)
    End Sub

    Public Property DBValue As Object
        Get
            If Me.Value Is Nothing Then
                Return DBNull.Value
            End If
            Return Me.Value.Value
        End Get
        Set(ByVal value As Object)
            If EditorColors.IsEmpty(value) Then
                Me.Value = Nothing
            Else
                Me.Value = New DateTimeEx(CDate(value))
            End If
        End Set
    End Property

End Class

''' <summary>A masked input.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexMaskedEdit
    Inherits Mask

End Class

''' <summary>A masked input for a value that the user may write over.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexResultMaskedEdit
    Inherits Mask
    Implements IResultEditor

    Public Event OverWriteCheckedChanged()

    Private m_isOverWrite As Boolean
    Private m_readOnly As Boolean
    Private m_state As UIUtil.TextState = UIUtil.TextState.Overwrite

    Public Property UseOverWriteLiteralColor As Color = Color.Black

    Public Property IsOverWrite As Boolean
        Get
            Return m_isOverWrite
        End Get
        Set(ByVal value As Boolean)
            If m_isOverWrite <> value Then
                m_isOverWrite = value
                m_state = If(value, UIUtil.TextState.Athena, UIUtil.TextState.Overwrite)
                Me.BackColor = If(value, UIUtil.OverwriteBackColor, UIUtil.ActiveBackColor)
                RaiseEvent OverWriteCheckedChanged()
            End If
            Me.ReadOnly = m_readOnly AndAlso Not m_isOverWrite
        End Set
    End Property

    Public Property ResultTextState As UIUtil.TextState Implements IResultEditor.ResultTextState
        Get
            Return m_state
        End Get
        Set(ByVal value As UIUtil.TextState)
            IsOverWrite = (value = UIUtil.TextState.Athena)
            Me.BackColor = If(IsOverWrite, UIUtil.OverwriteBackColor, UIUtil.YellowBackColor)
            m_state = value
        End Set
    End Property

    ''' <summary>The ReadOnly that the designer or the page sets; the override (IsOverWrite) lifts it while on.</summary>
    Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
        If Me.ReadOnly OrElse Not m_isOverWrite Then m_readOnly = Me.ReadOnly
        MyBase.OnReadOnlyChanged(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        If m_typing OrElse m_menu Then
            IsOverWrite = True
        End If
    End Sub

    Private m_typing As Boolean
    Private m_menu As Boolean

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        m_typing = Not e.Handled
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        m_typing = True
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>A key's edit is made in the message that raised its KeyDown or KeyPress; a choice of the
    ''' right-click menu (Paste, Cut, Delete) before the WM_CONTEXTMENU that showed the menu returns.</summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim menu As Boolean = m_menu
        m_menu = menu OrElse m.Msg = &H7B
        Try
            MyBase.WndProc(m)
        Finally
            m_typing = False
            m_menu = menu
        End Try
    End Sub

End Class

''' <summary>A list of items (several may be chosen).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexList
    Inherits ListBox
    Implements ISupportInitialize

    Public Property SingleBorderColor As Color = Color.Gray
    Public Property FlatStyle As FlatStyle = FlatStyle.Standard
    Public Property SortBy As TargetMember = TargetMember.Content
    Public Property SortOrder As SortOrder = SortOrder.None

    Public Sub New()
        Me.FormattingEnabled = True
    End Sub

    ''' <summary>An InputMan item shows its content (its ToString is its type name and its content).</summary>
    Protected Overrides Sub OnFormat(ByVal e As ListControlConvertEventArgs)
        Dim item As ListItemBase = TryCast(e.ListItem, ListItemBase)
        If item IsNot Nothing Then
            e.Value = If(item.Content, String.Empty)
        End If
        MyBase.OnFormat(e)
    End Sub

    ''' <summary>The indexes of the items whose content (or value, or description, as <paramref name="target"/> says) is <paramref name="s"/>.</summary>
    Public Overloads Function FindStringExact(ByVal s As String, ByVal target As TargetMember) As List(Of Integer)
        Dim found As New List(Of Integer)
        For i As Integer = 0 To Me.Items.Count - 1
            Dim item As ListItemBase = TryCast(Me.Items(i), ListItemBase)
            Dim text As Object = Me.Items(i)
            If item IsNot Nothing Then
                text = If(target = TargetMember.Value, item.Value, If(target = TargetMember.Description, item.Description, item.Content))
            End If
            If text IsNot Nothing AndAlso String.Equals(text.ToString(), s) Then found.Add(i)
        Next
        Return found
    End Function

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        BeginUpdate()
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        EndUpdate()
    End Sub

End Class
