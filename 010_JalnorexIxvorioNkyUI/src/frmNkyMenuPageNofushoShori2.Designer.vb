<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNkyMenuPageNofushoShori2
    Inherits frmNkyMenuPageBase

    '<summary>
    'Disposes resources used by this form.
    '</summary>
    '<param name="disposing"><c>True</c> to release both managed and unmanaged resources; <c>False</c> to release only unmanaged resources.</param>
    '
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    '<summary>
    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    '</summary>
    '
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gpbNofusho_ContentAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim btnNofushoInput_Appearance As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Appearance2 = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageNofushoShori2))
        btnNofushoInput_Appearance = New Infragistics.Win.Appearance
        Me.gpbNofusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblNofusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnNofushoInput = New NKyMenuButton(Me.components)
        Me.ucDssMenu = New Jalnorex.Ixvorio.Framework.UI.JalnorexDssMenu
        CType(Me.gpbNofusho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNofusho.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "納付書関連処理"
        '
        'gpbNofusho
        '
        gpbNofusho_ContentAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbNofusho.ContentAreaAppearance = gpbNofusho_ContentAppearance
        Me.gpbNofusho.Controls.Add(Me.lblNofusho)
        Me.gpbNofusho.Controls.Add(Me.btnNofushoInput)
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbNofusho.HeaderAppearance = Appearance1
        Me.gpbNofusho.Location = New System.Drawing.Point(12, 54)
        Me.gpbNofusho.Name = "gpbNofusho"
        Me.gpbNofusho.Size = New System.Drawing.Size(280, 78)
        Me.gpbNofusho.TabIndex = 1
        '
        'lblNofusho
        '
        Appearance2.ImageBackground = CType(resources.GetObject("Appearance2.ImageBackground"), System.Drawing.Image)
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblNofusho.Appearance = Appearance2
        Me.lblNofusho.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNofusho.Location = New System.Drawing.Point(0, 2)
        Me.lblNofusho.Name = "lblNofusho"
        Me.lblNofusho.Size = New System.Drawing.Size(280, 38)
        Me.lblNofusho.TabIndex = 5
        Me.lblNofusho.Text = "納付・納税処理"
        '
        'btnNofushoInput
        '
        btnNofushoInput_Appearance.TextHAlignAsString = "Left"
        Me.btnNofushoInput.Appearance = btnNofushoInput_Appearance
        Me.btnNofushoInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnNofushoInput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnNofushoInput.ExecuteEnterClick = False
        Me.btnNofushoInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNofushoInput.Location = New System.Drawing.Point(8, 44)
        Me.btnNofushoInput.MenuID = "mnuNofushoInput"
        Me.btnNofushoInput.MenuNumber = "31"
        Me.btnNofushoInput.Name = "btnNofushoInput"
        Me.btnNofushoInput.Size = New System.Drawing.Size(265, 26)
        Me.btnNofushoInput.TabIndex = 0
        Me.btnNofushoInput.Tag = "frmNkyNofushoInput"
        Me.btnNofushoInput.Text = "31 納付書入力・出力"
        Me.btnNofushoInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ucDssMenu
        '
        Me.ucDssMenu.EnabledELtax = False
        Me.ucDssMenu.EnabledEtax = True
        Me.ucDssMenu.Location = New System.Drawing.Point(308, 368)
        Me.ucDssMenu.Name = "ucDssMenu"
        Me.ucDssMenu.Size = New System.Drawing.Size(284, 64)
        Me.ucDssMenu.TabIndex = 2
        '
        'frmNkyMenuPageNofushoShori2
        '
        Me.Controls.Add(Me.ucDssMenu)
        Me.Controls.Add(Me.gpbNofusho)
        Me.Name = "frmNkyMenuPageNofushoShori2"
        Me.Controls.SetChildIndex(Me.gpbNofusho, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.ucDssMenu, 0)
        CType(Me.gpbNofusho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNofusho.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNofushoInput As NKyMenuButton
    Friend WithEvents gpbNofusho As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblNofusho As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents ucDssMenu As Jalnorex.Ixvorio.Framework.UI.JalnorexDssMenu
End Class
