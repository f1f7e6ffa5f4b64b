''' <summary>
''' Checks three database-backed services against the Pap05DB_UI collection: exclusion locks,
''' licence and permission answers, and the personal-information log. xUnit runs the classes of one
''' collection one after another, so they never touch the shared database at the same moment. Each
''' test gets a user context from UIDatabase.NewUserContext, writes any rows it needs through
''' UIDatabase.Execute, and then asks the service.
''' </summary>
<Collection("Pap05DB_UI")>
Public Class ExclusionControllerTests

    ''' <summary>
    ''' Every field but ExclusionGuid is fixed, so two holders given different Guids ask for the
    ''' same item (office Jalnorex00, user01, Nky/NkyF, NaibuID 7); the lock test depends on the
    ''' holders colliding on it.
    ''' </summary>
    Private Shared Function Parameters(ByVal holder As String) As ExclusionResultData.ExclusionParameters
        Dim p As New ExclusionResultData.ExclusionParameters
        p.ExclusionGuid = holder
        p.JimushoID = "Jalnorex00"
        p.UserID = "user01"
        p.SubSystemID = "Nky"
        p.DetailesFuncID = "NkyF"
        p.NaibuID = 7
        Return p
    End Function

    <Fact>
    Public Sub ALockHeldByOneHolderIsRefusedToASecondUntilReleased()
        Dim controller As New ExclusionController()
        Dim context As UserContextData = UIDatabase.NewUserContext()
        Dim first As String = Guid.NewGuid().ToString()
        Dim second As String = Guid.NewGuid().ToString()

        Assert.True(controller.ExclusionRegister(context, Parameters(first), ExclusionResultData.ExclusionLevel.ItemValueEdit, False).CheckResult)
        ' While the first holder keeps the item, a second holder's register fails, and so does its
        ' plain check at level None.
        Assert.False(controller.ExclusionRegister(context, Parameters(second), ExclusionResultData.ExclusionLevel.ItemValueEdit, False).CheckResult)
        Assert.False(controller.ExclusionCheck(context, Parameters(second), ExclusionResultData.ExclusionLevel.None, False).CheckResult)

        ' Only the first holder's Guid frees the item; after this the second holder's check and
        ' register succeed.
        Assert.True(controller.ExclusionRelease(context, Parameters(first), True))

        Assert.True(controller.ExclusionCheck(context, Parameters(second), ExclusionResultData.ExclusionLevel.None, False).CheckResult)
        Assert.True(controller.ExclusionRegister(context, Parameters(second), ExclusionResultData.ExclusionLevel.ItemValueEdit, False).CheckResult)
        ' Frees the second lock too, so that no lock is left on the item for a later run against
        ' the same database.
        controller.ExclusionRelease(context, Parameters(second), True)
    End Sub

End Class

<Collection("Pap05DB_UI")>
Public Class AccessControllerTests

    <Fact>
    Public Sub WithoutALicenceRowNothingIsLicensed()
        Dim context As UserContextData = UIDatabase.NewUserContext()
        ' The office name is one no test gives a licence row, so all three answers must be the
        ' refusing ones.
        context.JimushoID = "NoLicence"

        Assert.Equal(FwkConst.NkyuyoSetKbn.NotUse, AccessController.Instance.CheckNkyuyoSet(context))
        Assert.Equal(FwkConst.LicenceFuncPermissionKbn.NO, AccessController.Instance.HasMyNumberLicenceFuncPermission(context, "user01"))
        Assert.False(AccessController.Instance.HasPermission(context, New AccessControllerInfoData With {.UserID = "user01", .SubSystemID = "Nen"}).Valid)
    End Sub

    <Fact>
    Public Sub ALicenceIsInForceUntilItsEnd()
        Dim context As UserContextData = UIDatabase.NewUserContext()
        context.JimushoID = "Licensed1"
        ' An end date a year ahead keeps the licence in force today, so NkyuyoSet reads as Use.
        UIDatabase.Execute("INSERT INTO M_FwkLicence (LicenceID, JimushoID, LicenceValue, ToKigen) VALUES (@id, @jimusho, '1', @end)", _
                           "@id", "NkyuyoSet", "@jimusho", context.JimushoID, "@end", Date.Today.AddYears(1))
        Assert.Equal(FwkConst.NkyuyoSetKbn.Use, AccessController.Instance.CheckNkyuyoSet(context))

        context.JimushoID = "Expired1"
        ' Under another office, an end of yesterday has passed, so the same licence reads as
        ' NotUse.
        UIDatabase.Execute("INSERT INTO M_FwkLicence (LicenceID, JimushoID, LicenceValue, ToKigen) VALUES (@id, @jimusho, '1', @end)", _
                           "@id", "NkyuyoSet", "@jimusho", context.JimushoID, "@end", Date.Today.AddDays(-1))
        Assert.Equal(FwkConst.NkyuyoSetKbn.NotUse, AccessController.Instance.CheckNkyuyoSet(context))
    End Sub

    ''' <summary>
    ''' The My Number answer as its callers read it (menu SF5 off on Disable, employee pages off on
    ''' NO, 年調連動設定 without permission on DontHasLicencePermission, テキストファイルコンバート on Yes):
    ''' each refuses without the licence and with the licence but without the user's permission.
    ''' </summary>
    <Fact>
    Public Sub MyNumberIsRefusedByEveryCallerUnlessLicensedAndPermitted()
        Dim context As UserContextData = UIDatabase.NewUserContext()
        context.JimushoID = "MyNumber1"
        ' the rows of an earlier run on the same database go first
        For Each table As String In {"M_FwkLicence", "M_FwkUserPermission"}
            ' Rows left by an earlier run are removed first; without this the unlicensed pass
            ' could find a licence or a permission.
            UIDatabase.Execute("DELETE FROM " & table & " WHERE JimushoID = @jimusho", "@jimusho", context.JimushoID)
        Next
        ' The first pass has no licence row; the second adds the MyNumber licence but still has no
        ' permission row for user01.
        For Each licensed As Boolean In {False, True}
            If licensed Then
                UIDatabase.Execute("INSERT INTO M_FwkLicence (LicenceID, JimushoID, LicenceValue) VALUES ('MyNumber', @jimusho, '1')", "@jimusho", context.JimushoID)
            End If
            Dim answer As FwkConst.LicenceFuncPermissionKbn = AccessController.Instance.HasMyNumberLicenceFuncPermission(context, "user01")
            Assert.True(answer = FwkConst.LicenceFuncPermissionKbn.Disable AndAlso answer = FwkConst.LicenceFuncPermissionKbn.NO AndAlso
                        answer = FwkConst.LicenceFuncPermissionKbn.DontHasLicencePermission AndAlso answer <> FwkConst.LicenceFuncPermissionKbn.Yes)
        Next
        ' The user's permission for Cmm/MyNumber, together with the licence added in the loop,
        ' makes the answer Yes.
        UIDatabase.Execute("INSERT INTO M_FwkUserPermission (JimushoID, UserID, SubSystemID, FuncID, Permission) VALUES (@jimusho, 'user01', 'Cmm', 'MyNumber', 1)", "@jimusho", context.JimushoID)
        Assert.Equal(FwkConst.LicenceFuncPermissionKbn.Yes, AccessController.Instance.HasMyNumberLicenceFuncPermission(context, "user01"))
    End Sub

End Class

<Collection("Pap05DB_UI")>
Public Class PersonalInfoLogTests

    <Fact>
    Public Sub AnOutputOfPersonalInformationIsWrittenDownWithTheScreenAndTheUser()
        ' The FormID set here is the key the query below uses to find the written log row.
        Dim screen As New frmUiTestScreen With {.Name = "frmUiTestScreen", .FormID = "frmUiLogTest"}
        screen.UserContext = UIDatabase.NewUserContext()
        Dim targets As New DataTable()
        ' Two empty rows are enough, because the log records how many rows there are (TargetCount
        ' 2), not what they hold.
        targets.Rows.Add()
        targets.Rows.Add()

        screen.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Print, targets, "給与明細", "")

        Using con As New SqlClient.SqlConnection(UIDatabase.ConnectionString), _
              cmd As New SqlClient.SqlCommand("SELECT UserID, LogKbn, TargetCount, Memo1 FROM T_FwkPersonalInfoLog WHERE FormID = @FormID", con)
            cmd.Parameters.AddWithValue("@FormID", "frmUiLogTest")
            con.Open()
            Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                ' The row must carry the context's user01, the Print kind as its number, the two
                ' targets and the title as Memo1.
                Assert.True(reader.Read())
                Assert.Equal("user01", reader.GetString(0))
                Assert.Equal(CInt(FwkConst.PersonalInfoLogKbn.Print), reader.GetInt32(1))
                Assert.Equal(2, reader.GetInt32(2))
                Assert.Equal("給与明細", reader.GetString(3))
            End Using
        End Using
        screen.Dispose()
    End Sub

End Class
