''' <summary>
''' 支給日区分: which pay date of an employee's pay-date row is meant; Zenkai = the previous pay date.
''' </summary>
Public Enum EnumShikyubiKbn As Integer
    Zenkai = 1
End Enum
