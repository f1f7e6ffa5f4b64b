<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyPrintStyleEntryShaho
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexGroupBox3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optJihitu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optJihitu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblJihitu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optJunjo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optJunjo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblJunjo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSantei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.gpbYuukyuMinusKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optSantei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optSantei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblSantei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexRadioButton1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexRadioButton2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexGroupBox5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShoyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShoyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOutput.SuspendLayout()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox3.SuspendLayout()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox2.SuspendLayout()
        CType(Me.gpbSantei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSantei.SuspendLayout()
        CType(Me.gpbYuukyuMinusKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuMinusKbn.SuspendLayout()
        CType(Me.gpbShoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShoyo.SuspendLayout()
        CType(Me.JalnorexGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpbOutput
        '
        Me.gpbOutput.Controls.Add(Me.JalnorexGroupBox3)
        Me.gpbOutput.Controls.Add(Me.lblJihitu)
        Me.gpbOutput.Controls.Add(Me.JalnorexGroupBox2)
        Me.gpbOutput.Controls.Add(Me.lblJunjo)
        Me.gpbOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbOutput.HeaderAppearance = Appearance1
        Me.gpbOutput.Location = New System.Drawing.Point(32, 160)
        Me.gpbOutput.Name = "gpbOutput"
        Me.gpbOutput.Size = New System.Drawing.Size(376, 160)
        Me.gpbOutput.TabIndex = 2
        Me.gpbOutput.Text = "帳票出力様式"
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.JalnorexGroupBox3.Controls.Add(Me.optJihitu1)
        Me.JalnorexGroupBox3.Controls.Add(Me.optJihitu2)
        Me.JalnorexGroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = Appearance2
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(24, 112)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(272, 36)
        Me.JalnorexGroupBox3.TabIndex = 2
        '
        'optJihitu1
        '
        Me.optJihitu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJihitu1.Location = New System.Drawing.Point(16, 8)
        Me.optJihitu1.Name = "optJihitu1"
        Me.optJihitu1.Size = New System.Drawing.Size(72, 24)
        Me.optJihitu1.TabIndex = 1
        Me.optJihitu1.Text = "はい"
        '
        'optJihitu2
        '
        Me.optJihitu2.Checked = True
        Me.optJihitu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJihitu2.Location = New System.Drawing.Point(88, 8)
        Me.optJihitu2.Name = "optJihitu2"
        Me.optJihitu2.Size = New System.Drawing.Size(72, 24)
        Me.optJihitu2.TabIndex = 1
        Me.optJihitu2.TabStop = True
        Me.optJihitu2.Text = "いいえ"
        '
        'lblJihitu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblJihitu.Appearance = Appearance3
        Me.lblJihitu.JustifyFull = True
        Me.lblJihitu.Location = New System.Drawing.Point(24, 88)
        Me.lblJihitu.Name = "lblJihitu"
        Me.lblJihitu.Size = New System.Drawing.Size(272, 24)
        Me.lblJihitu.TabIndex = 1450
        Me.lblJihitu.Text = "記名欄に顧問先名を出力しますか？"
        '
        'JalnorexGroupBox2
        '
        Me.JalnorexGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.JalnorexGroupBox2.Controls.Add(Me.optJunjo1)
        Me.JalnorexGroupBox2.Controls.Add(Me.optJunjo2)
        Me.JalnorexGroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox2.HeaderAppearance = Appearance4
        Me.JalnorexGroupBox2.Location = New System.Drawing.Point(28, 48)
        Me.JalnorexGroupBox2.Name = "JalnorexGroupBox2"
        Me.JalnorexGroupBox2.Size = New System.Drawing.Size(272, 36)
        Me.JalnorexGroupBox2.TabIndex = 1
        '
        'optJunjo1
        '
        Me.optJunjo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJunjo1.Location = New System.Drawing.Point(12, 8)
        Me.optJunjo1.Name = "optJunjo1"
        Me.optJunjo1.Size = New System.Drawing.Size(72, 24)
        Me.optJunjo1.TabIndex = 1
        Me.optJunjo1.Text = "はい"
        '
        'optJunjo2
        '
        Me.optJunjo2.Checked = True
        Me.optJunjo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJunjo2.Location = New System.Drawing.Point(84, 8)
        Me.optJunjo2.Name = "optJunjo2"
        Me.optJunjo2.Size = New System.Drawing.Size(72, 24)
        Me.optJunjo2.TabIndex = 1
        Me.optJunjo2.TabStop = True
        Me.optJunjo2.Text = "いいえ"
        '
        'lblJunjo
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblJunjo.Appearance = Appearance5
        Me.lblJunjo.JustifyFull = True
        Me.lblJunjo.Location = New System.Drawing.Point(24, 24)
        Me.lblJunjo.Name = "lblJunjo"
        Me.lblJunjo.Size = New System.Drawing.Size(272, 24)
        Me.lblJunjo.TabIndex = 1448
        Me.lblJunjo.Text = "出力順序に事業所を含めますか？"
        '
        'gpbSantei
        '
        Me.gpbSantei.Controls.Add(Me.gpbYuukyuMinusKbn)
        Me.gpbSantei.Controls.Add(Me.lblSantei)
        Me.gpbSantei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbSantei.HeaderAppearance = Appearance6
        Me.gpbSantei.Location = New System.Drawing.Point(32, 48)
        Me.gpbSantei.Name = "gpbSantei"
        Me.gpbSantei.Size = New System.Drawing.Size(376, 100)
        Me.gpbSantei.TabIndex = 1
        Me.gpbSantei.Text = "算定出力様式"
        '
        'gpbYuukyuMinusKbn
        '
        Me.gpbYuukyuMinusKbn.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.gpbYuukyuMinusKbn.Controls.Add(Me.optSantei1)
        Me.gpbYuukyuMinusKbn.Controls.Add(Me.optSantei2)
        Me.gpbYuukyuMinusKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuMinusKbn.HeaderAppearance = Appearance7
        Me.gpbYuukyuMinusKbn.Location = New System.Drawing.Point(28, 48)
        Me.gpbYuukyuMinusKbn.Name = "gpbYuukyuMinusKbn"
        Me.gpbYuukyuMinusKbn.Size = New System.Drawing.Size(272, 36)
        Me.gpbYuukyuMinusKbn.TabIndex = 1
        '
        'optSantei1
        '
        Me.optSantei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSantei1.Location = New System.Drawing.Point(12, 8)
        Me.optSantei1.Name = "optSantei1"
        Me.optSantei1.Size = New System.Drawing.Size(72, 24)
        Me.optSantei1.TabIndex = 1
        Me.optSantei1.Text = "はい"
        '
        'optSantei2
        '
        Me.optSantei2.Checked = True
        Me.optSantei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSantei2.Location = New System.Drawing.Point(84, 8)
        Me.optSantei2.Name = "optSantei2"
        Me.optSantei2.Size = New System.Drawing.Size(72, 24)
        Me.optSantei2.TabIndex = 1
        Me.optSantei2.TabStop = True
        Me.optSantei2.Text = "いいえ"
        '
        'lblSantei
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSantei.Appearance = Appearance8
        Me.lblSantei.JustifyFull = True
        Me.lblSantei.Location = New System.Drawing.Point(24, 24)
        Me.lblSantei.Name = "lblSantei"
        Me.lblSantei.Size = New System.Drawing.Size(272, 24)
        Me.lblSantei.TabIndex = 1448
        Me.lblSantei.Text = "算定に月変を含めますか？"
        '
        'lblTitle
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance9
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(88, 24)
        Me.lblTitle.TabIndex = 103
        Me.lblTitle.Text = "社会保険関連"
        '
        'JalnorexLabel1
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance10
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(24, 90)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(333, 24)
        Me.JalnorexLabel1.TabIndex = 2
        Me.JalnorexLabel1.Text = "「※決定後の標準報酬月額」を出力しますか？"
        '
        'JalnorexRadioButton1
        '
        Me.JalnorexRadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexRadioButton1.Location = New System.Drawing.Point(12, 8)
        Me.JalnorexRadioButton1.Name = "JalnorexRadioButton1"
        Me.JalnorexRadioButton1.Size = New System.Drawing.Size(72, 24)
        Me.JalnorexRadioButton1.TabIndex = 0
        Me.JalnorexRadioButton1.Text = "はい"
        Me.JalnorexRadioButton1.UseVisualStyleBackColor = True
        '
        'JalnorexRadioButton2
        '
        Me.JalnorexRadioButton2.Checked = True
        Me.JalnorexRadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexRadioButton2.Location = New System.Drawing.Point(84, 8)
        Me.JalnorexRadioButton2.Name = "JalnorexRadioButton2"
        Me.JalnorexRadioButton2.Size = New System.Drawing.Size(72, 24)
        Me.JalnorexRadioButton2.TabIndex = 2
        Me.JalnorexRadioButton2.TabStop = True
        Me.JalnorexRadioButton2.Text = "いいえ"
        Me.JalnorexRadioButton2.UseVisualStyleBackColor = True
        '
        'gpbShoyo
        '
        Me.gpbShoyo.Controls.Add(Me.JalnorexGroupBox5)
        Me.gpbShoyo.Controls.Add(Me.lblShoyo)
        Me.gpbShoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbShoyo.HeaderAppearance = Appearance11
        Me.gpbShoyo.Location = New System.Drawing.Point(32, 332)
        Me.gpbShoyo.Name = "gpbShoyo"
        Me.gpbShoyo.Size = New System.Drawing.Size(376, 100)
        Me.gpbShoyo.TabIndex = 3
        Me.gpbShoyo.Text = "賞与支払届"
        '
        'JalnorexGroupBox5
        '
        Me.JalnorexGroupBox5.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.JalnorexGroupBox5.Controls.Add(Me.optShoyo1)
        Me.JalnorexGroupBox5.Controls.Add(Me.optShoyo2)
        Me.JalnorexGroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox5.HeaderAppearance = Appearance12
        Me.JalnorexGroupBox5.Location = New System.Drawing.Point(28, 48)
        Me.JalnorexGroupBox5.Name = "JalnorexGroupBox5"
        Me.JalnorexGroupBox5.Size = New System.Drawing.Size(272, 36)
        Me.JalnorexGroupBox5.TabIndex = 1
        '
        'optShoyo1
        '
        Me.optShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoyo1.Location = New System.Drawing.Point(12, 8)
        Me.optShoyo1.Name = "optShoyo1"
        Me.optShoyo1.Size = New System.Drawing.Size(72, 24)
        Me.optShoyo1.TabIndex = 1
        Me.optShoyo1.Text = "はい"
        '
        'optShoyo2
        '
        Me.optShoyo2.Checked = True
        Me.optShoyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoyo2.Location = New System.Drawing.Point(84, 8)
        Me.optShoyo2.Name = "optShoyo2"
        Me.optShoyo2.Size = New System.Drawing.Size(72, 24)
        Me.optShoyo2.TabIndex = 1
        Me.optShoyo2.TabStop = True
        Me.optShoyo2.Text = "いいえ"
        '
        'lblShoyo
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShoyo.Appearance = Appearance13
        Me.lblShoyo.JustifyFull = True
        Me.lblShoyo.Location = New System.Drawing.Point(24, 24)
        Me.lblShoyo.Name = "lblShoyo"
        Me.lblShoyo.Size = New System.Drawing.Size(272, 24)
        Me.lblShoyo.TabIndex = 1448
        Me.lblShoyo.Text = "支給の無い社員も含めますか？"
        '
        'frmNkyPrintStyleEntryShaho
        '
        Me.Controls.Add(Me.gpbShoyo)
        Me.Controls.Add(Me.gpbOutput)
        Me.Controls.Add(Me.gpbSantei)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "frmNkyPrintStyleEntryShaho"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbSantei, 0)
        Me.Controls.SetChildIndex(Me.gpbOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbShoyo, 0)
        CType(Me.gpbOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOutput.ResumeLayout(False)
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox3.ResumeLayout(False)
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox2.ResumeLayout(False)
        CType(Me.gpbSantei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSantei.ResumeLayout(False)
        CType(Me.gpbYuukyuMinusKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuMinusKbn.ResumeLayout(False)
        CType(Me.gpbShoyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShoyo.ResumeLayout(False)
        CType(Me.JalnorexGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents JalnorexGroupBox3 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox2 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbYuukyuMinusKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optSantei1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optSantei2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblSantei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbSantei As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblJunjo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optJunjo1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optJunjo2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblJihitu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optJihitu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexLabel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexRadioButton1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexRadioButton2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbShoyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox5 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optShoyo1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShoyo2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblShoyo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optJihitu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
End Class
