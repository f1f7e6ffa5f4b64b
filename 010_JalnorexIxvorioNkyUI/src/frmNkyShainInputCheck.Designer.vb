<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShainInputCheck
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

  Friend WithEvents shtShainCheck As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
  Friend WithEvents dgdShainCheck As GrapeCity.Win.ElTabelle.WorkBook
  Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainInputCheck))
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
    Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.shtShainCheck = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
    Me.dgdShainCheck = New GrapeCity.Win.ElTabelle.WorkBook()
    CType(Me.shtShainCheck, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.dgdShainCheck.SuspendLayout()
    Me.SuspendLayout()
    '
    'uclBaseFunction
    '
    Me.uclBaseFunction.F10KeyText = ""
    Me.uclBaseFunction.F6KeyText = "全社員" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "利用する"
    Me.uclBaseFunction.F7KeyText = "全社員" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "利用解除"
    Me.uclBaseFunction.F8KeyText = "集い社員" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報出力"
    Me.uclBaseFunction.SF12KeyText = "全終了"
    Me.uclBaseFunction.SF1Enabled = False
    '
    'btnAffirmation
    '
    Me.btnAffirmation.TabIndex = 1
    Me.btnAffirmation.Visible = False
    '
    'uclBaseHeader
    '
    Me.uclBaseHeader.IsDisplayBtnTodokede = True
    '
    'lblKoteGuide
    '
    Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
    '
    'lblMainTitle
    '
    Appearance1.TextVAlignAsString = "Middle"
    Me.lblMainTitle.Appearance = Appearance1
    Me.lblMainTitle.BackColorInternal = System.Drawing.Color.Transparent
    Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblMainTitle.Location = New System.Drawing.Point(8, 48)
    Me.lblMainTitle.Name = "lblMainTitle"
    Me.lblMainTitle.Size = New System.Drawing.Size(144, 24)
    Me.lblMainTitle.TabIndex = 1703
    Me.lblMainTitle.Text = "社員情報登録状況確認"
    '
    'shtShainCheck
    '
    Me.shtShainCheck.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.shtShainCheck.CustomToolTipInfo = SheetToolTipDataCollection1
    Me.shtShainCheck.Data = CType(resources.GetObject("shtShainCheck.Data"), GrapeCity.Win.ElTabelle.SheetData)
    Me.shtShainCheck.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Detail
    Me.shtShainCheck.HoldBackColor = System.Drawing.Color.Empty
    Me.shtShainCheck.HoldForeColor = System.Drawing.Color.Empty
    Me.shtShainCheck.Location = New System.Drawing.Point(1, 1)
    Me.shtShainCheck.Name = "shtShainCheck"
    Me.shtShainCheck.Size = New System.Drawing.Size(973, 478)
    Me.shtShainCheck.TabIndex = 0
    Me.shtShainCheck.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'dgdShainCheck
    '
    Me.dgdShainCheck.AllowTabsResize = False
    Me.dgdShainCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dgdShainCheck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.dgdShainCheck.Controls.Add(Me.shtShainCheck)
    Me.dgdShainCheck.Location = New System.Drawing.Point(12, 78)
    Me.dgdShainCheck.Name = "dgdShainCheck"
    Me.dgdShainCheck.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.dgdShainCheck.ShowTabs = False
    Me.dgdShainCheck.Size = New System.Drawing.Size(992, 480)
    Me.dgdShainCheck.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.dgdShainCheck.TabIndex = 1
    '
    'frmNkyShainInputCheck
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
    Me.ClientSize = New System.Drawing.Size(1016, 696)
    Me.Controls.Add(Me.dgdShainCheck)
    Me.Controls.Add(Me.lblMainTitle)
    Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.IsPersonalInfoInput = True
    Me.Name = "frmNkyShainInputCheck"
    Me.Text = "社員情報登録状況確認"
    Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
    Me.Controls.SetChildIndex(Me.dgdShainCheck, 0)
    Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
    Me.Controls.SetChildIndex(Me.staNky, 0)
    Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
    Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
    Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
    CType(Me.shtShainCheck, System.ComponentModel.ISupportInitialize).EndInit()
    Me.dgdShainCheck.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
