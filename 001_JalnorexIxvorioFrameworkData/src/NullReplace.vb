Friend Class NullReplace

#Region "メソッド"

    ''' <summary>
    ''' 整数型のNull値→0 返還
    ''' </summary>
    ''' <param name="obj">処理対象値</param>
    ''' <returns>変換した値</returns>
    ''' <remarks></remarks>
    Public Shared Function NInt(ByVal obj As Object) As Integer

        ' IsNumeric rejects DBNull, Nothing and non-numeric text, and all of these give 0.
        ' CInt rounds halves to even, so "2.5" gives 2 and "3.5" gives 4. Text like
        ' "3000000000" passes IsNumeric but overflows CInt and throws.
        Dim value As Integer = 0

        If IsNumeric(obj) Then
            value = CInt(obj)
        End If

        Return value

    End Function

    ''' <summary>
    ''' 10進数型のNull値→0 返還
    ''' </summary>
    ''' <param name="obj">処理対象値</param>
    ''' <returns>変換した値</returns>
    ''' <remarks></remarks>
    Public Shared Function NDec(ByVal obj As Object) As Decimal

        Dim value As Decimal

        ' Same rule as NInt. Values that are not numeric become 0, and numeric text converts
        ' with CDec.
        value = 0

        If IsNumeric(obj) Then
            value = CDec(obj)
        End If

        Return value

    End Function

    ''' <summary>
    ''' 文字列型のNULL値→"" 返還
    ''' </summary>
    ''' <param name="obj">処理対象値</param>
    ''' <returns>変換した値</returns>
    ''' <remarks></remarks>
    Public Shared Function NStr(ByVal obj As Object) As String

        Dim value As String = ""

        ' Only DBNull is replaced with "". Any other value goes through CStr.
        If Not IsDBNull(obj) Then
            value = CStr(obj)
        End If

        Return value

    End Function

    ''' <summary>
    ''' 論理型のNULL値 → False 返還
    ''' </summary>
    ''' <param name="obj">処理対象値</param>
    ''' <returns>変換した値</returns>
    ''' <remarks></remarks>
    Public Shared Function NBool(ByVal obj As Object) As Boolean

        Dim value As Boolean = False

        ' Only DBNull becomes False. Any nonzero number converts to True, and text other than
        ' a Boolean or a number throws on CBool.
        If Not IsDBNull(obj) Then
            value = CBool(obj)
        End If

        Return value

    End Function

#End Region

End Class
