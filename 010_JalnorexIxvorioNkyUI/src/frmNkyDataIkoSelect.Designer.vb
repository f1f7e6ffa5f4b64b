Partial Class frmNkyDataIkoSelect
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblInyoSystemSelect As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyDataIkoSelect))
        Me.lblInyoSystemSelect = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKYU = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKYA = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblInyoData = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtDataFolder = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.btnSansho = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.btnOK = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnCancel = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.optOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        CType(Me.txtDataFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNendo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInyoSystemSelect
        '
        Me.lblInyoSystemSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInyoSystemSelect.Location = New System.Drawing.Point(24, 17)
        Me.lblInyoSystemSelect.Name = "lblInyoSystemSelect"
        Me.lblInyoSystemSelect.Size = New System.Drawing.Size(120, 16)
        Me.lblInyoSystemSelect.TabIndex = 0
        Me.lblInyoSystemSelect.Text = "引用するシステムは？"
        '
        'optKYU
        '
        Me.optKYU.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKYU.Location = New System.Drawing.Point(176, 16)
        Me.optKYU.Name = "optKYU"
        Me.optKYU.Size = New System.Drawing.Size(72, 19)
        Me.optKYU.TabIndex = 1
        Me.optKYU.TabStop = True
        Me.optKYU.Text = "給与Win"
        '
        'optKYA
        '
        Me.optKYA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKYA.Location = New System.Drawing.Point(264, 13)
        Me.optKYA.Name = "optKYA"
        Me.optKYA.Size = New System.Drawing.Size(96, 24)
        Me.optKYA.TabIndex = 2
        Me.optKYA.Text = "給与案内人"
        '
        'lblInyoData
        '
        Me.lblInyoData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInyoData.Location = New System.Drawing.Point(24, 56)
        Me.lblInyoData.Name = "lblInyoData"
        Me.lblInyoData.Size = New System.Drawing.Size(56, 16)
        Me.lblInyoData.TabIndex = 3
        Me.lblInyoData.Text = "取込元："
        '
        'txtDataFolder
        '
        Me.txtDataFolder.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtDataFolder.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDataFolder.Location = New System.Drawing.Point(104, 54)
        Me.txtDataFolder.Name = "txtDataFolder"
        Me.txtDataFolder.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtDataFolder.Size = New System.Drawing.Size(424, 20)
        Me.txtDataFolder.TabIndex = 4
        '
        'btnSansho
        '
        Me.btnSansho.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSansho.ExecuteEnterClick = False
        Me.btnSansho.Location = New System.Drawing.Point(536, 51)
        Me.btnSansho.Name = "btnSansho"
        Me.btnSansho.Size = New System.Drawing.Size(48, 25)
        Me.btnSansho.TabIndex = 5
        Me.btnSansho.Text = "参照"
        Me.btnSansho.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblNendo
        '
        Me.lblNendo.Location = New System.Drawing.Point(24, 98)
        Me.lblNendo.Name = "lblNendo"
        Me.lblNendo.Size = New System.Drawing.Size(80, 16)
        Me.lblNendo.TabIndex = 6
        Me.lblNendo.Text = "データの年度："
        '
        'cboNendo
        '
        Me.cboNendo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNendo.Location = New System.Drawing.Point(104, 96)
        Me.cboNendo.Name = "cboNendo"
        Me.cboNendo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboNendo.Size = New System.Drawing.Size(48, 20)
        Me.cboNendo.TabIndex = 7
        Me.cboNendo.Value = ""
        '
        'btnOK
        '
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOK.ExecuteEnterClick = False
        Me.btnOK.Location = New System.Drawing.Point(432, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnCancel
        '
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCancel.ExecuteEnterClick = False
        Me.btnCancel.Location = New System.Drawing.Point(512, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'optOther
        '
        Me.optOther.Location = New System.Drawing.Point(360, 13)
        Me.optOther.Name = "optOther"
        Me.optOther.Size = New System.Drawing.Size(64, 24)
        Me.optOther.TabIndex = 12
        Me.optOther.TabStop = True
        Me.optOther.Text = "その他"
        '
        'frmNkyDataIkoSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.AutoScroll = False
        Me.ClientSize = New System.Drawing.Size(600, 165)
        Me.Controls.Add(Me.optOther)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cboNendo)
        Me.Controls.Add(Me.lblNendo)
        Me.Controls.Add(Me.btnSansho)
        Me.Controls.Add(Me.txtDataFolder)
        Me.Controls.Add(Me.lblInyoData)
        Me.Controls.Add(Me.optKYA)
        Me.Controls.Add(Me.optKYU)
        Me.Controls.Add(Me.lblInyoSystemSelect)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.FormID = "frmKyuDataIkoSelect"
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeepSize = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyDataIkoSelect"
        Me.Text = "データ移行設定"
        CType(Me.txtDataFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNendo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optKYU As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKYA As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblInyoData As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtDataFolder As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents btnSansho As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblNendo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboNendo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents btnOK As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnCancel As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents optOther As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton

End Class
