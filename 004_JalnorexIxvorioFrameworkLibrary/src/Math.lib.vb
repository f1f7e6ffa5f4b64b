''' <summary>
''' System.Math の関数のうち、Math が Jalnorex.Ixvorio.Framework.Library.Math を指すファイルから呼ばれるもの。
''' どれも System.Math の同名の関数に渡す。
''' </summary>
Partial Public Class Math

    ''' <summary>
    ''' Rounds toward negative infinity; for example, -1.5 gives -2.
    ''' </summary>
    Public Shared Function Floor(ByVal d As Decimal) As Decimal
        Return System.Math.Floor(d)
    End Function

    Public Shared Function Floor(ByVal d As Double) As Double
        Return System.Math.Floor(d)
    End Function

    ''' <summary>
    ''' Rounds toward positive infinity; for example, -1.5 gives -1 and 1.2 gives 2.
    ''' </summary>
    Public Shared Function Ceiling(ByVal d As Decimal) As Decimal
        Return System.Math.Ceiling(d)
    End Function

    Public Shared Function Ceiling(ByVal d As Double) As Double
        Return System.Math.Ceiling(d)
    End Function

    ''' <summary>
    ''' Drops the fraction toward zero; for example, -1.5 gives -1, where Floor gives -2.
    ''' </summary>
    Public Shared Function Truncate(ByVal d As Decimal) As Decimal
        Return System.Math.Truncate(d)
    End Function

    Public Shared Function Truncate(ByVal d As Double) As Double
        Return System.Math.Truncate(d)
    End Function

    ''' <summary>
    ''' Integer.MinValue has no positive counterpart, so System.Math.Abs throws OverflowException
    ''' for it.
    ''' </summary>
    Public Shared Function Abs(ByVal value As Integer) As Integer
        Return System.Math.Abs(value)
    End Function

    ''' <summary>
    ''' As with Integer, Long.MinValue throws OverflowException.
    ''' </summary>
    Public Shared Function Abs(ByVal value As Long) As Long
        Return System.Math.Abs(value)
    End Function

    Public Shared Function Abs(ByVal value As Decimal) As Decimal
        Return System.Math.Abs(value)
    End Function

    Public Shared Function Abs(ByVal value As Double) As Double
        Return System.Math.Abs(value)
    End Function

    Public Shared Function Min(ByVal val1 As Integer, ByVal val2 As Integer) As Integer
        Return System.Math.Min(val1, val2)
    End Function

    Public Shared Function Min(ByVal val1 As Long, ByVal val2 As Long) As Long
        Return System.Math.Min(val1, val2)
    End Function

    Public Shared Function Min(ByVal val1 As Decimal, ByVal val2 As Decimal) As Decimal
        Return System.Math.Min(val1, val2)
    End Function

    ''' <summary>
    ''' A NaN in either argument gives NaN.
    ''' </summary>
    Public Shared Function Min(ByVal val1 As Double, ByVal val2 As Double) As Double
        Return System.Math.Min(val1, val2)
    End Function

    Public Shared Function Max(ByVal val1 As Integer, ByVal val2 As Integer) As Integer
        Return System.Math.Max(val1, val2)
    End Function

    Public Shared Function Max(ByVal val1 As Long, ByVal val2 As Long) As Long
        Return System.Math.Max(val1, val2)
    End Function

    Public Shared Function Max(ByVal val1 As Decimal, ByVal val2 As Decimal) As Decimal
        Return System.Math.Max(val1, val2)
    End Function

    Public Shared Function Max(ByVal val1 As Double, ByVal val2 As Double) As Double
        Return System.Math.Max(val1, val2)
    End Function

    ''' <summary>
    ''' Without a mode, System.Math.Round uses MidpointRounding.ToEven: 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Public Shared Function Round(ByVal d As Decimal) As Decimal
        Return System.Math.Round(d)
    End Function

    ''' <summary>
    ''' decimals must be 0 to 28, otherwise ArgumentOutOfRangeException; halves still go to even.
    ''' </summary>
    Public Shared Function Round(ByVal d As Decimal, ByVal decimals As Integer) As Decimal
        Return System.Math.Round(d, decimals)
    End Function

    ''' <summary>
    ''' Pass MidpointRounding.AwayFromZero for half-up results; for example, 2.5 gives 3 and -2.5
    ''' gives -3.
    ''' </summary>
    Public Shared Function Round(ByVal d As Decimal, ByVal mode As MidpointRounding) As Decimal
        Return System.Math.Round(d, mode)
    End Function

    Public Shared Function Round(ByVal d As Decimal, ByVal decimals As Integer, ByVal mode As MidpointRounding) As Decimal
        Return System.Math.Round(d, decimals, mode)
    End Function

    Public Shared Function Round(ByVal d As Double) As Double
        Return System.Math.Round(d)
    End Function

    ''' <summary>
    ''' digits must be 0 to 15. The binary value may lie just below the decimal text, so 2.675 to 2
    ''' digits can give 2.67.
    ''' </summary>
    Public Shared Function Round(ByVal d As Double, ByVal digits As Integer) As Double
        Return System.Math.Round(d, digits)
    End Function

    Public Shared Function Round(ByVal d As Double, ByVal mode As MidpointRounding) As Double
        Return System.Math.Round(d, mode)
    End Function

    Public Shared Function Round(ByVal d As Double, ByVal digits As Integer, ByVal mode As MidpointRounding) As Double
        Return System.Math.Round(d, digits, mode)
    End Function

    ''' <summary>
    ''' Works in Double, so Decimal arguments are converted and may lose precision.
    ''' </summary>
    Public Shared Function Pow(ByVal x As Double, ByVal y As Double) As Double
        Return System.Math.Pow(x, y)
    End Function

End Class
