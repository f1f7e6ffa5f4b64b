Partial Public Class frmNkyShoyoLayoutInfo

    ''' <summary>
    ''' Ends the input of the box that has the focus before the page is left: the focus goes to
    ''' the confirm button, so the box's Leave handler stores its item first (as the salary layout
    ''' page does before its save).
    ''' </summary>
    Private Sub CountControl()
        Me.btnAffirmation.Focus()
    End Sub

End Class
