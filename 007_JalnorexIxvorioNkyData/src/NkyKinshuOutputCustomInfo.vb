' Holds the search conditions for one output request as a ResultData, with each value in a private
' field behind a read/write property of its own. Each property stores and returns its backing
' field with no checks, so the order of the From/To bounds, the date range and the contents of
' SelectList are left as the caller set them. Six string fields form three From/To pairs, two
' Nullable(Of DateTime) fields form a date range, and the remaining strings and one string array
' carry the other choices. No field is initialised, so every string and the array start as
' Nothing, and both dates start with HasValue False.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠明細情報（キー情報）クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKinshuOutputCustomInfo
    Inherits ResultData

    ''' <summary>
    ''' Backing field for the Kobetsu property. The field name differs from the property name, so
    ''' trace uses by the property.
    ''' </summary>
    Private kobetsuSelect As String
    Private jigyoshoCodeFromSet As String
    Private jigyoshoCodeToSet As String
    Private bukaCodeFromSet As String
    Private bukaCodeToSet As String
    Private shainCodeFromSet As String
    Private shainCodeToSet As String
    ''' <summary>
    ''' Backing array for SelectList. The getter returns this same array, so a holder that changes
    ''' its elements also changes what this object holds. The setter keeps whatever array the caller
    ''' passes.
    ''' </summary>
    Private selectListSet() As String
    Private monthSet As String
    Private kaiSet As String
    Private typeSet As String
    ''' <summary>
    ''' Nullable, so an unset bound can be told apart from a real date. Read HasValue before Value,
    ''' because Value on an empty Nullable throws InvalidOperationException.
    ''' </summary>
    Private _ShikyuYmdFrom As Nullable(Of DateTime)
    Private _ShikyuYmdTo As Nullable(Of DateTime)


    ''' <summary>
    ''' 項目１
    ''' </summary>
    Public Property Kobetsu() As String
        Get
            Return kobetsuSelect
        End Get
        Set(ByVal value As String)
            kobetsuSelect = value
        End Set
    End Property


    ''' <summary>
    ''' 支給日開始
    ''' </summary>
    Public Property ShikyuYmdFrom() As Nullable(Of DateTime)
        Get
            Return _ShikyuYmdFrom
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _ShikyuYmdFrom = value
        End Set
    End Property


    ''' <summary>
    ''' 支給日終了
    ''' </summary>
    Public Property ShikyuYmdTo() As Nullable(Of DateTime)
        Get
            Return _ShikyuYmdTo
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _ShikyuYmdTo = value
        End Set
    End Property


    ''' <summary>
    ''' 事業所コードFrom
    ''' </summary>
    Public Property JigyoshoFrom() As String
        Get
            Return jigyoshoCodeFromSet
        End Get
        Set(ByVal value As String)
            jigyoshoCodeFromSet = value
        End Set
    End Property


    ''' <summary>
    ''' 事業所コードTo
    ''' </summary>
    Public Property JigyoshoTo() As String
        Get
            Return jigyoshoCodeToSet
        End Get
        Set(ByVal value As String)
            jigyoshoCodeToSet = value
        End Set
    End Property


    ''' <summary>
    ''' 部門コードFrom
    ''' </summary>
    Public Property BukaCodeFrom() As String
        Get
            Return bukaCodeFromSet
        End Get
        Set(ByVal value As String)
            bukaCodeFromSet = value
        End Set
    End Property


    ''' <summary>
    ''' 部門コードTo
    ''' </summary>
    Public Property BukaCodeTo() As String
        Get
            Return bukaCodeToSet
        End Get
        Set(ByVal value As String)
            bukaCodeToSet = value
        End Set
    End Property


    ''' <summary>
    ''' 社員コードFrom
    ''' </summary>
    Public Property ShainCodeFrom() As String
        Get
            Return shainCodeFromSet
        End Get
        Set(ByVal value As String)
            shainCodeFromSet = value
        End Set
    End Property


    ''' <summary>
    ''' 社員コードTo
    ''' </summary>
    Public Property ShainCodeTo() As String
        Get
            Return shainCodeToSet
        End Get
        Set(ByVal value As String)
            shainCodeToSet = value
        End Set
    End Property


    ''' <summary>
    ''' 出力Select項目
    ''' </summary>
    Public Property SelectList() As String()
        Get
            Return selectListSet
        End Get
        Set(ByVal value As String())
            selectListSet = value
        End Set
    End Property


    ''' <summary>
    ''' 月
    ''' </summary>
    Public Property Month() As String
        Get
            ' Month and Kai are kept as strings, so no numeric range is enforced here. A value
            ' such as "13" is stored unchanged.
            Return monthSet
        End Get
        Set(ByVal value As String)
            monthSet = value
        End Set
    End Property


    ''' <summary>
    ''' 回
    ''' </summary>
    Public Property Kai() As String
        Get
            Return kaiSet
        End Get
        Set(ByVal value As String)
            kaiSet = value
        End Set
    End Property


    ''' <summary>
    ''' 基本給/勤怠手当
    ''' </summary>
    Public Property Type() As String
        Get
            Return typeSet
        End Get
        Set(ByVal value As String)
            typeSet = value
        End Set
    End Property


End Class
