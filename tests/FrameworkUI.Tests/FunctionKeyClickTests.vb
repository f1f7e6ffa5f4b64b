''' <summary>A key of the function-key bar clicked with the mouse.</summary>
Public Class FunctionKeyClickTests

    ''' <summary>
    ''' A clicked key raises its event and leaves the focus where it was. The pages enable
    ''' a key only while a sheet has the focus (61 扶養情報's F11 扶養削除); the key took the focus,
    ''' the sheet's Leave disabled the key, and the click did nothing.
    ''' </summary>
    <Fact>
    Public Sub AClickedKeyLeavesTheFocusWhereItWas()
        Using screen As New Form(), bar As New JalnorexFunctionControl() With {.F11KeyText = "扶養削除"}
            Dim field As New TextBox()
            AddHandler field.Leave, Sub() bar.F11Enabled = False
            Dim raised As Boolean
            AddHandler bar.F11KeyDown, Sub() raised = True
            screen.Controls.Add(field)
            screen.Controls.Add(bar)
            screen.Show()
            field.Focus()
            Dim key As Control = bar.Controls(10)
            Dim wndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            wndProc.Invoke(key, {Message.Create(key.Handle, &H201, New IntPtr(1), New IntPtr(&H50005))})
            wndProc.Invoke(key, {Message.Create(key.Handle, &H202, IntPtr.Zero, New IntPtr(&H50005))})

            Assert.True(raised)
            Assert.True(field.Focused)
        End Using
    End Sub

End Class
