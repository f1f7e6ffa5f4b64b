''' <summary>
''' Screens whose designer settings raise their handlers (a combo's selection, a date's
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

    ''' <summary>
    ''' The print dialog's own controls (the 出力帳票 report list, its buttons and the
    ''' option panels) stand clear of the fields the output screens' designers place.
    ''' </summary>
    <Theory>
    <InlineData("frmNkyShoyoMeisaiOutput")>
    <InlineData("frmNkyShoyoListOutput")>
    <InlineData("frmNkyShoyoKinshuOutput")>
    <InlineData("frmNkyShoyoFurikomiOutput")>
    <InlineData("frmNkyShoyoTodoke")>
    <InlineData("frmNkyShahoShutokuOutput")>
    <InlineData("frmNkyGensenOutput")>
    Public Sub PrintDialogControlsStandClearOfTheScreensFields(ByVal formName As String)
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim dialogOwn As String() = {"JalnorexGroupBox1", "btnAllSelect", "btnAllClear", "JalnorexPanel2", "pnlOutputShurui", "pnlPrintShurui", "JalnorexPanel1", "pnlDuplex", "pnlMyNumber"}
        ' Before the screen is shown, a control keeps its own Visible setting in this field.
        Dim shown As Reflection.FieldInfo = GetType(Control).GetField("is_visible", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Using form As FormBase = FormController.Instance.CreateForm(formName)
            Dim controls As Control() = form.Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.None AndAlso CBool(shown.GetValue(c)) AndAlso c.Width > 0 AndAlso c.Height > 0).ToArray()
            For Each dialog As Control In controls.Where(Function(c) dialogOwn.Contains(c.Name))
                ' the cloud header takes the place of the report list and its buttons, which the screen hides then
                For Each field As Control In controls.Where(Function(c) Not dialogOwn.Contains(c.Name) AndAlso c.Name <> "pnlCloudKyuyoHeader")
                    Assert.False(dialog.Bounds.IntersectsWith(field.Bounds), String.Format("{0} {1} covers {2} {3}", dialog.Name, dialog.Bounds, field.Name, field.Bounds))
                Next
            Next
        End Using
    End Sub

End Class
