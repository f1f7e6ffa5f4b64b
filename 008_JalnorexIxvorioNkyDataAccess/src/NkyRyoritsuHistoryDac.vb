' Reads, deletes and inserts M_NkyRyoritsu rate rows whose validity period covers a given date,
' for one office ID and internal ID. SelectInfo and DeleteInfo both filter with the date BETWEEN
' StartYmd AND EndYmd, so for the same date they act on the same rows. InsertInfo writes every row
' of the dataset's M_NkyRyoritsu table with one parameterised INSERT per row. As in the
' non-history class, each method runs alone when con is Nothing and inside the caller's
' transaction otherwise. Reads come back shaped as NkyRyoritsuData.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' 労働保険比率Dacクラス(履歴)
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> Public Class NkyRyoritsuHistoryDac
  Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase
  Implements INkyHistoryDac

#Region " 定数・変数定義 "
#End Region

#Region " コンストラクタ "
#End Region

#Region " 型指定DataSetＩＤ "
  ''' <summary>
  ''' Same typed dataset name as NkyRyoritsuDac, so both classes fill the same part of a result
  ''' object.
  ''' </summary>
  Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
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
  Public Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             ByVal StartYmd As String, _
                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                              Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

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
      ' BETWEEN includes both ends. A row with period S to E is returned when S ≤ @StartYmd ≤ E,
      ' so a date equal to EndYmd still matches.
      SQL.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@StartYmd  BETWEEN StartYmd AND EndYmd)")
      Dim sqlString As String = SQL.ToString()

      param.Add("@JimushoID", JimushoID)
      param.Add("@NaibuID", NaibuID)
      ' Despite its name, StartYmd is the reference date, which is the formatted business date
      ' when called from the result DACs. It is not a row's start.
      param.Add("@StartYmd", StartYmd)

      If con Is Nothing Then
          Return ExecSelect(sqlString, param, AddressOf GetNkyRyoritsu, DataVersion)
      Else
          Return ExecSelect(con, trans, sqlString, param, AddressOf GetNkyRyoritsu, DataVersion)
      End If


  End Function

#End Region

#Region " INSERT処理 "
  ''' <summary>
  ''' 労働保険比率テーブルに情報を登録を追加する.
  ''' </summary>
  ''' <param name="ds">[IN]データセット</param>
  ''' <param name="con">[IN]DBコネクションオブジェクト</param>
  ''' <param name="trans">[IN]DBトランザクションオブジェクト</param>
  ''' <returns>
  ''' 処理結果件数
  ''' </returns>
  ''' <remarks>
  ''' データセットの内容により登録を実施
  ''' </remarks>
Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
						   Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
						   Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
						   Optional ByVal DataVersion As Integer = 0, _
						   Optional ByVal UserId As String = "" _
						  ) As Integer Implements INkyHistoryDac.InsertInfo

Dim Param As ParameterCollection = New ParameterCollection
Dim SQL As New StringBuilder()

' RowVersion is absent from the column list, so the insert leaves its value to the table's own
' definition.
SQL.Append("INSERT INTO M_NkyRyoritsu ")
SQL.Append("           (JimushoID ")
SQL.Append("           ,NaibuID ")
SQL.Append("           ,HokenShubetsu ")
SQL.Append("           ,JigyoshoID ")
SQL.Append("           ,ShahoToukyu ")
SQL.Append("           ,StartYmd ")
SQL.Append("           ,EndYmd ")
SQL.Append("           ,ZentaiRyoritsu ")
SQL.Append("           ,Ryoritsu ")
SQL.Append("           ,ShoyoJyogen ")
SQL.Append("           ,Comment ")
SQL.Append("           ,LastUpdateUserID ")
      SQL.Append("           ,LastUpdateTime) ")
SQL.Append("     VALUES ")
SQL.Append("           (@JimushoID ")
SQL.Append("           ,@NaibuID ")
SQL.Append("           ,@HokenShubetsu ")
SQL.Append("           ,@JigyoshoID ")
SQL.Append("           ,@ShahoToukyu ")
SQL.Append("           ,@StartYmd ")
SQL.Append("           ,@EndYmd ")
SQL.Append("           ,@ZentaiRyoritsu ")
SQL.Append("           ,@Ryoritsu ")
SQL.Append("           ,@ShoyoJyogen ")
      SQL.Append("           ,@Comment ")
      SQL.Append("           ,@LastUpdateUserID ")
      ' LastUpdateTime comes from GETDATE(), the database server's clock, rather than the
      ' application clock used by NkyRyoritsuDac.
      SQL.Append("           ,GETDATE()) ")
Dim SQLQuery As String = SQL.ToString()

' One parameter set is declared once and its values are overwritten for each row, so each
' ExecInsert sees only the current row's values.
Param.Add("@JimushoID")
Param.Add("@NaibuID")
Param.Add("@HokenShubetsu")
Param.Add("@JigyoshoID")
Param.Add("@ShahoToukyu")
Param.Add("@StartYmd")
Param.Add("@EndYmd")
Param.Add("@ZentaiRyoritsu")
Param.Add("@Ryoritsu")
Param.Add("@ShoyoJyogen")
Param.Add("@Comment")
      Param.Add("@LastUpdateUserID")

Dim rowCount As Integer = 0

'更新処理実行（キー：事務所ID　内部ID）
For Each row As DataRow In ds.Tables("M_NkyRyoritsu").Rows


	' パラメータセット
	Param("@JimushoID").Value = row("JimushoID")
	' Values are copied column by column from the row. A column missing from the dataset's table
	' throws before that row is inserted.
	Param("@NaibuID").Value = row("NaibuID")
	Param("@HokenShubetsu").Value = row("HokenShubetsu")
	Param("@JigyoshoID").Value = row("JigyoshoID")
	Param("@ShahoToukyu").Value = row("ShahoToukyu")
	Param("@StartYmd").Value = row("StartYmd")
	Param("@EndYmd").Value = row("EndYmd")
	Param("@ZentaiRyoritsu").Value = row("ZentaiRyoritsu")
	Param("@Ryoritsu").Value = row("Ryoritsu")
	Param("@ShoyoJyogen").Value = row("ShoyoJyogen")
	Param("@Comment").Value = row("Comment")
          ' The user ID comes from the argument rather than from the row, and is the same for
          ' every inserted row.
          Param("@LastUpdateUserID").Value = UserId

          If con Is Nothing Then
              ' The counts from each row's ExecInsert are summed. An empty table runs no SQL and
              ' returns 0.
              rowCount = rowCount + ExecInsert(SQLQuery, Param, DataVersion)
          Else
              rowCount = rowCount + ExecInsert(con, trans, SQLQuery, Param, DataVersion)
          End If
Next

' The result is the total across all rows, for example 3 for three rows that each report one
' insert.
Return rowCount
End Function
#End Region

#Region "DELETE処理"

  ''' <summary>
  ''' テーブルから該当データを削除します。
  ''' </summary>
  ''' <param name="JimushoID">[IN]事務所ID</param>
  ''' <param name="NaibuID">[IN]内部ID</param>
  ''' <returns>処理結果件数</returns>
  ''' <remarks>
  ''' </remarks>
Public Overloads Function DeleteInfo( _
      ByVal JimushoID As String, _
      ByVal NaibuID As Integer, _
      ByVal StartYmd As String, _
      Optional ByVal con As SqlClient.SqlConnection = Nothing, _
      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
      Optional ByVal DataVersion As Integer = 0 _
      ) As Integer Implements INkyHistoryDac.DeleteInfo
      Dim Param As ParameterCollection = New ParameterCollection
      Dim SQLStr As String

      SQLStr = ""
      SQLStr &= "DELETE FROM M_NkyRyoritsu "
      ' Only rows whose period covers the given date are removed, so rows of other periods for the
      ' same office and internal ID remain.
      SQLStr &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)  "

      Param.Add("@JimushoID", JimushoID)
      Param.Add("@NaibuID", NaibuID)
      ' The argument named StartYmd is bound to @GyomuYmd, the name the DELETE text uses.
      Param.Add("@GyomuYmd", StartYmd)

      If con Is Nothing Then
          ' ExecDelete's count is returned directly, with no accumulation.
          Return ExecDelete(SQLStr, Param, DataVersion)
      Else
          Return ExecDelete(con, trans, SQLStr, Param, DataVersion)
      End If

  End Function

#End Region

#Region " Private メソッド "

  ''' <summary>
  ''' (M)(履歴)MNkyRyoritsuData
  ''' </summary>
  ''' <returns>DataSet</returns>
  ''' <remarks></remarks>
  Private Function GetNkyRyoritsu() As DataSet

      '戻りのデータセットテーブルの枠のみ（データなし）を生成
      Dim ds As New NkyRyoritsuData
      ' An empty NkyRyoritsuData shell is handed to ExecSelect as the shape to fill. CaseSensitive
      ' makes string comparisons within it case sensitive.
      ds.CaseSensitive = True
      Return ds

  End Function

#End Region

  End Class
