' Stand-in for the My Number module's business logic (Number.BusinessLogic.dll), which the
' payroll's My Number reset (NkyMNBResetBusinessLogic) loads from <ePAPFolder>Application\ and
' calls by name: only SelectJyugyoinNumberInfo, reading the module's registry table M_CmmNumberInfo.

''' <summary>The My Numbers that the module holds for the subsystems.</summary>
Public Class CmmMnbToSysBusinessLogic

    ''' <summary>
    ''' The registry rows of the context's office and client (employees, spouses and dependants,
    ''' by DataKubun) as the table M_CmmNumberInfo.
    ''' </summary>
    Public Function SelectJyugyoinNumberInfo(ByVal userContext As UserContextData) As DataSet
        Dim params As New DacBase.ParameterCollection
        params.Add("@JimushoID", userContext.JimushoID)
        params.Add("@KomonsakiID", userContext.Komonsaki.KomonsakiID)
        Return DacBase.ExecSelect( _
            "SELECT NumberID, JugyoinNumberID, DataKubun, Name FROM M_CmmNumberInfo " & _
            "WHERE JimushoID = @JimushoID AND KomonsakiID = @KomonsakiID ORDER BY NumberID", _
            params, AddressOf CreateDataSet, userContext.SubSystemVersion)
    End Function

    Private Shared Function CreateDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("M_CmmNumberInfo")
        Return ds
    End Function

End Class
