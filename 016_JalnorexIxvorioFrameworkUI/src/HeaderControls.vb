''' <summary>
''' The header of a screen: the subsystem, the client (number, name, kind) and its business
''' years, and the buttons for changing the client and for the notifications.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexHeaderControl
    Inherits UserControl

    Private ReadOnly m_komon As New Label()
    Private ReadOnly m_nendo As New Label()
    Private ReadOnly m_gyomu As New Label()
    Private ReadOnly m_btnChangeKomon As New Button()
    Private ReadOnly m_btnTodokede As New Button()
    ''' <summary>
    ''' Number and name are kept apart so that setting either one rebuilds the client label from
    ''' both.
    ''' </summary>
    Private m_komonNumber As String = String.Empty
    Private m_komonName As String = String.Empty
    ''' <summary>
    ''' The two ends of the years are kept apart for the same reason, and the years label is rebuilt
    ''' from both.
    ''' </summary>
    Private m_nendoFrom As String = String.Empty
    Private m_nendoTo As String = String.Empty

    Public Sub New()
        ' The width matches the 1016-wide client area of MenuBase; labels sit at x 4, 210 and 636,
        ' and the buttons at 840 and 928, each 84 wide, ending at 1012.
        Me.Size = New Size(1016, 36)
        Me.TabStop = False
        m_gyomu.SetBounds(4, 2, 200, 32)
        m_gyomu.TextAlign = ContentAlignment.MiddleLeft
        m_komon.SetBounds(210, 2, 420, 32)
        m_komon.TextAlign = ContentAlignment.MiddleLeft
        m_nendo.SetBounds(636, 2, 200, 32)
        m_nendo.TextAlign = ContentAlignment.MiddleLeft
        m_btnChangeKomon.Text = "顧問先変更"
        m_btnChangeKomon.TabStop = False
        ' Both buttons start hidden until the screen shows them; TabStop False keeps Tab moving
        ' only through the screen's own fields.
        m_btnChangeKomon.Visible = False
        m_btnChangeKomon.SetBounds(840, 4, 84, 28)
        m_btnTodokede.Text = "届出"
        m_btnTodokede.TabStop = False
        m_btnTodokede.Visible = False
        m_btnTodokede.SetBounds(928, 4, 84, 28)
        ' Anchored right so the buttons follow the right edge when the docked header is wider or
        ' narrower than 1016.
        m_btnChangeKomon.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        m_btnTodokede.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {m_gyomu, m_komon, m_nendo, m_btnChangeKomon, m_btnTodokede})
    End Sub

    Public Property ActiveSubSystem As String = String.Empty
    Public Property ColumnColor As Color = Color.White
    Public Property SubSystemColor As Color = Color.White
    Public Property KubunColor As Color = Color.White
    Public Property IsKanendo As Boolean
    Public Property KanendoImage As Image
    Public Property KomonKubun As Integer

    Public Property GyomuName As String
        Get
            Return m_gyomu.Text
        End Get
        Set(ByVal value As String)
            m_gyomu.Text = value
        End Set
    End Property

    Public Property KomonNumber As String
        Get
            Return m_komonNumber
        End Get
        Set(ByVal value As String)
            ' Nothing becomes an empty string, so the label is never built from Nothing.
            m_komonNumber = If(value, String.Empty)
            ' Trim drops the joining space when a part is empty: number "0123" with no name shows
            ' "0123", not "0123 ".
            m_komon.Text = (m_komonNumber & " " & m_komonName).Trim()
        End Set
    End Property

    Public Property KomonName As String
        Get
            Return m_komonName
        End Get
        Set(ByVal value As String)
            m_komonName = If(value, String.Empty)
            m_komon.Text = (m_komonNumber & " " & m_komonName).Trim()
        End Set
    End Property

    Public Property NendoFrom As String
        Get
            Return m_nendoFrom
        End Get
        Set(ByVal value As String)
            m_nendoFrom = If(value, String.Empty)
            ' The label stays empty while both ends are empty; with only NendoFrom set it shows
            ' that value followed by "～" and nothing after it.
            m_nendo.Text = If(m_nendoFrom = String.Empty AndAlso m_nendoTo = String.Empty, String.Empty, m_nendoFrom & "～" & m_nendoTo)
        End Set
    End Property

    Public Property NendoTo As String
        Get
            Return m_nendoTo
        End Get
        Set(ByVal value As String)
            m_nendoTo = If(value, String.Empty)
            m_nendo.Text = If(m_nendoFrom = String.Empty AndAlso m_nendoTo = String.Empty, String.Empty, m_nendoFrom & "～" & m_nendoTo)
        End Set
    End Property

    Public Property IsDisplayBtnChangeKomon As Boolean
        Get
            ' WinForms' Visible reads False while the header itself is not shown, so this can read
            ' False after being set to True.
            Return m_btnChangeKomon.Visible
        End Get
        Set(ByVal value As Boolean)
            m_btnChangeKomon.Visible = value
        End Set
    End Property

    Public Property IsDisplayBtnTodokede As Boolean
        Get
            Return m_btnTodokede.Visible
        End Get
        Set(ByVal value As Boolean)
            m_btnTodokede.Visible = value
        End Set
    End Property

    Public Property IsDisplayKomonInfo As Boolean
        Get
            Return m_komon.Visible
        End Get
        Set(ByVal value As Boolean)
            ' One switch shows or hides both the client and the years; the getter reads only the
            ' client label.
            m_komon.Visible = value
            m_nendo.Visible = value
        End Set
    End Property

    ''' <summary>Shows the client and the years of a user context.</summary>
    Public Sub SetUserContext(ByVal userContext As UserContextData)
        ' Without a context or a client nothing changes, and the texts set earlier stay.
        If userContext Is Nothing OrElse userContext.Komonsaki Is Nothing Then
            Exit Sub
        End If
        Dim k As KomonsakiSelectData = userContext.Komonsaki
        ' Set through the properties so the labels are rebuilt; after NendoFrom the years label
        ' briefly ends with "～" until NendoTo is set.
        KomonNumber = NStr(k.KomonsakiID)
        KomonName = NStr(k.Name)
        ' In a .NET custom format "/" is the current culture's date separator, so the separator
        ' shown can differ by culture.
        NendoFrom = k.FromJigyoNendo.ToString("yyyy/MM/dd")
        NendoTo = k.ToJigyoNendo.ToString("yyyy/MM/dd")
    End Sub

End Class

''' <summary>The status bar at the foot of a screen: a text, and the load state in a second panel.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexStatusBar
    Inherits StatusStrip

    Private ReadOnly m_text As New ToolStripStatusLabel()
    Private ReadOnly m_load As New ToolStripStatusLabel()

    Public Sub New()
        ' Spring gives the text panel all the width the load panel leaves, which pushes the load
        ' panel to the right end.
        m_text.Spring = True
        m_text.TextAlign = ContentAlignment.MiddleLeft
        Me.Items.Add(m_text)
        Me.Items.Add(m_load)
        Me.SizingGrip = False
    End Sub

    ''' <summary>
    ''' Overriding Text sends the strip's own text to the first panel, so setting the status bar's
    ''' Text writes the message there.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return m_text.Text
        End Get
        Set(ByVal value As String)
            m_text.Text = value
        End Set
    End Property

    Public Property StatusPanelLoad As String
        Get
            Return m_load.Text
        End Get
        Set(ByVal value As String)
            ' The load state has its own panel, so setting Text never overwrites it.
            m_load.Text = value
        End Set
    End Property

End Class

''' <summary>
''' The fixed guide of a screen: a framed text that explains the screen. Its text is set by the
''' screen, or read from the database by the screen's ID (FwkFixGuideLogicGW) when GetGuideFromDB.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexFixGuide
    Inherits Panel

    Private ReadOnly m_text As New Label()

    Public Sub New()
        Me.BorderStyle = BorderStyle.FixedSingle
        m_text.Dock = DockStyle.Fill
        m_text.TextAlign = ContentAlignment.TopLeft
        Me.Controls.Add(m_text)
    End Sub

    Public Property FixGuideString As String
        Get
            Return m_text.Text
        End Get
        Set(ByVal value As String)
            m_text.Text = value
        End Set
    End Property

    Public Property ContentBorderColor As Color = Color.Gray

    Public Property ContentBackColor As Color
        Get
            Return m_text.BackColor
        End Get
        Set(ByVal value As Color)
            m_text.BackColor = value
        End Set
    End Property

    Public Property GetGuideFromDB As Boolean

    ''' <summary>Reads the guide of <paramref name="formID"/> from the database when GetGuideFromDB.</summary>
    Public Sub LoadGuide(ByVal userContext As UserContextData, ByVal formID As String)
        ' Nothing is read unless GetGuideFromDB is set and both a context and an ID are given; the
        ' text the screen set stays.
        If Not GetGuideFromDB OrElse userContext Is Nothing OrElse String.IsNullOrEmpty(formID) Then
            Exit Sub
        End If
        ' A new gateway is made for each call; a result of Nothing leaves the text as it was.
        Dim result As FixGuideResultData = New FwkFixGuideLogicGW().GetGuideData(userContext, formID)
        If result IsNot Nothing Then
            ' The text for this screen is picked out of the result by the same ID that was asked
            ' for.
            FixGuideString = result.GetGuideinfo(formID)
        End If
    End Sub

End Class
