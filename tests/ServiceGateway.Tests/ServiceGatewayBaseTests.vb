''' <summary>
''' ServiceGatewayBase.Invoke: a gateway call reaches the business logic class of its name, and a
''' class or method that is not there gives a clear error.
''' </summary>
Public Class ServiceGatewayBaseTests

    Private Shared Function NewUserContext() As UserContextData
        Dim context As New UserContextData
        context.JimushoID = "J000000001"
        context.User.UserID = "user01"
        context.SubSystemID = "Nky"
        Return context
    End Function

    <Fact>
    Public Sub GatewayCallReachesItsBusinessLogic()
        ' FwkAccessControllerLogic answers every option licence as not licensed.
        Dim result As OptionLicenceData = New FwkAccessControllerLogicGW().HasOptionLicence(NewUserContext(), "Cmm", "Dss_2019_003")

        Assert.Equal(FwkConst.OptionLicenceKbn.Inactive, result.LicenceState)
    End Sub

    <Fact>
    Public Sub ExceptionOfTheBusinessLogicReachesTheCallerAsThrown()
        Dim context As UserContextData = NewUserContext()
        ' Without a User the business logic fails, and the test expects the NullReferenceException
        ' itself, not one wrapped by the gateway.
        context.User = Nothing

        Assert.Throws(Of NullReferenceException)(Sub() Call New FwkUserInfoLogicGW().GetNkyUserSetteiMenuKbn(context))
    End Sub

    <Fact>
    Public Sub MissingBusinessLogicClassGivesAClearError()
        ' The message must name the BusinessLogic class derived from the gateway's name without
        ' GW, and also the assembly where it was looked for.
        Dim ex As TypeLoadException = Assert.Throws(Of TypeLoadException)( _
            Sub() Global.Jalnorex.Ixvorio.Framework.UI.ServiceGateway.FwkNotWrittenLogicGW.CallIt(NewUserContext()))

        Assert.Contains("Jalnorex.Ixvorio.Framework.BusinessLogic.FwkNotWrittenLogic", ex.Message)
        Assert.Contains("JalnorexIxvorioFrameworkBusinessLogic", ex.Message)
    End Sub

    <Fact>
    Public Sub MissingMethodGivesAClearError()
        ' Invoke is non-public, so it is reached through reflection; reflection wraps anything
        ' thrown inside it in TargetInvocationException, which is why InnerException is unwrapped
        ' below.
        Dim invoke As Reflection.MethodInfo = GetType(ServiceGatewayBase).GetMethod("Invoke", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

        Dim ex As Reflection.TargetInvocationException = Assert.Throws(Of Reflection.TargetInvocationException)( _
            Sub() invoke.Invoke(New FwkAccessControllerLogicGW(), New Object() {NewUserContext(), "HasNoSuchLicence", New Object() {"Cmm"}}))

        Dim missing As MissingMethodException = Assert.IsType(Of MissingMethodException)(ex.InnerException)
        Assert.Contains("Jalnorex.Ixvorio.Framework.BusinessLogic.FwkAccessControllerLogic", missing.Message)
        Assert.Contains("HasNoSuchLicence", missing.Message)
    End Sub

End Class

Namespace Global.Jalnorex.Ixvorio.Framework.UI.ServiceGateway

    ''' <summary>A gateway whose business logic class was never written.</summary>
    Public Class FwkNotWrittenLogicGW
        Inherits ServiceGatewayBase

        ''' <summary>
        ''' Invoke is reachable only from a subclass, and this class sits in the real gateway
        ''' namespace so that the class name is derived as it is for a real gateway.
        ''' </summary>
        Public Shared Function CallIt(ByVal userContext As UserContextData) As Object
            Return New FwkNotWrittenLogicGW().Invoke(userContext, "GetData")
        End Function
    End Class

End Namespace
