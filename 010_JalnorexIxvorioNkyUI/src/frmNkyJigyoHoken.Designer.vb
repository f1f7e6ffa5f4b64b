<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyJigyoHoken
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents lblJigyoHoken As Framework.UI.JalnorexLabel
    Friend WithEvents dgdJigyoHoken As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblTekiyoKaishiBi As Framework.UI.JalnorexLabel
    Friend WithEvents lblTekiyoKaishiBiLabel As Framework.UI.JalnorexLabel
    Friend WithEvents shtJigyoHoken As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyJigyoHoken))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblJigyoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdJigyoHoken = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtJigyoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.lblTekiyoKaishiBiLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTekiyoKaishiBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdJigyoHoken.SuspendLayout()
        CType(Me.shtJigyoHoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Me.uclBaseHeader.Name = "uclBaseHeader"
        '
        'staNky
        '
        Me.staNky.Name = "staNky"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 2
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.DockPadding.All = 1
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 560)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        Me.lblKoteGuide.TabIndex = 500
        Me.lblKoteGuide.TabStop = False
        '
        'lblJigyoHoken
        '
        Appearance5.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblJigyoHoken.Appearance = Appearance5
        Me.lblJigyoHoken.BackColor = System.Drawing.Color.Transparent
        Me.lblJigyoHoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoHoken.Location = New System.Drawing.Point(8, 48)
        Me.lblJigyoHoken.Name = "lblJigyoHoken"
        Me.lblJigyoHoken.Size = New System.Drawing.Size(152, 24)
        Me.lblJigyoHoken.TabIndex = 10
        Me.lblJigyoHoken.Text = "事業所別保険情報"
        '
        'dgdJigyoHoken
        '
        Me.dgdJigyoHoken.AllowTabsResize = False
        Me.dgdJigyoHoken.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdJigyoHoken.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdJigyoHoken.Controls.Add(Me.shtJigyoHoken)
        Me.dgdJigyoHoken.Location = New System.Drawing.Point(32, 88)
        Me.dgdJigyoHoken.Name = "dgdJigyoHoken"
        Me.dgdJigyoHoken.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdJigyoHoken.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.FlatNoBorder
        Me.dgdJigyoHoken.ShowTabs = False
        Me.dgdJigyoHoken.Size = New System.Drawing.Size(896, 460)
        Me.dgdJigyoHoken.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdJigyoHoken.TabIndex = 1
        '
        'shtJigyoHoken
        '
        Me.shtJigyoHoken.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Skinned
        Me.shtJigyoHoken.Data = CType(resources.GetObject("shtJigyoHoken.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtJigyoHoken.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtJigyoHoken.ExitOnArrows = True
        Me.shtJigyoHoken.HoldBackColor = System.Drawing.Color.Empty
        Me.shtJigyoHoken.HoldForeColor = System.Drawing.Color.Empty
        Me.shtJigyoHoken.Location = New System.Drawing.Point(0, 0)
        Me.shtJigyoHoken.MaxColumns = 8
        Me.shtJigyoHoken.MaxRows = 21
        Me.shtJigyoHoken.Name = "shtJigyoHoken"
        Me.shtJigyoHoken.Size = New System.Drawing.Size(879, 460)
        Me.shtJigyoHoken.TabIndex = 1
        Me.shtJigyoHoken.Text = "Sheet1"
        Me.shtJigyoHoken.HelpKind = Framework.Data.FwkConst.SheetHelpKind.HelpBackInOneRow
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linTop.Location = New System.Drawing.Point(32, 88)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(879, 1)
        Me.linTop.TabIndex = 13
        Me.linTop.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(32, 88)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 460)
        Me.linLeft.TabIndex = 14
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(910, 88)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 460)
        Me.linRight.TabIndex = 15
        Me.linRight.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linBottom.Location = New System.Drawing.Point(32, 547)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(879, 1)
        Me.linBottom.TabIndex = 16
        Me.linBottom.TabStop = False
        '
        'lblTekiyoKaishiBiLabel
        '
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblTekiyoKaishiBiLabel.Appearance = Appearance6
        Me.lblTekiyoKaishiBiLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblTekiyoKaishiBiLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoKaishiBiLabel.JustifyFull = True
        Me.lblTekiyoKaishiBiLabel.Location = New System.Drawing.Point(704, 48)
        Me.lblTekiyoKaishiBiLabel.Name = "lblTekiyoKaishiBiLabel"
        Me.lblTekiyoKaishiBiLabel.Size = New System.Drawing.Size(104, 24)
        Me.lblTekiyoKaishiBiLabel.TabIndex = 501
        Me.lblTekiyoKaishiBiLabel.Text = "適用開始日"
        '
        'lblColon
        '
        Appearance7.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblColon.Appearance = Appearance7
        Me.lblColon.BackColor = System.Drawing.Color.Transparent
        Me.lblColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon.JustifyFull = True
        Me.lblColon.Location = New System.Drawing.Point(808, 48)
        Me.lblColon.Name = "lblColon"
        Me.lblColon.Size = New System.Drawing.Size(16, 24)
        Me.lblColon.TabIndex = 502
        Me.lblColon.Text = "："
        '
        'lblTekiyoKaishiBi
        '
        Appearance8.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblTekiyoKaishiBi.Appearance = Appearance8
        Me.lblTekiyoKaishiBi.BackColor = System.Drawing.Color.Transparent
        Me.lblTekiyoKaishiBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoKaishiBi.JustifyFull = True
        Me.lblTekiyoKaishiBi.Location = New System.Drawing.Point(824, 48)
        Me.lblTekiyoKaishiBi.Name = "lblTekiyoKaishiBi"
        Me.lblTekiyoKaishiBi.Size = New System.Drawing.Size(144, 24)
        Me.lblTekiyoKaishiBi.TabIndex = 503
        '
        'frmNkyJigyoHoken
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblTekiyoKaishiBi)
        Me.Controls.Add(Me.lblColon)
        Me.Controls.Add(Me.lblTekiyoKaishiBiLabel)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdJigyoHoken)
        Me.Controls.Add(Me.lblJigyoHoken)
        Me.Name = "frmNkyJigyoHoken"
        Me.Text = "事業所情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblJigyoHoken, 0)
        Me.Controls.SetChildIndex(Me.dgdJigyoHoken, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoKaishiBiLabel, 0)
        Me.Controls.SetChildIndex(Me.lblColon, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoKaishiBi, 0)
        Me.dgdJigyoHoken.ResumeLayout(False)
        CType(Me.shtJigyoHoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
