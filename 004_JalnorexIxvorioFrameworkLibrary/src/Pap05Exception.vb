''' =========================================================
''' <summary>フレームワークの例外</summary>
''' =========================================================
Public Class Pap05Exception
    Inherits ApplicationException

    ''' <summary>
    ''' Passes the message straight to ApplicationException; nothing else is stored.
    ''' </summary>
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    ''' <summary>
    ''' Keeps the cause as InnerException for callers and logs that unwrap it.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

End Class

''' <summary>データベースアクセスの例外</summary>
Public Class Pap05DBException
    Inherits Pap05Exception

    ''' <summary>
    ''' Deriving from Pap05Exception lets one Catch of Pap05Exception also catch database failures.
    ''' </summary>
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

End Class

''' <summary>引数の例外</summary>
Public Class Pap05ArgumentException
    Inherits Pap05Exception

    ''' <summary>
    ''' This is a Pap05Exception, not a System.ArgumentException, so a Catch for ArgumentException
    ''' does not take it.
    ''' </summary>
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

End Class

''' <summary>メール送信の例外</summary>
Public Class Pap05MailException
    Inherits Pap05Exception

    ''' <summary>
    ''' Only this constructor is declared, so creating one requires a cause argument.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

End Class
