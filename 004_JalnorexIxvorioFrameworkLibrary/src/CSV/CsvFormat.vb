Namespace Global.Framework.Library.CSV

    ''' <summary>
    ''' CSV の形式。CsvUtility の読み書きで使う。
    ''' 呼び出し元は Imports Framework.Library.CSV、Global.Framework.Library.CSV.X と書くので、名前空間はルート名前空間の外。
    ''' </summary>
    Public Class CsvFormat

        ''' <summary>区切り文字(既定 ",")</summary>
        Public Property Delimiter As String = ","

        ''' <summary>項目を囲む文字(既定は空文字列: 囲まない)。</summary>
        Public Property Enclosing As String = ""

        ''' <summary>読み込む最初の行(1 から、既定 1)</summary>
        Public Property StartRow As Integer = 1

        ''' <summary>読み込む最後の行(1 から)。0 は最終行まで(既定)。</summary>
        Public Property EndRow As Integer = 0

    End Class

End Namespace
