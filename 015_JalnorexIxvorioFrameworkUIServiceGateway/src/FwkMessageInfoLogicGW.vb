''' <summary>
''' Gateway to FwkMessageInfoLogic: message texts by message ID.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkMessageInfoLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' Reads the message <paramref name="messageID"/> and puts the values into its named
    ''' places: <paramref name="name1"/> is replaced by <paramref name="value1"/>, and so on.
    ''' </summary>
    Public Function GetMessageInfo(ByVal userContext As UserContextData, ByVal messageID As String, _
                                   Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                   Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                   Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As MessageInfoData
        Return DirectCast(Me.Invoke(userContext, "GetMessageInfo", New Object() {messageID, name1, value1, name2, value2, name3, value3}), MessageInfoData)
    End Function

    ''' <summary>
    ''' Reads the message <paramref name="messageID"/> with any number of named values.
    ''' </summary>
    Public Function GetMessageInfoEX(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As MessageInfoData
        Return DirectCast(Me.Invoke(userContext, "GetMessageInfoEX", New Object() {messageID, parameters}), MessageInfoData)
    End Function

    ''' <summary>
    ''' Reads a message that has its own button texts.
    ''' </summary>
    Public Function GetMessageInfoEX2(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As Locales.MessageInfoData2
        Return DirectCast(Me.Invoke(userContext, "GetMessageInfoEX2", New Object() {messageID, parameters}), Locales.MessageInfoData2)
    End Function

End Class
