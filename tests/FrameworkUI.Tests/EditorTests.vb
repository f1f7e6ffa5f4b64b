Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors

''' <summary>The values the combo editors and the sheet controller give for the database.</summary>
Public Class EditorTests

    ''' <summary>
    ''' The output instruction combo of the output screens (its designer's items: the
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
    ''' A text editor on a page shows its disabled colour while its screen and page are disabled
    ''' (Mono disables each open form while a message box is up, and tells the editor of each) and its
    ''' own colour again after; 61's fields stayed grey after any message.
    ''' </summary>
    <Fact>
    Public Sub TextEditorGetsItsColourBackWhenItsScreenIsEnabledAgain()
        Using f As New Form(), txt As New JalnorexTextEditor() With {.BackColor = Drawing.Color.White}
            Dim page As New Form() With {.TopLevel = False, .Visible = True}
            f.Controls.Add(page)
            page.Controls.Add(txt)
            f.Show()
            f.Enabled = False
            page.Enabled = False
            Assert.Equal(txt.DisabledBackColor, txt.BackColor)
            page.Enabled = True
            f.Enabled = True
            Assert.Equal(Drawing.Color.White, txt.BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' A combo cell that the page filled with FindStringExact of an item that is not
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

    ''' <summary>
    ''' The date editor (入社年月日 of 61) cleared for a new employee shows no era, where
    ''' 令和 was left with none chosen and the date saved NULL; inside a group box set RightToLeft (the
    ''' 資格取得日 of 04 → 62) its lists stay left to right, where the era read 和令.
    ''' </summary>
    <Fact>
    Public Sub DateEditorClearedShowsNoEraAndStaysLeftToRight()
        Using box As New GroupBox() With {.RightToLeft = RightToLeft.Yes}
            Dim d As New JalnorexDateTimeEditor2()
            box.Controls.Add(d)
            d.DBValue = New Date(2025, 4, 1)
            Assert.Equal("令和", d.cmbEra.Text)
            d.DBValue = DBNull.Value
            Assert.Equal(String.Empty, d.cmbEra.Text)
            Assert.Equal(RightToLeft.No, d.cmbEra.RightToLeft)
        End Using
    End Sub

    ''' <summary>The 選択一覧 of the output screens shows an item's text, not 「ListItem: …」.</summary>
    <Fact>
    Public Sub ListShowsTheTextOfItsItems()
        Using lst As New JalnorexList()
            lst.Items.Add(New GrapeCity.Win.Input.ListItem(0, Nothing, "000001:Yamada Taro", "Yamada Taro", "1"))
            Assert.Equal("000001:Yamada Taro", lst.GetItemText(lst.Items(0)))
        End Using
    End Sub

    ''' <summary>
    ''' A label spread over its width keeps the width the designer gave it, where on this
    ''' machine's fonts 41's デジタルマネー支払分の分割出力 grew over its own する option.
    ''' </summary>
    <Fact>
    Public Sub JustifiedLabelKeepsTheWidthItIsGiven()
        Using box As New GroupBox()
            Dim lbl As New JalnorexLabel()
            lbl.AutoSize = True
            lbl.Font = New Drawing.Font("MS UI Gothic", 9.75!)
            lbl.JustifyFull = True
            lbl.Size = New Drawing.Size(297, 15)
            lbl.Text = "デジタルマネー支払分の分割出力　　　　　　　　　　　　："
            box.Controls.Add(lbl)
            Assert.Equal(New Drawing.Size(297, 15), lbl.Size)
        End Using
    End Sub

    ''' <summary>
    ''' A number pasted from the right-click menu of a part of 納付書's 電話番号 is the user's
    ''' own, as a typed one is; it was saved with its flag off and replaced at the next opening. Mono
    ''' makes the menu's choice before the part's WM_CONTEXTMENU returns; this menu makes it as it opens.
    ''' </summary>
    <Fact>
    Public Sub NumberPastedFromTheRightClickMenuIsTheUsersOwn()
        Using f As New Form(), tel As New JalnorexTelEditor(), menu As New ContextMenu()
            f.Controls.Add(tel)
            f.Show()
            AddHandler menu.Popup, Sub() tel.txtTel2.SelectedText = "5678"
            tel.txtTel2.ContextMenu = menu
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(tel.txtTel2, {Message.Create(tel.txtTel2.Handle, &H7B, tel.txtTel2.Handle, New IntPtr(&H50005))})
            Assert.Equal("5678", tel.txtTel2.Text)
            Assert.True(tel.IsOverWrite)
        End Using
    End Sub

    ''' <summary>社員情報 presets the era of an empty date editor with SelectedText each time its page is shown; shown again it reads 令和, not 令和令和 (seen as 和令).</summary>
    <Fact>
    Public Sub DateEditorEraPresetTwiceStaysOneEra()
        Using d As New JalnorexDateTimeEditor2()
            d.cmbEra.SelectedText = "令和"
            d.cmbEra.SelectedText = "令和"
            Assert.Equal("令和", d.Era)
        End Using
    End Sub

End Class
