''' <summary>
''' The log of the output of personal information (table T_FwkPersonalInfoLog): who output,
''' printed or exported it, on which screen, when and for how many people.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkPersonalInfoLogLogic
    Inherits BusinessLogicBase

    Public Sub RegistLog(ByVal userContext As UserContextData, ByVal formID As String, ByVal logKbn As Integer, ByVal targetCount As Integer, _
                         ByVal memo1 As String, ByVal memo2 As String)
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", NStr(userContext.JimushoID))
        p.Add("@UserID", If(userContext.User Is Nothing, String.Empty, NStr(userContext.User.UserID)))
        p.Add("@SubSystemID", NStr(userContext.SubSystemID))
        p.Add("@NaibuID", If(userContext.Komonsaki Is Nothing, 0, userContext.Komonsaki.NaibuID))
        p.Add("@FormID", NStr(formID))
        p.Add("@LogKbn", logKbn)
        p.Add("@TargetCount", targetCount)
        p.Add("@Memo1", NStr(memo1))
        p.Add("@Memo2", NStr(memo2))
        Call New FwkPersonalInfoLogDac().ExecInsert( _
            "INSERT INTO T_FwkPersonalInfoLog (JimushoID, UserID, SubSystemID, NaibuID, FormID, LogKbn, TargetCount, Memo1, Memo2, LogTime) " & _
            "VALUES (@JimushoID, @UserID, @SubSystemID, @NaibuID, @FormID, @LogKbn, @TargetCount, @Memo1, @Memo2, GETDATE())", p, userContext.SubSystemVersion)
    End Sub

End Class

''' <summary>Writes T_FwkPersonalInfoLog.</summary>
<ClassVersion("1.0.0")>
Friend Class FwkPersonalInfoLogDac
    Inherits DacBase
End Class
