<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyDataIkoKomonsakiSelect
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    ''' <summary>
    ''' 必要なデザイナー変数です。
    ''' </summary>
    ''' <remarks></remarks>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' 使用されているリソースをすべてクリーンアップします。
    ''' </summary>
    ''' <param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlTitleImage As Framework.UI.JalnorexPanel
    Friend WithEvents dgdKomonsakiList As Framework.UI.JalnorexMultiRowSheet
    Friend WithEvents btnAllSelect As Framework.UI.JalnorexButton
    Friend WithEvents btnStart As Framework.UI.JalnorexButton
    Friend WithEvents lblKomonsakiSelect As Framework.UI.JalnorexLabel
    Friend WithEvents txtKomonsakiSelect As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblTitleLabel As Framework.UI.JalnorexLabel
    Friend WithEvents pnlKomonsakiInfo As Framework.UI.JalnorexPanel
    Friend WithEvents lblKomonsakiInfo As Framework.UI.JalnorexLabel
    Friend WithEvents btnClose As Framework.UI.JalnorexButton

    ''' <summary>
    ''' デザイナー サポートに必要なメソッドです。
    ''' このメソッドの内容を
    ''' コード エディタで変更しないでください。
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyDataIkoKomonsakiSelect))
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnlTitleImage = New Framework.UI.JalnorexPanel
        Me.lblTitleLabel = New Framework.UI.JalnorexLabel
        Me.dgdKomonsakiList = New Framework.UI.JalnorexMultiRowSheet
        Me.btnAllSelect = New Framework.UI.JalnorexButton
        Me.lblKomonsakiSelect = New Framework.UI.JalnorexLabel
        Me.txtKomonsakiSelect = New Framework.UI.JalnorexNumericEditor
        Me.btnStart = New Framework.UI.JalnorexButton
        Me.pnlKomonsakiInfo = New Framework.UI.JalnorexPanel
        Me.btnClose = New Framework.UI.JalnorexButton
        Me.lblKomonsakiInfo = New Framework.UI.JalnorexLabel
        Me.pnlTitleImage.SuspendLayout()
        CType(Me.dgdKomonsakiList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKomonsakiSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKomonsakiInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitleImage
        '
        Me.pnlTitleImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitleImage.BackgroundImage = CType(resources.GetObject("pnlTitleImage.BackgroundImage"), System.Drawing.Image)
        Me.pnlTitleImage.Controls.Add(Me.lblTitleLabel)
        Me.pnlTitleImage.Location = New System.Drawing.Point(0, 32)
        Me.pnlTitleImage.Name = "pnlTitleImage"
        Me.pnlTitleImage.Size = New System.Drawing.Size(592, 48)
        Me.pnlTitleImage.TabIndex = 0
        '
        'lblTitleLabel
        '
        Me.lblTitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(186, Byte), Integer))
        appearance1.TextHAlignAsString = "Center"
        appearance1.TextVAlignAsString = "Middle"
        Me.lblTitleLabel.Appearance = appearance1
        Me.lblTitleLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTitleLabel.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 24.75!, System.Drawing.FontStyle.Bold)
        Me.lblTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleLabel.Name = "lblTitleLabel"
        Me.lblTitleLabel.Size = New System.Drawing.Size(582, 48)
        Me.lblTitleLabel.TabIndex = 0
        Me.lblTitleLabel.Text = "顧問先選択"
        '
        'dgdKomonsakiList
        '
        Me.dgdKomonsakiList.Data = CType(resources.GetObject("dgdKomonsakiList.Data"), GrapeCity.Win.ElTabelle.TemplateData)
        Me.dgdKomonsakiList.ExitOnArrows = True
        Me.dgdKomonsakiList.GrayAreaColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.dgdKomonsakiList.InvaridF2 = False
        Me.dgdKomonsakiList.InvaridF4 = False
        Me.dgdKomonsakiList.InvaridF5 = False
        Me.dgdKomonsakiList.Location = New System.Drawing.Point(48, 104)
        Me.dgdKomonsakiList.MaxMRows = 1
        Me.dgdKomonsakiList.Name = "dgdKomonsakiList"
        Me.dgdKomonsakiList.RowFooters.MaxMFooters = 1
        Me.dgdKomonsakiList.RowHeaders.MaxMHeaders = 1
        Me.dgdKomonsakiList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKomonsakiList.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.None
        Me.dgdKomonsakiList.Size = New System.Drawing.Size(478, 418)
        Me.dgdKomonsakiList.TabIndex = 1
        Me.dgdKomonsakiList.Text = "JalnorexMultiRowSheet1"
        Me.dgdKomonsakiList.ViewMode = GrapeCity.Win.ElTabelle.MViewMode.Row
        '
        'btnAllSelect
        '
        Me.btnAllSelect.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAllSelect.ExecuteEnterClick = False
        Me.btnAllSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllSelect.Location = New System.Drawing.Point(64, 552)
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Size = New System.Drawing.Size(75, 25)
        Me.btnAllSelect.TabIndex = 2
        Me.btnAllSelect.Text = "全て選択"
        Me.btnAllSelect.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKomonsakiSelect
        '
        Me.lblKomonsakiSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKomonsakiSelect.Location = New System.Drawing.Point(296, 555)
        Me.lblKomonsakiSelect.Name = "lblKomonsakiSelect"
        Me.lblKomonsakiSelect.Size = New System.Drawing.Size(104, 16)
        Me.lblKomonsakiSelect.TabIndex = 3
        Me.lblKomonsakiSelect.Text = "処理顧問先選択"
        '
        'txtKomonsakiSelect
        '
        Me.txtKomonsakiSelect.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKomonsakiSelect.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKomonsakiSelect.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#####", "", "", "-", "", "0", "")
        Me.txtKomonsakiSelect.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKomonsakiSelect.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#####", "", "", "-", "", "0", "")
        Me.txtKomonsakiSelect.Location = New System.Drawing.Point(400, 551)
        Me.txtKomonsakiSelect.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtKomonsakiSelect.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKomonsakiSelect.Name = "txtKomonsakiSelect"
        Me.txtKomonsakiSelect.Separator = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKomonsakiSelect.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKomonsakiSelect.Size = New System.Drawing.Size(40, 24)
        Me.txtKomonsakiSelect.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKomonsakiSelect.TabIndex = 4
        Me.txtKomonsakiSelect.Value = Nothing
        Me.txtKomonsakiSelect.ValueSign = GrapeCity.Win.Input.ValueSign.Default
        '
        'btnStart
        '
        Me.btnStart.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnStart.ExecuteEnterClick = False
        Me.btnStart.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnStart.Location = New System.Drawing.Point(448, 552)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 25)
        Me.btnStart.TabIndex = 5
        Me.btnStart.Text = "開始"
        Me.btnStart.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'pnlKomonsakiInfo
        '
        Me.pnlKomonsakiInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlKomonsakiInfo.BackgroundImage = CType(resources.GetObject("pnlKomonsakiInfo.BackgroundImage"), System.Drawing.Image)
        Me.pnlKomonsakiInfo.Controls.Add(Me.btnClose)
        Me.pnlKomonsakiInfo.Controls.Add(Me.lblKomonsakiInfo)
        Me.pnlKomonsakiInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnlKomonsakiInfo.Name = "pnlKomonsakiInfo"
        Me.pnlKomonsakiInfo.Size = New System.Drawing.Size(584, 32)
        Me.pnlKomonsakiInfo.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnClose.Location = New System.Drawing.Point(512, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKomonsakiInfo
        '
        appearance2.TextHAlignAsString = "Left"
        appearance2.TextVAlignAsString = "Middle"
        Me.lblKomonsakiInfo.Appearance = appearance2
        Me.lblKomonsakiInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKomonsakiInfo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKomonsakiInfo.Location = New System.Drawing.Point(8, 3)
        Me.lblKomonsakiInfo.Name = "lblKomonsakiInfo"
        Me.lblKomonsakiInfo.Size = New System.Drawing.Size(100, 28)
        Me.lblKomonsakiInfo.TabIndex = 7
        Me.lblKomonsakiInfo.Text = "顧問先情報"
        '
        'frmNkyDataIkoKomonsakiSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.AutoScroll = False
        Me.ClientSize = New System.Drawing.Size(576, 605)
        Me.Controls.Add(Me.pnlKomonsakiInfo)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.txtKomonsakiSelect)
        Me.Controls.Add(Me.lblKomonsakiSelect)
        Me.Controls.Add(Me.btnAllSelect)
        Me.Controls.Add(Me.pnlTitleImage)
        Me.Controls.Add(Me.dgdKomonsakiList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyDataIkoKomonsakiSelect"
        Me.Text = "顧問先・処理選択"
        Me.pnlTitleImage.ResumeLayout(False)
        CType(Me.dgdKomonsakiList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKomonsakiSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKomonsakiInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
