<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyKaniYoshikiKbnDefault
    Inherits Framework.UI.FormBase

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

    Friend WithEvents lblJimushoTani As Framework.UI.JalnorexLabel
    Friend WithEvents optKaniYoshikiKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKaniYoshikiKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents btnClose As Framework.UI.JalnorexButton
    Friend WithEvents lblKoteGuide As Framework.UI.JalnorexFixGuide
    Friend WithEvents lblKaniYoshikiKbnDefault As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblKaniYoshikiKbnDefault = New Framework.UI.JalnorexLabel
        Me.lblJimushoTani = New Framework.UI.JalnorexLabel
        Me.optKaniYoshikiKbn1 = New Framework.UI.JalnorexRadioButton
        Me.optKaniYoshikiKbn2 = New Framework.UI.JalnorexRadioButton
        Me.btnClose = New Framework.UI.JalnorexButton
        Me.lblKoteGuide = New Framework.UI.JalnorexFixGuide
        Me.SuspendLayout()
        '
        'lblKaniYoshikiKbnDefault
        '
        Me.lblKaniYoshikiKbnDefault.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKaniYoshikiKbnDefault.Location = New System.Drawing.Point(27, 20)
        Me.lblKaniYoshikiKbnDefault.Name = "lblKaniYoshikiKbnDefault"
        Me.lblKaniYoshikiKbnDefault.Size = New System.Drawing.Size(301, 22)
        Me.lblKaniYoshikiKbnDefault.TabIndex = 4
        Me.lblKaniYoshikiKbnDefault.Text = "給与明細レイアウト情報　様式区分初期値設定"
        '
        'lblJimushoTani
        '
        Appearance10.ForeColor = System.Drawing.Color.Red
        Me.lblJimushoTani.Appearance = Appearance10
        Me.lblJimushoTani.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJimushoTani.Location = New System.Drawing.Point(323, 20)
        Me.lblJimushoTani.Name = "lblJimushoTani"
        Me.lblJimushoTani.Size = New System.Drawing.Size(102, 22)
        Me.lblJimushoTani.TabIndex = 5
        Me.lblJimushoTani.Text = "（事務所単位）"
        '
        'optKaniYoshikiKbn1
        '
        Me.optKaniYoshikiKbn1.AutoSize = True
        Me.optKaniYoshikiKbn1.Checked = True
        Me.optKaniYoshikiKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaniYoshikiKbn1.Location = New System.Drawing.Point(58, 62)
        Me.optKaniYoshikiKbn1.Name = "optKaniYoshikiKbn1"
        Me.optKaniYoshikiKbn1.Size = New System.Drawing.Size(457, 34)
        Me.optKaniYoshikiKbn1.TabIndex = 1
        Me.optKaniYoshikiKbn1.TabStop = True
        Me.optKaniYoshikiKbn1.Text = " 簡易様式（勤怠１０項目／支給２０項目／控除１９項目）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  【特徴】" & _
            "使用できる項目は少ないが、帳表の文字は大きい"
        Me.optKaniYoshikiKbn1.UseVisualStyleBackColor = True
        '
        'optKaniYoshikiKbn2
        '
        Me.optKaniYoshikiKbn2.AutoSize = True
        Me.optKaniYoshikiKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaniYoshikiKbn2.Location = New System.Drawing.Point(58, 134)
        Me.optKaniYoshikiKbn2.Name = "optKaniYoshikiKbn2"
        Me.optKaniYoshikiKbn2.Size = New System.Drawing.Size(449, 34)
        Me.optKaniYoshikiKbn2.TabIndex = 2
        Me.optKaniYoshikiKbn2.TabStop = True
        Me.optKaniYoshikiKbn2.Text = " 詳細様式（勤怠３６項目／支給２４項目／控除３３項目）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  【特徴】" & _
            "使用できる項目は多いが、帳表の文字は小さい"
        Me.optKaniYoshikiKbn2.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(459, 229)
        Me.btnClose.MoveShiftEnter = True
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "F12：閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.ContentBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblKoteGuide.ContentBorderColor = System.Drawing.Color.Empty
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 217)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Padding = New System.Windows.Forms.Padding(5, 1, 1, 5)
        Me.lblKoteGuide.Size = New System.Drawing.Size(566, 63)
        Me.lblKoteGuide.TabIndex = 6
        Me.lblKoteGuide.TabStop = False
        '
        'frmNkyKaniYoshikiKbnDefault
        '
        Me.ClientSize = New System.Drawing.Size(566, 280)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.optKaniYoshikiKbn2)
        Me.Controls.Add(Me.optKaniYoshikiKbn1)
        Me.Controls.Add(Me.lblJimushoTani)
        Me.Controls.Add(Me.lblKaniYoshikiKbnDefault)
        Me.Controls.Add(Me.lblKoteGuide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyKaniYoshikiKbnDefault"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "様式区分初期設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
