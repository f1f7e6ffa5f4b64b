' A stand-in for the common web API: answers the HTTP GETs <base>NkyData/GetVersion and <base>NkyData/GetData
' (any base path) with the JSON that NkyVersionResultApiData and NkyDataResultApiData of 010 read:
'   GetVersion -> {"ReturnCode":"00","ReturnMessage":"","DataVersion":...}
'   GetData    -> {"ReturnCode":"00","ReturnMessage":"","NkyCommonTodofuken":[rows of M_NkyCommonTodofuken]}
' from the data file (todofuken.json), read at each request. A data file that can't be read gives
' ReturnCode "99" with the reason in ReturnMessage.

Public Class ApiServer

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly dataFile As String

    Public Sub New(ByVal port As Integer, ByVal dataFile As String)
        Me.dataFile = dataFile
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
            Dim path As String = ctx.Request.Url.AbsolutePath
            If ctx.Request.HttpMethod <> "GET" Then
                Write(ctx, 405, "only GET")
            ElseIf path.EndsWith("/NkyData/GetVersion", StringComparison.OrdinalIgnoreCase) Then
                Write(ctx, 200, Answer(Function(data) New JProperty("DataVersion", data("DataVersion"))))
            ElseIf path.EndsWith("/NkyData/GetData", StringComparison.OrdinalIgnoreCase) Then
                Write(ctx, 200, Answer(Function(data) New JProperty("NkyCommonTodofuken", data("NkyCommonTodofuken"))))
            Else
                Write(ctx, 404, "unknown request")
            End If
        Catch ex As Exception
            Try
                Write(ctx, 500, ex.Message)
            Catch
            End Try
        End Try
    End Sub

    Private Function Answer(ByVal part As Func(Of JObject, JProperty)) As String
        Dim reply As New JObject()
        Try
            Dim data As JObject = JObject.Parse(File.ReadAllText(dataFile, Encoding.UTF8))
            reply.Add("ReturnCode", "00")
            reply.Add("ReturnMessage", "")
            reply.Add(part(data))
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Newtonsoft.Json.JsonException
            reply.Add("ReturnCode", "99")
            reply.Add("ReturnMessage", ex.Message)
        End Try
        Return reply.ToString(Newtonsoft.Json.Formatting.None)
    End Function

    Private Shared Sub Write(ByVal ctx As HttpListenerContext, ByVal status As Integer, ByVal text As String)
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(text)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = If(status = 200, "application/json; charset=utf-8", "text/plain; charset=utf-8")
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

End Class
