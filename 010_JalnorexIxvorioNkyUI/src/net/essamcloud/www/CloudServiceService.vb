' A SOAP client proxy built on SoapHttpClientProtocol exposes ten remote operations (pay, bonus,
' company, employee, usage-info and PDF calls). Each operation has a blocking method that calls
' Invoke and casts the first result, two Async overloads that call InvokeAsync with a cached
' callback, and a private completion handler that wraps the base class's InvokeCompletedEventArgs
' in a per-operation event args object and raises the matching event. The endpoint URL comes from
' application settings in the constructor. The Url and UseDefaultCredentials properties share a
' flag so that default Windows credentials are turned on for a local endpoint and dropped again
' when the URL moves off it, unless the caller chose the credentials setting directly.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.essamcloud.www
    
    ''' <summary>
    ''' The binding attribute ties every operation below to one SOAP binding name and target
    ''' namespace, and the base class does the HTTP and XML serialization work. One instance keeps
    ''' its URL, credentials and callback delegates across calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1099.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CloudServicePortBinding", [Namespace]:="http://ws.cloud.jalnorex.com/")>  _
    Public Class CloudServiceService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these ten delegate fields starts as Nothing and is filled the first time its
        ''' Async method runs, so later calls reuse the same delegate instead of creating a new one
        ''' per request.
        ''' </summary>
        Private setPayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEmployeeTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCompanyInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setBonusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAppliUseInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCompanyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setNenPdfOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEmployeeListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetPublicKbnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getNenPdfOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the caller, rather than the URL rule, decided UseDefaultCredentials.
        ''' While it is False, the Url setter may switch default credentials off; once any caller
        ''' assigns UseDefaultCredentials it becomes True and the URL rule stops touching
        ''' credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets up the endpoint and the initial credential mode; after this the instance is ready
        ''' for any sync or async call without further configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter below, so the local-to-remote
            ' credential check runs against whatever URL the base class held before this point.
            Me.Url = My.MySettings.Default.jalnorexCloudWebService
            ' For a local endpoint, for example a URL whose host is localhost and whose port is
            ' 8080, the proxy sends the current user's default credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property sets the explicit flag to True as a side
                ' effect, so the next line must come after it to put the flag back to False;
                ' swapping the two lines would leave the flag True and stop the Url setter from
                ' ever clearing these credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the credentials setting is treated as already decided,
                ' so a later change of Url never alters UseDefaultCredentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing endpoints can also adjust credentials; reads
        ''' simply return the base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL is local, the credentials were set
                ' by the constructor rather than a caller, and the new URL is not local. Example:
                ' moving from a localhost URL on port 8080 to a URL on another host turns default
                ' credentials off, while moving between two localhost URLs leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing through MyBase rather than Me keeps the explicit flag False, so the
                    ' rule can still apply on a later URL change.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the check, because the check has to look at the
                ' old value in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any caller assignment is recorded as an explicit
        ''' choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marking the choice explicit means later Url changes leave this value alone,
                ' whether it was set to True or False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each of these ten events is raised only from its operation's completion handler, after
        ''' an Async call finishes, fails or is cancelled; the blocking methods never raise them.
        ''' </summary>
        Public Event setPayCompleted As setPayCompletedEventHandler
        
        Public Event getEmployeeTypeCompleted As getEmployeeTypeCompletedEventHandler
        
        Public Event getCompanyInfoCompleted As getCompanyInfoCompletedEventHandler
        
        Public Event setBonusCompleted As setBonusCompletedEventHandler
        
        Public Event getAppliUseInfoCompleted As getAppliUseInfoCompletedEventHandler
        
        Public Event getCompanyListCompleted As getCompanyListCompletedEventHandler
        
        Public Event setNenPdfCompleted As setNenPdfCompletedEventHandler
        
        Public Event getEmployeeListCompleted As getEmployeeListCompletedEventHandler
        
        Public Event SetPublicKbnCompleted As SetPublicKbnCompletedEventHandler
        
        Public Event getNenPdfCompleted As getNenPdfCompletedEventHandler
        
        ''' <summary>
        ''' The attribute sends the call as document/literal with wrapped parameters: the request
        ''' body is one element named after the operation holding arg0 to arg3 as child elements
        ''' without a namespace prefix, and the reply's child element named return is read back as
        ''' the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setPay(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As payData) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> payResultData
            ' Invoke serializes the four arguments in array order, which must match the parameter
            ' order of this method, blocks until the reply arrives, and throws if the service
            ' returns a SOAP fault or the HTTP call fails.
            Dim results() As Object = Me.Invoke("setPay", New Object() {arg0, arg1, arg2, arg3})
            ' Only the first element of the result array is used; CType throws
            ' InvalidCastException if it holds a different type, and a Nothing reply passes
            ' through as Nothing.
            Return CType(results(0),payResultData)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means this call cannot be singled out later by CancelAsync
        ''' with a specific token.
        ''' </summary>
        Public Overloads Sub setPayAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As payData)
            Me.setPayAsync(arg0, arg1, arg2, arg3, Nothing)
        End Sub
        
        Public Overloads Sub setPayAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As payData, ByVal userState As Object)
            ' The delegate is created lazily on the first async call and kept in the field, so
            ' every later setPayAsync call shares the same callback.
            If (Me.setPayOperationCompleted Is Nothing) Then
                Me.setPayOperationCompleted = AddressOf Me.OnsetPayOperationCompleted
            End If
            ' InvokeAsync returns at once; the base class later calls the cached delegate with an
            ' InvokeCompletedEventArgs that carries back the same userState passed here.
            Me.InvokeAsync("setPay", New Object() {arg0, arg1, arg2, arg3}, Me.setPayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion data as Object and converts it into the typed
        ''' setPayCompleted event.
        ''' </summary>
        Private Sub OnsetPayOperationCompleted(ByVal arg As Object)
            ' setPayCompletedEvent is the hidden backing field VB creates for the event; when no
            ' handler is attached, the reply, any error and the cancel status are discarded
            ' without notice.
            If (Not (Me.setPayCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a handler
                ' must check Error and Cancelled before reading the result.
                RaiseEvent setPayCompleted(Me, New setPayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal form as setPay, with two string arguments and an employeeType
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getEmployeeType(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> employeeType
            ' Blocks like setPay; the two arguments travel as arg0 and arg1 in that order.
            Dim results() As Object = Me.Invoke("getEmployeeType", New Object() {arg0, arg1})
            Return CType(results(0),employeeType)
        End Function
        
        Public Overloads Sub getEmployeeTypeAsync(ByVal arg0 As String, ByVal arg1 As String)
            Me.getEmployeeTypeAsync(arg0, arg1, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the token the base class pairs with this request, so passing the same
        ''' object to two pending calls makes CancelAsync ambiguous between them.
        ''' </summary>
        Public Overloads Sub getEmployeeTypeAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal userState As Object)
            If (Me.getEmployeeTypeOperationCompleted Is Nothing) Then
                Me.getEmployeeTypeOperationCompleted = AddressOf Me.OngetEmployeeTypeOperationCompleted
            End If
            Me.InvokeAsync("getEmployeeType", New Object() {arg0, arg1}, Me.getEmployeeTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getEmployeeTypeCompleted only when a handler is attached, in the same way as
        ''' OnsetPayOperationCompleted.
        ''' </summary>
        Private Sub OngetEmployeeTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getEmployeeTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getEmployeeTypeCompleted(Me, New getEmployeeTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string arguments in, a companyInfo object out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCompanyInfo(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> companyInfo
            ' A failed or faulted call throws here rather than returning Nothing.
            Dim results() As Object = Me.Invoke("getCompanyInfo", New Object() {arg0, arg1, arg2})
            Return CType(results(0),companyInfo)
        End Function
        
        Public Overloads Sub getCompanyInfoAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String)
            Me.getCompanyInfoAsync(arg0, arg1, arg2, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion callback is cached in getCompanyInfoOperationCompleted the first time and
        ''' reused after that.
        ''' </summary>
        Public Overloads Sub getCompanyInfoAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal userState As Object)
            If (Me.getCompanyInfoOperationCompleted Is Nothing) Then
                Me.getCompanyInfoOperationCompleted = AddressOf Me.OngetCompanyInfoOperationCompleted
            End If
            Me.InvokeAsync("getCompanyInfo", New Object() {arg0, arg1, arg2}, Me.getCompanyInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into getCompanyInfoCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetCompanyInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCompanyInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCompanyInfoCompleted(Me, New getCompanyInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three strings plus a bonusData payload go out and a bonusResultData reply comes back;
        ''' the payload is serialized by XmlSerializer as its own child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setBonus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As bonusData) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> bonusResultData
            ' The bonusData object is serialized as the fourth child element, so the order of this
            ' array must match the order of the parameters.
            Dim results() As Object = Me.Invoke("setBonus", New Object() {arg0, arg1, arg2, arg3})
            Return CType(results(0),bonusResultData)
        End Function
        
        Public Overloads Sub setBonusAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As bonusData)
            Me.setBonusAsync(arg0, arg1, arg2, arg3, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async overload sends the same four arguments plus a caller token that is returned in
        ''' the event args.
        ''' </summary>
        Public Overloads Sub setBonusAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As bonusData, ByVal userState As Object)
            If (Me.setBonusOperationCompleted Is Nothing) Then
                Me.setBonusOperationCompleted = AddressOf Me.OnsetBonusOperationCompleted
            End If
            Me.InvokeAsync("setBonus", New Object() {arg0, arg1, arg2, arg3}, Me.setBonusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome into setBonusCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnsetBonusOperationCompleted(ByVal arg As Object)
            If (Not (Me.setBonusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setBonusCompleted(Me, New setBonusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four strings and returns an appliUseInfo object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAppliUseInfo(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> appliUseInfo
            ' The four strings are sent in parameter order as arg0 through arg3.
            Dim results() As Object = Me.Invoke("getAppliUseInfo", New Object() {arg0, arg1, arg2, arg3})
            Return CType(results(0),appliUseInfo)
        End Function
        
        Public Overloads Sub getAppliUseInfoAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String)
            Me.getAppliUseInfoAsync(arg0, arg1, arg2, arg3, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is stored in getAppliUseInfoOperationCompleted on first use and reused for
        ''' later calls.
        ''' </summary>
        Public Overloads Sub getAppliUseInfoAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As String, ByVal userState As Object)
            If (Me.getAppliUseInfoOperationCompleted Is Nothing) Then
                Me.getAppliUseInfoOperationCompleted = AddressOf Me.OngetAppliUseInfoOperationCompleted
            End If
            Me.InvokeAsync("getAppliUseInfo", New Object() {arg0, arg1, arg2, arg3}, Me.getAppliUseInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getAppliUseInfoCompleted with the wrapped completion data, or does nothing when
        ''' no handler is attached.
        ''' </summary>
        Private Sub OngetAppliUseInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAppliUseInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAppliUseInfoCompleted(Me, New getAppliUseInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two strings and returns a companyList object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCompanyList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> companyList
            ' Blocks until the service answers or the call fails.
            Dim results() As Object = Me.Invoke("getCompanyList", New Object() {arg0, arg1})
            Return CType(results(0),companyList)
        End Function
        
        Public Overloads Sub getCompanyListAsync(ByVal arg0 As String, ByVal arg1 As String)
            Me.getCompanyListAsync(arg0, arg1, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking; the result arrives only through
        ''' getCompanyListCompleted.
        ''' </summary>
        Public Overloads Sub getCompanyListAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal userState As Object)
            If (Me.getCompanyListOperationCompleted Is Nothing) Then
                Me.getCompanyListOperationCompleted = AddressOf Me.OngetCompanyListOperationCompleted
            End If
            Me.InvokeAsync("getCompanyList", New Object() {arg0, arg1}, Me.getCompanyListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into getCompanyListCompleted when a handler exists.
        ''' </summary>
        Private Sub OngetCompanyListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCompanyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCompanyListCompleted(Me, New getCompanyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a nenPdfData object and gets a nenPdfData object back, so the same type carries
        ''' both the request payload and the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setNenPdf(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As nenPdfData) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> nenPdfData
            ' The reply is a separate deserialized object, not the arg2 instance that was passed
            ' in.
            Dim results() As Object = Me.Invoke("setNenPdf", New Object() {arg0, arg1, arg2})
            Return CType(results(0),nenPdfData)
        End Function
        
        Public Overloads Sub setNenPdfAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As nenPdfData)
            Me.setNenPdfAsync(arg0, arg1, arg2, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of setNenPdf with the same three arguments plus a caller token.
        ''' </summary>
        Public Overloads Sub setNenPdfAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As nenPdfData, ByVal userState As Object)
            If (Me.setNenPdfOperationCompleted Is Nothing) Then
                Me.setNenPdfOperationCompleted = AddressOf Me.OnsetNenPdfOperationCompleted
            End If
            Me.InvokeAsync("setNenPdf", New Object() {arg0, arg1, arg2}, Me.setNenPdfOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into setNenPdfCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnsetNenPdfOperationCompleted(ByVal arg As Object)
            If (Not (Me.setNenPdfCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setNenPdfCompleted(Me, New setNenPdfCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three strings in, an employeeList object out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getEmployeeList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> employeeList
            ' Arguments are sent as arg0, arg1 and arg2 in that order.
            Dim results() As Object = Me.Invoke("getEmployeeList", New Object() {arg0, arg1, arg2})
            Return CType(results(0),employeeList)
        End Function
        
        Public Overloads Sub getEmployeeListAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String)
            Me.getEmployeeListAsync(arg0, arg1, arg2, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is created once and kept in getEmployeeListOperationCompleted.
        ''' </summary>
        Public Overloads Sub getEmployeeListAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal userState As Object)
            If (Me.getEmployeeListOperationCompleted Is Nothing) Then
                Me.getEmployeeListOperationCompleted = AddressOf Me.OngetEmployeeListOperationCompleted
            End If
            Me.InvokeAsync("getEmployeeList", New Object() {arg0, arg1, arg2}, Me.getEmployeeListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into getEmployeeListCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetEmployeeListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getEmployeeListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getEmployeeListCompleted(Me, New getEmployeeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arg3Specified carries XmlIgnore, so it is not sent as its own element; the serializer
        ''' pairs it with arg3 through the Specified naming convention, and passing False leaves
        ''' arg3 out of the request entirely.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPublicKbn(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                System.Xml.Serialization.XmlIgnoreAttribute()> ByVal arg3Specified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> resultData
            ' arg3Specified must stay in the array right after arg3 because Invoke maps array
            ' entries to parameters by position.
            Dim results() As Object = Me.Invoke("SetPublicKbn", New Object() {arg0, arg1, arg2, arg3, arg3Specified})
            Return CType(results(0),resultData)
        End Function
        
        Public Overloads Sub SetPublicKbnAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As Integer, ByVal arg3Specified As Boolean)
            Me.SetPublicKbnAsync(arg0, arg1, arg2, arg3, arg3Specified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Callers of the async form must also pass arg3Specified; with False the integer value is
        ''' ignored.
        ''' </summary>
        Public Overloads Sub SetPublicKbnAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As Integer, ByVal arg3Specified As Boolean, ByVal userState As Object)
            If (Me.SetPublicKbnOperationCompleted Is Nothing) Then
                Me.SetPublicKbnOperationCompleted = AddressOf Me.OnSetPublicKbnOperationCompleted
            End If
            Me.InvokeAsync("SetPublicKbn", New Object() {arg0, arg1, arg2, arg3, arg3Specified}, Me.SetPublicKbnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into SetPublicKbnCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnSetPublicKbnOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPublicKbnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPublicKbnCompleted(Me, New SetPublicKbnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like SetPublicKbn, the integer arg3 is sent only when arg3Specified is True, and arg4
        ''' follows as a further string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ws.cloud.jalnorex.com/", ResponseNamespace:="http://ws.cloud.jalnorex.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getNenPdf(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg0 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg1 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg2 As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg3 As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                System.Xml.Serialization.XmlIgnoreAttribute()> ByVal arg3Specified As Boolean, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal arg4 As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> nenPdfData
            ' The array holds six entries so that each one lines up by position with the six
            ' parameters, including the ignored flag.
            Dim results() As Object = Me.Invoke("getNenPdf", New Object() {arg0, arg1, arg2, arg3, arg3Specified, arg4})
            Return CType(results(0),nenPdfData)
        End Function
        
        Public Overloads Sub getNenPdfAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As Integer, ByVal arg3Specified As Boolean, ByVal arg4 As String)
            Me.getNenPdfAsync(arg0, arg1, arg2, arg3, arg3Specified, arg4, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form takes the same six values plus the caller token and returns at once.
        ''' </summary>
        Public Overloads Sub getNenPdfAsync(ByVal arg0 As String, ByVal arg1 As String, ByVal arg2 As String, ByVal arg3 As Integer, ByVal arg3Specified As Boolean, ByVal arg4 As String, ByVal userState As Object)
            If (Me.getNenPdfOperationCompleted Is Nothing) Then
                Me.getNenPdfOperationCompleted = AddressOf Me.OngetNenPdfOperationCompleted
            End If
            Me.InvokeAsync("getNenPdf", New Object() {arg0, arg1, arg2, arg3, arg3Specified, arg4}, Me.getNenPdfOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion into getNenPdfCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetNenPdfOperationCompleted(ByVal arg As Object)
            If (Not (Me.getNenPdfCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getNenPdfCompleted(Me, New getNenPdfCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base class, which cancels the pending async call registered with
        ''' this userState; the matching Completed event can then arrive with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as a local endpoint for the credential rules above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local, so neither the constructor nor the Url setter
            ' treats it as local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' a bad URL in the settings fails here, inside the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass: the port is 1024 or above and the host is localhost in any
            ' letter case. Example: a localhost URL on port 8080 returns True, while a localhost
            ' URL with no port uses the http default of 80 and returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
