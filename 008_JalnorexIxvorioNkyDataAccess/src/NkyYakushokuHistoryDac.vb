' Reads, deletes and inserts job-title history rows in M_NkyYakushoku for one JimushoID and
' NaibuID. Rows are picked by whether a business-date string falls inside each row's
' StartYmd–EndYmd range. SelectInfo and DeleteInfo share the same WHERE clause, so a delete
' removes exactly the rows that a select with the same arguments returns. That lets a caller
' replace the period covering a date by deleting it and then calling InsertInfo. Every operation
' takes an optional connection and transaction: when con is Nothing the base-class overload
' without them runs, otherwise both are passed through so several calls can commit or roll back
' together.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text

''' <summary>
''' 職種履歴テーブルのデータアクセス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyYakushokuHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac

#Region "データセットID"
    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Callers use this ID with FindDataset to locate the dataset holding this table's
            ' rows. It carries the same name as the typed dataset that GetNkyYakushoku creates.
            Return "NkyYakushokuData"
        End Get
    End Property
#End Region
#Region "データ取得"
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部者連番</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        'パラメータコレクション
        Dim _param As New ParameterCollection
        '実行SQL文
        Dim _sql As New StringBuilder

        ' Besides the business columns, the select returns the control columns RowVersion,
        ' LastUpdateUserID and LastUpdateTime. InsertInfo never writes RowVersion and takes
        ' LastUpdateTime from the server clock.
        _sql.Append("SELECT JimushoID ")
        _sql.Append("      ,NaibuID ")
        _sql.Append("      ,YakushokuID ")
        _sql.Append("      ,StartYmd ")
        _sql.Append("      ,EndYmd ")
        _sql.Append("      ,YakushokuCode ")
        _sql.Append("      ,YakushokuName ")
        _sql.Append("      ,ZangyouKeisanFlg ")
        _sql.Append("      ,FushurouKeisanFlg ")
        _sql.Append("      ,YakushokuKbn ")
        _sql.Append("      ,RowVersion ")
        _sql.Append("      ,LastUpdateUserID ")
        _sql.Append("      ,LastUpdateTime ")
        _sql.Append("  FROM M_NkyYakushoku ")
        _sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        ' BETWEEN is inclusive at both ends and compares against the stored StartYmd and EndYmd,
        ' so callers pass the date as yyyyMMdd text. A row whose EndYmd equals GyomuYmd still
        ' matches, and overlapping periods would return more than one row.
        _sql.Append(" AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")

        'パラメータへ設定
        With _param
            .Add("@JimushoID", JimushoID)
            .Add("@NaibuID", NaibuID)
            .Add("@GyomuYmd", GyomuYmd)
        End With

        'データ取得処理
        If con Is Nothing Then
            'トランザクションを設定しない
            Return ExecSelect(_sql.ToString, _
                              _param, _
                              AddressOf GetNkyYakushoku, _
                              DataVersion)
        Else
            'トランザクションを設定する
            Return ExecSelect(con, _
                              trans, _
                              _sql.ToString, _
                              _param, _
                              AddressOf GetNkyYakushoku, _
                              DataVersion)
        End If
    End Function
#End Region
#Region "データ登録"
    ''' <summary>
    ''' データの登録
    ''' </summary>
    ''' <param name="ds">職種情報格納データセット</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserId">ログインユーザーID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserId As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' Running total of the values ExecInsert reports over all loop passes; it stays 0 when the
        ' table has no rows.
        Dim ret As Integer
        'パラメータコレクション
        Dim _param As New ParameterCollection

        Dim _sql As New StringBuilder

        ' The statement text and the parameter set are built once and reused for every row; only
        ' the parameter values change per iteration.
        _sql.Append("INSERT INTO M_NkyYakushoku ")
        _sql.Append("           (JimushoID ")
        _sql.Append("           ,NaibuID ")
        _sql.Append("           ,YakushokuID ")
        _sql.Append("           ,StartYmd ")
        _sql.Append("           ,EndYmd ")
        _sql.Append("           ,YakushokuCode ")
        _sql.Append("           ,YakushokuName ")
        _sql.Append("           ,ZangyouKeisanFlg ")
        _sql.Append("           ,FushurouKeisanFlg ")
        _sql.Append("           ,YakushokuKbn ")
        _sql.Append("           ,LastUpdateUserID ")
        _sql.Append("           ,LastUpdateTime) ")
        _sql.Append("     VALUES ")
        _sql.Append("           (@JimushoID ")
        _sql.Append("           ,@NaibuID ")
        _sql.Append("           ,@YakushokuID ")
        _sql.Append("           ,@StartYmd ")
        _sql.Append("           ,@EndYmd ")
        _sql.Append("           ,@YakushokuCode ")
        _sql.Append("           ,@YakushokuName ")
        _sql.Append("           ,@ZangyouKeisanFlg ")
        _sql.Append("           ,@FushurouKeisanFlg ")
        _sql.Append("           ,@YakushokuKbn ")
        _sql.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the database clock rather than the client, and RowVersion is
        ' not in the column list.
        _sql.Append("           ,GETDATE()) ")

        'パラメータへ設定
        With _param
            ' Names are registered without values here, and each loop pass fills them from the
            ' current row before executing. LastUpdateUserID is filled from the UserId argument,
            ' not from the row's own column, and defaults to an empty string.
            .Add("@JimushoID")
            .Add("@NaibuID")
            .Add("@YakushokuID")
            .Add("@StartYmd")
            .Add("@EndYmd")
            .Add("@YakushokuCode")
            .Add("@YakushokuName")
            .Add("@ZangyouKeisanFlg")
            .Add("@FushurouKeisanFlg")
            .Add("@YakushokuKbn")
            .Add("@LastUpdateUserID")
        End With
        ret = 0

        'データセットに含まれる行数分INSERT
        Dim dr As DataRow
        ' The dataset must contain a table named M_NkyYakushoku; if it does not, Tables returns
        ' Nothing and the loop throws. Each row becomes one INSERT, so three rows that each insert
        ' one record make the function return 3.
        For Each dr In ds.Tables("M_NkyYakushoku").Rows
            With _param
                'キー
                .Item("@JimushoID").Value = dr("JimushoID")
                .Item("@NaibuID").Value = dr("NaibuID")
                .Item("@YakushokuID").Value = dr("YakushokuID")
                .Item("@StartYmd").Value = dr("StartYmd")
                .Item("@EndYmd").Value = dr("EndYmd")

                '入力項目
                .Item("@YakushokuCode").Value = dr("YakushokuCode")
                .Item("@YakushokuName").Value = dr("YakushokuName")
                .Item("@ZangyouKeisanFlg").Value = dr("ZangyouKeisanFlg")
                .Item("@FushurouKeisanFlg").Value = dr("FushurouKeisanFlg")
                .Item("@YakushokuKbn").Value = dr("YakushokuKbn")

                '制御項目
                .Item("@LastUpdateUserID").Value = UserId
            End With

            'コネクションの設定を確認する
            If con Is Nothing Then
                'コネクションを設定しない
                ret = ret + ExecInsert(_sql.ToString, _param, DataVersion)
            Else
                'コネクション・トランザクション指定版
                ret = ret + ExecInsert(con, trans, _sql.ToString, _param, DataVersion)
            End If
        Next

        ' Returns the sum of the per-row results; an empty table yields 0.
        Return ret
    End Function
#End Region
#Region "削除処理"
    ''' <summary>
    ''' 職種情報の削除を行う
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部者連番</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim _param As New ParameterCollection
        Dim _sql As String = ""

        'DELETE文の生成
        _sql &= "DELETE FROM M_NkyYakushoku "
        ' The filter is the same as in SelectInfo, so only rows whose period covers GyomuYmd are
        ' removed. Periods wholly before or after that date stay in the table.
        _sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "
        _sql &= "AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)  "

        'DELETE文に渡すパラメータの生成
        With _param
            .Add("@JimushoID", JimushoID)
            .Add("@NaibuID", NaibuID)
            .Add("@GyomuYmd", GyomuYmd)
        End With

        ' DeleteInsertDataEach passes its connection and transaction here, so the delete and the
        ' inserts that follow it share one unit of work.
        If con Is Nothing Then
            'コネクションを設定しない
            Return ExecDelete(_sql, _param, DataVersion)
        Else
            'コネクション・トランザクション指定版
            Return ExecDelete(con, trans, _sql, _param, DataVersion)
        End If

    End Function
#End Region
#Region "データセット取得関数"
    ''' <summary>
    ''' 職種情報
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyYakushoku() As DataSet
        ' Supplies the typed dataset that SelectInfo hands to ExecSelect as a delegate, so query
        ' results land in NkyYakushokuData rather than a plain DataSet.
        Dim _ds As New NkyYakushokuData
        ' With CaseSensitive set, string comparisons inside this dataset, such as Select filters
        ' and key lookups, distinguish upper and lower case.
        _ds.CaseSensitive = True
        Return _ds
    End Function
#End Region
End Class
