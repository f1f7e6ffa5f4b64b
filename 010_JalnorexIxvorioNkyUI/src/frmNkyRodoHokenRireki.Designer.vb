<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyRodoHokenRireki
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolTipDatas1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyRodoHokenRireki))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbRirekiSansho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linKomokuRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKomokuLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKomokuBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKomokuTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdRireki = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtRireki = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.btnClose = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.gpbRirekiTsuika = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.txtTekiyoKaishibi = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
        Me.lblColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTekiyoKaishibi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        CType(Me.gpbRirekiSansho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRirekiSansho.SuspendLayout()
        Me.dgdRireki.SuspendLayout()
        CType(Me.shtRireki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbRirekiTsuika, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRirekiTsuika.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpbRirekiSansho
        '
        Me.gpbRirekiSansho.Controls.Add(Me.linKomokuRight)
        Me.gpbRirekiSansho.Controls.Add(Me.linKomokuLeft)
        Me.gpbRirekiSansho.Controls.Add(Me.linKomokuBottom)
        Me.gpbRirekiSansho.Controls.Add(Me.linKomokuTop)
        Me.gpbRirekiSansho.Controls.Add(Me.dgdRireki)
        Me.gpbRirekiSansho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbRirekiSansho.HeaderAppearance = Appearance1
        Me.gpbRirekiSansho.Location = New System.Drawing.Point(16, 48)
        Me.gpbRirekiSansho.Name = "gpbRirekiSansho"
        Me.gpbRirekiSansho.Size = New System.Drawing.Size(536, 328)
        Me.gpbRirekiSansho.TabIndex = 1729
        Me.gpbRirekiSansho.Text = "履歴参照"
        '
        'linKomokuRight
        '
        Me.linKomokuRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKomokuRight.Location = New System.Drawing.Point(495, 32)
        Me.linKomokuRight.Name = "linKomokuRight"
        Me.linKomokuRight.Size = New System.Drawing.Size(1, 275)
        Me.linKomokuRight.TabIndex = 6
        Me.linKomokuRight.TabStop = False
        '
        'linKomokuLeft
        '
        Me.linKomokuLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKomokuLeft.Location = New System.Drawing.Point(16, 32)
        Me.linKomokuLeft.Name = "linKomokuLeft"
        Me.linKomokuLeft.Size = New System.Drawing.Size(1, 275)
        Me.linKomokuLeft.TabIndex = 5
        Me.linKomokuLeft.TabStop = False
        '
        'linKomokuBottom
        '
        Me.linKomokuBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKomokuBottom.Location = New System.Drawing.Point(16, 306)
        Me.linKomokuBottom.Name = "linKomokuBottom"
        Me.linKomokuBottom.Size = New System.Drawing.Size(480, 1)
        Me.linKomokuBottom.TabIndex = 4
        Me.linKomokuBottom.TabStop = False
        '
        'linKomokuTop
        '
        Me.linKomokuTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKomokuTop.Location = New System.Drawing.Point(16, 32)
        Me.linKomokuTop.Name = "linKomokuTop"
        Me.linKomokuTop.Size = New System.Drawing.Size(480, 1)
        Me.linKomokuTop.TabIndex = 3
        Me.linKomokuTop.TabStop = False
        '
        'dgdRireki
        '
        Me.dgdRireki.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdRireki.Controls.Add(Me.shtRireki)
        Me.dgdRireki.KeepHighlighted = False
        Me.dgdRireki.Location = New System.Drawing.Point(16, 32)
        Me.dgdRireki.Name = "dgdRireki"
        Me.dgdRireki.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdRireki.ShowTabs = False
        Me.dgdRireki.Size = New System.Drawing.Size(497, 275)
        Me.dgdRireki.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdRireki.TabIndex = 2
        '
        'shtRireki
        '
        Me.shtRireki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtRireki.CustomToolTipInfo = ToolTipDatas1
        Me.shtRireki.Data = CType(resources.GetObject("shtRireki.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtRireki.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Rireki
        Me.shtRireki.HoldBackColor = System.Drawing.Color.Empty
        Me.shtRireki.HoldForeColor = System.Drawing.Color.Empty
        Me.shtRireki.Location = New System.Drawing.Point(0, 0)
        Me.shtRireki.Name = "shtRireki"
        Me.shtRireki.Size = New System.Drawing.Size(480, 275)
        Me.shtRireki.TabIndex = 2
        Me.shtRireki.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(480, 456)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 32)
        Me.btnClose.TabIndex = 1728
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbRirekiTsuika
        '
        Me.gpbRirekiTsuika.Controls.Add(Me.txtTekiyoKaishibi)
        Me.gpbRirekiTsuika.Controls.Add(Me.lblColon)
        Me.gpbRirekiTsuika.Controls.Add(Me.lblTekiyoKaishibi)
        Me.gpbRirekiTsuika.Controls.Add(Me.btnAdd)
        Me.gpbRirekiTsuika.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbRirekiTsuika.HeaderAppearance = Appearance3
        Me.gpbRirekiTsuika.Location = New System.Drawing.Point(16, 384)
        Me.gpbRirekiTsuika.Name = "gpbRirekiTsuika"
        Me.gpbRirekiTsuika.Size = New System.Drawing.Size(536, 64)
        Me.gpbRirekiTsuika.TabIndex = 1727
        Me.gpbRirekiTsuika.Text = "履歴追加"
        '
        'txtTekiyoKaishibi
        '
        Me.txtTekiyoKaishibi.Day = 0
        Me.txtTekiyoKaishibi.DefaultValue = New Date(CType(0, Long))
        Me.txtTekiyoKaishibi.Era = ""
        Me.txtTekiyoKaishibi.EraNumber = 0
        Me.txtTekiyoKaishibi.EraRangeDate = New Date(1989, 1, 8, 0, 0, 0, 0)
        Me.txtTekiyoKaishibi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtTekiyoKaishibi.Location = New System.Drawing.Point(152, 24)
        Me.txtTekiyoKaishibi.Month = 0
        Me.txtTekiyoKaishibi.Name = "txtTekiyoKaishibi"
        Me.txtTekiyoKaishibi.Size = New System.Drawing.Size(192, 24)
        Me.txtTekiyoKaishibi.TabIndex = 1
        Me.txtTekiyoKaishibi.Value = New Date(CType(0, Long))
        Me.txtTekiyoKaishibi.Year = 0
        '
        'lblColon
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblColon.Appearance = Appearance4
        Me.lblColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon.JustifyFull = True
        Me.lblColon.Location = New System.Drawing.Point(128, 24)
        Me.lblColon.Name = "lblColon"
        Me.lblColon.Size = New System.Drawing.Size(16, 24)
        Me.lblColon.TabIndex = 100
        Me.lblColon.Text = "："
        '
        'lblTekiyoKaishibi
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblTekiyoKaishibi.Appearance = Appearance5
        Me.lblTekiyoKaishibi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoKaishibi.JustifyFull = True
        Me.lblTekiyoKaishibi.Location = New System.Drawing.Point(16, 24)
        Me.lblTekiyoKaishibi.Name = "lblTekiyoKaishibi"
        Me.lblTekiyoKaishibi.Size = New System.Drawing.Size(104, 24)
        Me.lblTekiyoKaishibi.TabIndex = 100
        Me.lblTekiyoKaishibi.Text = "適用開始日"
        '
        'btnAdd
        '
        Me.btnAdd.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(360, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(70, 32)
        Me.btnAdd.TabIndex = 1726
        Me.btnAdd.Text = "追加"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblMainTitle
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance2
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(16, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(144, 24)
        Me.lblMainTitle.TabIndex = 1726
        Me.lblMainTitle.Text = "労働保険履歴情報"
        '
        'frmNkyRodoHokenRireki
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(584, 496)
        Me.Controls.Add(Me.gpbRirekiSansho)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gpbRirekiTsuika)
        Me.Controls.Add(Me.lblMainTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyRodoHokenRireki"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "労働保険履歴情報"
        CType(Me.gpbRirekiSansho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRirekiSansho.ResumeLayout(False)
        Me.dgdRireki.ResumeLayout(False)
        CType(Me.shtRireki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbRirekiTsuika, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRirekiTsuika.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbRirekiSansho As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents linKomokuRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKomokuLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKomokuBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKomokuTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdRireki As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtRireki As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents btnClose As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents gpbRirekiTsuika As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtTekiyoKaishibi As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTekiyoKaishibi As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class
