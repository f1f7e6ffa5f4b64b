Public Class ButtonTests

    ''' <summary>A button pressed as the mouse presses it.</summary>
    Private Class PressedButton
        Inherits JalnorexButton

        Public Sub Press()
            WndProc(Message.Create(Handle, &H201, New IntPtr(1), New IntPtr(&H80008)))
        End Sub
    End Class

    ''' <summary>A text editor pressed as the mouse presses it.</summary>
    Private Class PressedEditor
        Inherits JalnorexTextEditor

        Public Sub Press()
            WndProc(Message.Create(Handle, &H201, New IntPtr(1), New IntPtr(&H80008)))
        End Sub
    End Class

    ''' <summary>
    ''' Issue 37: 61's 確認 pressed while the code field held an unknown code: the field's Leave
    ''' showed 「社員コードが存在しません。」 and its OK took the release; the button kept the mouse, so
    ''' the next click on 社員名 came to 確認, and the letters typed then and a space too. Pressed on
    ''' フリガナ instead, the editor kept it: the next click on 備考 was lost, its letters went to フリガナ.
    ''' </summary>
    <Fact>
    Public Sub ButtonAndEditorKeepNoMouseAfterAMessageShownAsTheyWerePressed()
        Using f As New Form(), txt As New JalnorexTextEditor(), btn As New PressedButton(), ed As New PressedEditor(),
              answer As New Timer() With {.Interval = 50}
            Dim shown As Boolean
            AddHandler txt.Leave, Sub() UIUtil.ShowErrorMessage("社員コードが存在しません。")
            AddHandler answer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.OfType(Of frmFwkMessageInfo)().FirstOrDefault()
                    If dialog IsNot Nothing Then dialog.DialogResult = DialogResult.OK : shown = True
                End Sub
            btn.Location = New Drawing.Point(0, 40)
            ed.Location = New Drawing.Point(0, 80)
            f.Controls.AddRange(New Control() {txt, btn, ed})
            f.Show()
            txt.Focus()
            answer.Start()
            btn.Press()
            Assert.True(shown)
            Assert.False(btn.Capture)
            txt.Focus()
            shown = False
            ed.Press()
            Assert.True(shown)
            Assert.False(ed.Capture)
        End Using
    End Sub

End Class
