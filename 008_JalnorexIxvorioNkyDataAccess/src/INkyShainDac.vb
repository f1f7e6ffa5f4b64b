Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 情報データアクセス基本インターフェース
''' すべてのDACはこのインターフェースを継承・実装し
''' 定型的なメソッドを定義します
''' </summary>
''' <remarks></remarks>

<ClassVersion("1.0.0")> _
Public Interface INkyShainDac
    ''' <summary>
    ''' データセットタイプID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Function SelectInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        ByVal KanriID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0) As DataSet

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Function SelectInfo(ByVal jimushoID As String, _
                        ByVal naibuID As Integer, _
                        ByVal kanriID As String, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal dataVersion As Integer = 0) As DataSet

    ''' <summary>
    ''' データ削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <remarks></remarks>
    Function DeleteInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        ByVal KanriID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0) As Integer

    ''' <summary>
    ''' 登録処理
    ''' </summary>
    ''' <param name="ds">処理対象データセット</param>
    ''' <remarks></remarks>
    Function InsertInfo(ByVal ds As DataSet, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0, _
                        Optional ByVal UserID As String = "") As Integer
End Interface
