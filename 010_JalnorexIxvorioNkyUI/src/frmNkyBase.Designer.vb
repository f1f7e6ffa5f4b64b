Imports Jalnorex.Ixvorio.Framework.UI

Partial Class frmNkyBase

#Region "デストラクタ"
    '------------------------------------
    ' デストラクタ
    '------------------------------------
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Designer で作成されたコード"
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        staNky = New JalnorexStatusBar()
        uclBaseFunction = New JalnorexFunctionControl()
        uclBaseHeader = New JalnorexHeaderControl()
        lblKoteGuide = New JalnorexFixGuide()
        btnAffirmation = New JalnorexButton()
        Me.SuspendLayout()
        '
        ' staNky
        '
        staNky.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        staNky.Dock = System.Windows.Forms.DockStyle.None
        staNky.Location = New System.Drawing.Point(0, 674)
        staNky.Name = "staNky"
        staNky.Size = New System.Drawing.Size(1016, 22)
        staNky.StatusPanelLoad = ""
        staNky.TabIndex = 2
        '
        ' uclBaseFunction
        '
        uclBaseFunction.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        uclBaseFunction.F10KeyText = "確認へ"
        uclBaseFunction.F12KeyText = "終了"
        uclBaseFunction.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        uclBaseFunction.Location = New System.Drawing.Point(0, 636)
        uclBaseFunction.Name = "uclBaseFunction"
        uclBaseFunction.Size = New System.Drawing.Size(1016, 38)
        uclBaseFunction.TabIndex = 3
        uclBaseFunction.TabStop = False
        '
        ' uclBaseHeader
        '
        uclBaseHeader.ActiveSubSystem = ""
        uclBaseHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        uclBaseHeader.BackColor = System.Drawing.Color.White
        uclBaseHeader.ColumnColor = System.Drawing.Color.White
        uclBaseHeader.IsKanendo = False
        uclBaseHeader.KanendoImage = Nothing
        uclBaseHeader.KomonKubun = 1
        uclBaseHeader.KomonName = ""
        uclBaseHeader.KomonNumber = ""
        uclBaseHeader.KubunColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        uclBaseHeader.Location = New System.Drawing.Point(0, 0)
        uclBaseHeader.Name = "uclBaseHeader"
        uclBaseHeader.NendoFrom = ""
        uclBaseHeader.NendoTo = ""
        uclBaseHeader.Size = New System.Drawing.Size(1016, 36)
        uclBaseHeader.SubSystemColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        uclBaseHeader.TabIndex = 0
        uclBaseHeader.TabStop = False
        '
        ' lblKoteGuide
        '
        lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                                     Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        lblKoteGuide.DockPadding.All = 1
        lblKoteGuide.FixGuideString = ""
        lblKoteGuide.Location = New System.Drawing.Point(0, 561)
        lblKoteGuide.Name = "lblKoteGuide"
        lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        lblKoteGuide.TabIndex = 500
        lblKoteGuide.TabStop = False
        '
        ' btnAffirmation
        '
        btnAffirmation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnAffirmation.ExecuteEnterClick = False
        btnAffirmation.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        btnAffirmation.Location = New System.Drawing.Point(910, 580)
        btnAffirmation.MoveShiftEnter = True
        btnAffirmation.Name = "btnAffirmation"
        btnAffirmation.Size = New System.Drawing.Size(88, 32)
        btnAffirmation.TabIndex = 100
        btnAffirmation.Text = "確認"
        '
        ' frmNkyBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.AutoScroll = False
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(btnAffirmation)
        Me.Controls.Add(uclBaseHeader)
        Me.Controls.Add(uclBaseFunction)
        Me.Controls.Add(staNky)
        Me.Controls.Add(lblKoteGuide)
        Me.Name = "frmNkyBase"
        Me.Text = "frmNkyBase"
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region "プロパティ定義"

#Region "ファンクションバー"
    ''' <summary>
    ''' ファンクションUC
    ''' </summary>
    Protected WithEvents uclBaseFunction As JalnorexFunctionControl
#End Region

#Region "アフォームボタン"
    ''' <summary>
    ''' アフォームボタン
    ''' </summary>
    Protected WithEvents btnAffirmation As JalnorexButton
#End Region

#Region "ステータスバー"
    ''' <summary>
    ''' ステータスバー
    ''' </summary>
    Protected WithEvents staNky As JalnorexStatusBar
#End Region

#Region "ヘッダーコントロール"
    ''' <summary>
    ''' ヘッダーコントロール
    ''' </summary>
    Protected WithEvents uclBaseHeader As JalnorexHeaderControl
#End Region

#Region "固定ガイド"
    ''' <summary>
    ''' 固定ガイド
    ''' </summary>
    Protected WithEvents lblKoteGuide As JalnorexFixGuide
#End Region

#End Region

End Class
