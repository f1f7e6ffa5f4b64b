' Stand-in for Infragistics NetAdvantage WinForms (Infragistics.Win.UltraWinEditors and
' Infragistics.Win.UltraWinProgressBar), which cannot be had here: UltraCheckEditor on the Windows
' Forms CheckBox and UltraProgressBar on the Windows Forms ProgressBar.

Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraCheckEditor
        Inherits CheckBox

        Private ReadOnly m_holder As AppearanceHolder
        Private m_backColorInternal As Color = Color.Empty

        Public Sub New()
            MyBase.New()
            m_holder = New AppearanceHolder(Me, AddressOf ApplyAppearance)
        End Sub

        Public Shadows Property Appearance As AppearanceBase
            Get
                Return m_holder.Appearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_holder.Appearance = value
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
        ''' Stored only, since nothing here reads it, whereas in the library it decides whether the
        ''' editor draws with the system theme.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean = DefaultableBoolean.Default

        Private Sub ApplyAppearance()
            Dim back As Color = m_holder.Pick(Function(x) x.BackColor, m_backColorInternal)
            If back.IsEmpty Then ResetBackColor() Else BackColor = back
            Dim fore As Color = m_holder.Pick(Function(x) x.ForeColor, Color.Empty)
            If fore.IsEmpty Then ResetForeColor() Else ForeColor = fore
            Dim a As AppearanceBase = m_holder.Current
            If a.TextHAlign <> HAlign.Default OrElse a.TextVAlign <> VAlign.Default Then
                TextAlign = AppearanceBase.ToContentAlignment(a.TextHAlign, a.TextVAlign, HAlign.Left, VAlign.Middle)
            End If
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        Segmented = 0
        Continuous = 1
        SegmentedPartial = 2
    End Enum

    Public Class UltraProgressBar
        Inherits ProgressBar

        Public Shadows Property Style As ProgressBarStyle
            Get
                Return If(MyBase.Style = Windows.Forms.ProgressBarStyle.Continuous, ProgressBarStyle.Continuous, ProgressBarStyle.Segmented)
            End Get
            Set(ByVal value As ProgressBarStyle)
                ' SegmentedPartial becomes Blocks and reads back as Segmented, unlike the library,
                ' which keeps all three styles.
                MyBase.Style = If(value = ProgressBarStyle.Continuous, Windows.Forms.ProgressBarStyle.Continuous, Windows.Forms.ProgressBarStyle.Blocks)
            End Set
        End Property
    End Class

End Namespace
