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

    ''' <summary>
    ''' The bonus outputs (賞与明細書出力, 賞与一覧表, 賞与金種表, 賞与振込依頼書 …) preselect the round whose
    ''' "N回" stands after the start of the item's ToString; the combo shows the item's text alone.
    ''' </summary>
    <Fact>
    Public Sub ComboItemToStringHoldsItsTextAfterALeadingPart()
        Using c As New Combo()
            c.Items.Add("1回支給分  7月10日支給")
            Assert.True(c.Items(0).ToString().IndexOf("1回") > 0)
            c.SelectedIndex = 0
            Assert.Equal("1回支給分  7月10日支給", c.Text)
        End Using
    End Sub

End Class
