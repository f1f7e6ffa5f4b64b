Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyRodoHokenInput
    Inherits frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyRodoHokenInput))
        Dim ToolDataCollection As SheetToolTipDataCollection = New SheetToolTipDataCollection()
        Dim appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.dgdRodoHokenSantei = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtRodoHokenSantei = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdRodoHokenSantei.SuspendLayout()
        CType(Me.shtRodoHokenSantei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F3KeyText = "次へ "
        Me.uclBaseFunction.F7KeyText = "全クリア"
        Me.uclBaseFunction.F9KeyText = "集計"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'dgdRodoHokenSantei
        '
        Me.dgdRodoHokenSantei.AllowTabsResize = False
        Me.dgdRodoHokenSantei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdRodoHokenSantei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgdRodoHokenSantei.Controls.Add(Me.shtRodoHokenSantei)
        Me.dgdRodoHokenSantei.KeepHighlighted = False
        Me.dgdRodoHokenSantei.Location = New System.Drawing.Point(23, 111)
        Me.dgdRodoHokenSantei.Name = "dgdRodoHokenSantei"
        Me.dgdRodoHokenSantei.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgdRodoHokenSantei.ShowTabs = False
        Me.dgdRodoHokenSantei.Size = New System.Drawing.Size(965, 407)
        Me.dgdRodoHokenSantei.TabIndex = 0
        '
        'shtRodoHokenSantei
        '
        Me.shtRodoHokenSantei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtRodoHokenSantei.CustomToolTipInfo = ToolDataCollection
        Me.shtRodoHokenSantei.Data = CType(resources.GetObject("shtRodoHokenSantei.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtRodoHokenSantei.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Preset
        Me.shtRodoHokenSantei.HoldBackColor = System.Drawing.Color.Empty
        Me.shtRodoHokenSantei.HoldForeColor = System.Drawing.Color.Empty
        Me.shtRodoHokenSantei.Location = New System.Drawing.Point(1, 1)
        Me.shtRodoHokenSantei.Name = "shtRodoHokenSantei"
        Me.shtRodoHokenSantei.Size = New System.Drawing.Size(963, 388)
        Me.shtRodoHokenSantei.TabIndex = 0
        Me.shtRodoHokenSantei.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblName
        '
        appearance.TextVAlignAsString = "Middle"
        Me.lblName.Appearance = appearance
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.Location = New System.Drawing.Point(23, 62)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(178, 24)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "労働保険算定表入力"
        '
        'frmNkyRodoHokenInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.dgdRodoHokenSantei)
        Me.Name = "frmNkyRodoHokenInput"
        Me.Text = "労働保険算定表入力"
        Me.Controls.SetChildIndex(Me.dgdRodoHokenSantei, 0)
        Me.Controls.SetChildIndex(Me.lblName, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.dgdRodoHokenSantei.ResumeLayout(False)
        CType(Me.shtRodoHokenSantei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgdRodoHokenSantei As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtRodoHokenSantei As JalnorexSheetEx
    Friend WithEvents lblName As JalnorexLabel
End Class
