' Stand-in for Infragistics NetAdvantage WinForms (Infragistics.Win.Misc), which cannot be had here:
' UltraLabel, UltraButton, UltraGroupBox and UltraPictureBox, built on the Windows Forms Label,
' Button, GroupBox and PictureBox; they take Appearance objects and the Infragistics border styles.

Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default] = 0
        None = 1
        Rectangular3D = 2
        RectangularBold = 3
        RectangularSolid = 4
        RoundedSolid = 5
        CurvedBorderThin = 6
        Etched = 7
        HeaderOnly = 8
    End Enum

    Friend Module BorderPainter
        Public Sub Draw(ByVal g As Graphics, ByVal r As Rectangle, ByVal style As UIElementBorderStyle, ByVal color As Color)
            If style = UIElementBorderStyle.None OrElse style = UIElementBorderStyle.Default Then Return
            Dim c As Color = If(color.IsEmpty, SystemColors.ControlDark, color)
            Select Case style
                ' The soft variants get the same full raised or sunken 3D border as the plain
                ' ones.
                Case UIElementBorderStyle.Raised, UIElementBorderStyle.RaisedSoft
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Raised)
                Case UIElementBorderStyle.Inset, UIElementBorderStyle.InsetSoft
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Sunken)
                Case UIElementBorderStyle.Etched
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Etched)
                Case UIElementBorderStyle.Dotted
                    ControlPaint.DrawBorder(g, r, c, ButtonBorderStyle.Dotted)
                Case UIElementBorderStyle.Dashed
                    ControlPaint.DrawBorder(g, r, c, ButtonBorderStyle.Dashed)
                ' Rounded1 falls in here with Solid, so it is drawn as a square one-pixel border,
                ' where Infragistics rounds its corners.
                Case Else
                    ControlPaint.DrawBorder(g, r, c, ButtonBorderStyle.Solid)
            End Select
        End Sub
    End Module

    Public Class UltraLabel
        Inherits Label

        Private ReadOnly m_holder As AppearanceHolder
        Private m_backColorInternal As Color = Color.Empty
        Private m_outer As UIElementBorderStyle = UIElementBorderStyle.Default
        Private m_inner As UIElementBorderStyle = UIElementBorderStyle.Default

        Public Sub New()
            MyBase.New()
            m_holder = New AppearanceHolder(Me, AddressOf ApplyAppearance)
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return m_holder.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.Appearance = value
            End Set
        End Property

        Public Property HotTrackAppearance As AppearanceBase
            Get
                Return m_holder.HotTrack
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.HotTrack = value
            End Set
        End Property

        Public Property BackColorInternal As Color
            Get
                Return m_backColorInternal
            End Get
            Set(ByVal value As Color)
                m_backColorInternal = value
                ApplyAppearance()
            End Set
        End Property

        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return m_outer
            End Get
            Set(ByVal value As UIElementBorderStyle)
                m_outer = value
                Invalidate()
            End Set
        End Property

        Public Property BorderStyleInner As UIElementBorderStyle
            Get
                Return m_inner
            End Get
            Set(ByVal value As UIElementBorderStyle)
                m_inner = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' ImageTransparentColor, UseOsThemes and WrapText are stored but never read. In
        ''' Infragistics, ImageTransparentColor makes that colour of the image transparent and a
        ''' False WrapText keeps the text on one line. Here the image is drawn as it is and the text
        ''' wraps as the Windows Forms Label decides.
        ''' </summary>
        Public Property ImageTransparentColor As Color = Color.Transparent
        Public Property UseOsThemes As DefaultableBoolean = DefaultableBoolean.Default
        Public Property WrapText As Boolean = True

        Protected Overridable Sub ApplyAppearance()
            Dim a As AppearanceBase = m_holder.Current
            Dim back As Color = m_holder.Pick(Function(x) x.BackColor, m_backColorInternal)
            If back.IsEmpty Then ResetBackColor() Else BackColor = back
            Dim fore As Color = m_holder.Pick(Function(x) x.ForeColor, Color.Empty)
            If fore.IsEmpty Then ResetForeColor() Else ForeColor = fore
            TextAlign = AppearanceBase.ToContentAlignment(a.TextHAlign, a.TextVAlign, HAlign.Left, VAlign.Top)
            ' Only an Image object shows. An integer index or string key, which Infragistics
            ' resolves through the control's image list, gives no image in this stub.
            Image = TryCast(a.Image, Image)
            ImageAlign = AppearanceBase.ToContentAlignment(a.ImageHAlign, a.ImageVAlign, HAlign.Left, VAlign.Middle)
            BackgroundImage = a.ImageBackground
            Dim f As Font = a.FontData.ToFont(Font)
            If f IsNot Nothing Then Font = f
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)
            If m_holder.HotTrack IsNot Nothing Then
                m_holder.IsHot = True
                ApplyAppearance()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            If m_holder.IsHot Then
                m_holder.IsHot = False
                ApplyAppearance()
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            BorderPainter.Draw(e.Graphics, r, m_outer, m_holder.Current.BorderColor)
            r.Inflate(-1, -1)
            BorderPainter.Draw(e.Graphics, r, m_inner, m_holder.Current.BorderColor)
        End Sub
    End Class

    Public Class UltraButton
        Inherits Button

        Private ReadOnly m_holder As AppearanceHolder
        Private m_backColorInternal As Color = Color.Empty
        Private m_style As UIElementButtonStyle = UIElementButtonStyle.Default
        Private m_acceptsFocus As Boolean = True
        Private WithEvents m_repeat As Timer

        Public Sub New()
            MyBase.New()
            m_holder = New AppearanceHolder(Me, AddressOf ApplyAppearance)
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return m_holder.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.Appearance = value
            End Set
        End Property

        Public Property HotTrackAppearance As AppearanceBase
            Get
                Return m_holder.HotTrack
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.HotTrack = value
            End Set
        End Property

        Public Property BackColorInternal As Color
            Get
                Return m_backColorInternal
            End Get
            Set(ByVal value As Color)
                m_backColorInternal = value
                ApplyAppearance()
            End Set
        End Property

        Public Property ButtonStyle As UIElementButtonStyle
            Get
                Return m_style
            End Get
            Set(ByVal value As UIElementButtonStyle)
                m_style = value
                Select Case value
                    Case UIElementButtonStyle.Borderless
                        FlatStyle = FlatStyle.Flat
                        FlatAppearance.BorderSize = 0
                    Case UIElementButtonStyle.Flat, UIElementButtonStyle.OfficeXPButton, UIElementButtonStyle.VisualStudio2005Button
                        FlatStyle = FlatStyle.Flat
                        FlatAppearance.BorderSize = 1
                    Case Else
                        FlatStyle = FlatStyle.Standard
                End Select
            End Set
        End Property

        ''' <summary>False: the button is clicked but never takes the focus.</summary>
        Public Property AcceptsFocus As Boolean
            Get
                Return m_acceptsFocus
            End Get
            Set(ByVal value As Boolean)
                m_acceptsFocus = value
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        ''' <summary>True: holding the mouse button down repeats Click.</summary>
        Public Property AutoRepeat As Boolean
        ''' <summary>
        ''' UseHotTracking is read on mouse enter. UseOsThemes, SupportThemes and ShowFocusRect are
        ''' only stored, so a False ShowFocusRect does not hide the focus rectangle that the Windows
        ''' Forms Button draws, unlike Infragistics.
        ''' </summary>
        Public Property UseHotTracking As DefaultableBoolean = DefaultableBoolean.Default
        Public Property UseOsThemes As DefaultableBoolean = DefaultableBoolean.Default
        Public Property SupportThemes As Boolean = True
        Public Property ShowFocusRect As Boolean = True

        Protected Overridable Sub ApplyAppearance()
            Dim a As AppearanceBase = m_holder.Current
            Dim back As Color = m_holder.Pick(Function(x) x.BackColor, m_backColorInternal)
            If back.IsEmpty Then
                ResetBackColor()
                UseVisualStyleBackColor = True
            Else
                BackColor = back
            End If
            Dim fore As Color = m_holder.Pick(Function(x) x.ForeColor, Color.Empty)
            If fore.IsEmpty Then ResetForeColor() Else ForeColor = fore
            TextAlign = AppearanceBase.ToContentAlignment(a.TextHAlign, a.TextVAlign, HAlign.Center, VAlign.Middle)
            Image = TryCast(a.Image, Image)
            ImageAlign = AppearanceBase.ToContentAlignment(a.ImageHAlign, a.ImageVAlign, HAlign.Center, VAlign.Middle)
            BackgroundImage = a.ImageBackground
            Dim f As Font = a.FontData.ToFont(Font)
            If f IsNot Nothing Then Font = f
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)
            If m_holder.HotTrack IsNot Nothing AndAlso UseHotTracking <> DefaultableBoolean.False Then
                m_holder.IsHot = True
                ApplyAppearance()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            If m_holder.IsHot Then
                m_holder.IsHot = False
                ApplyAppearance()
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Mono takes the mouse for the button after the press has moved the focus, also when a
            ' message shown on the way (a Leave handler's) took the release: then the next click
            ' anywhere came here. Windows takes nothing once the button is up again; neither do we.
            If (Control.MouseButtons And e.Button) = MouseButtons.None Then
                Capture = False
                Return
            End If
            MyBase.OnMouseDown(e)
            If AutoRepeat AndAlso e.Button = MouseButtons.Left Then
                If m_repeat Is Nothing Then m_repeat = New Timer()
                m_repeat.Interval = 400
                m_repeat.Start()
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If m_repeat IsNot Nothing Then m_repeat.Stop()
            MyBase.OnMouseUp(e)
        End Sub

        Private Sub m_repeat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_repeat.Tick
            m_repeat.Interval = 80
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Padding of a group box's content area.</summary>
    Public Class GroupBoxContentPadding
        Private ReadOnly m_owner As UltraGroupBox
        Friend Sub New(ByVal owner As UltraGroupBox)
            m_owner = owner
        End Sub
        Private m_top, m_left, m_right, m_bottom As Integer
        Public Property Top As Integer
            Get
                Return m_top
            End Get
            Set(ByVal value As Integer)
                m_top = value
                m_owner.PerformLayout()
            End Set
        End Property
        Public Property Left As Integer
            Get
                Return m_left
            End Get
            Set(ByVal value As Integer)
                m_left = value
                m_owner.PerformLayout()
            End Set
        End Property
        Public Property Right As Integer
            Get
                Return m_right
            End Get
            Set(ByVal value As Integer)
                m_right = value
                m_owner.PerformLayout()
            End Set
        End Property
        Public Property Bottom As Integer
            Get
                Return m_bottom
            End Get
            Set(ByVal value As Integer)
                m_bottom = value
                m_owner.PerformLayout()
            End Set
        End Property
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox

        Private ReadOnly m_holder As AppearanceHolder
        Private ReadOnly m_header As AppearanceHolder
        Private ReadOnly m_content As AppearanceHolder
        Private ReadOnly m_padding As GroupBoxContentPadding
        Private m_borderStyle As GroupBoxBorderStyle = GroupBoxBorderStyle.Default
        Private m_backColorInternal As Color = Color.Empty

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            m_holder = New AppearanceHolder(Me, AddressOf ApplyAppearance)
            m_header = New AppearanceHolder(Me, AddressOf Invalidate)
            m_content = New AppearanceHolder(Me, AddressOf ApplyAppearance)
            m_padding = New GroupBoxContentPadding(Me)
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return m_holder.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.Appearance = value
            End Set
        End Property

        Public Property HeaderAppearance As AppearanceBase
            Get
                Return m_header.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_header.Appearance = value
            End Set
        End Property

        Public Property ContentAreaAppearance As AppearanceBase
            Get
                Return m_content.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_content.Appearance = value
            End Set
        End Property

        Public ReadOnly Property ContentPadding As GroupBoxContentPadding
            Get
                Return m_padding
            End Get
        End Property

        Public Shadows Property BorderStyle As GroupBoxBorderStyle
            Get
                Return m_borderStyle
            End Get
            Set(ByVal value As GroupBoxBorderStyle)
                m_borderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BackColorInternal As Color
            Get
                Return m_backColorInternal
            End Get
            Set(ByVal value As Color)
                m_backColorInternal = value
                ApplyAppearance()
            End Set
        End Property

        ''' <summary>
        ''' These three are stored and never read, so they change nothing in how the box is drawn.
        ''' </summary>
        Public Property AlphaBlendMode As AlphaBlendMode = AlphaBlendMode.Default
        Public Property SupportThemes As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean = DefaultableBoolean.Default

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return If(String.IsNullOrEmpty(Text), 2, Font.Height + 2)
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Return New Rectangle(r.X + 3 + m_padding.Left, r.Y + HeaderHeight + m_padding.Top,
                                     Math.Max(0, r.Width - 6 - m_padding.Left - m_padding.Right),
                                     Math.Max(0, r.Height - HeaderHeight - 3 - m_padding.Top - m_padding.Bottom))
            End Get
        End Property

        Private Sub ApplyAppearance()
            ' The content area appearance gives only its back colour, which wins over the main
            ' appearance and then BackColorInternal. Its other settings are not applied, unlike
            ' Infragistics, where the whole appearance applies to the content area.
            Dim back As Color = m_content.Pick(Function(x) x.BackColor, m_holder.Pick(Function(x) x.BackColor, m_backColorInternal))
            If back.IsEmpty Then ResetBackColor() Else BackColor = back
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Using br As New SolidBrush(BackColor)
                g.FillRectangle(br, ClientRectangle)
            End Using
            Dim hh As Integer = HeaderHeight
            Dim frame As New Rectangle(0, hh \ 2, Width - 1, Height - hh \ 2 - 1)
            Dim borderColor As Color = m_holder.Pick(Function(x) x.BorderColor, SystemColors.ControlDark)
            Select Case m_borderStyle
                Case GroupBoxBorderStyle.None
                Case GroupBoxBorderStyle.HeaderOnly
                    Using p As New Pen(borderColor)
                        g.DrawLine(p, 0, hh \ 2, Width, hh \ 2)
                    End Using
                ' Rectangular3D is drawn as the same etched frame as Etched.
                Case GroupBoxBorderStyle.Rectangular3D, GroupBoxBorderStyle.Etched
                    ControlPaint.DrawBorder3D(g, frame, Border3DStyle.Etched)
                Case GroupBoxBorderStyle.RectangularBold
                    Using p As New Pen(borderColor, 2)
                        g.DrawRectangle(p, frame)
                    End Using
                ' RoundedSolid lands here and gets a square one-pixel rectangle, where
                ' Infragistics draws rounded corners.
                Case Else
                    Using p As New Pen(borderColor)
                        g.DrawRectangle(p, frame)
                    End Using
            End Select
            If Not String.IsNullOrEmpty(Text) Then
                Dim ha As AppearanceBase = m_header.Current
                Dim size As Size = TextRenderer.MeasureText(Text, Font)
                Dim hr As New Rectangle(6, 0, size.Width + 2, hh)
                Dim hb As Color = If(ha.BackColor.IsEmpty, BackColor, ha.BackColor)
                Using br As New SolidBrush(hb)
                    g.FillRectangle(br, hr)
                End Using
                ' From the header appearance only the back and fore colours are used. Its font,
                ' image and alignment are ignored, and the caption always starts 6 pixels in at
                ' the left, whereas Infragistics applies the whole header appearance.
                TextRenderer.DrawText(g, Text, Font, hr, If(ha.ForeColor.IsEmpty, ForeColor, ha.ForeColor), TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Private ReadOnly m_holder As AppearanceHolder
        Private m_borderStyle As UIElementBorderStyle = UIElementBorderStyle.Default
        Private m_scale As ScaleImage = ScaleImage.OnlyWhenNeeded
        Private m_keepRatio As Boolean = True

        Public Sub New()
            MyBase.New()
            m_holder = New AppearanceHolder(Me, AddressOf ApplyAppearance)
            UpdateSizeMode()
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return m_holder.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.Appearance = value
            End Set
        End Property

        ''' <summary>The picture (designers pass it as Object).</summary>
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(ByVal value As Object)
                MyBase.Image = TryCast(value, Image)
                UpdateSizeMode()
            End Set
        End Property

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return m_borderStyle
            End Get
            Set(ByVal value As UIElementBorderStyle)
                m_borderStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' BorderShadowColor and ImageTransparentColor are stored but never read, so no shadow
        ''' colour is drawn and no colour of the picture is made transparent, as Infragistics would
        ''' do.
        ''' </summary>
        Public Property BorderShadowColor As Color = Color.Empty
        Public Property ImageTransparentColor As Color = Color.Transparent

        Public Property MaintainAspectRatio As Boolean
            Get
                Return m_keepRatio
            End Get
            Set(ByVal value As Boolean)
                m_keepRatio = value
                UpdateSizeMode()
            End Set
        End Property

        Public Property ScaleImage As ScaleImage
            Get
                Return m_scale
            End Get
            Set(ByVal value As ScaleImage)
                m_scale = value
                UpdateSizeMode()
            End Set
        End Property

        Private Sub UpdateSizeMode()
            Dim img As Image = MyBase.Image
            Dim needs As Boolean = img IsNot Nothing AndAlso (img.Width > Width OrElse img.Height > Height)
            If m_scale = ScaleImage.Never OrElse (m_scale <> ScaleImage.Always AndAlso Not needs) Then
                SizeMode = PictureBoxSizeMode.CenterImage
            Else
                SizeMode = If(m_keepRatio, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.StretchImage)
            End If
        End Sub

        Private Sub ApplyAppearance()
            Dim back As Color = m_holder.Pick(Function(x) x.BackColor, Color.Empty)
            If back.IsEmpty Then ResetBackColor() Else BackColor = back
            If m_holder.Current.ImageBackground IsNot Nothing Then BackgroundImage = m_holder.Current.ImageBackground
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            UpdateSizeMode()
        End Sub

        Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            BorderPainter.Draw(pe.Graphics, ClientRectangle, m_borderStyle, m_holder.Current.BorderColor)
        End Sub
    End Class

End Namespace
