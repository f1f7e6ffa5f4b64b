' Stand-in for the e-Tax menu of the electronic filing subsystem (Dss.UI.dll, frmDssMenuEtax), which
' the framework's e-Tax button (JalnorexDssMenu) makes by name from the ePAP Application folder. It
' does only the filing subsystem's call back into this program: its one button makes the payment
' slip (納付書) data through the program's IEtaxDataControl with the SubSystemID "NkyNofusho", and
' the menu closes.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI

Public Class frmDssMenuEtax
    Inherits FormBase

    Private ReadOnly m_nofusho As New Button()

    Public Sub New()
        Me.Text = "電子申告 e-Tax"
        Me.ClientSize = New Drawing.Size(300, 80)
        m_nofusho.Text = "納付書データ作成"
        m_nofusho.SetBounds(20, 20, 260, 36)
        AddHandler m_nofusho.Click, AddressOf Nofusho_Click
        Me.Controls.Add(m_nofusho)
    End Sub

    Private Sub Nofusho_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctx As UserContextData = FormController.Instance.Copy2NewUserContext(Me.UserContext)
        ctx.SubSystemID = "NkyNofusho"
        For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As Exception
                Continue For
            End Try
            For Each t As Type In types
                If t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(IEtaxDataControl).IsAssignableFrom(t) Then
                    DirectCast(Activator.CreateInstance(t), IEtaxDataControl).EtaxDataMake(ctx)
                    MessageBox.Show("納付書データの作成を終えました。", Me.Text)
                    Me.Close()
                    Exit Sub
                End If
            Next
        Next
        MessageBox.Show("e-Tax連携データを作るプログラムがありません。", Me.Text)
    End Sub

End Class
