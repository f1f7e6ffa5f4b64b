' Converts database or late-bound values to Integer, Decimal, String or Boolean, with a default
' for missing values. NInt and NDec test with IsNumeric, so Nothing, DBNull and non-numeric text
' all give 0. NStr and NBool test only for DBNull and pass everything else through implicit
' late-bound conversion, so their results for other odd inputs depend on that conversion.
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
''' ''' =========================================================
''' <summary>NULL値置換ユーティリティークラス</summary>
''' =========================================================
Public Class NullReplace
    ''' ''' =========================================================
    ''' <summary>NULL値を数値の既定値０に変換する。</summary>
    ''' <param name="obj">項目名</param> 
    ''' <returns>変換後の値</returns>
    ''' <remarks>
    ''' ・数値として認識しないのもの及びNULLの場合、０を返す。<br/>
    ''' </remarks>
    ''' =========================================================
    Public Shared Function NInt(ByVal obj) As Integer
        Dim results As Integer = 0

        '2014.01.30 NULL時にのみ意図した挙動となる処理を改変
        If IsNumeric(obj) Then
            ' Numeric text is converted with banker's rounding, so "12.5" gives 12 and "13.5"
            ' gives 14. Values outside the Integer range throw OverflowException.
            results = obj
        End If

        Return results

    End Function

    ''' ''' =========================================================
    ''' <summary>NULL値を数値の既定値０に変換する。</summary>
    ''' <param name="obj">項目名</param> 
    ''' <returns>変換後の値</returns>
    ''' <remarks>
    ''' ・数値として認識しないのもの及びNULLの場合、０を返す。<br/>
    ''' </remarks>
    ''' =========================================================
    Public Shared Function NDec(ByVal obj) As Decimal
        Dim results As Decimal = 0.0

        '2014.01.30 NULL時にのみ意図した挙動となる処理を改変
        If IsNumeric(obj) Then
            ' Any value that IsNumeric accepts is converted to Decimal; text is read using the
            ' current culture.
            results = obj
        End If

        Return results

    End Function


    ''' ''' =========================================================
    ''' <summary>NULL値を文字列の既定値"" ブランクに変換する。</summary>
    ''' <param name="obj">項目名</param> 
    ''' <returns>変換後の値</returns>
    ''' <remarks>
    ''' ・NULLの場合、ブランクを返す。<br/>
    ''' </remarks>
    ''' =========================================================
    Public Shared Function NStr(ByVal obj) As String
        Dim results As String = ""

        '2014.01.30 NULL時にのみ意図した挙動となる処理を改変
        If Not IsDBNull(obj) Then
            ' Nothing is not DBNull, so it is assigned and the result is Nothing rather than an
            ' empty string. Other types go through string conversion.
            results = obj
        End If

        Return results

    End Function


    ''' ''' =========================================================
    ''' <summary>NULL値を既定値False　に変換する。</summary>
    ''' <param name="obj">項目名</param> 
    ''' <returns>変換後の値</returns>
    ''' <remarks>
    ''' ・NULLの場合、Falseを返す。<br/>
    ''' </remarks>
    ''' =========================================================
    Public Shared Function NBool(ByVal obj) As Boolean
        Dim results As Boolean = False

        '2014.01.30 NULL時にのみ意図した挙動となる処理を改変
        If Not IsDBNull(obj) Then
            ' Only DBNull is defaulted. Nothing converts to False, and numbers give True when
            ' nonzero. Text that is neither a Boolean word nor a number throws
            ' InvalidCastException.
            results = obj
        End If

        Return results

    End Function


End Class
