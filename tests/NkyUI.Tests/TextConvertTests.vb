Imports System.Reflection
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' J20 テキストファイルコンバート (frmNkyTextConvertShoriChoice) and its 項目設定
''' (frmNkyTextConvertPickupSetting), opened from the menu of the client that database/Start holds.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class TextConvertTests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, Members).GetValue(form, Nothing)
    End Function

    ''' <summary>Answers each message the program shows with Yes and keeps its text.</summary>
    Private NotInheritable Class YesWatch
        Implements IDisposable
        Private ReadOnly m_timer As New Timer() With {.Interval = 100}
        Public ReadOnly Texts As New List(Of String)
        Public Sub New()
            AddHandler m_timer.Tick,
                Sub()
                    For Each f As frmFwkMessageInfo In Application.OpenForms.OfType(Of frmFwkMessageInfo)().Where(Function(m) m.Visible).ToArray()
                        Texts.Add(f.MessageText)
                        f.DialogResult = DialogResult.Yes
                    Next
                End Sub
            m_timer.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            m_timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Back from 項目設定 (closed as it is), the screen shows the data list that was chosen, found
    ''' by its ID, not the list whose name starts with the ID's digits.
    ''' </summary>
    <Fact>
    Public Sub ItemSettingsReturnKeepsTheChosenList()
        ClearLists()
        NkyUIDatabase.Execute("INSERT INTO T_NkyDataList (JimushoID, NaibuID, DataListID, DataListName) VALUES ('Jalnorex00', 1, 1, N'2nd'), ('Jalnorex00', 1, 2, N'first')")
        Try
            Using watch As New Page01Tests.MessageWatch("frmNkyTextConvertPickupSetting")
                Page01Tests.OnScreen("frmNkyTextConvertShoriChoice",
                    Sub(screen)
                        Dim cbo As Object = Ctl(screen, "cboDataList")
                        cbo.SelectedIndex = 1
                        DirectCast(Ctl(screen, "btnItemSelect"), Button).PerformClick()
                        Application.DoEvents()
                        Assert.Equal(2, CInt(cbo.SelectedItem.Value))
                    End Sub)
                Assert.Contains("frmNkyTextConvertPickupSetting", watch.Closed)
            End Using
        Finally
            ClearLists()
        End Try
    End Sub

    ''' <summary>Removes the client's data lists (項目設定 saves its list on closing).</summary>
    Private Shared Sub ClearLists()
        NkyUIDatabase.Execute("DELETE FROM T_NkyDataListMeisai WHERE JimushoID = 'Jalnorex00'")
        NkyUIDatabase.Execute("DELETE FROM T_NkyDataList WHERE JimushoID = 'Jalnorex00'")
    End Sub

    ''' <summary>
    ''' 項目設定 with no data lists yet: a new list name typed and リスト削除 (F8) confirmed leaves the
    ''' blank entry chosen: the question is the only message, no error follows.
    ''' </summary>
    <Fact>
    Public Sub ListDeleteOfANewNameWithNoListsShowsNoError()
        ClearLists()
        Using watch As New YesWatch()
            Page01Tests.OnScreen("frmNkyTextConvertPickupSetting",
                Sub(screen)
                    Dim cbo As Control = DirectCast(Ctl(screen, "cboDataList"), Control)
                    GetType(Control).GetMethod("OnEnter", Members).Invoke(cbo, New Object() {EventArgs.Empty})
                    cbo.Text = "NewList"
                    Page01Tests.PressKey(screen, Keys.F8)
                End Sub)
            Assert.Single(watch.Texts)
        End Using
        ClearLists()
    End Sub

    ''' <summary>項目設定: a letter typed into an item's cell starts its edit (only ' and % are kept out).</summary>
    <Fact>
    Public Sub ALetterTypedIntoAnItemStartsItsEdit()
        Page01Tests.OnScreen("frmNkyTextConvertPickupSetting",
            Sub(screen)
                Dim sheet As Sheet = DirectCast(Ctl(screen, "shtShainMst"), Sheet)
                sheet.ActivePosition = New Position(0, 0)
                GetType(Control).GetMethod("OnKeyPress", Members).Invoke(sheet, New Object() {New KeyPressEventArgs("A"c)})
                Assert.True(sheet.EditState)
            End Sub)
    End Sub

    ''' <summary>An imported 介護喪失年月日 that is no date is reported, as the other loss dates are.</summary>
    <Fact>
    Public Sub ImportedCareInsuranceLossDateMustBeADate()
        Page01Tests.OnScreen("frmNkyTextConvertShoriChoice",
            Sub(screen)
                Dim data As New NkyTextConvertShoriChoiceResultData()
                data.NkyShainInfoData.EnforceConstraints = False
                Dim shain As DataTable = data.NkyShainInfoData.Tables("M_NkyShainInfo")
                Dim row As DataRow = shain.NewRow()
                row("ShainCode") = "000001"
                shain.Rows.Add(row)
                Dim input As DataTable = data.NkyTextConvertShoriChoiceData.Tables("T_NkyTextConvertShoriChoice")
                input.Rows.Add(input.NewRow())
                Dim item As DataRow = data.NkyTextConvertShoriChoiceItemData.Tables("T_NkyTextConvertShoriChoiceItem").NewRow()
                item("DataKoumokuTable") = "M_NkyShainHoken" : item("DataKoumokuColumn") = "KaigoSoshitsuYmd" : item("DataKoumokuName") = "介護喪失年月日"
                screen.GetType().GetField("mDS", Members).SetValue(screen, data)
                Dim errors As New ArrayList()

                screen.GetType().GetMethod("CheckItemValue", Members).Invoke(screen, New Object() {item, "2026/13/45", errors, 0})

                Assert.Single(errors)
            End Sub)
    End Sub

End Class
