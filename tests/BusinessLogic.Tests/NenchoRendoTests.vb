''' <summary>
''' The year-end adjustment link setting (frmNkyNenchoRendoSetting through NkyNenchoRendoLogicGW):
''' NkyNenchoRendoLogic.UpdateNenchoRendoTaishoKbn flags the employees whose data goes to the
''' year-end adjustment; SetModoshiData restores the adjustment's results on one transaction.
''' </summary>
<Collection("Pap05DB")>
Public Class NenchoRendoTests

    ''' <summary>
    ''' Database fixture shared by the Pap05DB collection; each test here writes and reads only rows
    ''' under its own office ID (NR1, NR2, NR3).
    ''' </summary>
    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Context of client NaibuID 1 with user tester; the flag update works on that client, which is
    ''' why the NaibuID 2 row stays 0 in both flag tests.
    ''' </summary>
    Private Function Context(ByVal jimushoID As String) As NkyUserContextData
        Dim c As New NkyUserContextData()
        c.JimushoID = jimushoID
        c.Komonsaki = New KomonsakiSelectData()
        c.Komonsaki.NaibuID = 1
        c.User = New UserData()
        c.User.UserID = "tester"
        Return c
    End Function

    Private Function Flags(ByVal jimushoID As String) As String
        ' Reads every history row of the office in key order and renders each as
        ' NaibuID/KanriID:flag, so the two flagged rows of employee 1/1 give "1/1:1,1/1:1".
        Dim t As DataTable = db.Query("SELECT NaibuID, KanriID, NenchoRendoTaishoKbn FROM M_NkyShainInfo WHERE JimushoID = '" & jimushoID & "' ORDER BY NaibuID, KanriID, StartYmd")
        Return String.Join(",", t.Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0}/{1}:{2}", r(0), r(1), If(CBool(r(2)), 1, 0))))
    End Function

    Private Sub AddEmployees(ByVal jimushoID As String)
        ' Employee 1 of client 1 has two history rows; client 2 of the same office has one.
        For Each r As Object() In {New Object() {1, 1, "20230101", "20231231"}, New Object() {1, 1, "20240101", "99991231"},
                                   New Object() {1, 2, "20240101", "99991231"}, New Object() {2, 1, "20240101", "99991231"}}
            ' Every row starts with flag 0, so any 1 in a result was set by the call under test.
            db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, NenchoRendoTaishoKbn) VALUES (@p0, @p1, @p2, @p3, @p4, 0)",
                    jimushoID, r(0), r(1), r(2), r(3))
        Next
    End Sub

    <Fact>
    Public Sub UpdateNenchoRendoTaishoKbn_WithoutIDs_FlagsEveryRowOfTheClient()
        AddEmployees("NR1")

        ' An empty ID list flags every row of the context's client, including both history rows of
        ' KanriID 1.
        Call New NkyNenchoRendoLogic().UpdateNenchoRendoTaishoKbn(Context("NR1"), True, New List(Of Integer))

        Assert.Equal("1/1:1,1/1:1,1/2:1,2/1:0", Flags("NR1"))
    End Sub

    <Fact>
    Public Sub UpdateNenchoRendoTaishoKbn_WithIDs_FlagsOnlyTheirRows()
        AddEmployees("NR2")

        ' With the list {2}, only the row of KanriID 2 is flagged; both rows of KanriID 1 stay 0.
        Call New NkyNenchoRendoLogic().UpdateNenchoRendoTaishoKbn(Context("NR2"), True, New List(Of Integer) From {2})

        Assert.Equal("1/1:0,1/1:0,1/2:1,2/1:0", Flags("NR2"))
    End Sub

    <Fact>
    Public Sub SetModoshiData_LaterStepFails_RollsBackTheMonthlyReductionMove()
        ' Fiscal 2024, current-year restore of employee 000001 (salary, month 1): the reduction
        ' 30000 moves into the balance, then a later step fails (the employee update finds no
        ' ShainName column in the restore data).
        Dim ctx As NkyUserContextData = Context("NR3")
        ctx.Komonsaki.FromJigyoNendo = New Date(2024, 1, 1)
        ' Month 1 round 1 payslip holding reduction 30000 and balance 10000; a committed reduction
        ' move would change these two values.
        db.Exec("INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, GetsujiGenzeiGaku, GetsujiGenzeiZan) VALUES ('NR3', 1, 1, 1, 1, '000001', 30000, 10000)")
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd) VALUES ('NR3', 1, '20240101', '99991231')")
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode) VALUES ('NR3', 1, 1, '20240101', '99991231', '000001')")
        db.Exec("INSERT INTO M_NkyShainKyuyoShikyubi (JimushoID, NaibuID, KanriID, Tsuki, Kai, StartYmd, EndYmd, Genzeigaku) VALUES ('NR3', 1, 1, 1, 1, '20240101', '99991231', 30000)")
        Dim ds As New DataSet()
        Dim shain As DataTable = ds.Tables.Add("C_NenModoshiShainInfo")
        For Each col As String In {"SeisanYearResultKbn", "ChoseiTsukiResultKbn", "ChoseiTsukiKaiResult", "ShainCode"}
            shain.Columns.Add(col)
        Next
        shain.Rows.Add("0", "0", "1", "000001")

        ' ThrowsAny accepts any exception type, so the test does not depend on which error the
        ' missing column raises.
        Assert.ThrowsAny(Of Exception)(Sub() Call New NkyNenchoRendoLogic().SetModoshiData(ctx, True, False, False, True, True, True, True, True, True, True, True, ds))

        Dim meisai As DataRow = db.Query("SELECT GetsujiGenzeiGaku, GetsujiGenzeiZan FROM T_NkyKyuyoMeisai WHERE JimushoID = 'NR3'").Rows(0)
        ' {0:0} prints the decimal columns without fraction digits; an unchanged 30000/10000 shows
        ' the earlier move was undone along with the failed step.
        Assert.Equal("30000/10000", String.Format("{0:0}/{1:0}", meisai(0), meisai(1)))
    End Sub

End Class
