Imports GrapeCity.Win.Input

''' <summary>Stand-in behaviour that the screens of menu page 02/03 rest on, as their code reads it.</summary>
Public Class Page02bTests

    ''' <summary>
    ''' A combo item added by its text alone keeps no Value and no Description: the FB data screens
    ''' take a non-empty Value as a digital-money operator code, and 給与明細書出力 tests the
    ''' Description of its "すべて" item for Nothing.
    ''' </summary>
    <Fact>
    Public Sub ComboItemAddedByTextHasNoValue()
        Using c As New Combo()
            c.Items.Add("0001001 銀行 支店")
            c.SelectedIndex = 0
            Assert.Null(c.SelectedItem.Value)
            Assert.Null(c.Items(0).Description)
            Assert.Equal("0001001 銀行 支店", c.Text)
        End Using
    End Sub

End Class
