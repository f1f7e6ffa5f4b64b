<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("10.1.0")> _
Partial Class frmNkyZeiritsuKotsuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuKotsuInfo))
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection2 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblZeiritsuKotsuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKotsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexLine7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdKotsu = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKotsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblEn8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTsukinTeate = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinTeate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKotsuKikanUryoDoro = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKotsuKikanUryoDoro = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdKisoKojo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKisoKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblEn10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKiso = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtFuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtHaigusya = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHaigusya = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEn9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblTekiyoDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikouDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbKotsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKotsu.SuspendLayout()
        Me.dgdKotsu.SuspendLayout()
        CType(Me.shtKotsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTsukinTeate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKotsuKikanUryoDoro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKojo.SuspendLayout()
        Me.dgdKisoKojo.SuspendLayout()
        CType(Me.shtKisoKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHaigusya, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 12
        '
        'lblZeiritsuKotsuInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZeiritsuKotsuInfo.Appearance = Appearance1
        Me.lblZeiritsuKotsuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuKotsuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuKotsuInfo.Name = "lblZeiritsuKotsuInfo"
        Me.lblZeiritsuKotsuInfo.Size = New System.Drawing.Size(96, 24)
        Me.lblZeiritsuKotsuInfo.TabIndex = 1644
        Me.lblZeiritsuKotsuInfo.Text = "交通費・控除"
        '
        'gpbKotsu
        '
        Me.gpbKotsu.Controls.Add(Me.JalnorexLine7)
        Me.gpbKotsu.Controls.Add(Me.JalnorexLine6)
        Me.gpbKotsu.Controls.Add(Me.JalnorexLine5)
        Me.gpbKotsu.Controls.Add(Me.JalnorexLine3)
        Me.gpbKotsu.Controls.Add(Me.dgdKotsu)
        Me.gpbKotsu.Controls.Add(Me.lblEn8)
        Me.gpbKotsu.Controls.Add(Me.lblEn1)
        Me.gpbKotsu.Controls.Add(Me.txtTsukinTeate)
        Me.gpbKotsu.Controls.Add(Me.lblColon8)
        Me.gpbKotsu.Controls.Add(Me.lblTsukinTeate)
        Me.gpbKotsu.Controls.Add(Me.txtKotsuKikanUryoDoro)
        Me.gpbKotsu.Controls.Add(Me.lblColon1)
        Me.gpbKotsu.Controls.Add(Me.lblKotsuKikanUryoDoro)
        Me.gpbKotsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbKotsu.HeaderAppearance = Appearance2
        Me.gpbKotsu.Location = New System.Drawing.Point(24, 48)
        Me.gpbKotsu.Name = "gpbKotsu"
        Me.gpbKotsu.Size = New System.Drawing.Size(376, 372)
        Me.gpbKotsu.TabIndex = 1
        Me.gpbKotsu.Text = "交通費に関する項目"
        '
        'JalnorexLine7
        '
        Me.JalnorexLine7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JalnorexLine7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine7.Location = New System.Drawing.Point(343, 68)
        Me.JalnorexLine7.Name = "JalnorexLine7"
        Me.JalnorexLine7.Size = New System.Drawing.Size(1, 260)
        Me.JalnorexLine7.TabIndex = 1728
        Me.JalnorexLine7.TabStop = False
        '
        'JalnorexLine6
        '
        Me.JalnorexLine6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine6.Location = New System.Drawing.Point(15, 328)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(328, 1)
        Me.JalnorexLine6.TabIndex = 1727
        Me.JalnorexLine6.TabStop = False
        '
        'JalnorexLine5
        '
        Me.JalnorexLine5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine5.Location = New System.Drawing.Point(15, 68)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(328, 1)
        Me.JalnorexLine5.TabIndex = 1726
        Me.JalnorexLine5.TabStop = False
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine3.Location = New System.Drawing.Point(15, 69)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(1, 260)
        Me.JalnorexLine3.TabIndex = 1725
        Me.JalnorexLine3.TabStop = False
        '
        'dgdKotsu
        '
        Me.dgdKotsu.AllowTabsResize = False
        Me.dgdKotsu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKotsu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKotsu.Controls.Add(Me.shtKotsu)
        Me.dgdKotsu.Location = New System.Drawing.Point(16, 69)
        Me.dgdKotsu.Name = "dgdKotsu"
        Me.dgdKotsu.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdKotsu.ShowTabs = False
        Me.dgdKotsu.Size = New System.Drawing.Size(328, 260)
        Me.dgdKotsu.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKotsu.TabIndex = 2
        '
        'shtKotsu
        '
        Me.shtKotsu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKotsu.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtKotsu.Data = CType(resources.GetObject("shtKotsu.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKotsu.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Cell
        Me.shtKotsu.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKotsu.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKotsu.Location = New System.Drawing.Point(0, 0)
        Me.shtKotsu.Name = "shtKotsu"
        Me.shtKotsu.Size = New System.Drawing.Size(328, 260)
        Me.shtKotsu.TabIndex = 2
        Me.shtKotsu.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblEn8
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblEn8.Appearance = Appearance3
        Me.lblEn8.JustifyFull = True
        Me.lblEn8.Location = New System.Drawing.Point(336, 335)
        Me.lblEn8.Name = "lblEn8"
        Me.lblEn8.Size = New System.Drawing.Size(16, 24)
        Me.lblEn8.TabIndex = 124
        Me.lblEn8.Text = "円"
        '
        'lblEn1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblEn1.Appearance = Appearance4
        Me.lblEn1.JustifyFull = True
        Me.lblEn1.Location = New System.Drawing.Point(336, 32)
        Me.lblEn1.Name = "lblEn1"
        Me.lblEn1.Size = New System.Drawing.Size(16, 24)
        Me.lblEn1.TabIndex = 117
        Me.lblEn1.Text = "円"
        '
        'txtTsukinTeate
        '
        Me.txtTsukinTeate.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTsukinTeate.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtTsukinTeate.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtTsukinTeate.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTsukinTeate.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinTeate.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinTeate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtTsukinTeate.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtTsukinTeate.Location = New System.Drawing.Point(200, 335)
        Me.txtTsukinTeate.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtTsukinTeate.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTsukinTeate.Name = "txtTsukinTeate"
        Me.txtTsukinTeate.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTsukinTeate.Size = New System.Drawing.Size(128, 24)
        Me.txtTsukinTeate.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinTeate.TabIndex = 3
        Me.txtTsukinTeate.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTsukinTeate.Value = Nothing
        '
        'lblColon8
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance5
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(176, 335)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 116
        Me.lblColon8.Text = "："
        '
        'lblTsukinTeate
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblTsukinTeate.Appearance = Appearance6
        Me.lblTsukinTeate.JustifyFull = True
        Me.lblTsukinTeate.Location = New System.Drawing.Point(24, 335)
        Me.lblTsukinTeate.Name = "lblTsukinTeate"
        Me.lblTsukinTeate.Size = New System.Drawing.Size(144, 24)
        Me.lblTsukinTeate.TabIndex = 110
        Me.lblTsukinTeate.Text = "通勤手当が課税対象"
        '
        'txtKotsuKikanUryoDoro
        '
        Me.txtKotsuKikanUryoDoro.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKotsuKikanUryoDoro.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKotsuKikanUryoDoro.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKotsuKikanUryoDoro.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKotsuKikanUryoDoro.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKotsuKikanUryoDoro.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuKikanUryoDoro.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKotsuKikanUryoDoro.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKotsuKikanUryoDoro.Location = New System.Drawing.Point(200, 32)
        Me.txtKotsuKikanUryoDoro.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKotsuKikanUryoDoro.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKotsuKikanUryoDoro.Name = "txtKotsuKikanUryoDoro"
        Me.txtKotsuKikanUryoDoro.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKotsuKikanUryoDoro.Size = New System.Drawing.Size(128, 24)
        Me.txtKotsuKikanUryoDoro.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuKikanUryoDoro.TabIndex = 1
        Me.txtKotsuKikanUryoDoro.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKotsuKikanUryoDoro.Value = Nothing
        '
        'lblColon1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance7
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(176, 32)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 101
        Me.lblColon1.Text = "："
        '
        'lblKotsuKikanUryoDoro
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKotsuKikanUryoDoro.Appearance = Appearance8
        Me.lblKotsuKikanUryoDoro.JustifyFull = True
        Me.lblKotsuKikanUryoDoro.Location = New System.Drawing.Point(24, 32)
        Me.lblKotsuKikanUryoDoro.Name = "lblKotsuKikanUryoDoro"
        Me.lblKotsuKikanUryoDoro.Size = New System.Drawing.Size(144, 24)
        Me.lblKotsuKikanUryoDoro.TabIndex = 0
        Me.lblKotsuKikanUryoDoro.Text = "交通機関又は有料道路"
        '
        'gpbKojo
        '
        Me.gpbKojo.Controls.Add(Me.JalnorexLine1)
        Me.gpbKojo.Controls.Add(Me.linRight)
        Me.gpbKojo.Controls.Add(Me.dgdKisoKojo)
        Me.gpbKojo.Controls.Add(Me.lblEn10)
        Me.gpbKojo.Controls.Add(Me.lblColon11)
        Me.gpbKojo.Controls.Add(Me.lblKiso)
        Me.gpbKojo.Controls.Add(Me.txtFuyo)
        Me.gpbKojo.Controls.Add(Me.lblColon10)
        Me.gpbKojo.Controls.Add(Me.lblFuyo)
        Me.gpbKojo.Controls.Add(Me.txtHaigusya)
        Me.gpbKojo.Controls.Add(Me.lblColon9)
        Me.gpbKojo.Controls.Add(Me.lblHaigusya)
        Me.gpbKojo.Controls.Add(Me.lblEn9)
        Me.gpbKojo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance9.ForeColor = System.Drawing.Color.Blue
        Me.gpbKojo.HeaderAppearance = Appearance9
        Me.gpbKojo.Location = New System.Drawing.Point(424, 48)
        Me.gpbKojo.Name = "gpbKojo"
        Me.gpbKojo.Size = New System.Drawing.Size(404, 372)
        Me.gpbKojo.TabIndex = 2
        Me.gpbKojo.Text = "控除に関する項目"
        '
        'JalnorexLine1
        '
        Me.JalnorexLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine1.Location = New System.Drawing.Point(344, 133)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(1, 220)
        Me.JalnorexLine1.TabIndex = 1726
        Me.JalnorexLine1.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(46, 133)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 220)
        Me.linRight.TabIndex = 1724
        Me.linRight.TabStop = False
        '
        'dgdKisoKojo
        '
        Me.dgdKisoKojo.AllowTabsResize = False
        Me.dgdKisoKojo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKisoKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKisoKojo.Controls.Add(Me.shtKisoKojo)
        Me.dgdKisoKojo.Location = New System.Drawing.Point(46, 133)
        Me.dgdKisoKojo.Name = "dgdKisoKojo"
        Me.dgdKisoKojo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKisoKojo.ShowTabs = False
        Me.dgdKisoKojo.Size = New System.Drawing.Size(316, 220)
        Me.dgdKisoKojo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKisoKojo.TabIndex = 12
        '
        'shtKisoKojo
        '
        Me.shtKisoKojo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKisoKojo.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtKisoKojo.Data = CType(resources.GetObject("shtKisoKojo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKisoKojo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Cell
        Me.shtKisoKojo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKisoKojo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKisoKojo.Location = New System.Drawing.Point(0, 0)
        Me.shtKisoKojo.Name = "shtKisoKojo"
        Me.shtKisoKojo.Size = New System.Drawing.Size(299, 220)
        Me.shtKisoKojo.TabIndex = 6
        Me.shtKisoKojo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblEn10
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblEn10.Appearance = Appearance10
        Me.lblEn10.JustifyFull = True
        Me.lblEn10.Location = New System.Drawing.Point(352, 64)
        Me.lblEn10.Name = "lblEn10"
        Me.lblEn10.Size = New System.Drawing.Size(16, 24)
        Me.lblEn10.TabIndex = 1646
        Me.lblEn10.Text = "円"
        '
        'lblColon11
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance11
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(192, 96)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 131
        Me.lblColon11.Text = "："
        '
        'lblKiso
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKiso.Appearance = Appearance12
        Me.lblKiso.JustifyFull = True
        Me.lblKiso.Location = New System.Drawing.Point(24, 96)
        Me.lblKiso.Name = "lblKiso"
        Me.lblKiso.Size = New System.Drawing.Size(144, 24)
        Me.lblKiso.TabIndex = 130
        Me.lblKiso.Text = "基礎控除の額"
        '
        'txtFuyo
        '
        Me.txtFuyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFuyo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFuyo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtFuyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtFuyo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFuyo.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtFuyo.Location = New System.Drawing.Point(216, 64)
        Me.txtFuyo.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtFuyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyo.Name = "txtFuyo"
        Me.txtFuyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyo.Size = New System.Drawing.Size(128, 24)
        Me.txtFuyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyo.TabIndex = 5
        Me.txtFuyo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFuyo.Value = Nothing
        '
        'lblColon10
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance13
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(192, 64)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 128
        Me.lblColon10.Text = "："
        '
        'lblFuyo
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblFuyo.Appearance = Appearance14
        Me.lblFuyo.JustifyFull = True
        Me.lblFuyo.Location = New System.Drawing.Point(24, 64)
        Me.lblFuyo.Name = "lblFuyo"
        Me.lblFuyo.Size = New System.Drawing.Size(144, 24)
        Me.lblFuyo.TabIndex = 127
        Me.lblFuyo.Text = "扶養控除の額"
        '
        'txtHaigusya
        '
        Me.txtHaigusya.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHaigusya.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtHaigusya.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtHaigusya.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtHaigusya.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtHaigusya.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHaigusya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtHaigusya.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtHaigusya.Location = New System.Drawing.Point(216, 32)
        Me.txtHaigusya.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtHaigusya.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHaigusya.Name = "txtHaigusya"
        Me.txtHaigusya.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHaigusya.Size = New System.Drawing.Size(128, 24)
        Me.txtHaigusya.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHaigusya.TabIndex = 4
        Me.txtHaigusya.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHaigusya.Value = Nothing
        '
        'lblColon9
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance15
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(192, 32)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 125
        Me.lblColon9.Text = "："
        '
        'lblHaigusya
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblHaigusya.Appearance = Appearance16
        Me.lblHaigusya.JustifyFull = True
        Me.lblHaigusya.Location = New System.Drawing.Point(24, 32)
        Me.lblHaigusya.Name = "lblHaigusya"
        Me.lblHaigusya.Size = New System.Drawing.Size(144, 24)
        Me.lblHaigusya.TabIndex = 124
        Me.lblHaigusya.Text = "配偶者控除の額"
        '
        'lblEn9
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblEn9.Appearance = Appearance17
        Me.lblEn9.JustifyFull = True
        Me.lblEn9.Location = New System.Drawing.Point(352, 32)
        Me.lblEn9.Name = "lblEn9"
        Me.lblEn9.Size = New System.Drawing.Size(16, 24)
        Me.lblEn9.TabIndex = 1645
        Me.lblEn9.Text = "円"
        '
        'JalnorexLabel2
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance18
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(176, 64)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 127
        Me.JalnorexLabel2.Text = "："
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine4.Location = New System.Drawing.Point(470, 400)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(299, 1)
        Me.JalnorexLine4.TabIndex = 1721
        Me.JalnorexLine4.TabStop = False
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine2.Location = New System.Drawing.Point(470, 181)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(299, 1)
        Me.JalnorexLine2.TabIndex = 1722
        Me.JalnorexLine2.TabStop = False
        '
        'lblTekiyoDate
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblTekiyoDate.Appearance = Appearance19
        Me.lblTekiyoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoDate.Location = New System.Drawing.Point(627, 27)
        Me.lblTekiyoDate.Name = "lblTekiyoDate"
        Me.lblTekiyoDate.Size = New System.Drawing.Size(184, 24)
        Me.lblTekiyoDate.TabIndex = 1723
        Me.lblTekiyoDate.Text = "【令和2年1月1日以後適用分】"
        '
        'lblShikouDate
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblShikouDate.Appearance = Appearance20
        Me.lblShikouDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikouDate.Location = New System.Drawing.Point(200, 27)
        Me.lblShikouDate.Name = "lblShikouDate"
        Me.lblShikouDate.Size = New System.Drawing.Size(190, 24)
        Me.lblShikouDate.TabIndex = 1724
        Me.lblShikouDate.Text = "【令和8年4月1日以後適用分】"
        '
        'frmNkyZeiritsuKotsuInfo
        '
        Me.Controls.Add(Me.lblShikouDate)
        Me.Controls.Add(Me.lblTekiyoDate)
        Me.Controls.Add(Me.JalnorexLine2)
        Me.Controls.Add(Me.JalnorexLine4)
        Me.Controls.Add(Me.gpbKojo)
        Me.Controls.Add(Me.gpbKotsu)
        Me.Controls.Add(Me.lblZeiritsuKotsuInfo)
        Me.Name = "frmNkyZeiritsuKotsuInfo"
        Me.Controls.SetChildIndex(Me.lblZeiritsuKotsuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbKotsu, 0)
        Me.Controls.SetChildIndex(Me.gpbKojo, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine4, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLine2, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
        Me.Controls.SetChildIndex(Me.lblShikouDate, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbKotsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKotsu.ResumeLayout(False)
        Me.dgdKotsu.ResumeLayout(False)
        CType(Me.shtKotsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinTeate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKotsuKikanUryoDoro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKojo.ResumeLayout(False)
        Me.dgdKisoKojo.ResumeLayout(False)
        CType(Me.shtKisoKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaigusya, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpbKotsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbKojo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblZeiritsuKotsuInfo As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKotsuKikanUryoDoro As Framework.UI.JalnorexLabel
    Friend WithEvents txtKotsuKikanUryoDoro As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinTeate As Framework.UI.JalnorexLabel
    Friend WithEvents txtTsukinTeate As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtHaigusya As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblHaigusya As Framework.UI.JalnorexLabel
    Friend WithEvents txtFuyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblFuyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblKiso As Framework.UI.JalnorexLabel
    Friend WithEvents lblEn1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblEn8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblEn9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblEn10 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel2 As Framework.UI.JalnorexLabel
    Friend WithEvents dgdKisoKojo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtKisoKojo As Framework.UI.JalnorexSheetEx
    Friend WithEvents JalnorexLine4 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine2 As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine1 As Framework.UI.JalnorexLine
    Friend WithEvents lblShikouDate As Framework.UI.JalnorexLabel
    Friend WithEvents dgdKotsu As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtKotsu As Framework.UI.JalnorexSheetEx
    Friend WithEvents JalnorexLine7 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine6 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine5 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine3 As Framework.UI.JalnorexLine
    Friend WithEvents lblTekiyoDate As Framework.UI.JalnorexLabel
End Class
