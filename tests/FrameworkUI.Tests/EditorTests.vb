Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors

''' <summary>The values the combo editors and the sheet controller give for the database.</summary>
Public Class EditorTests

    ''' <summary>
    ''' Issue 20: the output instruction combo of the output screens (its designer's items: the
    ''' words with the keys "0", "1", "2") gives as its DBValue the words the screens and the DACs
    ''' compare it with (範囲指定, 個別指定).
    ''' </summary>
    <Fact>
    Public Sub ComboGivesTheTextOfTheChosenItem()
        Using cbo As New JalnorexComboEditor()
            cbo.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "すべて", Nothing, "0", Drawing.Color.Transparent, True, Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "範囲指定", Nothing, "1", Drawing.Color.Transparent, True, Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "個別指定", Nothing, "2", Drawing.Color.Transparent, True, Drawing.Color.Empty, Nothing, True)})
            cbo.SelectedIndex = 1
            Assert.Equal("範囲指定", cbo.DBValue)
            cbo.SelectedIndex = 2
            Assert.Equal("個別指定", cbo.DBValue)
        End Using
    End Sub

    ''' <summary>
    ''' Issue 20: a combo cell that the page filled with FindStringExact of an item that is not
    ''' there (-1, as 一覧レイアウト情報 does for a row with no item) gives DBNull, as an empty cell does.
    ''' </summary>
    <Fact>
    Public Sub ComboCellWithNoChosenItemGivesDBNull()
        Using sht As New JalnorexSheetEx()
            sht.MaxColumns = 2
            sht.MaxRows = 1
            Dim combo As New SuperiorComboEditor()
            combo.Items.Add(New ComboItem(0, 5, "基本給", "", ""))
            sht.Item(1, 0).Editor = combo
            sht.Controller.SetDBValue(New Position(1, 0), combo.FindStringExact("7", TargetMember.Value))
            Assert.Same(DBNull.Value, sht.Controller.GetDBValue(New Position(1, 0)))
            sht.Controller.SetDBValue(New Position(1, 0), combo.FindStringExact("5", TargetMember.Value))
            Assert.Equal(0, CInt(sht.Controller.GetDBValue(New Position(1, 0))))
        End Using
    End Sub

End Class
