Namespace Data

    ''' <summary>
    ''' 処理年度更新の結果: Code 0 = succeeded, 1 = failed (Message then tells why).
    ''' Returned by a subsystem's year transfer logic (e.g. NkyTransferKyuyoLogic.ExecTransfer).
    ''' </summary>
    <ClassVersion("1.0.0")>
    <Serializable()>
    Public Class TransferResultData

        Public Property Code As Integer

        Public Property Message As String

    End Class

End Namespace
