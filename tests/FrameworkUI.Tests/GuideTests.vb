''' <summary>
''' The guides of the screens (NkyJalnorexGuide2) fill their column formats element by element,
''' one per column of the guide's data in order, the Name being the heading.
''' </summary>
Public Class GuideTests

    <Fact>
    Public Sub GuideShowsTheVisibleColumnsUnderTheHeadingsOfTheirFormats()
        Dim formats(1) As JalnorexGuide2.GuideColumnFormat
        formats(0).ColumnWidth = 60
        formats(0).Name = "雇用区分"
        formats(0).Visible = True
        formats(1).Name = "内部キー"
        formats(1).Visible = False
        Dim data As New DataSet()
        Dim table As DataTable = data.Tables.Add()
        table.Columns.Add("KoyouKbnName")
        table.Columns.Add("KoyouKbnID")
        table.Rows.Add("日給月給", "1")

        Using guide As New JalnorexGuide2()
            guide.ColumnFormats = formats
            guide.DisplayGuide(data)
            Assert.Equal(1, guide.DgdGuide.MaxColumns)
            Assert.Equal("雇用区分", guide.DgdGuide.ColumnHeaders(0).Caption)
            Assert.Equal("日給月給", guide.DgdGuide.Cell(0, 0).Value)
            guide.DeleteGuide()
        End Using
    End Sub

    ''' <summary>
    ''' A row chosen in the guide's list (here by a double click) reaches the screen with the
    ''' focus back in the field the guide was shown for, where the screens take a choice; the guide closes.
    ''' </summary>
    <Fact>
    Public Sub ARowChosenInTheListReachesTheScreenWithTheFocusBackInItsField()
        Dim data As New DataSet()
        Dim table As DataTable = data.Tables.Add()
        table.Columns.Add("YakushokuCode")
        table.Columns.Add("YakushokuName")
        table.Rows.Add("1", "Bucho")
        table.Rows.Add("2", "Kacho")

        Using screen As New FormBase(), guide As New JalnorexGuide2()
            Dim field As New TextBox()
            screen.Controls.Add(field)
            screen.Show()
            field.Focus()
            Dim chosen As String = Nothing
            Dim fieldFocused As Boolean
            AddHandler guide.GuideClose, Sub(row As DataSet, ok As Boolean)
                                             chosen = CStr(row.Tables(0).Rows(0)(0))
                                             fieldFocused = field.Focused
                                         End Sub
            guide.TargetControl = field
            guide.DisplayGuide(data)
            guide.DgdGuide.Focus()
            guide.DgdGuide.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, 1)
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(guide.DgdGuide, {EventArgs.Empty})

            Assert.Equal("2", chosen)
            Assert.True(fieldFocused)
            Assert.False(guide.DgdGuide.FindForm().Visible)
        End Using
    End Sub

    ''' <summary>
    ''' A guide left open closes when its field's page is hidden for another page (the
    ''' field gets no Leave then).
    ''' </summary>
    <Fact>
    Public Sub GuideClosesWhenItsFieldsPageIsHidden()
        Dim data As New DataSet()
        data.Tables.Add().Columns.Add("BankCode")
        Using screen As New FormBase(), guide As New JalnorexGuide2()
            Dim page As New Panel()
            Dim field As New TextBox()
            page.Controls.Add(field)
            screen.Controls.Add(page)
            screen.Show()
            field.Focus()
            guide.TargetControl = field
            guide.DisplayGuide(data)
            field.Focus() ' the screen has the focus again, as when the user clicks its tree

            page.Visible = False

            Assert.False(guide.DgdGuide.FindForm().Visible)
        End Using
    End Sub

    ''' <summary>
    ''' A guide whose list has the focus (Mono's Form.Show gives it to the list when the field
    ''' is reached with Tab) closes when the user goes to another field of its screen.
    ''' </summary>
    <Fact>
    Public Sub GuideClosesWhenAnotherFieldIsChosenWhileItsListHasTheFocus()
        Using screen As New FormBase(), guide As New JalnorexGuide2()
            Dim field As New TextBox(), other As New TextBox()
            screen.Controls.AddRange({field, other})
            screen.Show()
            field.Focus()
            guide.TargetControl = field
            guide.DisplayGuide(New DataSet())
            guide.DgdGuide.Focus()

            other.Focus()

            Assert.False(guide.DgdGuide.FindForm().Visible)
        End Using
    End Sub

End Class
