''' <summary>
''' 社会保険算定情報登録訂正
''' </summary>
Partial Public Class frmShahoRevision
    Inherits frmNkyBase

#Region " 定数 "

#End Region

#Region "Windows フォーム デザイナーで必要です。"

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim sheetToolTipDayaCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShahoRevision))
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.dgdBukaInfoMoto = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.dgdHokenSantei = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.gpbSyuturyokuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optHyouziSyain1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optHyouziSyain2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optHyouziSyain3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbOutputJun = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optZigyou1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optZigyou2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbHyojiJun = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optHyouzizyun3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optHyouzizyun1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optHyouzizyun2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdBukaInfoMoto.SuspendLayout()
        CType(Me.dgdHokenSantei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuBi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuBi.SuspendLayout()
        CType(Me.gpbOutputJun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOutputJun.SuspendLayout()
        CType(Me.gpbHyojiJun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHyojiJun.SuspendLayout()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F6KeyText = "固定賃金変動表示"
        Me.uclBaseFunction.F7Enabled = False
        Me.uclBaseFunction.F8KeyText = "行削除"
        Me.uclBaseFunction.F9KeyText = "一覧出力"
        Me.uclBaseFunction.SF1Enabled = False
        Me.uclBaseFunction.SF8KeyText = "従前改定一括削除"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'dgdBukaInfoMoto
        '
        Me.dgdBukaInfoMoto.AllowTabsResize = False
        Me.dgdBukaInfoMoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdBukaInfoMoto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdBukaInfoMoto.Controls.Add(Me.dgdHokenSantei)
        Me.dgdBukaInfoMoto.KeepHighlighted = False
        Me.dgdBukaInfoMoto.Location = New System.Drawing.Point(16, 144)
        Me.dgdBukaInfoMoto.Name = "dgdBukaInfoMoto"
        Me.dgdBukaInfoMoto.ShowTabs = False
        Me.dgdBukaInfoMoto.Size = New System.Drawing.Size(984, 401)
        Me.dgdBukaInfoMoto.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdBukaInfoMoto.TabIndex = 14
        '
        'dgdHokenSantei
        '
        Me.dgdHokenSantei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dgdHokenSantei.CustomToolTipInfo = sheetToolTipDayaCollection1
        Me.dgdHokenSantei.Data = CType(resources.GetObject("dgdHokenSantei.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.dgdHokenSantei.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Normal
        Me.dgdHokenSantei.HoldBackColor = System.Drawing.Color.Empty
        Me.dgdHokenSantei.HoldForeColor = System.Drawing.Color.Empty
        Me.dgdHokenSantei.Location = New System.Drawing.Point(0, 0)
        Me.dgdHokenSantei.Name = "dgdHokenSantei"
        Me.dgdHokenSantei.Size = New System.Drawing.Size(967, 384)
        Me.dgdHokenSantei.TabIndex = 0
        Me.dgdHokenSantei.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'gpbSyuturyokuBi
        '
        Me.gpbSyuturyokuBi.Controls.Add(Me.optHyouziSyain1)
        Me.gpbSyuturyokuBi.Controls.Add(Me.optHyouziSyain2)
        Me.gpbSyuturyokuBi.Controls.Add(Me.optHyouziSyain3)
        Me.gpbSyuturyokuBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuBi.HeaderAppearance = appearance1
        Me.gpbSyuturyokuBi.Location = New System.Drawing.Point(16, 72)
        Me.gpbSyuturyokuBi.Name = "gpbSyuturyokuBi"
        Me.gpbSyuturyokuBi.Size = New System.Drawing.Size(248, 64)
        Me.gpbSyuturyokuBi.TabIndex = 2
        Me.gpbSyuturyokuBi.Text = "表示社員"
        '
        'optHyouziSyain1
        '
        Me.optHyouziSyain1.Checked = True
        Me.optHyouziSyain1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouziSyain1.Location = New System.Drawing.Point(16, 24)
        Me.optHyouziSyain1.Name = "optHyouziSyain1"
        Me.optHyouziSyain1.Size = New System.Drawing.Size(56, 32)
        Me.optHyouziSyain1.TabIndex = 2
        Me.optHyouziSyain1.TabStop = True
        Me.optHyouziSyain1.Text = "全員"
        '
        'optHyouziSyain2
        '
        Me.optHyouziSyain2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouziSyain2.Location = New System.Drawing.Point(72, 24)
        Me.optHyouziSyain2.Name = "optHyouziSyain2"
        Me.optHyouziSyain2.Size = New System.Drawing.Size(80, 32)
        Me.optHyouziSyain2.TabIndex = 3
        Me.optHyouziSyain2.Text = "算定のみ"
        '
        'optHyouziSyain3
        '
        Me.optHyouziSyain3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouziSyain3.Location = New System.Drawing.Point(152, 24)
        Me.optHyouziSyain3.Name = "optHyouziSyain3"
        Me.optHyouziSyain3.Size = New System.Drawing.Size(88, 32)
        Me.optHyouziSyain3.TabIndex = 4
        Me.optHyouziSyain3.Text = "月変のみ"
        '
        'gpbOutputJun
        '
        Me.gpbOutputJun.Controls.Add(Me.optZigyou1)
        Me.gpbOutputJun.Controls.Add(Me.optZigyou2)
        Me.gpbOutputJun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbOutputJun.HeaderAppearance = appearance2
        Me.gpbOutputJun.Location = New System.Drawing.Point(272, 72)
        Me.gpbOutputJun.Name = "gpbOutputJun"
        Me.gpbOutputJun.Size = New System.Drawing.Size(208, 64)
        Me.gpbOutputJun.TabIndex = 10
        Me.gpbOutputJun.Text = "出力順序に事業所を含めますか？"
        '
        'optZigyou1
        '
        Me.optZigyou1.Checked = True
        Me.optZigyou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZigyou1.Location = New System.Drawing.Point(24, 24)
        Me.optZigyou1.Name = "optZigyou1"
        Me.optZigyou1.Size = New System.Drawing.Size(56, 32)
        Me.optZigyou1.TabIndex = 2
        Me.optZigyou1.TabStop = True
        Me.optZigyou1.Text = "はい"
        '
        'optZigyou2
        '
        Me.optZigyou2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZigyou2.Location = New System.Drawing.Point(96, 24)
        Me.optZigyou2.Name = "optZigyou2"
        Me.optZigyou2.Size = New System.Drawing.Size(72, 32)
        Me.optZigyou2.TabIndex = 3
        Me.optZigyou2.Text = "いいえ"
        '
        'gpbHyojiJun
        '
        Me.gpbHyojiJun.Controls.Add(Me.optHyouzizyun3)
        Me.gpbHyojiJun.Controls.Add(Me.optHyouzizyun1)
        Me.gpbHyojiJun.Controls.Add(Me.optHyouzizyun2)
        Me.gpbHyojiJun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbHyojiJun.HeaderAppearance = appearance3
        Me.gpbHyojiJun.Location = New System.Drawing.Point(488, 72)
        Me.gpbHyojiJun.Name = "gpbHyojiJun"
        Me.gpbHyojiJun.Size = New System.Drawing.Size(440, 64)
        Me.gpbHyojiJun.TabIndex = 11
        Me.gpbHyojiJun.Text = "表示順"
        '
        'optHyouzizyun3
        '
        Me.optHyouzizyun3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouzizyun3.Location = New System.Drawing.Point(304, 24)
        Me.optHyouzizyun3.Name = "optHyouzizyun3"
        Me.optHyouzizyun3.Size = New System.Drawing.Size(120, 32)
        Me.optHyouzizyun3.TabIndex = 6
        Me.optHyouzizyun3.Text = "社員コード順"
        '
        'optHyouzizyun1
        '
        Me.optHyouzizyun1.Checked = True
        Me.optHyouzizyun1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouzizyun1.Location = New System.Drawing.Point(24, 24)
        Me.optHyouzizyun1.Name = "optHyouzizyun1"
        Me.optHyouzizyun1.Size = New System.Drawing.Size(120, 32)
        Me.optHyouzizyun1.TabIndex = 2
        Me.optHyouzizyun1.TabStop = True
        Me.optHyouzizyun1.Text = "健保コード順"
        '
        'optHyouzizyun2
        '
        Me.optHyouzizyun2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHyouzizyun2.Location = New System.Drawing.Point(144, 24)
        Me.optHyouzizyun2.Name = "optHyouzizyun2"
        Me.optHyouzizyun2.Size = New System.Drawing.Size(168, 32)
        Me.optHyouzizyun2.TabIndex = 3
        Me.optHyouzizyun2.Text = "部課・社員コード順"
        '
        'lblName
        '
        appearance4.TextVAlignAsString = "Middle"
        Me.lblName.Appearance = appearance4
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(178, 24)
        Me.lblName.TabIndex = 1702
        Me.lblName.Text = "社会保険算定情報登録・訂正"
        '
        'linTop
        '
        Me.linTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(16, 144)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(967, 1)
        Me.linTop.TabIndex = 1712
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 527)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(967, 1)
        Me.linBottom.TabIndex = 1713
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 144)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 384)
        Me.linLeft.TabIndex = 1714
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(982, 144)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 384)
        Me.linRight.TabIndex = 1715
        Me.linRight.TabStop = False
        '
        'frmShahoRevision
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.gpbHyojiJun)
        Me.Controls.Add(Me.gpbOutputJun)
        Me.Controls.Add(Me.gpbSyuturyokuBi)
        Me.Controls.Add(Me.dgdBukaInfoMoto)
        Me.Name = "frmShahoRevision"
        Me.Text = "社会保険算定情報登録・訂正"
        Me.Controls.SetChildIndex(Me.dgdBukaInfoMoto, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuBi, 0)
        Me.Controls.SetChildIndex(Me.gpbOutputJun, 0)
        Me.Controls.SetChildIndex(Me.gpbHyojiJun, 0)
        Me.Controls.SetChildIndex(Me.lblName, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdBukaInfoMoto.ResumeLayout(False)
        CType(Me.dgdHokenSantei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuBi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuBi.ResumeLayout(False)
        CType(Me.gpbOutputJun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOutputJun.ResumeLayout(False)
        CType(Me.gpbHyojiJun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHyojiJun.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
