''' <summary>
''' My Number data of the clients: the office's lock state (M_CmmNumberLock), the numbers
''' (M_CmmNumberInfo) and the log of the work done on them (T_CmmNumberLogInfo).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkMyNumberUtilLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The lock state of the office's My Number data; an office that has set no lock gives
    ''' MyNumberLockStatus.Nothing.
    ''' </summary>
    Public Function GetMyNumberLockStatus(ByVal userContext As UserContextData) As FwkConst.MyNumberLockStatus
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        Dim value As Object = New FwkSettingDac().ExecScalar( _
            "SELECT LockStatus FROM M_CmmNumberLock WHERE JimushoID = @JimushoID", params, userContext.SubSystemVersion)
        If value Is Nothing OrElse value Is DBNull.Value Then
            Return FwkConst.MyNumberLockStatus.Nothing
        End If
        Return CType(NInt(value), FwkConst.MyNumberLockStatus)
    End Function

    ''' <summary>
    ''' The My Numbers of the given number IDs of a client: every ID asked for is a key of the
    ''' result, with an empty string where no number is registered.
    ''' </summary>
    Public Function GetMyNumberList(ByVal userContext As UserContextData, ByVal komonsakiID As String, ByVal numberIDList As List(Of Integer)) As Dictionary(Of Integer, String)
        Dim result As New Dictionary(Of Integer, String)
        If numberIDList Is Nothing OrElse numberIDList.Count = 0 Then
            Return result
        End If
        Dim ids As List(Of Integer) = numberIDList.Distinct().ToList()

        Dim params As DacBase.ParameterCollection = KomonsakiParameters(userContext, komonsakiID)
        Dim names As New List(Of String)
        For i As Integer = 0 To ids.Count - 1
            names.Add("@NumberID" & i)
            params.Add("@NumberID" & i, ids(i))
            result(ids(i)) = String.Empty
        Next
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT NumberID, MyNumber FROM M_CmmNumberInfo WHERE JimushoID = @JimushoID AND KomonsakiID = @KomonsakiID " & _
            "AND NumberID IN (" & String.Join(", ", names) & ")", params, "M_CmmNumberInfo", userContext.SubSystemVersion)
        For Each row As DataRow In table.Rows
            result(NInt(row("NumberID"))) = If(NStr(row("MyNumber")), String.Empty)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Whether a My Number is registered under the number ID; with <paramref name="myNumber"/>
    ''' given, whether it is that number.
    ''' </summary>
    Public Function IsMyNumberExist(ByVal userContext As UserContextData, ByVal komonsakiID As String, ByVal numberID As Integer, ByVal myNumber As String) As Boolean
        Dim params As DacBase.ParameterCollection = KomonsakiParameters(userContext, komonsakiID)
        params.Add("@NumberID", numberID)
        Dim sql As String = "SELECT COUNT(*) FROM M_CmmNumberInfo WHERE JimushoID = @JimushoID AND KomonsakiID = @KomonsakiID " & _
                            "AND NumberID = @NumberID AND ISNULL(MyNumber, '') <> ''"
        If Not String.IsNullOrEmpty(myNumber) Then
            sql &= " AND MyNumber = @MyNumber"
            params.Add("@MyNumber", myNumber)
        End If
        Return NInt(New FwkSettingDac().ExecScalar(sql, params, userContext.SubSystemVersion)) > 0
    End Function

    ''' <summary>
    ''' Writes the entries of the My Number work log.
    ''' </summary>
    Public Sub LogRegist(ByVal userContext As UserContextData, ByVal logInfo As CmmNumberLogInfoCollection)
        If logInfo Is Nothing Then
            Return
        End If
        Dim dac As New FwkSettingDac
        For Each entry As CmmNumberLogInfoInputData In logInfo
            Dim params As New DacBase.ParameterCollection
            params.Add("@JimushoID", userContext.JimushoID)
            params.Add("@UserID", userContext.User.UserID)
            params.Add("@SubSystemID", userContext.SubSystemID)
            params.Add("@Shoribi", entry.Shoribi)
            params.Add("@KomonsakiName", entry.KomonsakiName)
            params.Add("@FromJigyoNendo", DateOrNull(entry.FromJigyoNendo))
            params.Add("@ToJigyoNendo", DateOrNull(entry.ToJigyoNendo))
            params.Add("@Shori", entry.Shori)
            params.Add("@Naiyo", entry.Naiyo)
            params.Add("@Biko", If(entry.Biko Is Nothing, String.Empty, String.Join(",", entry.Biko)))
            params.Add("@AccountName", entry.AccountName)
            dac.ExecInsert( _
                "INSERT INTO T_CmmNumberLogInfo (JimushoID, UserID, SubSystemID, Shoribi, KomonsakiName, FromJigyoNendo, ToJigyoNendo, Shori, Naiyo, Biko, AccountName, LastUpdateTime) " & _
                "VALUES (@JimushoID, @UserID, @SubSystemID, @Shoribi, @KomonsakiName, @FromJigyoNendo, @ToJigyoNendo, @Shori, @Naiyo, @Biko, @AccountName, GETDATE())", _
                params, userContext.SubSystemVersion)
        Next
    End Sub

    Private Shared Function KomonsakiParameters(ByVal userContext As UserContextData, ByVal komonsakiID As String) As DacBase.ParameterCollection
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@KomonsakiID", komonsakiID)
        Return params
    End Function

    Private Shared Function DateOrNull(ByVal value As Date) As Object
        If value = Date.MinValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

End Class
