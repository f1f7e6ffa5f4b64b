''' <summary>A dialog of these tests that shows a progress window over itself while it loads, as the screens do.</summary>
Public Class frmUiTestProgressDialog
    Inherits FormBase

    Public ReadOnly LabelFont As New Drawing.Font("MS UI Gothic", 9)

    Public Sub New()
        Me.Controls.Add(New Label With {.AutoSize = True, .Dock = DockStyle.Top, .Text = "支給計算表", .Font = LabelFont})
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Using progress As New JalnorexProgressDialog()
            progress.Show(Me)
        End Using
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub
End Class

Public Class FormBaseTests

    ''' <summary>
    ''' A dialog closed but never disposed is finalized without harm, although its fonts may
    ''' be finalized before it (Mono's Form left its owned progress window and laid itself out on the
    ''' finalizer thread: GDI+ InvalidParameter ended the program).
    ''' </summary>
    <Fact>
    Public Sub ADialogNeverDisposedIsFinalizedAfterItsFonts()
        Using screen As New frmUiTestParent()
            screen.Show()
            Dim dialog As New frmUiTestProgressDialog()
            dialog.ShowDialog(screen)
            Assert.False(dialog.IsDisposed)

            ' what the finalizers do, the font's first: Component.Finalize calls Dispose(False)
            dialog.LabelFont.Dispose()
            GetType(Form).GetMethod("Dispose", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(Boolean)}, Nothing).Invoke(dialog, {False})
        End Using
    End Sub

End Class
