''' <summary>
''' Issue 10: screens whose designer settings raise their handlers (a combo's selection, a date's
''' value, a checked radio button that asks for the report list) are created by name as the
''' menu creates them, before they have a user context.
''' </summary>
Public Class FormCreateTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    <Theory>
    <InlineData("frmNkyNofushoInput")>
    <InlineData("frmNkyNenchoInput")>
    <InlineData("frmNkyShikyubiInput")>
    <InlineData("frmNkySanteiOutput")>
    Public Sub ScreenIsCreatedByName(ByVal formName As String)
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Using form As FormBase = FormController.Instance.CreateForm(formName)
            Assert.Equal(formName, form.GetType().Name)
            Assert.Null(form.UserContext)
        End Using
    End Sub

    ''' <summary>
    ''' A screen with no constructor of its own (社員情報登録状況確認) builds its designer's controls.
    ''' </summary>
    <Fact>
    Public Sub ScreenWithoutItsOwnConstructorBuildsItsControls()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Using form As FormBase = FormController.Instance.CreateForm("frmNkyShainInputCheck")
            Assert.Single(form.Controls.Find("shtShainCheck", True))
        End Using
    End Sub

    ''' <summary>
    ''' 給与明細書出力, opened by its class name, lists its employees by cloud payslip use (mode 2).
    ''' </summary>
    <Fact>
    Public Sub PayslipScreenListsEmployeesByCloudUse()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Using form As FormBase = FormController.Instance.CreateForm("frmNkyKyuyoMeisaiOutput")
            Dim displayMode As Reflection.MethodInfo = GetType(frmNkyOutputBase).GetMethod("DisplayMode", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Assert.Equal("2", displayMode.Invoke(form, Nothing))
        End Using
    End Sub

End Class
