''' <summary>
''' Values of the LockFlg of the pay/bonus detail rows that the DACs write.
''' </summary>
Public Enum NkyLockFlag
    ''' <summary>1: the detail is fixed (locked).</summary>
    KAKUTEI = 1
End Enum
