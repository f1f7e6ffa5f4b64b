Partial Public Class NkyConst

#Region "社員情報の処理モードと社員選択"
    ''' <summary>Processing mode of the employee pages: a new employee (the pages' processMode 1).</summary>
    Public Const MODE_ADD As Integer = 1
    ''' <summary>Processing mode of the employee pages: an employee who is stored (processMode 2).</summary>
    Public Const MODE_UPDATE As Integer = 2

    ''' <summary>Employee list of the first selection button (frmNkyShainInfoInput.GetShainListData 0: all employees).</summary>
    Public Const kojinn As Integer = 0
    ''' <summary>Employee list of the second selection button (1: employees at work, ShainStatus "1").</summary>
    Public Const kojinnFuka As Integer = 1
    ''' <summary>Employee list of the third selection button (2: retired employees, ShainStatus "3").</summary>
    Public Const kanni As Integer = 2

    ''' <summary>Employee selection that a new employee starts in (frmNkyShainInfoInput.shainStatus: the first button).</summary>
    Public Const SHAININFO_STATUS_IN As Integer = 0
#End Region

End Class
