''' <summary>
''' 支給日区分: which pay date of an employee's pay-date row is meant (this time or the previous time).
''' </summary>
Public Enum EnumShikyubiKbn As Integer
    Konkai = 0
    Zenkai = 1
End Enum
