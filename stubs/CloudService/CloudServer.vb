' A stand-in for the cloud payslip portal's SOAP service (binding CloudServicePortBinding, namespace
' http://ws.cloud.jalnorex.com/), as the client CloudServiceService of 010 calls it: SOAP 1.1,
' document/literal/wrapped, unqualified parameters arg0..arg4, the reply in an unqualified "return"
' element of <operation>Response. It is no licence or billing server: getAppliUseInfo answers False
' unless a call of POST /stub/appliUse set the flag. Besides SOAP (POST to any path) it answers:
'   GET  /stub/received?groupID=G                      what the portal holds for G (XML)
'   POST /stub/company?groupID=G&name=N&ruby=R         registers a company
'   POST /stub/appliUse?groupID=G&memberKbn=K&value=V  sets the application-use flag (true/false)

Public Class CloudServer

    Public Const ServiceNamespace As String = "http://ws.cloud.jalnorex.com/"
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Ns As XNamespace = ServiceNamespace
    Private Shared ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly store As CloudStore

    Public Sub New(ByVal port As Integer, ByVal store As CloudStore)
        Me.store = store
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
    End Sub

    Public Sub Start()
        listener.Start()
        Dim loopThread As New Thread(AddressOf Listen) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Listen()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub(state) Handle(ctx))
        End While
    End Sub

    Private Sub Handle(ByVal ctx As HttpListenerContext)
        Try
            If ctx.Request.Url.AbsolutePath.StartsWith("/stub/", StringComparison.Ordinal) Then
                HandleStub(ctx)
            ElseIf ctx.Request.HttpMethod <> "POST" Then
                Write(ctx, 200, "text/plain; charset=utf-8", "Cloud service stand-in: SOAP 1.1 by POST")
            Else
                HandleSoap(ctx)
            End If
        Catch ex As Exception
            Try
                WriteFault(ctx, "Server", ex.Message)
            Catch
            End Try
        End Try
    End Sub

    Private Sub HandleSoap(ByVal ctx As HttpListenerContext)
        Dim request As XDocument
        Try
            request = XDocument.Load(ctx.Request.InputStream)
        Catch ex As Xml.XmlException
            WriteFault(ctx, "Client", "The request is no XML: " & ex.Message)
            Return
        End Try
        Dim body As XElement = request.Root.Element(Soap + "Body")
        If request.Root.Name <> Soap + "Envelope" OrElse body Is Nothing Then
            WriteFault(ctx, "VersionMismatch", "A SOAP 1.1 envelope is expected.")
            Return
        End If
        Dim op As XElement = body.Elements().FirstOrDefault()
        Dim result As XElement = If(op IsNot Nothing AndAlso op.Name.Namespace = Ns, Dispatch(op), Nothing)
        If result Is Nothing Then
            WriteFault(ctx, "Client", "Cannot find dispatch method for " & If(op Is Nothing, "(empty body)", op.Name.ToString()))
            Return
        End If
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "S", Soap.NamespaceName),
            New XElement(Soap + "Body",
                New XElement(Ns + (op.Name.LocalName & "Response"), New XAttribute(XNamespace.Xmlns + "ns2", ServiceNamespace), result)))
        Write(ctx, 200, "text/xml; charset=utf-8", envelope)
    End Sub

    Private Function Dispatch(ByVal op As XElement) As XElement
        Select Case op.Name.LocalName
            Case "getCompanyInfo" : Return GetCompanyInfo(Arg(op, 0), Arg(op, 2))
            Case "getAppliUseInfo" : Return GetAppliUseInfo(Arg(op, 0), Arg(op, 2), Arg(op, 3))
            Case "getEmployeeList" : Return GetEmployeeList(Arg(op, 0), Arg(op, 2))
            Case "setPay" : Return SetPay(Arg(op, 0), Arg(op, 2), ArgElement(op, 3))
            Case "setBonus" : Return SetBonus(Arg(op, 0), Arg(op, 2), ArgElement(op, 3))
            Case "setNenPdf" : Return SetNenPdf(Arg(op, 0), ArgElement(op, 2))
            Case "SetPublicKbn" : Return SetPublicKbn(Arg(op, 0), Arg(op, 2), Arg(op, 3))
        End Select
        Return Nothing
    End Function

    ' ---- operations ----

    Private Function GetCompanyInfo(ByVal userID As String, ByVal groupID As String) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Dim c As XElement = store.Company(groupID)
        Return Result("00", "", New XElement("company",
            New XElement("companyName", CStr(c.Attribute("companyName"))),
            New XElement("companyNameRuby", CStr(c.Attribute("companyNameRuby"))),
            New XElement("employeeCount", store.Employees(groupID).Count),
            New XElement("groupID", groupID)))
    End Function

    Private Function GetAppliUseInfo(ByVal userID As String, ByVal groupID As String, ByVal memberKbn As String) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Return Result("00", "", New XElement("appliUseKbn", If(store.IsAppliUse(groupID, memberKbn), "true", "false")))
    End Function

    Private Function GetEmployeeList(ByVal userID As String, ByVal groupID As String) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Return Result("00", "", store.Employees(groupID).Select(Function(e) New XElement("employees",
            New XElement("employeeCD", e.Key),
            New XElement("employeeName", e.Value),
            New XElement("memberID", groupID & "-" & e.Key))))
    End Function

    Private Function SetPay(ByVal userID As String, ByVal groupID As String, ByVal payData As XElement) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Dim nen As String = Child(payData, "nen"), tsuki As String = Child(payData, "tsuki")
        If nen Is Nothing OrElse tsuki Is Nothing Then
            Return Result("30", "支給年月が指定されていません。")
        End If
        store.KeepPay(groupID, nen, tsuki, payData)
        Return Result("00", "")
    End Function

    Private Function SetBonus(ByVal userID As String, ByVal groupID As String, ByVal bonusData As XElement) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Dim nen As String = Child(bonusData, "nen"), kai As String = Child(bonusData, "kai")
        If nen Is Nothing OrElse kai Is Nothing Then
            Return Result("30", "支給年と支給回が指定されていません。")
        End If
        store.KeepBonus(groupID, nen, kai, bonusData)
        Return Result("00", "")
    End Function

    Private Function SetNenPdf(ByVal userID As String, ByVal nenPdfData As XElement) As XElement
        Dim groupID As String = Child(nenPdfData, "groupID")
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        Dim nen As String = Child(nenPdfData, "nen")
        If nen Is Nothing Then
            Return Result("30", "年が指定されていません。")
        End If
        For Each entry As XElement In nenPdfData.Elements().Where(Function(e) (e.Name.LocalName = "data" OrElse e.Name.LocalName = "nenList") AndAlso CStr(e.Attribute(Xsi + "nil")) <> "true")
            store.KeepNenPdf(groupID, nen, Child(nenPdfData, "publicDate"), entry)
        Next
        Return Result("00", "")
    End Function

    Private Function SetPublicKbn(ByVal userID As String, ByVal groupID As String, ByVal nen As String) As XElement
        Dim refused As XElement = Check(userID, groupID)
        If refused IsNot Nothing Then
            Return refused
        End If
        If nen Is Nothing Then
            Return Result("30", "年が指定されていません。")
        End If
        store.SetPublic(groupID, nen)
        Return Result("00", "")
    End Function

    ''' <summary>"10" without a user ID, "20" for a group ID the portal does not know; Nothing when both pass.</summary>
    Private Function Check(ByVal userID As String, ByVal groupID As String) As XElement
        If String.IsNullOrEmpty(userID) Then
            Return Result("10", "ユーザIDが指定されていません。")
        End If
        If String.IsNullOrEmpty(groupID) OrElse store.Company(groupID) Is Nothing Then
            Return Result("20", "企業ID「" & groupID & "」は登録されていません。")
        End If
        Return Nothing
    End Function

    Private Shared Function Result(ByVal code As String, ByVal message As String, ParamArray content As Object()) As XElement
        Return New XElement("return", New XElement("returnCD", code), New XElement("returnMsg", message), content)
    End Function

    ''' <summary>The element argN of the wrapper (unqualified; a qualified one is taken too), Nothing when absent or nil.</summary>
    Private Shared Function ArgElement(ByVal op As XElement, ByVal index As Integer) As XElement
        Dim e As XElement = op.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "arg" & index)
        If e Is Nothing OrElse CStr(e.Attribute(Xsi + "nil")) = "true" Then
            Return Nothing
        End If
        Return e
    End Function

    Private Shared Function Arg(ByVal op As XElement, ByVal index As Integer) As String
        Dim e As XElement = ArgElement(op, index)
        Return If(e Is Nothing, Nothing, e.Value)
    End Function

    Private Shared Function Child(ByVal parent As XElement, ByVal name As String) As String
        If parent Is Nothing Then
            Return Nothing
        End If
        Dim e As XElement = parent.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        Return If(e Is Nothing, Nothing, e.Value)
    End Function

    ' ---- the stand-in's own requests ----

    Private Sub HandleStub(ByVal ctx As HttpListenerContext)
        Dim q As Specialized.NameValueCollection = ctx.Request.QueryString
        Dim groupID As String = q("groupID")
        If String.IsNullOrEmpty(groupID) Then
            Write(ctx, 400, "text/plain; charset=utf-8", "groupID is missing")
            Return
        End If
        Select Case ctx.Request.HttpMethod & " " & ctx.Request.Url.AbsolutePath
            Case "GET /stub/received"
                Dim held As XElement = store.Held(groupID)
                If held Is Nothing Then
                    Write(ctx, 404, "text/plain; charset=utf-8", "nothing held for " & groupID)
                Else
                    Write(ctx, 200, "text/xml; charset=utf-8", held)
                End If
            Case "POST /stub/company"
                store.AddCompany(groupID, q("name"), q("ruby"))
                Write(ctx, 200, "text/plain; charset=utf-8", "ok")
            Case "POST /stub/appliUse"
                store.SetAppliUse(groupID, q("memberKbn"), String.Equals(q("value"), "true", StringComparison.OrdinalIgnoreCase))
                Write(ctx, 200, "text/plain; charset=utf-8", "ok")
            Case Else
                Write(ctx, 404, "text/plain; charset=utf-8", "unknown request")
        End Select
    End Sub

    ' ---- writing ----

    Private Sub WriteFault(ByVal ctx As HttpListenerContext, ByVal code As String, ByVal message As String)
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "S", Soap.NamespaceName),
            New XElement(Soap + "Body",
                New XElement(Soap + "Fault",
                    New XElement("faultcode", "S:" & code),
                    New XElement("faultstring", message),
                    New XElement("detail"))))
        Write(ctx, 500, "text/xml; charset=utf-8", envelope)
    End Sub

    Private Shared Sub Write(ByVal ctx As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal content As Object)
        Dim bytes As Byte()
        If TypeOf content Is XElement Then
            Using ms As New MemoryStream()
                Using w As Xml.XmlWriter = Xml.XmlWriter.Create(ms, New Xml.XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                    CType(content, XElement).Save(w)
                End Using
                bytes = ms.ToArray()
            End Using
        Else
            bytes = New UTF8Encoding(False).GetBytes(CStr(content))
        End If
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

End Class
