Partial Public Class NkyCommon

    ''' <summary>Processing mode of the employee pages (their processMode): a new employee or a stored one.</summary>
    Friend Enum ProcessMode
        Insert = 1
        Update = 2
    End Enum

    ''' <summary>The employee selection of the employee pages by their three buttons (frmNkyShainInfoInput.shainStatus).</summary>
    Friend Enum ShainCheck
        ''' <summary>first button: all employees</summary>
        ZEN_SHAIN = 0
        ''' <summary>second button: employees at work</summary>
        JIZEN_SHAIN = 1
        ''' <summary>third button: retired employees</summary>
        MAE_SHAIN = 2
    End Enum

End Class
