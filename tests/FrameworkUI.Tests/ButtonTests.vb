Public Class ButtonTests

    ''' <summary>A button pressed as the mouse presses it.</summary>
    Private Class PressedButton
        Inherits JalnorexButton

        Public Sub Press()
            WndProc(Message.Create(Handle, &H201, New IntPtr(1), New IntPtr(&H80008)))
        End Sub
    End Class

    ''' <summary>
    ''' Issue 37: 61's 確認 pressed while the code field held an unknown code: the field's Leave
    ''' showed 「社員コードが存在しません。」 and its OK took the release; the button kept the mouse, so
    ''' the next click on 社員名 came to 確認, and the letters typed then and a space too.
    ''' </summary>
    <Fact>
    Public Sub ButtonKeepsNoMouseAfterAMessageShownAsItWasPressed()
        Using f As New Form(), txt As New JalnorexTextEditor(), btn As New PressedButton(),
              answer As New Timer() With {.Interval = 50}
            Dim shown As Boolean
            AddHandler txt.Leave, Sub() UIUtil.ShowErrorMessage("社員コードが存在しません。")
            AddHandler answer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.OfType(Of frmFwkMessageInfo)().FirstOrDefault()
                    If dialog IsNot Nothing Then dialog.DialogResult = DialogResult.OK : shown = True
                End Sub
            btn.Location = New Drawing.Point(0, 40)
            f.Controls.AddRange(New Control() {txt, btn})
            f.Show()
            txt.Focus()
            answer.Start()
            btn.Press()
            Assert.True(shown)
            Assert.False(btn.Capture)
        End Using
    End Sub

End Class
