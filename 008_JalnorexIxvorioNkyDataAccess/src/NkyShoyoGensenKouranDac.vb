' Reads, inserts and deletes rows of M_NkyShoyoGensenKouran for one office, selected by JimushoID,
' as an INkyDac. Reading returns every stored row of the office ordered by GyoID in a typed
' NkyShoyoGensenKouranData. Inserting writes each row of a DataSet's M_NkyShoyoGensenKouran table
' with one parameterised statement, and deleting removes the whole office's rows. InsertInfo keeps
' existing rows, so replacing an office's set means calling DeleteInfo first. Passing the same con
' and trans to both puts them on one connection and transaction.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' -----------------------------------------------------------------------------
''' <summary>
''' 賞与源泉控除率Dacクラス
''' </summary>
''' <remarks>
''' </remarks>
''' <history>
''' 	2012/02/09	新規
''' </history>
''' -----------------------------------------------------------------------------
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoGensenKouranDac
    Inherits DacBase
    Implements INkyDac

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This is the same ID that NkyShoyoGensenKouranHistoryDac returns, so a caller that
            ' looks up a dataset by ID gets the same NkyShoyoGensenKouranData for either class.
            Return "NkyShoyoGensenKouranData"
        End Get
    End Property

#Region "賞与源泉控除率取得"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率情報を取得する為に必要なSQL文を実行しその結果を返す
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>検索結果</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/09	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
             Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim prmc As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      ,GensenZeiRitsu ")
        sql.Append("      ,ShahoKojoFuyo0 ")
        sql.Append("      ,ShahoKojoFuyo1 ")
        sql.Append("      ,ShahoKojoFuyo2 ")
        sql.Append("      ,ShahoKojoFuyo3 ")
        sql.Append("      ,ShahoKojoFuyo4 ")
        sql.Append("      ,ShahoKojoFuyo5 ")
        sql.Append("      ,ShahoKojoFuyo6 ")
        sql.Append("      ,ShahoKojoFuyo7 ")
        ' RowVersion is read here, but InsertInfo never writes it, and it sets LastUpdateTime on
        ' the server.
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyShoyoGensenKouran ")
        ' Only JimushoID limits the rows, so every period stored for the office is returned, not
        ' only the one valid on a given date.
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  ORDER BY GyoID ")

        Dim sqlState As String
        sqlState = sql.ToString

        prmc.Add("@JimushoID", JimushoID)

        ' A null con selects the ExecSelect overload without a connection; otherwise the caller's
        ' con and trans are passed on. The delegate supplies the typed DataSet to be filled.
        If con Is Nothing Then
            Return ExecSelect(sqlState, prmc, New Framework.DataAccess.DacBase.GetDataSet(AddressOf GetNkyShoyoGensenKouran), DataVersion)
        Else
            Return ExecSelect(con, trans, sqlState, prmc, New Framework.DataAccess.DacBase.GetDataSet(AddressOf GetNkyShoyoGensenKouran), DataVersion)
        End If

    End Function

#End Region

#Region "賞与源泉控除率新規追加"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率情報を新規に追加する為に必要なSQL文を実行する
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/09	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
              Optional ByVal DataVersion As Integer = 0, _
              Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo


        ' One statement text and one parameter collection serve every row; only the parameter
        ' values change between executions.
        Dim prmc As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("INSERT INTO M_NkyShoyoGensenKouran ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,GyoID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,GensenZeiRitsu ")
        sql.Append("           ,ShahoKojoFuyo0 ")
        sql.Append("           ,ShahoKojoFuyo1 ")
        sql.Append("           ,ShahoKojoFuyo2 ")
        sql.Append("           ,ShahoKojoFuyo3 ")
        sql.Append("           ,ShahoKojoFuyo4 ")
        sql.Append("           ,ShahoKojoFuyo5 ")
        sql.Append("           ,ShahoKojoFuyo6 ")
        sql.Append("           ,ShahoKojoFuyo7 ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@GyoID ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@GensenZeiRitsu ")
        sql.Append("           ,@ShahoKojoFuyo0 ")
        sql.Append("           ,@ShahoKojoFuyo1 ")
        sql.Append("           ,@ShahoKojoFuyo2 ")
        sql.Append("           ,@ShahoKojoFuyo3 ")
        sql.Append("           ,@ShahoKojoFuyo4 ")
        sql.Append("           ,@ShahoKojoFuyo5 ")
        sql.Append("           ,@ShahoKojoFuyo6 ")
        sql.Append("           ,@ShahoKojoFuyo7 ")
        sql.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the database server's clock through GETDATE(), not from the
        ' row or a parameter.
        sql.Append("           ,GETDATE()) ")


        Dim sqlState As String
        sqlState = sql.ToString

        'パラメータの設定
        prmc.Add("@JimushoID")
        prmc.Add("@GyoID")
        prmc.Add("@StartYmd")
        prmc.Add("@EndYmd")
        prmc.Add("@GensenZeiRitsu")
        prmc.Add("@ShahoKojoFuyo0")
        prmc.Add("@ShahoKojoFuyo1")
        prmc.Add("@ShahoKojoFuyo2")
        prmc.Add("@ShahoKojoFuyo3")
        prmc.Add("@ShahoKojoFuyo4")
        prmc.Add("@ShahoKojoFuyo5")
        prmc.Add("@ShahoKojoFuyo6")
        prmc.Add("@ShahoKojoFuyo7")
        prmc.Add("@LastUpdateUserID")

        ' ds must hold a table named M_NkyShoyoGensenKouran with every column read below. If that
        ' table is missing, Tables returns Nothing and the loop fails on Rows. Counts are summed:
        ' three rows that each insert one record return 3, and an empty table returns 0 without
        ' running any statement.
        Dim intCnt As Integer = 0
        For Each insRow As DataRow In ds.Tables("M_NkyShoyoGensenKouran").Rows

            prmc("@JimushoID").Value = insRow("JimushoID")
            prmc("@GyoID").Value = insRow("GyoID")
            prmc("@StartYmd").Value = insRow("StartYmd")
            prmc("@EndYmd").Value = insRow("EndYmd")
            prmc("@GensenZeiRitsu").Value = insRow("GensenZeiRitsu")
            prmc("@ShahoKojoFuyo0").Value = insRow("ShahoKojoFuyo0")
            prmc("@ShahoKojoFuyo1").Value = insRow("ShahoKojoFuyo1")
            prmc("@ShahoKojoFuyo2").Value = insRow("ShahoKojoFuyo2")
            prmc("@ShahoKojoFuyo3").Value = insRow("ShahoKojoFuyo3")
            prmc("@ShahoKojoFuyo4").Value = insRow("ShahoKojoFuyo4")
            prmc("@ShahoKojoFuyo5").Value = insRow("ShahoKojoFuyo5")
            prmc("@ShahoKojoFuyo6").Value = insRow("ShahoKojoFuyo6")
            prmc("@ShahoKojoFuyo7").Value = insRow("ShahoKojoFuyo7")
            ' The user ID comes from the argument, so every row inserted in one call gets the same
            ' LastUpdateUserID, and any value in the row's own column is ignored.
            prmc("@LastUpdateUserID").Value = UserId

            ' An exception from ExecInsert stops the loop at that row, and this method does not
            ' undo the rows inserted before it.
            If con Is Nothing Then
                intCnt += ExecInsert(sqlState, prmc, DataVersion)
            Else
                intCnt += ExecInsert(con, trans, sqlState, prmc, DataVersion)
            End If

        Next

        Return intCnt

    End Function

#End Region

#Region "賞与源泉控除率削除"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率情報から指定の事務所のものを削除する為に必要なSQL文を実行する
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>処理件数</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/09	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
             Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' The delete is keyed on JimushoID alone, so every period of the office goes at once. The
        ' history class, by contrast, removes only the period containing a date.
        Dim prmc As New DacBase.ParameterCollection
        Dim sqlState As New System.Text.StringBuilder

        sqlState.Append("DELETE FROM M_NkyShoyoGensenKouran ")
        sqlState.Append("WHERE JimushoID = @JimushoID ")

        prmc.Add("@JimushoID", JimushoID)

        If con Is Nothing Then
            Return ExecDelete(sqlState.ToString, prmc, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlState.ToString, prmc, DataVersion)
        End If

    End Function

#End Region

#Region "賞与源泉控除率データセット取得"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率のデータテーブルを取得する
    ''' </summary>
    ''' <returns>データテーブル</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/09	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyShoyoGensenKouran() As System.Data.DataSet

        ' Returns a new, empty typed dataset for ExecSelect to fill. CaseSensitive = True makes
        ' string comparisons in its tables, such as Select filters and sorting, case sensitive.
        Dim ds As New NkyShoyoGensenKouranData
        ds.CaseSensitive = True

        Return ds

    End Function

#End Region

End Class
