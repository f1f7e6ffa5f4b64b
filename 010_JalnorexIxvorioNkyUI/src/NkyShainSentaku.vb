''' <summary>
''' The employee selection of the employee pages, by its three buttons (optShainSentaku1-3), as
''' frmNkyShainInfoInput.GetShainListData and shainStatus number them.
''' </summary>
Public Enum ShainSentakuNo
    ''' <summary>first button: all employees</summary>
    Ippan = 0
    ''' <summary>second button</summary>
    Taishoku = 1
    ''' <summary>third button</summary>
    MiKanryo = 2
End Enum

''' <summary>The employee selection that frmNkyShainInfoInput.shainStatus holds (first, second, third button).</summary>
Public Enum ShainStatus
    Genzaishain = 0
    Zaishokushain = 1
    Taishokushain = 2
End Enum

''' <summary>The employee selection of the bank pages (first, second, third button).</summary>
Public Enum ShainSentakuMode
    All = 0
    NowWorking = 1
    Resign = 2
End Enum

''' <summary>What NkyShainInfoInputBusinessLogicGW.GetData reads (its actionKbn).</summary>
Public Enum GetShainMode
    ''' <summary>the employees' header rows (ShainInfoInputData) with their codes and states</summary>
    ShainData = 5
End Enum
