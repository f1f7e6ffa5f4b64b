Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors

''' <summary>The ElTabelle stand-in: cell values and a user's edit.</summary>
Public Class SheetTests

    ''' <summary>Lets a test type into the sheet as a user does.</summary>
    Private Class TypingSheet
        Inherits Sheet
        Public Sub Type(ByVal c As Char)
            OnKeyPress(New KeyPressEventArgs(c))
        End Sub
    End Class

    <Fact>
    Public Sub CellValueFollowsItsEditorType()
        Using sht As New Sheet()
            sht.MaxColumns = 3
            sht.MaxRows = 2
            sht.Columns(1).Editor = New NumberEditor() With {.DisplayFormat = New NumberFormat("#,##0", "", "", "-", "", "", "")}
            sht(1, 0).Value = "1,234"
            Assert.Equal(1234D, sht(1, 0).Value)
            Assert.Equal("1,234", sht(1, 0).Text)
            sht.Columns(0).Editor = New TextEditor()
            sht(0, 1).Value = 5
            Assert.Equal("5", sht(0, 1).Value)
            ' a cell that no layout gave an editor keeps the value as the program set it
            sht(2, 1).Value = 5D
            Assert.Equal(5D, sht(2, 1).Value)
        End Using
    End Sub

    <Fact>
    Public Sub UserEditRaisesValueChangedAndCellNotify()
        Using f As New Form(), sht As New TypingSheet()
            sht.MaxColumns = 2
            sht.MaxRows = 2
            sht.Columns(1).Editor = New NumberEditor() With {.MaxValue = 9D, .MinValue = 5D}
            f.Controls.Add(sht)
            f.Show()
            sht.ActivePosition = New Position(1, 0)
            Dim changed As Position = Nothing
            Dim notes As New List(Of CellNotifyEvents)
            AddHandler sht.ValueChanged, Sub(s, e) changed = e.Position
            AddHandler sht.CellNotify, Sub(s, e) notes.Add(e.Name)
            sht.Type("7"c)
            sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
            Assert.Equal(New Position(1, 0), changed)
            Assert.Equal(7D, sht(1, 0).Value)
            Assert.Contains(CellNotifyEvents.Leave, notes)
            ' a number outside the editor's range leaves the old value
            sht.Type("3"c)
            sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
            Assert.Equal(7D, sht(1, 0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub TypedTextShowsInASheetInsideAContainerWithTransparentForeColor()
        Using f As New Form(), pnl As New Panel() With {.ForeColor = Color.Transparent, .Size = New Size(300, 300)}, sht As New TypingSheet()
            sht.MaxColumns = 2
            sht.MaxRows = 3
            sht.Size = New Size(250, 200)
            pnl.Controls.Add(sht)
            f.Controls.Add(pnl)
            f.Show()
            sht.Type("0"c)
            sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.NextCell)
            Assert.Equal("0", sht(0, 0).Text)
            Dim b As Rectangle = sht.CellBounds(0, 0)
            Using bmp As New Bitmap(sht.Width, sht.Height)
                sht.DrawToBitmap(bmp, New Rectangle(Point.Empty, sht.Size))
                Dim dark As Integer = 0
                For x As Integer = b.Left + 2 To b.Right - 3
                    For y As Integer = b.Top + 2 To b.Bottom - 3
                        If bmp.GetPixel(x, y).GetBrightness() < 0.5F Then dark += 1
                    Next
                Next
                Assert.True(dark > 0, "the cell's text is not painted")
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Typing into a cell that the page painted with a colour of alpha 0 (カレンダー情報)
    ''' edits it, as the sheet draws that colour without its alpha.
    ''' </summary>
    <Fact>
    Public Sub TypingIntoACellPaintedWithoutAlphaEditsIt()
        Using f As New Form(), sht As New TypingSheet()
            sht.MaxColumns = 2
            sht.MaxRows = 1
            sht.Columns(1).Editor = New NumberEditor()
            sht(1, 0).BackColor = Color.FromArgb(0, 220, 210, 255)
            f.Controls.Add(sht)
            f.Show()
            sht.ActivePosition = New Position(1, 0)
            sht.Type("8"c)
            sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
            Assert.Equal(8D, sht(1, 0).Value)
        End Using
    End Sub

    ''' <summary>
    ''' 給与単価情報 asks for the cell left of the one changed, also when that is the first
    ''' column: the sheet gives a cell there, outside its columns, and keeps the columns as they were.
    ''' </summary>
    <Fact>
    Public Sub TheCellLeftOfTheFirstColumnIsACellOutsideTheSheet()
        Using sht As New Sheet()
            sht.MaxColumns = 2
            sht.MaxRows = 1
            sht(0, 0).Value = 5000
            sht(-1, 0).Enabled = False
            sht(-1, 0).Text = "0"
            Assert.Equal("0", sht(-1, 0).Text)
            Assert.Equal(5000, sht(0, 0).Value)
            Assert.True(sht(0, 0).Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' 71 テキストファイルコンバート → 項目選択's 削除 (like the 振込 sheets' delete) takes
    ''' the rows of GetBlocks(BlocksType.All): the selected blocks, not the whole sheet.
    ''' </summary>
    <Fact>
    Public Sub AllBlocksAreTheSelectedOnes()
        Using sht As New Sheet()
            sht.MaxColumns = 6
            sht.MaxRows = 3
            sht.ActivePosition = New Position(0, 1)
            Dim block As Range = sht.GetBlocks(BlocksType.All).Single()
            Assert.Equal({1, 1}, {block.TopRow, block.BottomRow})
        End Using
    End Sub

End Class
