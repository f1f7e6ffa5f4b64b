Namespace Global.Framework.Library.CSV

    ''' <summary>CsvUtility.SaveCsv の結果</summary>
    Public Class CsvSaveResultData

        ''' <summary>書き込めたか</summary>
        Public Property Result As Boolean

        ''' <summary>書き込めなかったときの例外(書き込めたときは Nothing)</summary>
        Public Property Err As Exception

    End Class

End Namespace
