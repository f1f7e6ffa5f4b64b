<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("12.1.1")> _
Partial Class frmNkyOutputBase
    Inherits Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents gpbOuput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents cboOuputShiji As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents btnKensaku As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblShain As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents picShain As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents lstSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexList
    Friend WithEvents lblSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents btnSentakuDelete As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnSentakuClear As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents dgdShain As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblJigyoshoCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboJigyoshoCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKigo1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboJigyoshoCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKigo2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKigo3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboBukaCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblBukaCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboShainCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShainCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboBukaCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblHani As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKobetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Protected WithEvents pnlOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents pnlCloudKyuyo As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents optCloudKyuyoNo As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optCloudKyuyoYes As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblCloudKyuyo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents shtShain As Jalnorex.Ixvorio.Framework.UI.JalnorexSheet

    '''--------------------------------------------------------------------------------
    ''' <summary>
    ''' コンポーネント初期化メソッド
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    '''--------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyOutputBase))
        Me.gpbOuput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.pnlCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optCloudKyuyoNo = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optCloudKyuyoYes = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKensaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblKobetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKigo3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShainCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboShainCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKigo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboBukaCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboBukaCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblBukaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKigo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboJigyoshoCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboJigyoshoCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblJigyoshoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHani = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboOuputShiji = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShain = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.gpbSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.btnSentakuClear = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnSentakuDelete = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lstSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexList()
        Me.lblSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdShain = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShain = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheet()
        Me.picShain = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.pnlOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbOuput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOuput.SuspendLayout()
        Me.pnlCloudKyuyo.SuspendLayout()
        CType(Me.cboShainCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShainCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBukaCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBukaCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJigyoshoCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJigyoshoCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOuputShiji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSentaku.SuspendLayout()
        CType(Me.lstSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdShain.SuspendLayout()
        CType(Me.shtShain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JalnorexPanel2.Size = New System.Drawing.Size(524, 72)
        Me.JalnorexPanel2.TabIndex = 303
        '
        'optPreview
        '
        Me.optPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optExcel
        '
        Me.optExcel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optDirectPrint
        '
        Me.optDirectPrint.Checked = False
        Me.optDirectPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optDirectPrint.TabStop = False
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optFormPrint
        '
        Me.optFormPrint.Checked = True
        Me.optFormPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFormPrint.TabStop = True
        '
        'optPrintOut
        '
        Me.optPrintOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optPdf
        '
        Me.optPdf.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optSimplex
        '
        Me.optSimplex.Enabled = True
        Me.optSimplex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'lblPrint
        '
        Me.lblPrint.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'lblOutput
        '
        Me.lblOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'lblDuplex
        '
        Me.lblDuplex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optManualDuplex
        '
        Me.optManualDuplex.Enabled = True
        Me.optManualDuplex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optAutoDuplex
        '
        Me.optAutoDuplex.Enabled = True
        Me.optAutoDuplex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optMultiPage
        '
        Me.optMultiPage.Enabled = True
        Me.optMultiPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'btnAllSelect
        '
        Me.btnAllSelect.TabIndex = 200
        '
        'btnAllClear
        '
        Me.btnAllClear.TabIndex = 201
        '
        'lblMultiPage
        '
        Me.lblMultiPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'optSinglePage
        '
        Me.optSinglePage.Enabled = True
        Me.optSinglePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'uclFunction
        '
        Me.uclFunction.SF12KeyText = "全終了"
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbOuput
        '
        Me.gpbOuput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpbOuput.Controls.Add(Me.pnlCloudKyuyo)
        Me.gpbOuput.Controls.Add(Me.btnKensaku)
        Me.gpbOuput.Controls.Add(Me.linBottom)
        Me.gpbOuput.Controls.Add(Me.linLeft)
        Me.gpbOuput.Controls.Add(Me.linTop)
        Me.gpbOuput.Controls.Add(Me.lblKobetsu)
        Me.gpbOuput.Controls.Add(Me.lblKigo3)
        Me.gpbOuput.Controls.Add(Me.cboShainCodeTo)
        Me.gpbOuput.Controls.Add(Me.cboShainCodeFrom)
        Me.gpbOuput.Controls.Add(Me.lblShainCode)
        Me.gpbOuput.Controls.Add(Me.lblKigo2)
        Me.gpbOuput.Controls.Add(Me.cboBukaCodeTo)
        Me.gpbOuput.Controls.Add(Me.cboBukaCodeFrom)
        Me.gpbOuput.Controls.Add(Me.lblBukaCode)
        Me.gpbOuput.Controls.Add(Me.lblKigo1)
        Me.gpbOuput.Controls.Add(Me.cboJigyoshoCodeTo)
        Me.gpbOuput.Controls.Add(Me.cboJigyoshoCodeFrom)
        Me.gpbOuput.Controls.Add(Me.lblJigyoshoCode)
        Me.gpbOuput.Controls.Add(Me.lblHani)
        Me.gpbOuput.Controls.Add(Me.cboOuputShiji)
        Me.gpbOuput.Controls.Add(Me.lblShain)
        Me.gpbOuput.Controls.Add(Me.btnAdd)
        Me.gpbOuput.Controls.Add(Me.gpbSentaku)
        Me.gpbOuput.Controls.Add(Me.linRight)
        Me.gpbOuput.Controls.Add(Me.dgdShain)
        Me.gpbOuput.Controls.Add(Me.picShain)
        Me.gpbOuput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.gpbOuput.HeaderAppearance = Appearance21
        Me.gpbOuput.Location = New System.Drawing.Point(0, 0)
        Me.gpbOuput.Name = "gpbOuput"
        Me.gpbOuput.Size = New System.Drawing.Size(520, 424)
        Me.gpbOuput.TabIndex = 0
        Me.gpbOuput.Text = "出力指定"
        '
        'pnlCloudKyuyo
        '
        Me.pnlCloudKyuyo.Controls.Add(Me.optCloudKyuyoNo)
        Me.pnlCloudKyuyo.Controls.Add(Me.optCloudKyuyoYes)
        Me.pnlCloudKyuyo.Controls.Add(Me.lblCloudKyuyo)
        Me.pnlCloudKyuyo.Location = New System.Drawing.Point(124, 23)
        Me.pnlCloudKyuyo.Name = "pnlCloudKyuyo"
        Me.pnlCloudKyuyo.Size = New System.Drawing.Size(348, 28)
        Me.pnlCloudKyuyo.TabIndex = 22
        Me.pnlCloudKyuyo.Visible = False
        '
        'optCloudKyuyoNo
        '
        Me.optCloudKyuyoNo.AutoSize = True
        Me.optCloudKyuyoNo.Checked = True
        Me.optCloudKyuyoNo.Location = New System.Drawing.Point(229, 5)
        Me.optCloudKyuyoNo.Name = "optCloudKyuyoNo"
        Me.optCloudKyuyoNo.Size = New System.Drawing.Size(70, 17)
        Me.optCloudKyuyoNo.TabIndex = 7
        Me.optCloudKyuyoNo.TabStop = True
        Me.optCloudKyuyoNo.Text = "含まない"
        Me.optCloudKyuyoNo.UseVisualStyleBackColor = True
        '
        'optCloudKyuyoYes
        '
        Me.optCloudKyuyoYes.AutoSize = True
        Me.optCloudKyuyoYes.Location = New System.Drawing.Point(162, 5)
        Me.optCloudKyuyoYes.Name = "optCloudKyuyoYes"
        Me.optCloudKyuyoYes.Size = New System.Drawing.Size(49, 17)
        Me.optCloudKyuyoYes.TabIndex = 6
        Me.optCloudKyuyoYes.Text = "含む"
        Me.optCloudKyuyoYes.UseVisualStyleBackColor = True
        '
        'lblCloudKyuyo
        '
        Me.lblCloudKyuyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCloudKyuyo.JustifyFull = True
        Me.lblCloudKyuyo.Location = New System.Drawing.Point(6, 7)
        Me.lblCloudKyuyo.Name = "lblCloudKyuyo"
        Me.lblCloudKyuyo.Size = New System.Drawing.Size(151, 16)
        Me.lblCloudKyuyo.TabIndex = 5
        Me.lblCloudKyuyo.Text = "クラウド給与明細利用社員："
        '
        'btnKensaku
        '
        Me.btnKensaku.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKensaku.Location = New System.Drawing.Point(144, 188)
        Me.btnKensaku.Name = "btnKensaku"
        Me.btnKensaku.Size = New System.Drawing.Size(56, 25)
        Me.btnKensaku.TabIndex = 11
        Me.btnKensaku.Text = "検索"
        Me.btnKensaku.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 395)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(178, 1)
        Me.linBottom.TabIndex = 21
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(24, 216)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 180)
        Me.linLeft.TabIndex = 20
        Me.linLeft.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 216)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(178, 1)
        Me.linTop.TabIndex = 19
        Me.linTop.TabStop = False
        '
        'lblKobetsu
        '
        Me.lblKobetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetsu.JustifyFull = True
        Me.lblKobetsu.Location = New System.Drawing.Point(16, 160)
        Me.lblKobetsu.Name = "lblKobetsu"
        Me.lblKobetsu.Size = New System.Drawing.Size(88, 16)
        Me.lblKobetsu.TabIndex = 16
        Me.lblKobetsu.Text = "個別指定："
        '
        'lblKigo3
        '
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKigo3.Appearance = Appearance11
        Me.lblKigo3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigo3.Location = New System.Drawing.Point(320, 128)
        Me.lblKigo3.Name = "lblKigo3"
        Me.lblKigo3.Size = New System.Drawing.Size(20, 24)
        Me.lblKigo3.TabIndex = 12
        Me.lblKigo3.Text = "～"
        '
        'cboShainCodeTo
        '
        Me.cboShainCodeTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboShainCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 6}", "", "")
        Me.cboShainCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShainCodeTo.Location = New System.Drawing.Point(352, 128)
        Me.cboShainCodeTo.MaxDropDownItems = 20
        Me.cboShainCodeTo.MenuCenterEnabled = True
        Me.cboShainCodeTo.MenuLeftEnabled = True
        Me.cboShainCodeTo.MenuRightEnabled = True
        Me.cboShainCodeTo.Name = "cboShainCodeTo"
        Me.cboShainCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboShainCodeTo.TabIndex = 10
        Me.cboShainCodeTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShainCodeTo.Value = ""
        '
        'cboShainCodeFrom
        '
        Me.cboShainCodeFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboShainCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 6}", "", "")
        Me.cboShainCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShainCodeFrom.Location = New System.Drawing.Point(184, 128)
        Me.cboShainCodeFrom.MaxDropDownItems = 20
        Me.cboShainCodeFrom.MenuCenterEnabled = True
        Me.cboShainCodeFrom.MenuLeftEnabled = True
        Me.cboShainCodeFrom.MenuRightEnabled = True
        Me.cboShainCodeFrom.Name = "cboShainCodeFrom"
        Me.cboShainCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboShainCodeFrom.TabIndex = 9
        Me.cboShainCodeFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShainCodeFrom.Value = ""
        '
        'lblShainCode
        '
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(40, 136)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(128, 16)
        Me.lblShainCode.TabIndex = 12
        Me.lblShainCode.Text = "社員コード："
        '
        'lblKigo2
        '
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblKigo2.Appearance = Appearance23
        Me.lblKigo2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigo2.Location = New System.Drawing.Point(320, 100)
        Me.lblKigo2.Name = "lblKigo2"
        Me.lblKigo2.Size = New System.Drawing.Size(20, 24)
        Me.lblKigo2.TabIndex = 11
        Me.lblKigo2.Text = "～"
        '
        'cboBukaCodeTo
        '
        Me.cboBukaCodeTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboBukaCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBukaCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 3}", "", "")
        Me.cboBukaCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboBukaCodeTo.Location = New System.Drawing.Point(352, 100)
        Me.cboBukaCodeTo.MaxDropDownItems = 20
        Me.cboBukaCodeTo.MenuCenterEnabled = True
        Me.cboBukaCodeTo.MenuLeftEnabled = True
        Me.cboBukaCodeTo.MenuRightEnabled = True
        Me.cboBukaCodeTo.Name = "cboBukaCodeTo"
        Me.cboBukaCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboBukaCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboBukaCodeTo.TabIndex = 8
        Me.cboBukaCodeTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboBukaCodeTo.Value = ""
        '
        'cboBukaCodeFrom
        '
        Me.cboBukaCodeFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboBukaCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBukaCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 3}", "", "")
        Me.cboBukaCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboBukaCodeFrom.Location = New System.Drawing.Point(184, 100)
        Me.cboBukaCodeFrom.MaxDropDownItems = 20
        Me.cboBukaCodeFrom.MenuCenterEnabled = True
        Me.cboBukaCodeFrom.MenuLeftEnabled = True
        Me.cboBukaCodeFrom.MenuRightEnabled = True
        Me.cboBukaCodeFrom.Name = "cboBukaCodeFrom"
        Me.cboBukaCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboBukaCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboBukaCodeFrom.TabIndex = 7
        Me.cboBukaCodeFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboBukaCodeFrom.Value = ""
        '
        'lblBukaCode
        '
        Me.lblBukaCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaCode.JustifyFull = True
        Me.lblBukaCode.Location = New System.Drawing.Point(40, 107)
        Me.lblBukaCode.Name = "lblBukaCode"
        Me.lblBukaCode.Size = New System.Drawing.Size(128, 16)
        Me.lblBukaCode.TabIndex = 8
        Me.lblBukaCode.Text = "部課コード："
        '
        'lblKigo1
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKigo1.Appearance = Appearance1
        Me.lblKigo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigo1.Location = New System.Drawing.Point(320, 72)
        Me.lblKigo1.Name = "lblKigo1"
        Me.lblKigo1.Size = New System.Drawing.Size(20, 24)
        Me.lblKigo1.TabIndex = 10
        Me.lblKigo1.Text = "～"
        '
        'cboJigyoshoCodeTo
        '
        Me.cboJigyoshoCodeTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboJigyoshoCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboJigyoshoCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\D{0, 3}", "", "")
        Me.cboJigyoshoCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboJigyoshoCodeTo.Location = New System.Drawing.Point(352, 72)
        Me.cboJigyoshoCodeTo.MaxDropDownItems = 20
        Me.cboJigyoshoCodeTo.MenuCenterEnabled = True
        Me.cboJigyoshoCodeTo.MenuLeftEnabled = True
        Me.cboJigyoshoCodeTo.MenuRightEnabled = True
        Me.cboJigyoshoCodeTo.Name = "cboJigyoshoCodeTo"
        Me.cboJigyoshoCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboJigyoshoCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboJigyoshoCodeTo.TabIndex = 6
        Me.cboJigyoshoCodeTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboJigyoshoCodeTo.Value = ""
        '
        'cboJigyoshoCodeFrom
        '
        Me.cboJigyoshoCodeFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboJigyoshoCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboJigyoshoCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\D{0, 3}", "", "")
        Me.cboJigyoshoCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboJigyoshoCodeFrom.Location = New System.Drawing.Point(184, 72)
        Me.cboJigyoshoCodeFrom.MaxDropDownItems = 20
        Me.cboJigyoshoCodeFrom.MenuCenterEnabled = True
        Me.cboJigyoshoCodeFrom.MenuLeftEnabled = True
        Me.cboJigyoshoCodeFrom.MenuRightEnabled = True
        Me.cboJigyoshoCodeFrom.Name = "cboJigyoshoCodeFrom"
        Me.cboJigyoshoCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboJigyoshoCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboJigyoshoCodeFrom.TabIndex = 5
        Me.cboJigyoshoCodeFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboJigyoshoCodeFrom.Value = ""
        '
        'lblJigyoshoCode
        '
        Me.lblJigyoshoCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoshoCode.JustifyFull = True
        Me.lblJigyoshoCode.Location = New System.Drawing.Point(40, 80)
        Me.lblJigyoshoCode.Name = "lblJigyoshoCode"
        Me.lblJigyoshoCode.Size = New System.Drawing.Size(128, 16)
        Me.lblJigyoshoCode.TabIndex = 4
        Me.lblJigyoshoCode.Text = "事業所コード："
        '
        'lblHani
        '
        Me.lblHani.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHani.JustifyFull = True
        Me.lblHani.Location = New System.Drawing.Point(16, 56)
        Me.lblHani.Name = "lblHani"
        Me.lblHani.Size = New System.Drawing.Size(88, 16)
        Me.lblHani.TabIndex = 3
        Me.lblHani.Text = "範囲指定："
        '
        'cboOuputShiji
        '
        Me.cboOuputShiji.ControlEffect = GrapeCity.Win.Input.ControlEffect.FadeIn
        Me.cboOuputShiji.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOuputShiji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOuputShiji.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboOuputShiji.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "すべて", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "範囲指定", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "個別指定", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboOuputShiji.Location = New System.Drawing.Point(16, 24)
        Me.cboOuputShiji.Name = "cboOuputShiji"
        Me.cboOuputShiji.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboOuputShiji.Size = New System.Drawing.Size(96, 24)
        Me.cboOuputShiji.TabIndex = 2
        Me.cboOuputShiji.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboOuputShiji.Value = ""
        '
        'lblShain
        '
        Me.lblShain.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblShain.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShain.Location = New System.Drawing.Point(24, 192)
        Me.lblShain.Name = "lblShain"
        Me.lblShain.Size = New System.Drawing.Size(136, 16)
        Me.lblShain.TabIndex = 17
        Me.lblShain.Text = "＜＜社員一覧＞＞"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAdd.Location = New System.Drawing.Point(224, 285)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(56, 25)
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "追加"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbSentaku
        '
        Me.gpbSentaku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpbSentaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.gpbSentaku.Controls.Add(Me.btnSentakuClear)
        Me.gpbSentaku.Controls.Add(Me.btnSentakuDelete)
        Me.gpbSentaku.Controls.Add(Me.lstSentaku)
        Me.gpbSentaku.Controls.Add(Me.lblSentaku)
        Me.gpbSentaku.Location = New System.Drawing.Point(296, 184)
        Me.gpbSentaku.Name = "gpbSentaku"
        Me.gpbSentaku.Size = New System.Drawing.Size(208, 224)
        Me.gpbSentaku.TabIndex = 18
        '
        'btnSentakuClear
        '
        Me.btnSentakuClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSentakuClear.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSentakuClear.Location = New System.Drawing.Point(112, 192)
        Me.btnSentakuClear.Name = "btnSentakuClear"
        Me.btnSentakuClear.Size = New System.Drawing.Size(80, 25)
        Me.btnSentakuClear.TabIndex = 16
        Me.btnSentakuClear.Text = "全クリア"
        Me.btnSentakuClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnSentakuDelete
        '
        Me.btnSentakuDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSentakuDelete.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSentakuDelete.Location = New System.Drawing.Point(16, 192)
        Me.btnSentakuDelete.Name = "btnSentakuDelete"
        Me.btnSentakuDelete.Size = New System.Drawing.Size(80, 25)
        Me.btnSentakuDelete.TabIndex = 15
        Me.btnSentakuDelete.Text = "削除"
        Me.btnSentakuDelete.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lstSentaku
        '
        Me.lstSentaku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstSentaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSentaku.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lstSentaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstSentaku.Location = New System.Drawing.Point(24, 32)
        Me.lstSentaku.Name = "lstSentaku"
        Me.lstSentaku.Size = New System.Drawing.Size(160, 123)
        Me.lstSentaku.TabIndex = 14
        '
        'lblSentaku
        '
        Me.lblSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSentaku.Location = New System.Drawing.Point(48, 8)
        Me.lblSentaku.Name = "lblSentaku"
        Me.lblSentaku.Size = New System.Drawing.Size(112, 16)
        Me.lblSentaku.TabIndex = 19
        Me.lblSentaku.Text = "＜＜選択一覧＞＞"
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(202, 216)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 180)
        Me.linRight.TabIndex = 14
        Me.linRight.TabStop = False
        '
        'dgdShain
        '
        Me.dgdShain.AllowTabsResize = False
        Me.dgdShain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdShain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShain.Controls.Add(Me.shtShain)
        Me.dgdShain.Location = New System.Drawing.Point(24, 216)
        Me.dgdShain.Name = "dgdShain"
        Me.dgdShain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShain.ShowTabs = False
        Me.dgdShain.Size = New System.Drawing.Size(196, 180)
        Me.dgdShain.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShain.TabIndex = 12
        '
        'shtShain
        '
        Me.shtShain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShain.Cursor = System.Windows.Forms.Cursors.Default
        Me.shtShain.Data = CType(resources.GetObject("shtShain.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShain.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.HelpAll
        Me.shtShain.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShain.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShain.Location = New System.Drawing.Point(0, 0)
        Me.shtShain.Name = "shtShain"
        Me.shtShain.Size = New System.Drawing.Size(179, 180)
        Me.shtShain.TabIndex = 12
        '
        'picShain
        '
        Me.picShain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picShain.BorderShadowColor = System.Drawing.Color.Empty
        Me.picShain.Image = CType(resources.GetObject("picShain.Image"), Object)
        Me.picShain.Location = New System.Drawing.Point(16, 184)
        Me.picShain.MaintainAspectRatio = False
        Me.picShain.Name = "picShain"
        Me.picShain.Size = New System.Drawing.Size(272, 224)
        Me.picShain.TabIndex = 14
        '
        'pnlOutput
        '
        Me.pnlOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlOutput.Controls.Add(Me.gpbOuput)
        Me.pnlOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlOutput.Location = New System.Drawing.Point(488, 200)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(523, 432)
        Me.pnlOutput.TabIndex = 300
        '
        'frmNkyOutputBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.pnlOutput)
        Me.Etc1Caption = "部数"
        Me.Etc1Visible = True
        Me.HikaeVisible = False
        Me.JimushoHikaeVisible = False
        Me.JumenVisible = False
        Me.Name = "frmNkyOutputBase"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Ascension
        Me.TeishutsuVisible = False
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbOuput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOuput.ResumeLayout(False)
        Me.pnlCloudKyuyo.ResumeLayout(False)
        Me.pnlCloudKyuyo.PerformLayout()
        CType(Me.cboShainCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShainCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBukaCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBukaCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJigyoshoCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJigyoshoCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOuputShiji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSentaku.ResumeLayout(False)
        CType(Me.lstSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdShain.ResumeLayout(False)
        CType(Me.shtShain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
