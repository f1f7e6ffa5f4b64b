''' <summary>
''' Locks of the screens (table T_FwkExclusion). A lock is named by the office, the subsystem,
''' the function (DetailesFuncID) and the client (NaibuID) and is held by the screen that
''' registered it (ExclusionGuid); while it is held, nobody else can register the same lock.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkExclusionLogic
    Inherits BusinessLogicBase

    Private Const KeyCondition As String = _
        "JimushoID = @JimushoID AND SubSystemID = @SubSystemID AND DetailesFuncID = @DetailesFuncID AND NaibuID = @NaibuID"

    ''' <summary>
    ''' Registers the lock of <paramref name="parameters"/>; CheckResult is False (and nothing is
    ''' registered) when another holder holds it.
    ''' </summary>
    Public Function ExclusionRegister(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                      ByVal level As Integer, ByVal isCheckOnly As Boolean) As ExclusionResultData
        Dim dac As New FwkExclusionDac
        Dim result As New ExclusionResultData
        Dim p As DacBase.ParameterCollection = KeyParameters(parameters)
        Dim others As Integer = NInt(dac.ExecScalar("SELECT COUNT(*) FROM T_FwkExclusion WHERE " & KeyCondition & " AND ExclusionGuid <> @ExclusionGuid", _
                                                    p, DataVersion(userContext)))
        If others > 0 Then
            result.CheckResult = False
            Return result
        End If
        result.CheckResult = True
        If isCheckOnly Then
            Return result
        End If
        Dim mine As Integer = NInt(dac.ExecScalar("SELECT COUNT(*) FROM T_FwkExclusion WHERE " & KeyCondition & " AND ExclusionGuid = @ExclusionGuid", _
                                                  KeyParameters(parameters), DataVersion(userContext)))
        If mine = 0 Then
            Dim insert As DacBase.ParameterCollection = KeyParameters(parameters)
            insert.Add("@UserID", NStr(parameters.UserID))
            insert.Add("@ExclusionLevel", level)
            insert.Add("@FromNendo", DateOrNull(parameters.FromNendo))
            insert.Add("@ToNendo", DateOrNull(parameters.ToNendo))
            insert.Add("@SystemFromNendo", DateOrNull(parameters.SystemFromNendo))
            insert.Add("@SystemToNendo", DateOrNull(parameters.SystemToNendo))
            dac.ExecInsert("INSERT INTO T_FwkExclusion (ExclusionGuid, JimushoID, SubSystemID, DetailesFuncID, NaibuID, UserID, ExclusionLevel, " & _
                           "FromNendo, ToNendo, SystemFromNendo, SystemToNendo, RegistTime) VALUES (@ExclusionGuid, @JimushoID, @SubSystemID, " & _
                           "@DetailesFuncID, @NaibuID, @UserID, @ExclusionLevel, @FromNendo, @ToNendo, @SystemFromNendo, @SystemToNendo, GETDATE())", _
                           insert, DataVersion(userContext))
        End If
        Return result
    End Function

    ''' <summary>CheckResult is True when nobody holds the lock of <paramref name="parameters"/>.</summary>
    Public Function ExclusionCheck(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                   ByVal level As Integer, ByVal isOtherOnly As Boolean) As ExclusionResultData
        Dim sql As String = "SELECT COUNT(*) FROM T_FwkExclusion WHERE " & KeyCondition
        If isOtherOnly Then
            sql &= " AND ExclusionGuid <> @ExclusionGuid"
        End If
        Dim count As Integer = NInt(New FwkExclusionDac().ExecScalar(sql, KeyParameters(parameters), DataVersion(userContext)))
        Dim result As New ExclusionResultData
        result.CheckResult = (count = 0)
        Return result
    End Function

    ''' <summary>
    ''' Releases the lock that the holder <paramref name="parameters"/>.ExclusionGuid holds
    ''' (with <paramref name="isAllFunctions"/> every lock of that holder); True when one was released.
    ''' </summary>
    Public Function ExclusionRelease(ByVal userContext As UserContextData, ByVal parameters As ExclusionResultData.ExclusionParameters, _
                                     ByVal isAllFunctions As Boolean) As Boolean
        Dim p As New DacBase.ParameterCollection
        p.Add("@ExclusionGuid", NStr(parameters.ExclusionGuid))
        Dim sql As String = "DELETE FROM T_FwkExclusion WHERE ExclusionGuid = @ExclusionGuid"
        If Not isAllFunctions Then
            p.Add("@DetailesFuncID", NStr(parameters.DetailesFuncID))
            sql &= " AND DetailesFuncID = @DetailesFuncID"
        End If
        Return New FwkExclusionDac().ExecDelete(sql, p, DataVersion(userContext)) > 0
    End Function

    Private Shared Function KeyParameters(ByVal parameters As ExclusionResultData.ExclusionParameters) As DacBase.ParameterCollection
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", NStr(parameters.JimushoID))
        p.Add("@SubSystemID", NStr(parameters.SubSystemID))
        p.Add("@DetailesFuncID", NStr(parameters.DetailesFuncID))
        p.Add("@NaibuID", parameters.NaibuID)
        p.Add("@ExclusionGuid", NStr(parameters.ExclusionGuid))
        Return p
    End Function

    Private Shared Function DateOrNull(ByVal value As Date) As Object
        If value = Date.MinValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

    Private Shared Function DataVersion(ByVal userContext As UserContextData) As Integer
        Return If(userContext Is Nothing, 0, userContext.SubSystemVersion)
    End Function

End Class

''' <summary>Reads and writes T_FwkExclusion.</summary>
<ClassVersion("1.0.0")>
Friend Class FwkExclusionDac
    Inherits DacBase
End Class
