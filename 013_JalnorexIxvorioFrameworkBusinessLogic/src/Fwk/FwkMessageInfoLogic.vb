''' <summary>
''' Message texts of the program by message ID (table M_FwkMessageInfo).
''' </summary>
''' <remarks>
''' A named place in a title, text or button text is written {Name}; the caller's value for
''' Name is put in its place. A message ID without a row gives a message whose text is the ID.
''' </remarks>
<ClassVersion("1.0.0")>
Public Class FwkMessageInfoLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Reads a message with up to three named values (name1 is replaced by value1, …).
    ''' </summary>
    Public Function GetMessageInfo(ByVal userContext As UserContextData, ByVal messageID As String, _
                                   Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                   Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                   Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As MessageInfoData
        Dim parameters As New List(Of MessageParameter)
        For Each pair As String() In New String()() {New String() {name1, value1}, New String() {name2, value2}, New String() {name3, value3}}
            If Not String.IsNullOrEmpty(pair(0)) Then
                Dim parameter As New MessageParameter
                parameter.Parameter = pair(0)
                parameter.ChangeString = pair(1)
                parameters.Add(parameter)
            End If
        Next
        Return GetMessageInfoEX(userContext, messageID, parameters.ToArray())
    End Function

    ''' <summary>
    ''' Reads a message with any number of named values.
    ''' </summary>
    Public Function GetMessageInfoEX(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As MessageInfoData
        Dim result As New MessageInfoData
        SetMessage(userContext, result, messageID, parameters)
        Return result
    End Function

    ''' <summary>
    ''' Reads a message that has its own button texts.
    ''' </summary>
    Public Function GetMessageInfoEX2(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As Locales.MessageInfoData2
        Dim result As New Locales.MessageInfoData2
        Dim row As DataRow = SetMessage(userContext, result, messageID, parameters)
        If row IsNot Nothing Then
            result.MessageIsHTML = NBool(row("MessageIsHTML"))
            result.CustomBottomText1 = FillIn(NStr(row("CustomBottomText1")), parameters)
            result.CustomBottomText2 = FillIn(NStr(row("CustomBottomText2")), parameters)
        End If
        Return result
    End Function

    Private Function SetMessage(ByVal userContext As UserContextData, ByVal result As MessageInfoData, ByVal messageID As String, ByVal parameters() As MessageParameter) As DataRow
        Dim table As DataTable = New FwkMessageInfoDac().SelectInfo(messageID, userContext.SubSystemVersion)
        result.MessageID = messageID
        If table.Rows.Count = 0 Then
            result.MessageLevel = MessageLevel.Infomation
            result.MessageTitle = String.Empty
            result.MessageContents = messageID
            Return Nothing
        End If
        Dim row As DataRow = table.Rows(0)
        result.MessageLevel = CType(NInt(row("MessageLevel")), MessageLevel)
        result.MessageTitle = FillIn(NStr(row("MessageTitle")), parameters)
        result.MessageContents = FillIn(NStr(row("MessageContents")), parameters)
        Return row
    End Function

    Private Shared Function FillIn(ByVal text As String, ByVal parameters() As MessageParameter) As String
        If text Is Nothing OrElse parameters Is Nothing Then
            Return text
        End If
        For Each parameter As MessageParameter In parameters
            If parameter IsNot Nothing AndAlso Not String.IsNullOrEmpty(parameter.Parameter) Then
                text = text.Replace("{" & parameter.Parameter & "}", If(parameter.ChangeString, String.Empty))
            End If
        Next
        Return text
    End Function

End Class

''' <summary>
''' Reads M_FwkMessageInfo.
''' </summary>
<ClassVersion("1.0.0")>
Friend Class FwkMessageInfoDac
    Inherits DacBase

    Public Function SelectInfo(ByVal messageID As String, ByVal dataVersion As Integer) As DataTable
        Dim params As New ParameterCollection
        params.Add("@MessageID", messageID)
        Dim sql As String = "SELECT MessageID, MessageLevel, MessageTitle, MessageContents, MessageIsHTML, CustomBottomText1, CustomBottomText2 " & _
                            "FROM M_FwkMessageInfo WHERE MessageID = @MessageID"
        Return ExecSelect(sql, params, AddressOf GetMessageInfoDataSet, dataVersion).Tables(0)
    End Function

    Private Function GetMessageInfoDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("M_FwkMessageInfo")
        Return ds
    End Function

End Class
