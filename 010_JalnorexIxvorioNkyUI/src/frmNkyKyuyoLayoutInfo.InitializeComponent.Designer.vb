Partial Class frmNkyKyuyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKintai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKintai01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboKintai09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKintai25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKintai25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboShikyu01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtShikyu01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo09 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboKojo01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojo01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.lblKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboOther01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtOther01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.cboOther02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtOther02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.gpbKintai = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblKaniYoshikiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlKani3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.gpbShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.gpbKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlKani6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.cboKojiYobi = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKojyoYobi = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.gpbOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKaniYoshikiKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKaniYoshikiKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.btnImageHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKintai25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKintai25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOther01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOther01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOther02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOther02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKintai.SuspendLayout()
        Me.gpbShikyu.SuspendLayout()
        Me.gpbKojo.SuspendLayout()
        CType(Me.cboKojiYobi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojyoYobi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Location = New System.Drawing.Point(744, 540)
        Me.btnAffirmation.TabIndex = 199
        '
        'lblMainTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(118, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "明細レイアウト情報"
        '
        'lblKoyouKbn
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance2
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(144, 26)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(80, 24)
        Me.lblKoyouKbn.TabIndex = 1644
        Me.lblKoyouKbn.Text = "雇用区分　："
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouKbn.Location = New System.Drawing.Point(224, 26)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 4
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouKbn.Value = ""
        '
        'lblKintai
        '
        Appearance3.BorderColor = System.Drawing.Color.SteelBlue
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKintai.Appearance = Appearance3
        Me.lblKintai.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKintai.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblKintai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKintai.Location = New System.Drawing.Point(9, 4)
        Me.lblKintai.Name = "lblKintai"
        Me.lblKintai.Size = New System.Drawing.Size(32, 137)
        Me.lblKintai.TabIndex = 1646
        Me.lblKintai.Text = "勤怠"
        '
        'lblShikyu
        '
        Appearance4.BorderColor = System.Drawing.Color.SteelBlue
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShikyu.Appearance = Appearance4
        Me.lblShikyu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyu.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblShikyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyu.Location = New System.Drawing.Point(9, 4)
        Me.lblShikyu.Name = "lblShikyu"
        Me.lblShikyu.Size = New System.Drawing.Size(32, 87)
        Me.lblShikyu.TabIndex = 1647
        Me.lblShikyu.Text = "支給"
        '
        'txtKintai01
        '
        Me.txtKintai01.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.txtKintai01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai01.Location = New System.Drawing.Point(40, 4)
        Me.txtKintai01.MaxLength = 10
        Me.txtKintai01.Name = "txtKintai01"
        Me.txtKintai01.ReadOnly = True
        Me.txtKintai01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai01.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai01.TabIndex = 6
        Me.txtKintai01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKintai01
        '
        Me.cboKintai01.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKintai01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai01.Location = New System.Drawing.Point(40, 24)
        Me.cboKintai01.MaxDropDownItems = 28
        Me.cboKintai01.Name = "cboKintai01"
        Me.cboKintai01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai01.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai01.TabIndex = 7
        Me.cboKintai01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai01.Value = ""
        '
        'cboKintai09
        '
        Me.cboKintai09.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKintai09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai09.Location = New System.Drawing.Point(560, 24)
        Me.cboKintai09.MaxDropDownItems = 28
        Me.cboKintai09.Name = "cboKintai09"
        Me.cboKintai09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai09.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai09.TabIndex = 23
        Me.cboKintai09.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai09.Value = ""
        '
        'txtKintai09
        '
        Me.txtKintai09.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.txtKintai09.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai09.Location = New System.Drawing.Point(560, 4)
        Me.txtKintai09.MaxLength = 10
        Me.txtKintai09.Name = "txtKintai09"
        Me.txtKintai09.ReadOnly = True
        Me.txtKintai09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai09.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai09.TabIndex = 22
        Me.txtKintai09.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai09.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKintai08
        '
        Me.cboKintai08.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKintai08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai08.Location = New System.Drawing.Point(495, 24)
        Me.cboKintai08.MaxDropDownItems = 28
        Me.cboKintai08.Name = "cboKintai08"
        Me.cboKintai08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai08.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai08.TabIndex = 21
        Me.cboKintai08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai08.Value = ""
        '
        'txtKintai08
        '
        Me.txtKintai08.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.txtKintai08.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai08.Location = New System.Drawing.Point(495, 4)
        Me.txtKintai08.MaxLength = 10
        Me.txtKintai08.Name = "txtKintai08"
        Me.txtKintai08.ReadOnly = True
        Me.txtKintai08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai08.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai08.TabIndex = 20
        Me.txtKintai08.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKintai07
        '
        Me.cboKintai07.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKintai07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai07.Location = New System.Drawing.Point(430, 24)
        Me.cboKintai07.MaxDropDownItems = 28
        Me.cboKintai07.Name = "cboKintai07"
        Me.cboKintai07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai07.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai07.TabIndex = 19
        Me.cboKintai07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai07.Value = ""
        '
        'txtKintai07
        '
        Me.txtKintai07.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.txtKintai07.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai07.Location = New System.Drawing.Point(430, 4)
        Me.txtKintai07.MaxLength = 10
        Me.txtKintai07.Name = "txtKintai07"
        Me.txtKintai07.ReadOnly = True
        Me.txtKintai07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai07.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai07.TabIndex = 18
        Me.txtKintai07.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKintai06
        '
        Me.cboKintai06.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.cboKintai06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai06.Location = New System.Drawing.Point(365, 24)
        Me.cboKintai06.MaxDropDownItems = 28
        Me.cboKintai06.Name = "cboKintai06"
        Me.cboKintai06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai06.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai06.TabIndex = 17
        Me.cboKintai06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai06.Value = ""
        '
        'txtKintai06
        '
        Me.txtKintai06.ControlEffect = GrapeCity.Win.Input.ControlEffect.LookOnly
        Me.txtKintai06.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai06.Location = New System.Drawing.Point(365, 4)
        Me.txtKintai06.MaxLength = 10
        Me.txtKintai06.Name = "txtKintai06"
        Me.txtKintai06.ReadOnly = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()

    End Sub

End Class
