''' <summary>
''' 情報データアクセス基本インターフェース
''' すべてのDACはこのインターフェースを継承・実装し
''' 定型的なメソッドを定義します
''' </summary>
''' <remarks></remarks>
Public Interface INkyBatchSelectDac

    ''' <summary>
    ''' データセットタイプID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String

    ''' <summary>
    ''' Returns query text as a String rather than a DataSet, so nothing is run by this member.
    ''' </summary>
    Function SelectSql() As String


End Interface

''' <summary>
''' 情報データアクセス基本インターフェース
''' すべてのDACはこのインターフェースを継承・実装し
''' 定型的なメソッドを定義します
''' </summary>
''' <remarks></remarks>
Public Interface INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' データセットタイプID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String

    ''' <summary>
    ''' Same as SelectSql, narrowed by kanriId. Note that it is a String here, unlike the Integer
    ''' KanriID elsewhere.
    ''' </summary>
    Function SelectSql(kanriId As String) As String


End Interface
