''' <summary>
''' J11 給与項目情報登録・訂正 → 支給項目情報 → F6 支給計算式 (frmNkyKyuyoShikyuKeisan): the formula
''' screen finds each stored operand among its list items by the item's code.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class KyuyoShikyuKeisanTests

    ''' <summary>
    ''' The NkyUI assembly is loaded before each test, so its form types are in the AppDomain when a
    ''' screen is created by its name.
    ''' </summary>
    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    ''' <summary>The formula that database/Start gives 平日普通 shows its two items.</summary>
    <Fact>
    Public Sub StoredFormulaShowsItsItems()
        Dim shown As String = Nothing
        ' The timer ticks every 100 ms inside the modal loops of OnScreen and the formula dialog,
        ' on the UI thread, so it can read the dialog while F6 is still waiting.
        Using watch As New Page01Tests.MessageWatch(), look As New Timer() With {.Interval = 100}
            AddHandler look.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.OfType(Of frmNkyKyuyoShikyuKeisan)().FirstOrDefault(Function(f) f.Visible)
                    ' Acts only after the dialog is visible and no progress dialog is showing, so
                    ' the sheet is read after loading; once shown is set, later ticks return here.
                    If dialog Is Nothing OrElse shown IsNot Nothing OrElse Application.OpenForms.OfType(Of JalnorexProgressDialog)().Any(Function(p) p.Visible) Then Return
                    Dim sheet As JalnorexSheetEx = DirectCast(dialog.Controls.Find("shtSikyuKeisan", True)(0), JalnorexSheetEx)
                    For row As Integer = 0 To sheet.MaxRows - 1
                        ' Rows are matched by their header caption, and columns 0 and 2 hold the
                        ' two operands; if several rows had the caption, the last would win.
                        If sheet.RowHeaders(row).Caption = "平日普通" Then shown = sheet(0, row).Text & "/" & sheet(2, row).Text
                    Next
                    ' BeginInvoke puts the close off until this tick has returned; Cancel as
                    ' DialogResult closes the modal dialog.
                    dialog.BeginInvoke(New MethodInvoker(Sub() dialog.DialogResult = DialogResult.Cancel))
                End Sub
            look.Start()
            Page01Tests.OnScreen("frmNkyKyuyoInfoEntry",
                Sub(screen)
                    DirectCast(screen, TreeInputBase2).TreeControl.Nodes(0).Nodes("frmNkyKyuyoShikyuInfo").Selected = True
                    Application.DoEvents()
                    ' F6 on the selected 支給項目情報 page opens the formula dialog, and the timer,
                    ' already running, handles it.
                    Page01Tests.PressKey(screen, Keys.F6)
                End Sub)
        End Using
        Assert.Equal("勤怠 平日普通/単価 平日普通", shown)
    End Sub

    ''' <summary>
    ''' With a gap in the order (手当３ moved to 100), 手当４ keeps no formula on saving: its flag
    ''' comes from its own sheet row, not from 平日普通's below it.
    ''' </summary>
    <Fact>
    Public Sub ItemAfterAGapInTheOrderKeepsItsOwnFormulaFlag()
        ' Taken from the screen's working set inside OnScreen before F6, so the tick handler can
        ' read the saved flag from it.
        Dim shikyu As DataTable = Nothing
        Dim flag As Object = Nothing
        Using watch As New Page01Tests.MessageWatch(), look As New Timer() With {.Interval = 100}
            AddHandler look.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.OfType(Of frmNkyKyuyoShikyuKeisan)().FirstOrDefault(Function(f) f.Visible)
                    ' flag stays Nothing until a save has run, so SaveData is invoked only once
                    ' however often the timer ticks.
                    If dialog Is Nothing OrElse flag IsNot Nothing OrElse Application.OpenForms.OfType(Of JalnorexProgressDialog)().Any(Function(p) p.Visible) Then Return
                    dialog.GetType().GetMethod("SaveData", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dialog, Nothing)
                    flag = shikyu.Select("KoumokuKbn = '3' AND KoumokuID = 19")(0)("KeisanShikiUseFlg")
                    dialog.BeginInvoke(New MethodInvoker(Sub() dialog.DialogResult = DialogResult.Cancel))
                End Sub
            look.Start()
            Page01Tests.OnScreen("frmNkyKyuyoInfoEntry",
                Sub(screen)
                    Dim data As Object = screen.GetType().GetProperty("NkyKyuyoInfoEntryData", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(screen, Nothing)
                    shikyu = DirectCast(data.GetType().GetProperty("NkyKyuyoShikyuData").GetValue(data, Nothing), DataSet).Tables("M_NkyKyuyoShikyu")
                    ' Item 18 is moved to order 100 before the page is shown, leaving the gap in
                    ' the order that the sheet rows are built from.
                    shikyu.Select("KoumokuKbn = '3' AND KoumokuID = 18")(0)("HyojiJunjo") = 100
                    DirectCast(screen, TreeInputBase2).TreeControl.Nodes(0).Nodes("frmNkyKyuyoShikyuInfo").Selected = True
                    Application.DoEvents()
                    Page01Tests.PressKey(screen, Keys.F6)
                End Sub)
        End Using
        ' A DBNull flag would make CStr throw and fail the test as well; only a stored False
        ' passes.
        Assert.Equal("False", CStr(flag))
    End Sub

End Class
