<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")>
Partial Class frmNkyAmanoKintai
    Inherits frmNkyBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナーで必要です。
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

    Friend WithEvents lblKoyouKbn As Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyouKbn2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn1 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine1 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine4 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine2 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine3 As Framework.UI.JalnorexLine
    Friend WithEvents btnSansho As Framework.UI.JalnorexButton
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents gpbAmanoImportFile As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtAmanoImportFile As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblAmanoImportFile As Framework.UI.JalnorexLabel
    Friend WithEvents dgdAmanoKoumoku As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblAmanoKoumoku As Framework.UI.JalnorexLabel
    Friend WithEvents chkViewColNumber As Framework.UI.JalnorexCheckEditor
    Friend WithEvents shtAmanoKoumoku As Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyAmanoKintai))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdAmanoKoumoku = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtAmanoKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblAmanoKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblAmanoImportFile = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbAmanoImportFile = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtAmanoImportFile = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.btnSansho = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.chkViewColNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.dgdAmanoKoumoku.SuspendLayout()
        CType(Me.shtAmanoKoumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbAmanoImportFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbAmanoImportFile.SuspendLayout()
        CType(Me.txtAmanoImportFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkViewColNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10KeyText = ""
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F6KeyText = "初期値セット"
        Me.uclBaseFunction.F7KeyText = "雇用区分設定複写"
        Me.uclBaseFunction.F8KeyText = "ｱﾏﾉ勤怠 ﾀｲﾄﾙ取込"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Visible = False
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'lblMainTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMainTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 48)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(280, 24)
        Me.lblMainTitle.TabIndex = 0
        Me.lblMainTitle.Text = "勤怠システムデータ取込設定"
        '
        'dgdAmanoKoumoku
        '
        Me.dgdAmanoKoumoku.AllowTabsResize = False
        Me.dgdAmanoKoumoku.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.dgdAmanoKoumoku.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdAmanoKoumoku.Controls.Add(Me.shtAmanoKoumoku)
        Me.dgdAmanoKoumoku.Location = New System.Drawing.Point(16, 224)
        Me.dgdAmanoKoumoku.Name = "dgdAmanoKoumoku"
        Me.dgdAmanoKoumoku.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdAmanoKoumoku.ShowTabs = False
        Me.dgdAmanoKoumoku.Size = New System.Drawing.Size(862, 320)
        Me.dgdAmanoKoumoku.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdAmanoKoumoku.TabIndex = 4
        '
        'shtAmanoKoumoku
        '
        Me.shtAmanoKoumoku.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtAmanoKoumoku.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtAmanoKoumoku.Data = CType(resources.GetObject("shtAmanoKoumoku.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtAmanoKoumoku.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ToolTip
        Me.shtAmanoKoumoku.HoldBackColor = System.Drawing.Color.Empty
        Me.shtAmanoKoumoku.HoldForeColor = System.Drawing.Color.Empty
        Me.shtAmanoKoumoku.Location = New System.Drawing.Point(0, 0)
        Me.shtAmanoKoumoku.Name = "shtAmanoKoumoku"
        Me.shtAmanoKoumoku.Size = New System.Drawing.Size(845, 320)
        Me.shtAmanoKoumoku.TabIndex = 4
        Me.shtAmanoKoumoku.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'JalnorexLine1
        '
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine1.Location = New System.Drawing.Point(16, 224)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(864, 1)
        Me.JalnorexLine1.TabIndex = 0
        Me.JalnorexLine1.TabStop = False
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine4.Location = New System.Drawing.Point(16, 543)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(864, 1)
        Me.JalnorexLine4.TabIndex = 0
        Me.JalnorexLine4.TabStop = False
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine2.Location = New System.Drawing.Point(16, 225)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(1, 319)
        Me.JalnorexLine2.TabIndex = 0
        Me.JalnorexLine2.TabStop = False
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine3.Location = New System.Drawing.Point(879, 224)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(1, 319)
        Me.JalnorexLine3.TabIndex = 0
        Me.JalnorexLine3.TabStop = False
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(105, 190)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 2
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouKbn.Value = ""
        '
        'lblKoyouKbn
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance2
        Me.lblKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(25, 190)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(80, 24)
        Me.lblKoyouKbn.TabIndex = 0
        Me.lblKoyouKbn.Text = "雇用区分　："
        '
        'lblKoyouKbn2
        '
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn2.Appearance = Appearance3
        Me.lblKoyouKbn2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn2.Location = New System.Drawing.Point(204, 195)
        Me.lblKoyouKbn2.Name = "lblKoyouKbn2"
        Me.lblKoyouKbn2.Size = New System.Drawing.Size(516, 24)
        Me.lblKoyouKbn2.TabIndex = 0
        Me.lblKoyouKbn2.Text = "他の雇用区分の設定変更をおこなう場合は雇用区分リストから選択してください。"
        '
        'lblKoyouKbn1
        '
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn1.Appearance = Appearance4
        Me.lblKoyouKbn1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn1.Location = New System.Drawing.Point(204, 177)
        Me.lblKoyouKbn1.Name = "lblKoyouKbn1"
        Me.lblKoyouKbn1.Size = New System.Drawing.Size(232, 24)
        Me.lblKoyouKbn1.TabIndex = 0
        Me.lblKoyouKbn1.Text = "雇用区分別に設定が必要です。"
        '
        'lblAmanoKoumoku
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblAmanoKoumoku.Appearance = Appearance5
        Me.lblAmanoKoumoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAmanoKoumoku.Location = New System.Drawing.Point(16, 156)
        Me.lblAmanoKoumoku.Name = "lblAmanoKoumoku"
        Me.lblAmanoKoumoku.Size = New System.Drawing.Size(264, 24)
        Me.lblAmanoKoumoku.TabIndex = 0
        Me.lblAmanoKoumoku.Text = "勤怠項目の取込先を指定してください。"
        '
        'lblAmanoImportFile
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblAmanoImportFile.Appearance = Appearance6
        Me.lblAmanoImportFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAmanoImportFile.Location = New System.Drawing.Point(16, 80)
        Me.lblAmanoImportFile.Name = "lblAmanoImportFile"
        Me.lblAmanoImportFile.Size = New System.Drawing.Size(368, 24)
        Me.lblAmanoImportFile.TabIndex = 0
        Me.lblAmanoImportFile.Text = "取込勤怠データのＣＳＶファイルを指定してください。"
        '
        'gpbAmanoImportFile
        '
        Me.gpbAmanoImportFile.Controls.Add(Me.txtAmanoImportFile)
        Me.gpbAmanoImportFile.Controls.Add(Me.btnSansho)
        Me.gpbAmanoImportFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbAmanoImportFile.HeaderAppearance = Appearance7
        Me.gpbAmanoImportFile.Location = New System.Drawing.Point(16, 104)
        Me.gpbAmanoImportFile.Name = "gpbAmanoImportFile"
        Me.gpbAmanoImportFile.Size = New System.Drawing.Size(768, 48)
        Me.gpbAmanoImportFile.TabIndex = 1
        Me.gpbAmanoImportFile.Text = "勤怠データファイルの指定"
        '
        'txtAmanoImportFile
        '
        Me.txtAmanoImportFile.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtAmanoImportFile.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtAmanoImportFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAmanoImportFile.Location = New System.Drawing.Point(16, 18)
        Me.txtAmanoImportFile.MaxLength = 256
        Me.txtAmanoImportFile.Name = "txtAmanoImportFile"
        Me.txtAmanoImportFile.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtAmanoImportFile.Size = New System.Drawing.Size(656, 24)
        Me.txtAmanoImportFile.TabIndex = 1
        Me.txtAmanoImportFile.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'btnSansho
        '
        Me.btnSansho.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSansho.Location = New System.Drawing.Point(680, 18)
        Me.btnSansho.Name = "btnSansho"
        Me.btnSansho.Size = New System.Drawing.Size(72, 24)
        Me.btnSansho.TabIndex = 2
        Me.btnSansho.Text = "参照"
        Me.btnSansho.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'chkViewColNumber
        '
        Me.chkViewColNumber.Location = New System.Drawing.Point(726, 192)
        Me.chkViewColNumber.Name = "chkViewColNumber"
        Me.chkViewColNumber.Size = New System.Drawing.Size(162, 20)
        Me.chkViewColNumber.TabIndex = 3
        Me.chkViewColNumber.Text = "選択項目を列番号で表示"
        '
        'frmNkyAmanoKintai
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.chkViewColNumber)
        Me.Controls.Add(Me.gpbAmanoImportFile)
        Me.Controls.Add(Me.lblAmanoImportFile)
        Me.Controls.Add(Me.lblAmanoKoumoku)
        Me.Controls.Add(Me.lblKoyouKbn2)
        Me.Controls.Add(Me.lblKoyouKbn1)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.JalnorexLine3)
        Me.Controls.Add(Me.JalnorexLine2)
        Me.Controls.Add(Me.JalnorexLine4)
        Me.Controls.Add(Me.JalnorexLine1)
        Me.Controls.Add(Me.dgdAmanoKoumoku)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyAmanoKintai"
        Me.Text = "勤怠システムデータ取込設定"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdAmanoKoumoku, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine4, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine2, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine3, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn1, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn2, 0)
        Me.Controls.SetChildIndex(Me.lblAmanoKoumoku, 0)
        Me.Controls.SetChildIndex(Me.lblAmanoImportFile, 0)
        Me.Controls.SetChildIndex(Me.gpbAmanoImportFile, 0)
        Me.Controls.SetChildIndex(Me.chkViewColNumber, 0)
        Me.dgdAmanoKoumoku.ResumeLayout(False)
        CType(Me.shtAmanoKoumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbAmanoImportFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbAmanoImportFile.ResumeLayout(False)
        CType(Me.txtAmanoImportFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkViewColNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
