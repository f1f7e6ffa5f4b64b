Imports GrapeCity.Win.Input

''' <summary>A telephone number in three parts (txtTel1-txtTel2-txtTel3); IsOverWrite is True when the
''' number is the user's own, as in the result editors.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexTelEditor
    Inherits UserControl
    Implements ISupportInitialize
    Implements IResultEditor

    Public Event OverWriteCheckedChanged()

    Public ReadOnly txtTel1 As New JalnorexTextEditor()
    Public ReadOnly txtTel2 As New JalnorexTextEditor()
    Public ReadOnly txtTel3 As New JalnorexTextEditor()
    Private m_isOverWrite As Boolean
    Private m_state As UIUtil.TextState = UIUtil.TextState.Overwrite

    Public Sub New()
        ' The parts are 48 pixels wide with an 8 pixel gap between them, so they start at 0, 56
        ' and 112.
        txtTel1.SetBounds(0, 0, 48, 20)
        txtTel2.SetBounds(56, 0, 48, 20)
        txtTel3.SetBounds(112, 0, 48, 20)
        ' The first part takes up to 6 characters and the other two take up to 4.
        txtTel1.MaxLength = 6
        txtTel2.MaxLength = 4
        txtTel3.MaxLength = 4
        Me.Controls.AddRange(New Control() {txtTel1, txtTel2, txtTel3})
        ' Every part reports to Part_TextChanged, so typing in any of the three can mark the whole
        ' number as the user's own.
        For Each t As JalnorexTextEditor In New JalnorexTextEditor() {txtTel1, txtTel2, txtTel3}
            AddHandler t.TextChanged, AddressOf Part_TextChanged
        Next
    End Sub

    Public Property Tel1 As String
        Get
            Return txtTel1.Text
        End Get
        Set(ByVal value As String)
            txtTel1.Text = value
        End Set
    End Property
    Public Property Tel2 As String
        Get
            Return txtTel2.Text
        End Get
        Set(ByVal value As String)
            txtTel2.Text = value
        End Set
    End Property
    Public Property Tel3 As String
        Get
            Return txtTel3.Text
        End Get
        Set(ByVal value As String)
            txtTel3.Text = value
        End Set
    End Property

    ''' <summary>The number written 999-9999-9999.</summary>
    Public Property Tel As String
        Get
            ' The result is empty only when all three parts are empty. If any part is filled, both
            ' dashes stay, so "03", "" and "" give "03--".
            If Tel1 = String.Empty AndAlso Tel2 = String.Empty AndAlso Tel3 = String.Empty Then
                Return String.Empty
            End If
            Return Tel1 & "-" & Tel2 & "-" & Tel3
        End Get
        Set(ByVal value As String)
            ' Nothing is treated as an empty string. Each dash starts a new part, and a value with
            ' no dash goes wholly into Tel1.
            Dim parts() As String = If(value, String.Empty).Split("-"c)
            Tel1 = If(parts.Length > 0, parts(0), String.Empty)
            Tel2 = If(parts.Length > 1, parts(1), String.Empty)
            ' Any dashes after the second stay in the third part: "03-1234-5678-9" gives "03",
            ' "1234" and "5678-9".
            Tel3 = If(parts.Length > 2, String.Join("-", parts, 2, parts.Length - 2), String.Empty)
        End Set
    End Property

    Public Property Value As String
        Get
            Return Tel
        End Get
        Set(ByVal value As String)
            Tel = value
        End Set
    End Property

    Public Property DBValue As Object
        Get
            ' An empty number is stored as DBNull.Value. Otherwise the dashed text from Tel is
            ' stored.
            If Tel = String.Empty Then
                Return DBNull.Value
            End If
            Return Tel
        End Get
        Set(ByVal value As Object)
            ' EditorColors.IsEmpty decides what counts as no value. Any other object is turned
            ' into text and split by the Tel setter.
            Tel = If(EditorColors.IsEmpty(value), String.Empty, value.ToString())
        End Set
    End Property

    Public Property TelFont As Font
        Get
            ' Only the first part's font is read. The setter keeps all three parts the same, so it
            ' stands for the rest.
            Return txtTel1.Font
        End Get
        Set(ByVal value As Font)
            txtTel1.Font = value
            txtTel2.Font = value
            txtTel3.Font = value
        End Set
    End Property

    ''' <summary>
    ''' When this is False, typing no longer switches IsOverWrite to True. IsOverWrite can still be
    ''' set from code.
    ''' </summary>
    Public Property UseOverWrite As Boolean = True

    Public Property IsOverWrite As Boolean
        Get
            Return m_isOverWrite
        End Get
        Set(ByVal value As Boolean)
            ' Work is done only on a real change, so OverWriteCheckedChanged fires once per
            ' switch. True maps to the Athena state and OverwriteBackColor. False maps to the
            ' Overwrite state and ActiveBackColor.
            If m_isOverWrite <> value Then
                m_isOverWrite = value
                m_state = If(value, UIUtil.TextState.Athena, UIUtil.TextState.Overwrite)
                SetPartsBackColor(If(value, UIUtil.OverwriteBackColor, UIUtil.ActiveBackColor))
                RaiseEvent OverWriteCheckedChanged()
            End If
        End Set
    End Property

    ''' <summary>Athena (Init): the user's own number, in the colour of the override (F5); Overwrite (Over):
    ''' the client's number, in yellow.</summary>
    Public Property ResultTextState As UIUtil.TextState Implements IResultEditor.ResultTextState
        Get
            Return m_state
        End Get
        Set(ByVal value As UIUtil.TextState)
            ' Athena and Overwrite go through IsOverWrite, which may already set a colour and
            ' raise the event. The SetPartsBackColor that follows replaces that colour, so
            ' Overwrite ends up yellow rather than ActiveBackColor. Any other state leaves
            ' IsOverWrite as it was.
            Select Case value
                Case UIUtil.TextState.Athena
                    IsOverWrite = True
                    SetPartsBackColor(UIUtil.OverwriteBackColor)
                Case UIUtil.TextState.Overwrite
                    IsOverWrite = False
                    SetPartsBackColor(UIUtil.YellowBackColor)
                Case Else
                    SetPartsBackColor(UIUtil.StateBackColor(value))
            End Select
            ' m_state is written last, so it replaces what the IsOverWrite setter stored. For
            ' states other than Athena and Overwrite, it can differ from what IsOverWrite alone
            ' would give.
            m_state = value
        End Set
    End Property

    Private Sub SetPartsBackColor(ByVal color As Color)
        txtTel1.BackColor = color
        txtTel2.BackColor = color
        txtTel3.BackColor = color
    End Sub

    Private Sub Part_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' A number typed by the user is the user's own.
        If UseOverWrite AndAlso DirectCast(sender, JalnorexTextEditor).IsTyping Then
            IsOverWrite = True
        End If
    End Sub

    ''' <summary>
    ''' These are empty; the control does no deferred setup between BeginInit and EndInit.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

End Class

''' <summary>
''' A date chosen in four drop-downs: era (和暦), year of the era, month and day. Value is the
''' date (DefaultValue when it is not complete); DBValue is DBNull.Value when not complete.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexDateTimeEditor2
    Inherits UserControl

    Public ReadOnly cmbEra As New Combo()
    Public ReadOnly cmbYear As New Combo()
    Public ReadOnly cmbMonth As New Combo()
    Public ReadOnly cmbDay As New Combo()
    ''' <summary>
    ''' With the JapaneseCalendar set, the "g" pattern formats and parses era names and "y" is the
    ''' year within the era. Both TryGetDate and the Value setter rely on this.
    ''' </summary>
    Private ReadOnly m_culture As Globalization.CultureInfo = CreateJapaneseCulture()
    Private m_isError As Boolean

    Public Sub New()
        cmbEra.SetBounds(0, 0, 48, 20)
        cmbYear.SetBounds(50, 0, 40, 20)
        cmbMonth.SetBounds(92, 0, 40, 20)
        cmbDay.SetBounds(134, 0, 40, 20)
        ' The order matters because EraNumber is SelectedIndex + 1: 明治 is 1 and 令和 is 5.
        For Each era As String In New String() {"明治", "大正", "昭和", "平成", "令和"}
            cmbEra.Items.Add(era)
        Next
        For i As Integer = 1 To 12
            cmbMonth.Items.Add(i.ToString())
        Next
        For i As Integer = 1 To 31
            cmbDay.Items.Add(i.ToString())
        Next
        For i As Integer = 1 To 64
            cmbYear.Items.Add(i.ToString())
        Next
        Me.Controls.AddRange(New Control() {cmbEra, cmbYear, cmbMonth, cmbDay})
        Me.Size = New Size(176, 20)
    End Sub

    Private Shared Function CreateJapaneseCulture() As Globalization.CultureInfo
        Dim c As New Globalization.CultureInfo("ja-JP")
        Try
            ' If the calendar cannot be set, the ArgumentException is swallowed and the culture
            ' keeps its default calendar.
            c.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar()
        Catch ex As ArgumentException
        End Try
        Return c
    End Function

    Public Property DefaultValue As Date = Date.MinValue
    Public Property EraRangeDate As Date
    Public Property EraSetting As Boolean
    Public Property SpaceEra As Boolean
    Public Property SpaceYear As Boolean
    Public Property SpaceMonth As Boolean
    Public Property SpaceDay As Boolean

    Public Property VisibleYear As Boolean
        Get
            Return cmbYear.Visible
        End Get
        Set(ByVal value As Boolean)
            cmbYear.Visible = value
        End Set
    End Property

    Public Property VisibleEra As Boolean
        Get
            Return cmbEra.Visible
        End Get
        Set(ByVal value As Boolean)
            cmbEra.Visible = value
        End Set
    End Property

    Public Property Era As String
        Get
            Return cmbEra.Value
        End Get
        Set(ByVal value As String)
            cmbEra.Value = value
        End Set
    End Property

    ''' <summary>The era as a number (1 明治 … 5 令和).</summary>
    Public Property EraNumber As Integer
        Get
            ' With nothing selected, SelectedIndex is -1, so this returns 0, which TryGetDate
            ' treats as incomplete.
            Return cmbEra.SelectedIndex + 1
        End Get
        Set(ByVal value As Integer)
            ' Any number outside 1 to the item count, 0 included, clears the selection.
            cmbEra.SelectedIndex = If(value >= 1 AndAlso value <= cmbEra.Items.Count, value - 1, -1)
        End Set
    End Property

    Public Property Year As Integer
        Get
            Return NInt(cmbYear.Value)
        End Get
        Set(ByVal value As Integer)
            ' A value of 0 or less empties the box, and the Value setter uses this to clear it.
            cmbYear.Value = If(value > 0, value.ToString(), String.Empty)
        End Set
    End Property

    Public Property Month As Integer
        Get
            Return NInt(cmbMonth.Value)
        End Get
        Set(ByVal value As Integer)
            cmbMonth.Value = If(value > 0, value.ToString(), String.Empty)
        End Set
    End Property

    Public Property Day As Integer
        Get
            Return NInt(cmbDay.Value)
        End Get
        Set(ByVal value As Integer)
            cmbDay.Value = If(value > 0, value.ToString(), String.Empty)
        End Set
    End Property

    ''' <summary>True when era, year, month and day make a date.</summary>
    Private Function TryGetDate(ByRef result As Date) As Boolean
        ' A part below 1 means the date is not complete. Value then falls back to DefaultValue,
        ' and DBValue to DBNull.Value.
        If EraNumber < 1 OrElse Year < 1 OrElse Month < 1 OrElse Day < 1 Then
            Return False
        End If
        ' For example, 平成, 31, 4 and 30 make "平成31年4月30日", which is parsed with "gy年M月d日". An
        ' impossible day such as 2月30日 makes TryParseExact return False.
        Dim text As String = String.Format("{0}{1}年{2}月{3}日", Era, Year, Month, Day)
        Return Date.TryParseExact(text, "gy年M月d日", m_culture, Globalization.DateTimeStyles.None, result)
    End Function

    Public Property Value As Date
        Get
            Dim d As Date
            If TryGetDate(d) Then
                Return d
            End If
            Return DefaultValue
        End Get
        Set(ByVal value As Date)
            ' Both Date.MinValue and DefaultValue empty all four boxes. So writing back a Value
            ' read from an incomplete date leaves the boxes empty.
            If value = Date.MinValue OrElse value = DefaultValue Then
                EraNumber = 0
                Year = 0
                Month = 0
                Day = 0
                Exit Property
            End If
            ' "gg" gives the era name in the same form as the combo items, and "%y" gives the year
            ' of the era alone. For example, 2019-05-01 gives 令和 and 1.
            Era = value.ToString("gg", m_culture)
            Year = Integer.Parse(value.ToString("%y", m_culture))
            Month = value.Month
            Day = value.Day
        End Set
    End Property

    Public Property DBValue As Object
        Get
            Dim d As Date
            If TryGetDate(d) Then
                Return d
            End If
            Return DBNull.Value
        End Get
        Set(ByVal value As Object)
            ' An empty value goes through Date.MinValue, which clears the boxes. Anything else is
            ' converted with CDate.
            If EditorColors.IsEmpty(value) Then
                Me.Value = Date.MinValue
            Else
                Me.Value = CDate(value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' All four combos get the error colour. ClearError sets them back to SystemColors.Window, not
    ''' to any colour they had before.
    ''' </summary>
    Public Sub SetError()
        m_isError = True
        For Each c As Combo In New Combo() {cmbEra, cmbYear, cmbMonth, cmbDay}
            c.BackColor = EditorColors.ErrorBackColor
        Next
    End Sub

    Public Sub ClearError()
        m_isError = False
        For Each c As Combo In New Combo() {cmbEra, cmbYear, cmbMonth, cmbDay}
            c.BackColor = SystemColors.Window
        Next
    End Sub

End Class

''' <summary>A date typed in as year, month and day (western years).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexDateTimeEditor5
    Inherits UserControl

    Private ReadOnly m_year As New JalnorexNumericEditor()
    Private ReadOnly m_month As New JalnorexNumericEditor()
    Private ReadOnly m_day As New JalnorexNumericEditor()

    Public Sub New()
        m_year.SetBounds(0, 0, 48, 20)
        m_month.SetBounds(52, 0, 32, 20)
        m_day.SetBounds(88, 0, 32, 20)
        Me.Controls.AddRange(New Control() {m_year, m_month, m_day})
        Me.Size = New Size(122, 20)
    End Sub

    Public Property DefaultValue As Date = Date.MinValue

    Public Property Year As Integer
        Get
            ' Each part is read from its numeric editor's DBValue through NInt, and a part below 1
            ' counts as empty in TryGetDate.
            Return NInt(m_year.DBValue)
        End Get
        Set(ByVal value As Integer)
            ' A value of 0 or less is stored as DBNull.Value, which leaves that box empty.
            m_year.DBValue = If(value > 0, CObj(value), DBNull.Value)
        End Set
    End Property
    Public Property Month As Integer
        Get
            Return NInt(m_month.DBValue)
        End Get
        Set(ByVal value As Integer)
            m_month.DBValue = If(value > 0, CObj(value), DBNull.Value)
        End Set
    End Property
    Public Property Day As Integer
        Get
            Return NInt(m_day.DBValue)
        End Get
        Set(ByVal value As Integer)
            m_day.DBValue = If(value > 0, CObj(value), DBNull.Value)
        End Set
    End Property

    Private Function TryGetDate(ByRef result As Date) As Boolean
        ' OrElse stops at the first failed check, so DaysInMonth only sees a month from 1 to 12.
        ' For example, 2023, 2 and 29 fail because February 2023 has 28 days.
        If Year < 1 OrElse Month < 1 OrElse Month > 12 OrElse Day < 1 OrElse Day > Date.DaysInMonth(System.Math.Min(9999, Year), Month) Then
            Return False
        End If
        ' At this point year, month and day passed the checks above. Value and DBValue share this
        ' test.
        result = New Date(Year, Month, Day)
        Return True
    End Function

    Public Property Value As Date
        Get
            Dim d As Date
            If TryGetDate(d) Then
                Return d
            End If
            Return DefaultValue
        End Get
        Set(ByVal value As Date)
            ' Only Date.MinValue clears the boxes here. Unlike JalnorexDateTimeEditor2, a date
            ' equal to DefaultValue is written into the boxes.
            If value = Date.MinValue Then
                Year = 0
                Month = 0
                Day = 0
            Else
                Year = value.Year
                Month = value.Month
                Day = value.Day
            End If
        End Set
    End Property

    Public Property DBValue As Object
        Get
            Dim d As Date
            If TryGetDate(d) Then
                Return d
            End If
            Return DBNull.Value
        End Get
        Set(ByVal value As Object)
            ' An empty value becomes Date.MinValue, so the Value setter clears all three parts.
            Me.Value = If(EditorColors.IsEmpty(value), Date.MinValue, CDate(value))
        End Set
    End Property

    ''' <summary>
    ''' Each numeric editor shows the error itself. This control keeps no error flag of its own.
    ''' </summary>
    Public Sub SetError()
        m_year.SetError()
        m_month.SetError()
        m_day.SetError()
    End Sub

    Public Sub ClearError()
        m_year.ClearError()
        m_month.ClearError()
        m_day.ClearError()
    End Sub

End Class
