Partial Class frmNkyZeiritsuShoyoRateInfo
    Inherits frmNkyTreePageBase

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

    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents lblZeiritsuShoyoRateInfo As Framework.UI.JalnorexLabel
    Friend WithEvents dgdShoyoRate As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblTekiyoDate As Framework.UI.JalnorexLabel
    Friend WithEvents shtShoyoRate As Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblZeiritsuShoyoRateInfo = New Framework.UI.JalnorexLabel
        Me.linRight = New Framework.UI.JalnorexLine
        Me.linLeft = New Framework.UI.JalnorexLine
        Me.linBottom = New Framework.UI.JalnorexLine
        Me.linTop = New Framework.UI.JalnorexLine
        Me.dgdShoyoRate = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtShoyoRate = New Framework.UI.JalnorexSheetEx
        Me.lblTekiyoDate = New Framework.UI.JalnorexLabel
        Me.dgdShoyoRate.SuspendLayout()
        CType(Me.shtShoyoRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 2
        '
        'lblZeiritsuShoyoRateInfo
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblZeiritsuShoyoRateInfo.Appearance = appearance1
        Me.lblZeiritsuShoyoRateInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuShoyoRateInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuShoyoRateInfo.Name = "lblZeiritsuShoyoRateInfo"
        Me.lblZeiritsuShoyoRateInfo.Size = New System.Drawing.Size(88, 24)
        Me.lblZeiritsuShoyoRateInfo.TabIndex = 1646
        Me.lblZeiritsuShoyoRateInfo.Text = "賞与税率表"
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linRight.Location = New System.Drawing.Point(703, 50)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 200)
        Me.linRight.TabIndex = 1714
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linLeft.Location = New System.Drawing.Point(64, 50)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 200)
        Me.linLeft.TabIndex = 1713
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linBottom.Location = New System.Drawing.Point(64, 249)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(640, 1)
        Me.linBottom.TabIndex = 1712
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linTop.Location = New System.Drawing.Point(64, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(639, 1)
        Me.linTop.TabIndex = 1711
        Me.linTop.TabStop = False
        '
        'dgdShoyoRate
        '
        Me.dgdShoyoRate.AllowTabsResize = False
        Me.dgdShoyoRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.dgdShoyoRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShoyoRate.Controls.Add(Me.shtShoyoRate)
        Me.dgdShoyoRate.Location = New System.Drawing.Point(64, 48)
        Me.dgdShoyoRate.Name = "dgdShoyoRate"
        Me.dgdShoyoRate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShoyoRate.ShowTabs = False
        Me.dgdShoyoRate.Size = New System.Drawing.Size(657, 202)
        Me.dgdShoyoRate.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShoyoRate.TabIndex = 1
        '
        'shtShoyoRate
        '
        Me.shtShoyoRate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShoyoRate.MaxColumns = 9
        Me.shtShoyoRate.MaxRows = 10
        Me.shtShoyoRate.ColumnHeaders(0).Caption = "税率(%)"
        Me.shtShoyoRate.ColumnHeaders(1).Caption = "扶養0人"
        Me.shtShoyoRate.ColumnHeaders(2).Caption = "扶養1人"
        Me.shtShoyoRate.ColumnHeaders(3).Caption = "扶養2人"
        Me.shtShoyoRate.ColumnHeaders(4).Caption = "扶養3人"
        Me.shtShoyoRate.ColumnHeaders(5).Caption = "扶養4人"
        Me.shtShoyoRate.ColumnHeaders(6).Caption = "扶養5人"
        Me.shtShoyoRate.ColumnHeaders(7).Caption = "扶養6人"
        Me.shtShoyoRate.ColumnHeaders(8).Caption = "扶養7人以上"
        Me.shtShoyoRate.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Form1
        Me.shtShoyoRate.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShoyoRate.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShoyoRate.Location = New System.Drawing.Point(0, 0)
        Me.shtShoyoRate.Name = "shtShoyoRate"
        Me.shtShoyoRate.Size = New System.Drawing.Size(640, 202)
        Me.shtShoyoRate.TabIndex = 1
        Me.shtShoyoRate.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTekiyoDate
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.lblTekiyoDate.Appearance = appearance2
        Me.lblTekiyoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoDate.Location = New System.Drawing.Point(120, 16)
        Me.lblTekiyoDate.Name = "lblTekiyoDate"
        Me.lblTekiyoDate.Size = New System.Drawing.Size(184, 24)
        Me.lblTekiyoDate.TabIndex = 0
        '
        'frmNkyZeiritsuShoyoRateInfo
        '
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.lblTekiyoDate)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdShoyoRate)
        Me.Controls.Add(Me.lblZeiritsuShoyoRateInfo)
        Me.Name = "frmNkyZeiritsuShoyoRateInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblZeiritsuShoyoRateInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdShoyoRate, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.dgdShoyoRate.ResumeLayout(False)
        CType(Me.shtShoyoRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
