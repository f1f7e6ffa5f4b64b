Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 情報データアクセス基本インターフェース
''' すべてのDACはこのインターフェースを継承・実装し
''' 定型的なメソッドを定義します
''' </summary>
''' <remarks></remarks>

<ClassVersion("1.0.0")> _
Public Interface INkyShainMeisaiDeleteDac
    ''' <summary>
    ''' データ削除処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <remarks></remarks>
    Function DeleteInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer,
                        ByVal kanriID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = 0) As Integer
End Interface
