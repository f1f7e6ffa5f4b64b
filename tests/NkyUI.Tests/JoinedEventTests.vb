Imports System.Reflection

''' <summary>
''' Events of the screens that nothing handled reach their handlers on the real forms.
''' </summary>
Public Class JoinedEventTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this setup runs before every test in the class.
    ''' </summary>
    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>
    ''' Public and non-public instance members together, so the helpers reach the designer's Friend
    ''' controls and the forms' private fields.
    ''' </summary>
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A control of the form (the designer's Friend WithEvents members are properties).</summary>
    Private Shared Function Ctl(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' A misspelt name makes GetProperty return Nothing, and the call then fails with a
        ' NullReferenceException, not an assert.
        Return DirectCast(form.GetType().GetProperty(name, Members).GetValue(form, Nothing), T)
    End Function

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        ' The field is looked up on the runtime type, so a Private field declared in a base form
        ' is not found this way.
        Return target.GetType().GetField(name, Members).GetValue(target)
    End Function

    Private Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    Private Shared Sub Raise(ByVal control As Control, ByVal onMethod As String)
        ' Invokes the protected On... method declared on Control with empty EventArgs, raising the
        ' event with no focus or input; an override on the control's own type still runs through
        ' virtual dispatch.
        GetType(Control).GetMethod(onMethod, Members).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub RevisionDisplayFilterAndOrderFollowTheirButtons()
        Using form As Form = FormController.Instance.CreateForm("frmShahoRevision")
            ' Checking an option button runs its handler, which rewrites the form's filter text:
            ' option 3 gives "SanteiKbn = 1", option 2 "SanteiKbn = 0".
            Ctl(Of RadioButton)(form, "optHyouziSyain3").Checked = True
            Assert.Equal("SanteiKbn = 1", Field(form, "hyojiShain"))
            Ctl(Of RadioButton)(form, "optHyouziSyain2").Checked = True
            Assert.Equal("SanteiKbn = 0", Field(form, "hyojiShain"))

            ' With order option 3 checked, site option 2 sorts by employee code alone, and option
            ' 1 puts the site code before it.
            Ctl(Of RadioButton)(form, "optHyouzizyun3").Checked = True
            Ctl(Of RadioButton)(form, "optZigyou2").Checked = True
            Assert.Equal("ShainCode ASC", Field(form, "sort"))
            Ctl(Of RadioButton)(form, "optZigyou1").Checked = True
            Assert.Equal("JigyoshoCode ASC, ShainCode ASC", Field(form, "sort"))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeZipButtonKeepsTheAddressItWillChange()
        Using form As Form = FormController.Instance.CreateForm("frmNkyShainBasicInfo")
            Ctl(Of Control)(form, "txtAddress1").Text = "東京都新宿区"
            Ctl(Of Control)(form, "txtAddress2").Text = "西新宿2-8-1"
            ' Entering the zip button keeps both address lines joined with no separator, e.g.
            ' "東京都新宿区" and "西新宿2-8-1" become one string.
            Raise(Ctl(Of Control)(form, "btnZipCode"), "OnEnter")
            Assert.Equal("東京都新宿区西新宿2-8-1", Field(form, "m_oldAddress"))
        End Using
    End Sub

    <Fact>
    Public Sub CalendarButtonValueGoesIntoItsMonthAndDay()
        Using form As Form = FormController.Instance.CreateForm("frmNkyBasicCalendarInfo")
            ' the page's box arrays as PageAfterSelect fills them, without the entry form around it
            Dim months() As JalnorexNumericEditor = DirectCast(Field(form, "m_txtKyuyoShikyubiMonth"), JalnorexNumericEditor())
            Dim days() As JalnorexNumericEditor = DirectCast(Field(form, "m_txtKyuyoShikyubiDay"), JalnorexNumericEditor())
            ' The arrays already exist with room for at least 12 salary, 5 bonus and 17 calendar
            ' entries; they are filled by index i - 1 from the controls numbered from 1.
            Dim calendars() As JalnorexDateTimeEditor = DirectCast(Field(form, "m_btnCalendar"), JalnorexDateTimeEditor())
            For i As Integer = 1 To 12
                months(i - 1) = Ctl(Of JalnorexNumericEditor)(form, "txtKyuyoShikyubiMonth" & i)
                days(i - 1) = Ctl(Of JalnorexNumericEditor)(form, "txtKyuyoShikyubiDay" & i)
            Next
            Dim shoyoMonths() As JalnorexNumericEditor = DirectCast(Field(form, "m_txtShoyoShikyubiMonth"), JalnorexNumericEditor())
            Dim shoyoDays() As JalnorexNumericEditor = DirectCast(Field(form, "m_txtShoyoShikyubiDay"), JalnorexNumericEditor())
            For i As Integer = 1 To 5
                shoyoMonths(i - 1) = Ctl(Of JalnorexNumericEditor)(form, "txtShoyoShikyubiMonth" & i)
                shoyoDays(i - 1) = Ctl(Of JalnorexNumericEditor)(form, "txtShoyoShikyubiDay" & i)
            Next
            For i As Integer = 1 To 17
                calendars(i - 1) = Ctl(Of JalnorexDateTimeEditor)(form, "btnCalendar" & i)
            Next
            ' These fields are set by hand because nothing here runs the page's own setup; the
            ' calendar handler works from this state.
            SetField(form, "m_hasInited", True)
            SetField(form, "m_shikyuKbnID", "1")
            SetField(form, "m_NoInputShikyuKbnID", New List(Of Integer))

            ' Setting button 3's value raises its change handler, and 2026-03-25 must end up as
            ' month 3 and day 25 in the third salary boxes (index 2).
            Ctl(Of JalnorexDateTimeEditor)(form, "btnCalendar3").DBValue = New Date(2026, 3, 25)

            Assert.Equal(3, CInt(months(2).DBValue))
            Assert.Equal(25, CInt(days(2).DBValue))
        End Using
    End Sub

End Class
