Imports GrapeCity.Win.Input

''' <summary>The InputMan stand-in: what the screens' number, date and list fields rest on.</summary>
Public Class InputTests

    ''' <summary>
    ''' The range 0 to 99999999 both clamps a value set above it, so 123456789 comes back as
    ''' 99999999, and makes TryParseText give False for "-5", which lies under MinValue.
    ''' </summary>
    <Fact>
    Public Sub NumberShowsDisplayFormatAndKeepsRange()
        Using n As New Number()
            n.MinValue = 0D
            n.MaxValue = 99999999D
            ' With the "##,###,##0" pattern the digits are grouped by thousands, so 1234567 shows
            ' as "1,234,567".
            n.DisplayFormat = New NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
            n.Value = 1234567D
            Assert.Equal("1,234,567", n.Text)
            n.Value = 123456789D
            Assert.Equal(99999999D, n.Value)
            Dim v As Decimal?
            Assert.False(n.TryParseText("-5", v))
        End Using
    End Sub

    ''' <summary>
    ''' Typed text that parses under the format ("2,500" gives 2500) sets Value and raises
    ''' ValueChanged; text that does not parse ("x") leaves Value at 2500 and raises nothing, so the
    ''' count stays at 1.
    ''' </summary>
    <Fact>
    Public Sub NumberTakesTypedTextAndRaisesValueChanged()
        Using n As New Number()
            n.DisplayFormat = New NumberDisplayFormat("#,##0", "", "", "-", "", "", "")
            Dim raised As Integer = 0
            AddHandler n.ValueChanged, Sub(s, e) raised += 1
            n.Text = "2,500"
            Assert.Equal(2500D, n.Value)
            n.Text = "x"
            Assert.Equal(2500D, n.Value)
            Assert.Equal(1, raised)
        End Using
    End Sub

    ''' <summary>
    ''' The era boundary: 1 May 2019 is shown as era year 1 of 令和, and the day before it as year 31
    ''' of 平成, with "ggg" giving the era name and "e" the era year.
    ''' </summary>
    <Fact>
    Public Sub DateShowsJapaneseEra()
        Using d As New [Date]()
            d.DisplayFormat = New DateDisplayFormat("ggg e年M月d日", "", "")
            d.Value = New DateTimeEx(New Date(2019, 5, 1))
            Assert.Equal("令和 1年5月1日", d.Text)
            d.Value = New DateTimeEx(New Date(2019, 4, 30))
            Assert.Equal("平成 31年4月30日", d.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Setting Value to an item's shown text selects that item, and SelectedItem.Value then gives
    ''' the item's own value "1" rather than the text.
    ''' </summary>
    <Fact>
    Public Sub ComboSelectsItemByShownText()
        Using c As New Combo()
            c.Items.AddRange({New ComboItem(0, Nothing, "自動判断", Nothing, "0"), New ComboItem(0, Nothing, "年調必要", Nothing, "1")})
            c.Value = "年調必要"
            Assert.Equal(1, c.SelectedIndex)
            Assert.Equal("1", c.SelectedItem.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ComboListGivesTheKeysBackWhenClosed()
        ' while Mono's Application.keyboard_capture is set, the keys go to it and no field gets them
        Dim capture = GetType(Application).GetField("keyboard_capture", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        Using f As New Form(), c As New Combo()
            c.Items.Add("1")
            f.Controls.Add(c)
            f.Show()
            ' The combo's first child control is its drop button; clicking it opens the list, and
            ' closing the list must release the keyboard capture.
            CType(c.Controls(0), Button).PerformClick()
            CType(capture.GetValue(Nothing), ToolStripDropDown).Close()
            Assert.Null(capture.GetValue(Nothing))
        End Using
    End Sub

End Class
