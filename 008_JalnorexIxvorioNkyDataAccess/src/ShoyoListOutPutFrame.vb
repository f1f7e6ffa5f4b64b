''' <summary>
''' What NkyShoyoListOutPutResultDac.SelectData reads, by the "ActionKbn" value that the bonus
''' list screen (frmNkyShoyoListOutput) puts into the parameter list.
''' </summary>
Public Enum ShoyoListOutPutFrame
    ''' <summary>1: payment dates and output style.</summary>
    PrevSearch = 1
    ''' <summary>2: the bonus item masters (payments, deductions, others).</summary>
    Status = 2
    ''' <summary>4: payment dates after they were registered.</summary>
    AfterToroku = 4
    ''' <summary>5: the list data for printing.</summary>
    Print = 5
    ''' <summary>6: the detail data of the bonus.</summary>
    ShowMeisai = 6
End Enum
