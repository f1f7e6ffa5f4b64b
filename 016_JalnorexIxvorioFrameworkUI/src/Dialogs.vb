''' <summary>
''' A progress window for a long task: a message, a bar (Minimum–Maximum, Value) or, with
''' UseWaitMessage, a "please wait" bar that moves by itself.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexProgressDialog
    Inherits Form

    Private ReadOnly m_message As New Label()
    Protected ReadOnly m_bar As New ProgressBar()

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(360, 90)
        Me.Text = "処理中"
        m_message.SetBounds(12, 10, 336, 36)
        m_bar.SetBounds(12, 52, 336, 20)
        Me.Controls.Add(m_message)
        Me.Controls.Add(m_bar)
    End Sub

    Public Property Message As String
        Get
            Return m_message.Text
        End Get
        Set(ByVal value As String)
            m_message.Text = value
            Refresh()
        End Set
    End Property

    Public Property Title As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return m_bar.Minimum
        End Get
        Set(ByVal value As Integer)
            m_bar.Minimum = value
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return m_bar.Maximum
        End Get
        Set(ByVal value As Integer)
            m_bar.Maximum = value
        End Set
    End Property

    Public Property Value As Integer
        Get
            Return m_bar.Value
        End Get
        Set(ByVal value As Integer)
            m_bar.Value = System.Math.Max(m_bar.Minimum, System.Math.Min(m_bar.Maximum, value))
            Application.DoEvents()
        End Set
    End Property

    Public Property Style As Infragistics.Win.UltraWinProgressBar.ProgressBarStyle

    ''' <summary>True: the bar moves by itself (no known end).</summary>
    Public Property UseWaitMessage As Boolean
        Get
            Return m_bar.Style = ProgressBarStyle.Marquee
        End Get
        Set(ByVal value As Boolean)
            m_bar.Style = If(value, ProgressBarStyle.Marquee, ProgressBarStyle.Continuous)
        End Set
    End Property

    Public Property UseTimer As Boolean

    Public Overloads Sub Show()
        MyBase.Show()
        Application.DoEvents()
    End Sub

    Public Overloads Sub Show(ByVal owner As IWin32Window)
        MyBase.Show(owner)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The screens show one progress window again after closing and disposing it (around a guide
    ''' they open in between): closing or disposing takes only its window away. From the finalizer
    ''' (disposing False) nothing is done, as in FormBase.Dispose.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Not disposing Then Return
        Hide()
        If IsHandleCreated Then DestroyHandle()
    End Sub

End Class

''' <summary>A progress window with a unit after the count and a cancel button (IsCancel).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexProgressDialog2
    Inherits JalnorexProgressDialog

    Private ReadOnly m_cancel As New Button()
    Private m_isCancel As Boolean

    Public Sub New()
        Me.ClientSize = New Size(360, 120)
        m_cancel.Text = "キャンセル"
        m_cancel.SetBounds(270, 84, 78, 26)
        AddHandler m_cancel.Click, Sub() m_isCancel = True
        Me.Controls.Add(m_cancel)
    End Sub

    Public Property Tani As String

    Public Property CancelButtonEnabled As Boolean
        Get
            Return m_cancel.Enabled
        End Get
        Set(ByVal value As Boolean)
            m_cancel.Enabled = value
        End Set
    End Property

    Public ReadOnly Property IsCancel As Boolean
        Get
            Application.DoEvents()
            Return m_isCancel
        End Get
    End Property

End Class

''' <summary>
''' Searches an address: the user types the postal code and the address, or chooses by the
''' postal code; SelectKbn tells which was chosen.
''' </summary>
<ClassVersion("1.0.0")>
Public Class frmFwkZipcodeSearch
    Inherits FormBase

    Public Enum SelectedType
        None = 0
        ZipcodeSelected = 1
        JiyuuSelected = 2
    End Enum

    Private ReadOnly m_zip As New TextBox()
    Private ReadOnly m_address As New TextBox()

    Public Sub New()
        Me.Text = "住所検索"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(420, 120)
        Dim lblZip As New Label() With {.Text = "郵便番号", .Location = New Point(12, 14), .AutoSize = True}
        Dim lblAddress As New Label() With {.Text = "住所", .Location = New Point(12, 44), .AutoSize = True}
        m_zip.SetBounds(90, 10, 100, 20)
        m_address.SetBounds(90, 40, 318, 20)
        Dim ok As New Button() With {.Text = "OK", .Location = New Point(250, 80), .DialogResult = DialogResult.OK}
        Dim cancel As New Button() With {.Text = "キャンセル", .Location = New Point(334, 80), .DialogResult = DialogResult.Cancel}
        AddHandler ok.Click, AddressOf Ok_Click
        Me.AcceptButton = ok
        Me.CancelButton = cancel
        Me.Controls.AddRange(New Control() {lblZip, lblAddress, m_zip, m_address, ok, cancel})
    End Sub

    Public Property SearchName As String
        Get
            Return m_address.Text
        End Get
        Set(ByVal value As String)
            m_address.Text = value
        End Set
    End Property

    Public Property TargetControl As Control
    Public Property CustomTodofukenName As String
    Public Property UseCustomTodofukenName As Boolean
    Public Property SelectKbn As SelectedType = SelectedType.None

    Public ReadOnly Property Zipcode As String
        Get
            Return UIUtil.SetZipText(m_zip.Text)
        End Get
    End Property

    Public ReadOnly Property Address As String
        Get
            Return m_address.Text
        End Get
    End Property

    Private Sub Ok_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectKbn = If(String.IsNullOrEmpty(m_address.Text), SelectedType.ZipcodeSelected, SelectedType.JiyuuSelected)
    End Sub

End Class

''' <summary>A subsystem's maker of the electronic filing (e-Tax) data.</summary>
Public Interface IEtaxDataControl
    Sub EtaxDataMake(ByVal userContext As UserContextData)
End Interface
