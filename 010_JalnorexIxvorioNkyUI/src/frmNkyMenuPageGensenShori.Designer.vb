<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyMenuPageGensenShori
    Inherits frmNkyMenuPageBase

    'フォームがdisposeをオーバーライドしてコンポーネント一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageGensenShori))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbTsudoiRenkei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnCloudGensenOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.lblTsudoiRenkei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbGensenOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblGensenOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnGensenOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.gpbGensenInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblGensenInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnGensenInput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        CType(Me.gpbTsudoiRenkei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTsudoiRenkei.SuspendLayout()
        CType(Me.gpbGensenOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenOutput.SuspendLayout()
        CType(Me.gpbGensenInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "給与所得の源泉徴収票関連処理"
        '
        'gpbTsudoiRenkei
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbTsudoiRenkei.ContentAreaAppearance = Appearance8
        Me.gpbTsudoiRenkei.Controls.Add(Me.btnCloudGensenOutput)
        Me.gpbTsudoiRenkei.Controls.Add(Me.lblTsudoiRenkei)
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.gpbTsudoiRenkei.HeaderAppearance = Appearance12
        Me.gpbTsudoiRenkei.Location = New System.Drawing.Point(12, 142)
        Me.gpbTsudoiRenkei.Name = "gpbTsudoiRenkei"
        Me.gpbTsudoiRenkei.Size = New System.Drawing.Size(280, 78)
        Me.gpbTsudoiRenkei.TabIndex = 2
        '
        'btnCloudGensenOutput
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.btnCloudGensenOutput.Appearance = Appearance4
        Me.btnCloudGensenOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCloudGensenOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnCloudGensenOutput.ExecuteEnterClick = False
        Me.btnCloudGensenOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCloudGensenOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnCloudGensenOutput.MenuNumber = "41"
        Me.btnCloudGensenOutput.Name = "btnCloudGensenOutput"
        Me.btnCloudGensenOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnCloudGensenOutput.TabIndex = 0
        Me.btnCloudGensenOutput.Tag = "frmNkyGensenOutput"
        Me.btnCloudGensenOutput.Text = "41 【クラウド】給与所得の源泉徴収票出力"
        Me.btnCloudGensenOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTsudoiRenkei
        '
        Appearance3.ImageBackground = CType(resources.GetObject("Appearance3.ImageBackground"), System.Drawing.Image)
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTsudoiRenkei.Appearance = Appearance3
        Me.lblTsudoiRenkei.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTsudoiRenkei.Location = New System.Drawing.Point(0, 2)
        Me.lblTsudoiRenkei.Name = "lblTsudoiRenkei"
        Me.lblTsudoiRenkei.Size = New System.Drawing.Size(280, 38)
        Me.lblTsudoiRenkei.TabIndex = 9
        Me.lblTsudoiRenkei.Text = "集い連携"
        '
        'gpbGensenOutput
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbGensenOutput.ContentAreaAppearance = Appearance6
        Me.gpbGensenOutput.Controls.Add(Me.lblGensenOutput)
        Me.gpbGensenOutput.Controls.Add(Me.btnGensenOutput)
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenOutput.HeaderAppearance = Appearance1
        Me.gpbGensenOutput.Location = New System.Drawing.Point(308, 54)
        Me.gpbGensenOutput.Name = "gpbGensenOutput"
        Me.gpbGensenOutput.Size = New System.Drawing.Size(280, 78)
        Me.gpbGensenOutput.TabIndex = 3
        '
        'lblGensenOutput
        '
        Appearance5.ImageBackground = CType(resources.GetObject("Appearance6.ImageBackground"), System.Drawing.Image)
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblGensenOutput.Appearance = Appearance5
        Me.lblGensenOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblGensenOutput.Name = "lblGensenOutput"
        Me.lblGensenOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblGensenOutput.TabIndex = 14
        Me.lblGensenOutput.Text = "源泉徴収票データ出力"
        '
        'btnGensenOutput
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.btnGensenOutput.Appearance = Appearance11
        Me.btnGensenOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnGensenOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnGensenOutput.ExecuteEnterClick = False
        Me.btnGensenOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGensenOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnGensenOutput.MenuNumber = "61"
        Me.btnGensenOutput.Name = "btnGensenOutput"
        Me.btnGensenOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnGensenOutput.TabIndex = 0
        Me.btnGensenOutput.Tag = "frmNkyGensenOutput"
        Me.btnGensenOutput.Text = "61 給与所得の源泉徴収票出力"
        Me.btnGensenOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbGensenInput
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbGensenInput.ContentAreaAppearance = Appearance7
        Me.gpbGensenInput.Controls.Add(Me.lblGensenInput)
        Me.gpbGensenInput.Controls.Add(Me.btnGensenInput)
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenInput.HeaderAppearance = Appearance2
        Me.gpbGensenInput.Location = New System.Drawing.Point(12, 54)
        Me.gpbGensenInput.Name = "gpbGensenInput"
        Me.gpbGensenInput.Size = New System.Drawing.Size(280, 78)
        Me.gpbGensenInput.TabIndex = 1
        '
        'lblGensenInput
        '
        Appearance10.ImageBackground = CType(resources.GetObject("Appearance10.ImageBackground"), System.Drawing.Image)
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblGensenInput.Appearance = Appearance10
        Me.lblGensenInput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenInput.Location = New System.Drawing.Point(0, 2)
        Me.lblGensenInput.Name = "lblGensenInput"
        Me.lblGensenInput.Size = New System.Drawing.Size(280, 38)
        Me.lblGensenInput.TabIndex = 5
        Me.lblGensenInput.Text = "源泉徴収票データ入力"
        '
        'btnGensenInput
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.btnGensenInput.Appearance = Appearance9
        Me.btnGensenInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnGensenInput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnGensenInput.ExecuteEnterClick = False
        Me.btnGensenInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGensenInput.Location = New System.Drawing.Point(8, 44)
        Me.btnGensenInput.MenuID = "mnuGensenInput"
        Me.btnGensenInput.MenuNumber = "31"
        Me.btnGensenInput.Name = "btnGensenInput"
        Me.btnGensenInput.Size = New System.Drawing.Size(265, 26)
        Me.btnGensenInput.TabIndex = 0
        Me.btnGensenInput.Tag = "frmNkyGensenInput"
        Me.btnGensenInput.Text = "31 給与所得の源泉徴収票入力"
        Me.btnGensenInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyMenuPageGensenShori
        '
        Me.Controls.Add(Me.gpbGensenInput)
        Me.Controls.Add(Me.gpbGensenOutput)
        Me.Controls.Add(Me.gpbTsudoiRenkei)
        Me.Name = "frmNkyMenuPageGensenShori"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbTsudoiRenkei, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenInput, 0)
        CType(Me.gpbTsudoiRenkei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTsudoiRenkei.ResumeLayout(False)
        CType(Me.gpbGensenOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenOutput.ResumeLayout(False)
        CType(Me.gpbGensenInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbTsudoiRenkei As Framework.UI.JalnorexGroupBox
    Friend WithEvents btnCloudGensenOutput As NKyMenuButton
    Friend WithEvents lblTsudoiRenkei As Framework.UI.JalnorexLabel
    Friend WithEvents gpbGensenOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGensenOutput As Framework.UI.JalnorexLabel
    Friend WithEvents btnGensenOutput As NKyMenuButton
    Friend WithEvents gpbGensenInput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGensenInput As Framework.UI.JalnorexLabel
    Friend WithEvents btnGensenInput As NKyMenuButton

End Class
