Public Class ButtonTests

    ''' <summary>Presses the control as the mouse presses it.</summary>
    Private Shared Sub Press(ByVal target As Control)
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(target, {Message.Create(target.Handle, &H201, New IntPtr(1), New IntPtr(&H80008))})
    End Sub

    ''' <summary>
    ''' 61's 確認 pressed while the code field held an unknown code: the field's Leave
    ''' showed 「社員コードが存在しません。」 and its OK took the release; the button kept the mouse, so
    ''' the next click on 社員名 came to 確認, and the letters typed then and a space too. Pressed on
    ''' フリガナ instead, the editor kept it: the next click on 備考 was lost, its letters went to フリガナ.
    ''' </summary>
    <Fact>
    Public Sub ButtonAndEditorKeepNoMouseAfterAMessageShownAsTheyWerePressed()
        Using f As New Form(), txt As New JalnorexTextEditor(), btn As New JalnorexButton(), ed As New JalnorexTextEditor(),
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
            Press(btn)
            Assert.True(shown)
            Assert.False(btn.Capture)
            txt.Focus()
            shown = False
            Press(ed)
            Assert.True(shown)
            Assert.False(ed.Capture)
        End Using
    End Sub

End Class
