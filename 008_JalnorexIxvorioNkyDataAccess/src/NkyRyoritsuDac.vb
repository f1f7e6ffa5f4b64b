' Reads, deletes and inserts the rate rows of M_NkyRyoritsu for one office ID and internal ID,
' with no date filter. Each public method runs on its own when con is Nothing, or inside the
' caller's connection and transaction otherwise. The latter is how the result DACs chain a delete
' then an insert in one transaction. TypeDataSetId and GeDBTableInfo both tie the class to the
' NkyRyoritsuData typed dataset, so fetched rows merge into the matching part of a result object.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' 労働保険比率Dacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.0.0")> Public Class NkyRyoritsuDac
  Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
  Implements INkyDac

#Region " 定数・変数定義 "
#End Region

#Region " コンストラクタ "
#End Region

#Region " 型指定DataSetＩＤ "
      ''' <summary>
      ''' Returns the class name of NkyRyoritsuData. Callers pass it to FindDataset, so it decides
      ''' which part of a result object this DAC reads into and saves from.
      ''' </summary>
      Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
          Get
              Return GetType(NkyRyoritsuData).Name
          End Get
      End Property
#End Region

#Region " SELECT処理 "

      ''' <summary>
      ''' 労働保険比率テーブルから情報を取得する.
      ''' </summary>
      ''' <param name="JimushoID">[IN]事務所ID</param>
      ''' <param name="NaibuID">[IN]内部ID</param>
      ''' <param name="con">[IN]DBコネクションオブジェクト</param>
      ''' <param name="trans">[IN]DBトランザクションオブジェクト</param>
      ''' <returns>データセット</returns>
      ''' <remarks>
      ''' フィールドの内容はすべて取得する
      ''' </remarks>
      Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

          Dim param As ParameterCollection = New ParameterCollection
          Dim SQL As New StringBuilder()

          SQL.Append("SELECT JimushoID ")
          SQL.Append("      ,NaibuID ")
          SQL.Append("      ,HokenShubetsu ")
          SQL.Append("      ,JigyoshoID ")
          SQL.Append("      ,ShahoToukyu ")
          SQL.Append("      ,StartYmd ")
          SQL.Append("      ,EndYmd ")
          SQL.Append("      ,ZentaiRyoritsu ")
          SQL.Append("      ,Ryoritsu ")
          SQL.Append("      ,ShoyoJyogen ")
          SQL.Append("      ,Comment ")
          SQL.Append("      ,RowVersion ")
          SQL.Append("      ,LastUpdateUserID ")
          SQL.Append("      ,LastUpdateTime ")
          SQL.Append("  FROM M_NkyRyoritsu ")
          ' The filter uses only the office and internal ID, so rows for every period of that pair
          ' come back.
          SQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
          Dim sqlString As String = SQL.ToString()

          param.Add("@JimushoID", JimushoID)
          param.Add("@NaibuID", NaibuID)

          ' With no connection, the base class runs the query by itself. With one, the query runs
          ' on the caller's connection and transaction and so takes part in that transaction.
          If con Is Nothing Then
              Return ExecSelect(sqlString, param, AddressOf GeDBTableInfo, DataVersion)
          Else
              Return ExecSelect(con, trans, sqlString, param, AddressOf GeDBTableInfo, DataVersion)
          End If

      End Function

  ''' <summary>
  ''' (M)NkyRyoritsuData
  ''' </summary>
  ''' <returns>DataSet</returns>
  ''' <remarks></remarks>
  Private Function GeDBTableInfo() As DataSet

      '戻りのデータセットテーブルの枠のみ（データなし）を生成
      Dim ds As New NkyRyoritsuData
      ' CaseSensitive makes string comparisons within this dataset case sensitive, including those
      ' used by later Merge and Select calls.
      ds.CaseSensitive = True
      Return ds

  End Function
#End Region

#Region "DELETE処理"

  ''' <summary>
  ''' テーブルから該当データを削除します。
  ''' </summary>
  ''' <param name="JimushoID">[IN]事務所ID</param>
  ''' <param name="NaibuID">[IN]内部ID</param>
  ''' <param name="con">[IN]DBコネクションオブジェクト</param>
  ''' <param name="trans">[IN]DBトランザクションオブジェクト</param>
  ''' <returns>処理結果件数</returns>
''' <remarks>
''' 指定されたDataVersionと一致しない場合、OptimisticConcurrencyExceptionエラーをスローします。
''' </remarks>
  Public Overloads Function DeleteInfo( _
      ByVal JimushoID As String, _
      ByVal NaibuID As Integer, _
      Optional ByVal con As SqlClient.SqlConnection = Nothing, _
      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
      Optional ByVal DataVersion As Integer = 0 _
      ) As Integer Implements INkyDac.DeleteInfo
      Dim param As ParameterCollection = New ParameterCollection
      Dim SQLStr As String
      Dim rowCount As Integer

      SQLStr = ""
      SQLStr &= "DELETE FROM M_NkyRyoritsu "
      SQLStr &= "     WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

      ' Parameters are declared by name first and given their values further down.
      param.Add("@JimushoID")
      param.Add("@NaibuID")

      rowCount = 0

      ' パラメータ設定
      param("@JimushoID").Value = JimushoID
      param("@NaibuID").Value = NaibuID

      ' SQL実行
      If con Is Nothing Then
          ' rowCount starts at 0, so the returned value equals the count ExecDelete reports.
          rowCount =  rowCount + ExecDelete(SQLStr, param, DataVersion)
      Else
          rowCount = rowCount + ExecDelete(con, trans, SQLStr, param, DataVersion)
      End If

      Return rowCount

  End Function

#End Region

#Region "Insert"
  ''' <summary>
  ''' 労働保険比率Insert処理.
  ''' </summary>
  ''' <param name="ds">[IN]Insertデータ</param>
  ''' <param name="con">[IN]DBコネクションオブジェクト</param>
  ''' <param name="trans">[IN]DBトランザクションオブジェクト</param>
  ''' <returns>処理件数</returns>
  ''' <remarks></remarks>
  Public Function InsertInfo(ByVal ds As DataSet, _
       Optional ByVal con As SqlClient.SqlConnection = Nothing, _
       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
       Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

      'ds.Tables("M_NkyRyoritsu")を"M_NkyRyoritsu"に変換
      For Each row As DataRow In ds.Tables("M_NkyRyoritsu").Rows
          ' Every row is stamped with the caller's user ID and the application machine's current
          ' time, overwriting what the row held. The M_NkyRyoritsu table must exist in ds,
          ' otherwise the loop reads Rows from Nothing and throws.
          row("LastUpdateUserID") = userId
          row("LastUpdateTime") = DateTime.Now
      Next

      If con Is Nothing Then
          ' The same name is passed as the source table in ds and as the database target table.
          Return ExecInsert(ds, "M_NkyRyoritsu", "M_NkyRyoritsu", dataVersion)
      Else
          Return ExecInsert(ds, "M_NkyRyoritsu", "M_NkyRyoritsu", con, trans, dataVersion)
      End If

  End Function
#End Region


  End Class
