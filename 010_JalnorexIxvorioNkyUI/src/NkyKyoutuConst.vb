''' <summary>
''' Constants shared by the Nky screens.
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class NkyKyoutuConst

    ''' <summary>Function category of salary processing (NkyInputSheetCommon: 1 = bonus, 2 = salary).</summary>
    Public Const NKY_FUNC_KYUYO As Integer = 2

    Private Sub New()
    End Sub

End Class
