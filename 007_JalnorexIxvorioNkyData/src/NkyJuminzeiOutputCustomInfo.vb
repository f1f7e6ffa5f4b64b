' Carries three string values, each kept in a private field behind a plain read/write property;
' inheriting ResultData lets it travel wherever the framework expects a result object.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class NkyJuminzeiOutputCustomInfo
    Inherits ResultData


    ''' <summary>
    ''' None of the three fields has an initializer and the constructor is empty, so each stays
    ''' Nothing until its property is set.
    ''' </summary>
    Private localGetu As String
    Private sityousonFrom As String
    Private sityousonTo As String

    Public Sub New()

    End Sub


    Public Property LocalGetuValue As String
        Get
            Return Me.localGetu
        End Get
        Set(value As String)
            Me.localGetu = value
        End Set
    End Property

    Public Property SityousonFromValue As String
        Get
            Return Me.sityousonFrom
        End Get
        Set(value As String)
            Me.sityousonFrom = value
        End Set
    End Property

    Public Property SityousonToValue As String
        Get
            Return Me.sityousonTo
        End Get
        Set(value As String)
            Me.sityousonTo = value
        End Set
    End Property
End Class
