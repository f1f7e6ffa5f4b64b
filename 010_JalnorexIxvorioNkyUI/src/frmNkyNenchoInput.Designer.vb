<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyNenchoInput
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblNenchoCalcKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboNenchoCalcKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtNenchoCalcResultKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.gpbZenshoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtZenshokuSanshutsuZeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenshokuSanshutsuZeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZenshokuShakaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenshokuShakaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZenshokuSoshikyugaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenshokuSoshikyugaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZenshokuTaishokuYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtZenshokuKaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.lblZenshokuTaishokuYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenshokuKaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenshokuTaishokuY = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbShaho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblShahoShokiboKyuyoKojo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShahoShokiboKyuyoKojo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShahoShokiboKyuyoKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShahoShokiboShinkokuKojo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShahoShokiboShinkokuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShahoShokiboShinkokuKojo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShahoShinkokuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShahoShinkokuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnClose = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblNenchoHaiKojoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtNenchoHaiKojoKbnResult = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.cboNenchoHaiKojoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        CType(Me.cboNenchoCalcKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNenchoCalcResultKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbZenshoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbZenshoku.SuspendLayout()
        CType(Me.txtZenshokuSanshutsuZeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZenshokuShakaiHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZenshokuSoshikyugaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShaho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShaho.SuspendLayout()
        CType(Me.txtShahoShokiboKyuyoKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShahoShokiboShinkokuKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShahoShinkokuKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNenchoHaiKojoKbnResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNenchoHaiKojoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNenchoCalcKbn
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblNenchoCalcKbn.Appearance = Appearance59
        Me.lblNenchoCalcKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoCalcKbn.Location = New System.Drawing.Point(12, 12)
        Me.lblNenchoCalcKbn.Name = "lblNenchoCalcKbn"
        Me.lblNenchoCalcKbn.Size = New System.Drawing.Size(71, 20)
        Me.lblNenchoCalcKbn.TabIndex = 0
        Me.lblNenchoCalcKbn.Text = "年調計算"
        '
        'lblColon1
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance60
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon1.Location = New System.Drawing.Point(92, 12)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 20)
        Me.lblColon1.TabIndex = 1
        Me.lblColon1.Text = "："
        '
        'cboNenchoCalcKbn
        '
        Me.cboNenchoCalcKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNenchoCalcKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "自動判断", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "年調不要", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "年調必要", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboNenchoCalcKbn.Location = New System.Drawing.Point(108, 12)
        Me.cboNenchoCalcKbn.Name = "cboNenchoCalcKbn"
        Me.cboNenchoCalcKbn.SelectedItem = New GrapeCity.Win.Input.ComboItem(0, Nothing, "自動判断", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)
        Me.cboNenchoCalcKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboNenchoCalcKbn.Size = New System.Drawing.Size(88, 20)
        Me.cboNenchoCalcKbn.TabIndex = 3
        Me.cboNenchoCalcKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboNenchoCalcKbn.Value = "自動判断"
        '
        'txtNenchoCalcResultKbn
        '
        Me.txtNenchoCalcResultKbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNenchoCalcResultKbn.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtNenchoCalcResultKbn.Location = New System.Drawing.Point(206, 12)
        Me.txtNenchoCalcResultKbn.Name = "txtNenchoCalcResultKbn"
        Me.txtNenchoCalcResultKbn.ReadOnly = True
        Me.txtNenchoCalcResultKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtNenchoCalcResultKbn.Size = New System.Drawing.Size(80, 20)
        Me.txtNenchoCalcResultKbn.TabIndex = 3
        Me.txtNenchoCalcResultKbn.TabStop = False
        Me.txtNenchoCalcResultKbn.Text = "年調必要"
        Me.txtNenchoCalcResultKbn.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtNenchoCalcResultKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbZenshoku
        '
        Me.gpbZenshoku.Controls.Add(Me.txtZenshokuSanshutsuZeigaku)
        Me.gpbZenshoku.Controls.Add(Me.lblColon6)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuSanshutsuZeigaku)
        Me.gpbZenshoku.Controls.Add(Me.txtZenshokuShakaiHokenryo)
        Me.gpbZenshoku.Controls.Add(Me.lblColon5)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuShakaiHokenryo)
        Me.gpbZenshoku.Controls.Add(Me.txtZenshokuSoshikyugaku)
        Me.gpbZenshoku.Controls.Add(Me.lblColon4)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuSoshikyugaku)
        Me.gpbZenshoku.Controls.Add(Me.lblColon3)
        Me.gpbZenshoku.Controls.Add(Me.lblColon2)
        Me.gpbZenshoku.Controls.Add(Me.txtZenshokuTaishokuYmd)
        Me.gpbZenshoku.Controls.Add(Me.txtZenshokuKaishaName)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuTaishokuYmd)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuKaishaName)
        Me.gpbZenshoku.Controls.Add(Me.lblZenshokuTaishokuY)
        Appearance32.ForeColor = System.Drawing.Color.Blue
        Me.gpbZenshoku.HeaderAppearance = Appearance32
        Me.gpbZenshoku.Location = New System.Drawing.Point(12, 68)
        Me.gpbZenshoku.Name = "gpbZenshoku"
        Me.gpbZenshoku.Size = New System.Drawing.Size(450, 178)
        Me.gpbZenshoku.TabIndex = 0
        Me.gpbZenshoku.Text = "前職情報"
        '
        'txtZenshokuSanshutsuZeigaku
        '
        Me.txtZenshokuSanshutsuZeigaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenshokuSanshutsuZeigaku.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtZenshokuSanshutsuZeigaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuSanshutsuZeigaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuSanshutsuZeigaku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuSanshutsuZeigaku.Location = New System.Drawing.Point(180, 148)
        Me.txtZenshokuSanshutsuZeigaku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtZenshokuSanshutsuZeigaku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtZenshokuSanshutsuZeigaku.Name = "txtZenshokuSanshutsuZeigaku"
        Me.txtZenshokuSanshutsuZeigaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtZenshokuSanshutsuZeigaku.Size = New System.Drawing.Size(100, 20)
        Me.txtZenshokuSanshutsuZeigaku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuSanshutsuZeigaku.TabIndex = 4
        Me.txtZenshokuSanshutsuZeigaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenshokuSanshutsuZeigaku.Value = Nothing
        '
        'lblColon6
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance1
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon6.Location = New System.Drawing.Point(159, 148)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 20)
        Me.lblColon6.TabIndex = 14
        Me.lblColon6.Text = "："
        '
        'lblZenshokuSanshutsuZeigaku
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblZenshokuSanshutsuZeigaku.Appearance = Appearance2
        Me.lblZenshokuSanshutsuZeigaku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuSanshutsuZeigaku.Location = New System.Drawing.Point(22, 148)
        Me.lblZenshokuSanshutsuZeigaku.Name = "lblZenshokuSanshutsuZeigaku"
        Me.lblZenshokuSanshutsuZeigaku.Size = New System.Drawing.Size(130, 20)
        Me.lblZenshokuSanshutsuZeigaku.TabIndex = 13
        Me.lblZenshokuSanshutsuZeigaku.Text = "算出税額"
        '
        'txtZenshokuShakaiHokenryo
        '
        Me.txtZenshokuShakaiHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenshokuShakaiHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtZenshokuShakaiHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuShakaiHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuShakaiHokenryo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuShakaiHokenryo.Location = New System.Drawing.Point(180, 122)
        Me.txtZenshokuShakaiHokenryo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtZenshokuShakaiHokenryo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtZenshokuShakaiHokenryo.Name = "txtZenshokuShakaiHokenryo"
        Me.txtZenshokuShakaiHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtZenshokuShakaiHokenryo.Size = New System.Drawing.Size(100, 20)
        Me.txtZenshokuShakaiHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuShakaiHokenryo.TabIndex = 3
        Me.txtZenshokuShakaiHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenshokuShakaiHokenryo.Value = Nothing
        '
        'lblColon5
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance33
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon5.Location = New System.Drawing.Point(159, 122)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 20)
        Me.lblColon5.TabIndex = 11
        Me.lblColon5.Text = "："
        '
        'lblZenshokuShakaiHokenryo
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblZenshokuShakaiHokenryo.Appearance = Appearance34
        Me.lblZenshokuShakaiHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuShakaiHokenryo.Location = New System.Drawing.Point(22, 122)
        Me.lblZenshokuShakaiHokenryo.Name = "lblZenshokuShakaiHokenryo"
        Me.lblZenshokuShakaiHokenryo.Size = New System.Drawing.Size(130, 20)
        Me.lblZenshokuShakaiHokenryo.TabIndex = 10
        Me.lblZenshokuShakaiHokenryo.Text = "社会保険料"
        '
        'txtZenshokuSoshikyugaku
        '
        Me.txtZenshokuSoshikyugaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenshokuSoshikyugaku.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtZenshokuSoshikyugaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuSoshikyugaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuSoshikyugaku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZenshokuSoshikyugaku.Location = New System.Drawing.Point(180, 96)
        Me.txtZenshokuSoshikyugaku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtZenshokuSoshikyugaku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtZenshokuSoshikyugaku.Name = "txtZenshokuSoshikyugaku"
        Me.txtZenshokuSoshikyugaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtZenshokuSoshikyugaku.Size = New System.Drawing.Size(100, 20)
        Me.txtZenshokuSoshikyugaku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenshokuSoshikyugaku.TabIndex = 2
        Me.txtZenshokuSoshikyugaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenshokuSoshikyugaku.Value = Nothing
        '
        'lblColon4
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance35
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon4.Location = New System.Drawing.Point(159, 96)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 20)
        Me.lblColon4.TabIndex = 8
        Me.lblColon4.Text = "："
        '
        'lblZenshokuSoshikyugaku
        '
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblZenshokuSoshikyugaku.Appearance = Appearance36
        Me.lblZenshokuSoshikyugaku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuSoshikyugaku.Location = New System.Drawing.Point(22, 96)
        Me.lblZenshokuSoshikyugaku.Name = "lblZenshokuSoshikyugaku"
        Me.lblZenshokuSoshikyugaku.Size = New System.Drawing.Size(130, 20)
        Me.lblZenshokuSoshikyugaku.TabIndex = 7
        Me.lblZenshokuSoshikyugaku.Text = "総支給額"
        '
        'lblColon3
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance37
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon3.Location = New System.Drawing.Point(159, 70)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 20)
        Me.lblColon3.TabIndex = 6
        Me.lblColon3.Text = "："
        '
        'lblColon2
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance55
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon2.Location = New System.Drawing.Point(159, 32)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 20)
        Me.lblColon2.TabIndex = 5
        Me.lblColon2.Text = "："
        '
        'txtZenshokuTaishokuYmd
        '
        Me.txtZenshokuTaishokuYmd.Day = 0
        Me.txtZenshokuTaishokuYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtZenshokuTaishokuYmd.Era = ""
        Me.txtZenshokuTaishokuYmd.EraNumber = 0
        Me.txtZenshokuTaishokuYmd.Location = New System.Drawing.Point(250, 70)
        Me.txtZenshokuTaishokuYmd.Month = 0
        Me.txtZenshokuTaishokuYmd.Name = "txtZenshokuTaishokuYmd"
        Me.txtZenshokuTaishokuYmd.Size = New System.Drawing.Size(100, 20)
        Me.txtZenshokuTaishokuYmd.TabIndex = 1
        Me.txtZenshokuTaishokuYmd.Value = New Date(CType(0, Long))
        Me.txtZenshokuTaishokuYmd.VisibleEra = False
        Me.txtZenshokuTaishokuYmd.VisibleYear = False
        Me.txtZenshokuTaishokuYmd.Year = 0
        '
        'txtZenshokuKaishaName
        '
        Me.txtZenshokuKaishaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZenshokuKaishaName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZenshokuKaishaName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtZenshokuKaishaName.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Phrase
        Me.txtZenshokuKaishaName.IsScaleChanging = False
        Me.txtZenshokuKaishaName.Location = New System.Drawing.Point(180, 22)
        Me.txtZenshokuKaishaName.MaxLength = 28
        Me.txtZenshokuKaishaName.MaxRow = 2
        Me.txtZenshokuKaishaName.Name = "txtZenshokuKaishaName"
        Me.txtZenshokuKaishaName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtZenshokuKaishaName.Size = New System.Drawing.Size(232, 40)
        Me.txtZenshokuKaishaName.TabIndex = 0
        Me.txtZenshokuKaishaName.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.None, 5000, False)
        '
        'lblZenshokuTaishokuYmd
        '
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblZenshokuTaishokuYmd.Appearance = Appearance38
        Me.lblZenshokuTaishokuYmd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuTaishokuYmd.Location = New System.Drawing.Point(22, 70)
        Me.lblZenshokuTaishokuYmd.Name = "lblZenshokuTaishokuYmd"
        Me.lblZenshokuTaishokuYmd.Size = New System.Drawing.Size(130, 20)
        Me.lblZenshokuTaishokuYmd.TabIndex = 2
        Me.lblZenshokuTaishokuYmd.Text = "退職日"
        '
        'lblZenshokuKaishaName
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblZenshokuKaishaName.Appearance = Appearance9
        Me.lblZenshokuKaishaName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuKaishaName.Location = New System.Drawing.Point(22, 32)
        Me.lblZenshokuKaishaName.Name = "lblZenshokuKaishaName"
        Me.lblZenshokuKaishaName.Size = New System.Drawing.Size(130, 20)
        Me.lblZenshokuKaishaName.TabIndex = 1
        Me.lblZenshokuKaishaName.Text = "会社名及び所在地"
        '
        'lblZenshokuTaishokuY
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblZenshokuTaishokuY.Appearance = Appearance54
        Me.lblZenshokuTaishokuY.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZenshokuTaishokuY.Location = New System.Drawing.Point(180, 70)
        Me.lblZenshokuTaishokuY.Name = "lblZenshokuTaishokuY"
        Me.lblZenshokuTaishokuY.Size = New System.Drawing.Size(71, 20)
        Me.lblZenshokuTaishokuY.TabIndex = 0
        Me.lblZenshokuTaishokuY.Text = "平成29年"
        '
        'gpbShaho
        '
        Me.gpbShaho.Controls.Add(Me.lblShahoShokiboKyuyoKojo2)
        Me.gpbShaho.Controls.Add(Me.lblShahoShokiboKyuyoKojo1)
        Me.gpbShaho.Controls.Add(Me.txtShahoShokiboKyuyoKojo)
        Me.gpbShaho.Controls.Add(Me.lblColon9)
        Me.gpbShaho.Controls.Add(Me.lblShahoShokiboShinkokuKojo2)
        Me.gpbShaho.Controls.Add(Me.txtShahoShokiboShinkokuKojo)
        Me.gpbShaho.Controls.Add(Me.lblColon8)
        Me.gpbShaho.Controls.Add(Me.lblShahoShokiboShinkokuKojo1)
        Me.gpbShaho.Controls.Add(Me.txtShahoShinkokuKojo)
        Me.gpbShaho.Controls.Add(Me.lblColon7)
        Me.gpbShaho.Controls.Add(Me.lblShahoShinkokuKojo)
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Me.gpbShaho.HeaderAppearance = Appearance42
        Me.gpbShaho.Location = New System.Drawing.Point(12, 252)
        Me.gpbShaho.Name = "gpbShaho"
        Me.gpbShaho.Size = New System.Drawing.Size(450, 127)
        Me.gpbShaho.TabIndex = 1
        Me.gpbShaho.Text = "社会保険料等控除額"
        '
        'lblShahoShokiboKyuyoKojo2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShahoShokiboKyuyoKojo2.Appearance = Appearance3
        Me.lblShahoShokiboKyuyoKojo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoShokiboKyuyoKojo2.Location = New System.Drawing.Point(22, 100)
        Me.lblShahoShokiboKyuyoKojo2.Name = "lblShahoShokiboKyuyoKojo2"
        Me.lblShahoShokiboKyuyoKojo2.Size = New System.Drawing.Size(130, 20)
        Me.lblShahoShokiboKyuyoKojo2.TabIndex = 17
        Me.lblShahoShokiboKyuyoKojo2.Text = "掛金の給与控除分"
        '
        'lblShahoShokiboKyuyoKojo1
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblShahoShokiboKyuyoKojo1.Appearance = Appearance10
        Me.lblShahoShokiboKyuyoKojo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoShokiboKyuyoKojo1.Location = New System.Drawing.Point(22, 84)
        Me.lblShahoShokiboKyuyoKojo1.Name = "lblShahoShokiboKyuyoKojo1"
        Me.lblShahoShokiboKyuyoKojo1.Size = New System.Drawing.Size(130, 20)
        Me.lblShahoShokiboKyuyoKojo1.TabIndex = 16
        Me.lblShahoShokiboKyuyoKojo1.Text = "小規模企業共済等"
        '
        'txtShahoShokiboKyuyoKojo
        '
        Me.txtShahoShokiboKyuyoKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShahoShokiboKyuyoKojo.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtShahoShokiboKyuyoKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShokiboKyuyoKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShokiboKyuyoKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShokiboKyuyoKojo.Location = New System.Drawing.Point(180, 90)
        Me.txtShahoShokiboKyuyoKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShahoShokiboKyuyoKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShahoShokiboKyuyoKojo.Name = "txtShahoShokiboKyuyoKojo"
        Me.txtShahoShokiboKyuyoKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShahoShokiboKyuyoKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtShahoShokiboKyuyoKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShokiboKyuyoKojo.TabIndex = 2
        Me.txtShahoShokiboKyuyoKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShahoShokiboKyuyoKojo.Value = Nothing
        '
        'lblColon9
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance4
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon9.Location = New System.Drawing.Point(159, 90)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 20)
        Me.lblColon9.TabIndex = 14
        Me.lblColon9.Text = "："
        '
        'lblShahoShokiboShinkokuKojo2
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblShahoShokiboShinkokuKojo2.Appearance = Appearance5
        Me.lblShahoShokiboShinkokuKojo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoShokiboShinkokuKojo2.Location = New System.Drawing.Point(22, 64)
        Me.lblShahoShokiboShinkokuKojo2.Name = "lblShahoShokiboShinkokuKojo2"
        Me.lblShahoShokiboShinkokuKojo2.Size = New System.Drawing.Size(130, 20)
        Me.lblShahoShokiboShinkokuKojo2.TabIndex = 13
        Me.lblShahoShokiboShinkokuKojo2.Text = "掛金の申告控除分"
        '
        'txtShahoShokiboShinkokuKojo
        '
        Me.txtShahoShokiboShinkokuKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShahoShokiboShinkokuKojo.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtShahoShokiboShinkokuKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShokiboShinkokuKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShokiboShinkokuKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShokiboShinkokuKojo.Location = New System.Drawing.Point(180, 56)
        Me.txtShahoShokiboShinkokuKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShahoShokiboShinkokuKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShahoShokiboShinkokuKojo.Name = "txtShahoShokiboShinkokuKojo"
        Me.txtShahoShokiboShinkokuKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShahoShokiboShinkokuKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtShahoShokiboShinkokuKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShokiboShinkokuKojo.TabIndex = 1
        Me.txtShahoShokiboShinkokuKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShahoShokiboShinkokuKojo.Value = Nothing
        '
        'lblColon8
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance6
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon8.Location = New System.Drawing.Point(159, 56)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 20)
        Me.lblColon8.TabIndex = 11
        Me.lblColon8.Text = "："
        '
        'lblShahoShokiboShinkokuKojo1
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblShahoShokiboShinkokuKojo1.Appearance = Appearance7
        Me.lblShahoShokiboShinkokuKojo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoShokiboShinkokuKojo1.Location = New System.Drawing.Point(22, 48)
        Me.lblShahoShokiboShinkokuKojo1.Name = "lblShahoShokiboShinkokuKojo1"
        Me.lblShahoShokiboShinkokuKojo1.Size = New System.Drawing.Size(130, 20)
        Me.lblShahoShokiboShinkokuKojo1.TabIndex = 10
        Me.lblShahoShokiboShinkokuKojo1.Text = "小規模企業共済等"
        '
        'txtShahoShinkokuKojo
        '
        Me.txtShahoShinkokuKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShahoShinkokuKojo.ClearAction = GrapeCity.Win.Input.ClearAction.Negative
        Me.txtShahoShinkokuKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShinkokuKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShinkokuKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShahoShinkokuKojo.Location = New System.Drawing.Point(180, 22)
        Me.txtShahoShinkokuKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShahoShinkokuKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShahoShinkokuKojo.Name = "txtShahoShinkokuKojo"
        Me.txtShahoShinkokuKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShahoShinkokuKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtShahoShinkokuKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShahoShinkokuKojo.TabIndex = 0
        Me.txtShahoShinkokuKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShahoShinkokuKojo.Value = Nothing
        '
        'lblColon7
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance8
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon7.Location = New System.Drawing.Point(159, 22)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 20)
        Me.lblColon7.TabIndex = 8
        Me.lblColon7.Text = "："
        '
        'lblShahoShinkokuKojo
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShahoShinkokuKojo.Appearance = Appearance12
        Me.lblShahoShinkokuKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoShinkokuKojo.Location = New System.Drawing.Point(22, 22)
        Me.lblShahoShinkokuKojo.Name = "lblShahoShinkokuKojo"
        Me.lblShahoShinkokuKojo.Size = New System.Drawing.Size(130, 20)
        Me.lblShahoShinkokuKojo.TabIndex = 7
        Me.lblShahoShinkokuKojo.Text = "申告控除分"
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Location = New System.Drawing.Point(388, 395)
        Me.btnClose.MoveShiftEnter = True
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblNenchoHaiKojoKbn
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblNenchoHaiKojoKbn.Appearance = Appearance11
        Me.lblNenchoHaiKojoKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoHaiKojoKbn.Location = New System.Drawing.Point(12, 38)
        Me.lblNenchoHaiKojoKbn.Name = "lblNenchoHaiKojoKbn"
        Me.lblNenchoHaiKojoKbn.Size = New System.Drawing.Size(85, 20)
        Me.lblNenchoHaiKojoKbn.TabIndex = 4
        Me.lblNenchoHaiKojoKbn.Text = "配偶者控除"
        '
        'lblColon10
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance13
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon10.Location = New System.Drawing.Point(92, 38)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 20)
        Me.lblColon10.TabIndex = 5
        Me.lblColon10.Text = "："
        '
        'txtNenchoHaiKojoKbnResult
        '
        Me.txtNenchoHaiKojoKbnResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNenchoHaiKojoKbnResult.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtNenchoHaiKojoKbnResult.Location = New System.Drawing.Point(338, 38)
        Me.txtNenchoHaiKojoKbnResult.Name = "txtNenchoHaiKojoKbnResult"
        Me.txtNenchoHaiKojoKbnResult.ReadOnly = True
        Me.txtNenchoHaiKojoKbnResult.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtNenchoHaiKojoKbnResult.Size = New System.Drawing.Size(110, 20)
        Me.txtNenchoHaiKojoKbnResult.TabIndex = 6
        Me.txtNenchoHaiKojoKbnResult.TabStop = False
        Me.txtNenchoHaiKojoKbnResult.Text = "特別控除対象"
        Me.txtNenchoHaiKojoKbnResult.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtNenchoHaiKojoKbnResult.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboNenchoHaiKojoKbn
        '
        Me.cboNenchoHaiKojoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNenchoHaiKojoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboNenchoHaiKojoKbn.ItemHeight = 15
        Me.cboNenchoHaiKojoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "配偶者の合計所得より自動判断", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "控除対象外", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboNenchoHaiKojoKbn.Location = New System.Drawing.Point(108, 38)
        Me.cboNenchoHaiKojoKbn.Name = "cboNenchoHaiKojoKbn"
        Me.cboNenchoHaiKojoKbn.SelectedItem = New GrapeCity.Win.Input.ComboItem(0, Nothing, "配偶者の合計所得より自動判断", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)
        Me.cboNenchoHaiKojoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboNenchoHaiKojoKbn.Size = New System.Drawing.Size(220, 20)
        Me.cboNenchoHaiKojoKbn.TabIndex = 7
        Me.cboNenchoHaiKojoKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboNenchoHaiKojoKbn.Value = "配偶者の合計所得より自動判断"
        '
        'frmNkyNenchoInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 440)
        Me.Controls.Add(Me.txtNenchoHaiKojoKbnResult)
        Me.Controls.Add(Me.cboNenchoHaiKojoKbn)
        Me.Controls.Add(Me.lblColon10)
        Me.Controls.Add(Me.lblNenchoHaiKojoKbn)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gpbShaho)
        Me.Controls.Add(Me.gpbZenshoku)
        Me.Controls.Add(Me.txtNenchoCalcResultKbn)
        Me.Controls.Add(Me.cboNenchoCalcKbn)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblNenchoCalcKbn)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyNenchoInput"
        Me.Text = "年調情報"
        CType(Me.cboNenchoCalcKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNenchoCalcResultKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbZenshoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbZenshoku.ResumeLayout(False)
        CType(Me.txtZenshokuSanshutsuZeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZenshokuShakaiHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZenshokuSoshikyugaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShaho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShaho.ResumeLayout(False)
        CType(Me.txtShahoShokiboKyuyoKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShahoShokiboShinkokuKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShahoShinkokuKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNenchoHaiKojoKbnResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNenchoHaiKojoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNenchoCalcKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents cboNenchoCalcKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtNenchoCalcResultKbn As Framework.UI.JalnorexTextEditor
    Friend WithEvents gpbZenshoku As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblColon4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenshokuSoshikyugaku As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtZenshokuTaishokuYmd As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtZenshokuKaishaName As Framework.UI.JalnorexMultiLineTextBox
    Friend WithEvents lblZenshokuTaishokuYmd As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenshokuKaishaName As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenshokuTaishokuY As Framework.UI.JalnorexLabel
    Friend WithEvents txtZenshokuSanshutsuZeigaku As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenshokuSanshutsuZeigaku As Framework.UI.JalnorexLabel
    Friend WithEvents txtZenshokuShakaiHokenryo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenshokuShakaiHokenryo As Framework.UI.JalnorexLabel
    Friend WithEvents txtZenshokuSoshikyugaku As Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbShaho As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShahoShokiboKyuyoKojo2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShahoShokiboKyuyoKojo1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShahoShokiboKyuyoKojo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShahoShokiboShinkokuKojo2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShahoShokiboShinkokuKojo1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShahoShinkokuKojo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShahoShinkokuKojo As Framework.UI.JalnorexLabel
    Friend WithEvents btnClose As Framework.UI.JalnorexButton
    Friend WithEvents txtShahoShokiboShinkokuKojo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblNenchoHaiKojoKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Framework.UI.JalnorexLabel
    Friend WithEvents txtNenchoHaiKojoKbnResult As Framework.UI.JalnorexTextEditor
    Friend WithEvents cboNenchoHaiKojoKbn As Framework.UI.JalnorexComboEditor
End Class
