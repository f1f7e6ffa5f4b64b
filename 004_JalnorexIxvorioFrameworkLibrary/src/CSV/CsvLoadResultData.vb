Namespace Global.Framework.Library.CSV

    ''' <summary>CsvUtility.LoadCsv の結果</summary>
    Public Class CsvLoadResultData

        ''' <summary>読み込めたか</summary>
        Public Property Result As Boolean

        ''' <summary>読み込めなかったときの例外(読み込めたときは Nothing)</summary>
        Public Property Err As Exception

        ''' <summary>
        ''' 読み込んだデータ。列はすべて String で、列数は最も項目の多い行に合わせ、足りない項目は空文字列。
        ''' 読み込めなかったときは行も列もない表。
        ''' </summary>
        Public Property CsvData As New DataTable

    End Class

End Namespace
