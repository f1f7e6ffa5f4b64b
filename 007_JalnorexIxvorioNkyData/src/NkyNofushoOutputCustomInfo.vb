''' <summary>
''' Carries the choices of the withholding tax payment slip output to the report: which slip
''' (monthly or the half-yearly special case), the half-year or month, the month range, the form
''' (transcription or payment slip) and whether zero amounts are printed.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyNofushoOutputCustomInfo
    Inherits ResultData

    ''' <summary>
    ''' Kind of payment slip. The monthly slip is 0 and the half-yearly special case 1; the input
    ''' controls name the same two kinds by what they total.
    ''' </summary>
    Public Enum NofusyoKubun
        Maitsuki = 0
        Tokurei = 1
        KyuyoShoyoKei = 0
        KyuyoShoyoNofusho = 1
    End Enum

    ''' <summary>
    ''' Form the slip is printed on. 0 (the colour option) is the transcription form, 1 the
    ''' payment slip form itself.
    ''' </summary>
    Public Enum OutputKubun
        Tenkei = 0
        JICHI = 0
        Nofusho = 1
        BUCHI = 1
        NofushoPrint = 1
    End Enum

    Public Property NofusyoKbn As NofusyoKubun
    Public Property MonthIndex As Integer
    Public Property RangeFrom As Integer
    Public Property RangeTo As Integer
    Public Property OutputKbn As OutputKubun
    Public Property ZeroOutputKbn As Boolean
    Public Property OnceFlag As Boolean = True
End Class
