Partial Public Class frmNkyMenuPageNofushoShori

    ''' <summary>
    ''' Disposes resources used by this form.
    ''' </summary>
    ''' <param name="disposing"><c>True</c> to release both managed and unmanaged resources; <c>False</c> to release only unmanaged resources.</param>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required by the Windows Form Designer
    ''' </summary>
    ''' <remarks></remarks>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gpbNofusho_ContentAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyMenuPageNofushoShori))
        Appearance3 = New Infragistics.Win.Appearance
        Me.gpbNofusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.btnNofushoCreate = New NKyMenuButton(Me.components)
        Me.lblNofusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnNofushoInput = New NKyMenuButton(Me.components)
        CType(Me.gpbNofusho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNofusho.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Text = "納付書関連処理"
        '
        'gpbNofusho
        '
        gpbNofusho_ContentAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbNofusho.ContentAreaAppearance = gpbNofusho_ContentAppearance
        Me.gpbNofusho.Controls.Add(Me.btnNofushoCreate)
        Me.gpbNofusho.Controls.Add(Me.lblNofusho)
        Me.gpbNofusho.Controls.Add(Me.btnNofushoInput)
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbNofusho.HeaderAppearance = Appearance1
        Me.gpbNofusho.Location = New System.Drawing.Point(12, 54)
        Me.gpbNofusho.Name = "gpbNofusho"
        Me.gpbNofusho.Size = New System.Drawing.Size(280, 104)
        Me.gpbNofusho.SupportThemes = False
        Me.gpbNofusho.TabIndex = 17
        '
        'btnNofushoCreate
        '
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Left
        Me.btnNofushoCreate.Appearance = Appearance2
        Me.btnNofushoCreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnNofushoCreate.ExecuteEnterClick = False
        Me.btnNofushoCreate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNofushoCreate.Location = New System.Drawing.Point(8, 44)
        Me.btnNofushoCreate.MenuID = "mnuNofushoCreate"
        Me.btnNofushoCreate.MenuNumber = "31"
        Me.btnNofushoCreate.Name = "btnNofushoCreate"
        Me.btnNofushoCreate.Size = New System.Drawing.Size(265, 26)
        Me.btnNofushoCreate.TabIndex = 6
        Me.btnNofushoCreate.Tag = "frmNenKyuyoInyo"
        Me.btnNofushoCreate.Text = "31 納付書データ集計"
        '
        'lblNofusho
        '
        Appearance4.ImageBackground = CType(resources.GetObject("Appearance4.ImageBackground"), System.Drawing.Image)
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblNofusho.Appearance = Appearance4
        Me.lblNofusho.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNofusho.Location = New System.Drawing.Point(0, 2)
        Me.lblNofusho.Name = "lblNofusho"
        Me.lblNofusho.Size = New System.Drawing.Size(280, 38)
        Me.lblNofusho.TabIndex = 5
        Me.lblNofusho.Text = "納付書（毎月用）作成"
        '
        'btnNofushoInput
        '
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Left
        Me.btnNofushoInput.Appearance = Appearance3
        Me.btnNofushoInput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.btnNofushoInput.ExecuteEnterClick = False
        Me.btnNofushoInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNofushoInput.Location = New System.Drawing.Point(8, 70)
        Me.btnNofushoInput.MenuID = "mnuNofushoInput"
        Me.btnNofushoInput.MenuNumber = "32"
        Me.btnNofushoInput.Name = "btnNofushoInput"
        Me.btnNofushoInput.Size = New System.Drawing.Size(265, 26)
        Me.btnNofushoInput.TabIndex = 7
        Me.btnNofushoInput.Tag = "frmNenNofushoMaitsuki"
        Me.btnNofushoInput.Text = "32 納付書入力・出力"
        '
        'frmNkyMenuPageNofushoShori
        '
        Me.Controls.Add(Me.gpbNofusho)
        Me.Name = "frmNkyMenuPageNofushoShori"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbNofusho, 0)
        CType(Me.gpbNofusho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNofusho.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNofushoCreate As NKyMenuButton
    Friend WithEvents btnNofushoInput As NKyMenuButton
    Friend WithEvents gpbNofusho As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblNofusho As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class
