<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("1.4.0")> _
Partial Class frmNkyBasicYukyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblYuukyuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbYuukyuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFuyoGendoDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoushinMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFuyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoushinStartYear As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMemo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKurikoshiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtFuyoGendoDay As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKoushinStartYear As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblNen As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuKasanNissu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYuukyuMinusKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optYuukyuMinusKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuMinusKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblYuukyuKasanNissu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuFuyoGendoNissuKei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKasanNissuDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKurikoshiDayDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKurikoshiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYuukyuFuyoGendoNissuKeiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuFuyoGendoNissuKei As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYuukyuFuyoGendoNissuKei1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuFuyoGendoNissuKei2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbYuukyuFurikaeKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblYuukyuFurikaeTanniKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuFurikaeKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optYuukyuFurikaeKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuFurikaeTanniKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuFurikaeKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuFurikaeTanniKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblJikanYuukyuFuyoNissu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblJikanYuukyuFuyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblJikanYuukyuFuyoNissuDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtJikanYuukyuFuyoNissu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYuukyuKanzanJikan As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKanzanJikanTime As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbJikan As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbYuukyuMinusKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbYuukyuFurikaeKb As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboKoushinMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents txtYuukyuKanzanJikan As Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents gpbKurikoshi As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexGroupBox1 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optFuyoKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optFuyoKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexGroupBox2 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKurikoshiDay1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexGroupBox3 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optJikanYuukyuFuyoKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optJikanYuukyuFuyoKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKurikoshiDay2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents btnYuukyuKijunDate As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    Friend WithEvents lblYuukyuKijunMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuKijunDay As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtYuukyuKijunMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon14 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDate1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDate2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lbl60OverWork As Jalnorex.Ixvorio.Framework.UI.JalnorexLinkLabel
    Friend WithEvents JalnorexGroupBox4 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKurikoshiDay3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton

End Class
