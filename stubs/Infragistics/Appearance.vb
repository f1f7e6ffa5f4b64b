' Stand-in for Infragistics NetAdvantage WinForms (Infragistics.Win), which cannot be had here:
' the Appearance objects (colours, font, image and alignment) that the controls take, and the
' shared enumerations. A control that holds an Appearance follows later changes to it.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Dashed = 3
        Solid = 4
        Inset = 5
        Raised = 6
        InsetSoft = 7
        RaisedSoft = 8
        Etched = 9
        Rounded1 = 10
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Borderless = 1
        Button = 2
        Button3D = 3
        Flat = 4
        OfficeXPButton = 5
        PopupSoft = 6
        VisualStudio2005Button = 7
        WindowsXPCommandButton = 8
    End Enum

    Public Enum ScaleImage
        [Default] = 0
        Never = 1
        OnlyWhenNeeded = 2
        Always = 3
    End Enum

    Public Enum AlphaBlendMode
        [Default] = 0
        Disabled = 1
        Standard = 2
        Optimized = 3
    End Enum

    ''' <summary>Font settings of an appearance; empty values leave the control's font.</summary>
    Public Class FontData
        ''' <summary>
        ''' Only Name, SizeInPoints and Bold are kept here, while Infragistics FontData also carries
        ''' Italic, Underline and Strikeout, so code written for it cannot set those through this
        ''' stub.
        ''' </summary>
        Friend Event Changed As EventHandler
        Private m_name As String
        Private m_size As Single
        Private m_bold As DefaultableBoolean
        Public Property Name As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                m_name = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return m_size
            End Get
            Set(ByVal value As Single)
                m_size = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Bold As DefaultableBoolean
            Get
                Return m_bold
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_bold = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BoldAsString As String
            Get
                Return m_bold.ToString()
            End Get
            Set(ByVal value As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
            End Set
        End Property

        ''' <summary>The font these settings make from a base font.</summary>
        Public Function ToFont(ByVal baseFont As Font) As Font
            If String.IsNullOrEmpty(m_name) AndAlso m_size <= 0 AndAlso m_bold = DefaultableBoolean.Default Then Return Nothing
            Dim style As FontStyle = baseFont.Style
            If m_bold = DefaultableBoolean.True Then style = style Or FontStyle.Bold
            If m_bold = DefaultableBoolean.False Then style = style And Not FontStyle.Bold
            Return New Font(If(String.IsNullOrEmpty(m_name), baseFont.FontFamily.Name, m_name), If(m_size > 0, m_size, baseFont.SizeInPoints), style)
        End Function
    End Class

    ''' <summary>Colours, font, images and alignment for a control or part of one.</summary>
    Public Class AppearanceBase
        Public Event PropertyChanged As EventHandler

        Private m_backColor As Color = Color.Empty
        Private m_backColor2 As Color = Color.Empty
        Private m_borderColor As Color = Color.Empty
        Private m_foreColor As Color = Color.Empty
        Private m_image As Object
        Private m_imageBackground As Image
        Private m_imageHAlign As HAlign
        Private m_imageVAlign As VAlign
        Private m_textHAlign As HAlign
        Private m_textVAlign As VAlign
        Private ReadOnly m_fontData As New FontData()

        Public Sub New()
            AddHandler m_fontData.Changed, Sub(s, e) OnChanged()
        End Sub

        Protected Sub OnChanged()
            RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(ByVal value As Color)
                m_backColor = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' BackColor2 is stored and raises the change, but no control in these stubs reads it and
        ''' there is no gradient style, so it never shows, unlike Infragistics, where it is the
        ''' second colour of a gradient background.
        ''' </summary>
        Public Property BackColor2 As Color
            Get
                Return m_backColor2
            End Get
            Set(ByVal value As Color)
                m_backColor2 = value
                OnChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return m_borderColor
            End Get
            Set(ByVal value As Color)
                m_borderColor = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_foreColor
            End Get
            Set(ByVal value As Color)
                m_foreColor = value
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property FontData As FontData
            Get
                Return m_fontData
            End Get
        End Property

        ''' <summary>An Image (designers pass it as Object).</summary>
        Public Property Image As Object
            Get
                Return m_image
            End Get
            Set(ByVal value As Object)
                m_image = value
                OnChanged()
            End Set
        End Property

        Public Property ImageBackground As Image
            Get
                Return m_imageBackground
            End Get
            Set(ByVal value As Image)
                m_imageBackground = value
                OnChanged()
            End Set
        End Property

        Public Property ImageHAlign As HAlign
            Get
                Return m_imageHAlign
            End Get
            Set(ByVal value As HAlign)
                m_imageHAlign = value
                OnChanged()
            End Set
        End Property

        Public Property ImageVAlign As VAlign
            Get
                Return m_imageVAlign
            End Get
            Set(ByVal value As VAlign)
                m_imageVAlign = value
                OnChanged()
            End Set
        End Property

        Public Property TextHAlign As HAlign
            Get
                Return m_textHAlign
            End Get
            Set(ByVal value As HAlign)
                m_textHAlign = value
                OnChanged()
            End Set
        End Property

        Public Property TextVAlign As VAlign
            Get
                Return m_textVAlign
            End Get
            Set(ByVal value As VAlign)
                m_textVAlign = value
                OnChanged()
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return m_textHAlign.ToString()
            End Get
            Set(ByVal value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return m_textVAlign.ToString()
            End Get
            Set(ByVal value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property

        ''' <summary>ContentAlignment from a horizontal and a vertical alignment.</summary>
        Public Shared Function ToContentAlignment(ByVal h As HAlign, ByVal v As VAlign, ByVal defaultH As HAlign, ByVal defaultV As VAlign) As ContentAlignment
            If h = HAlign.Default Then h = defaultH
            If v = VAlign.Default Then v = defaultV
            Dim row As Integer = If(v = VAlign.Top, 0, If(v = VAlign.Bottom, 2, 1))
            Dim col As Integer = If(h = HAlign.Left, 0, If(h = HAlign.Right, 2, 1))
            Dim table As ContentAlignment() = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                                               ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                                               ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return table(row * 3 + col)
        End Function
    End Class

    Public Class Appearance
        Inherits AppearanceBase
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal key As String)
            MyBase.New()
            Me.Key = key
        End Sub
        Public Property Key As String
    End Class

    ''' <summary>Keeps an appearance (and a hot-tracking one) on a control and applies them.</summary>
    Friend Class AppearanceHolder
        Private ReadOnly m_owner As Control
        Private ReadOnly m_apply As Action
        Private m_app As AppearanceBase
        Private m_hot As AppearanceBase

        Public Sub New(ByVal owner As Control, ByVal apply As Action)
            m_owner = owner
            m_apply = apply
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                If m_app Is Nothing Then
                    m_app = New Appearance()
                    AddHandler m_app.PropertyChanged, AddressOf Changed
                End If
                Return m_app
            End Get
            Set(ByVal value As AppearanceBase)
                If m_app IsNot Nothing Then RemoveHandler m_app.PropertyChanged, AddressOf Changed
                m_app = value
                If m_app IsNot Nothing Then AddHandler m_app.PropertyChanged, AddressOf Changed
                m_apply()
            End Set
        End Property

        Public Property HotTrack As AppearanceBase
            Get
                Return m_hot
            End Get
            Set(ByVal value As AppearanceBase)
                m_hot = value
            End Set
        End Property

        Public Property IsHot As Boolean

        Private Sub Changed(ByVal sender As Object, ByVal e As EventArgs)
            m_apply()
        End Sub

        ''' <summary>The first non-empty colour of the hot appearance (when hot), the appearance, a fallback.</summary>
        Public Function Pick(ByVal getter As Func(Of AppearanceBase, Color), ByVal fallback As Color) As Color
            If IsHot AndAlso m_hot IsNot Nothing AndAlso Not getter(m_hot).IsEmpty Then Return getter(m_hot)
            If m_app IsNot Nothing AndAlso Not getter(m_app).IsEmpty Then Return getter(m_app)
            Return fallback
        End Function

        Public ReadOnly Property Current As AppearanceBase
            Get
                If m_app Is Nothing Then Return New Appearance()
                Return m_app
            End Get
        End Property
    End Class

End Namespace
