' Reads, inserts and deletes rows of M_NkyKyuyoShikyubi for one JimushoID and NaibuID pair,
' serving both INkyDac and INkyBatchSelectDac. SelectSql only returns query text and leaves the
' caller to bind @JimushoID and @NaibuID. SelectInfo builds the same text, binds both parameters
' and runs it through ExecSelect into a case-sensitive NkyKyuyoShikyubiData made by GeDBTableInfo.
' Passing con selects the Exec overload that uses the caller's connection and transaction.
Option Strict On
Option Explicit On

Imports System.Text
Imports System.Data.SqlClient

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与支給日マスタ取得
''' </summary>
Public Class NkyKyuyoShikyubiDac
    Inherits DacBase
    Implements INkyDac
    Implements INkyBatchSelectDac

    ''' <summary>
    ''' DataSet ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            ' One property serves both interfaces, so the batch path and the per-call path report
            ' the same data-set identifier.
            Return "NkyKyuyoShikyubiData"
        End Get
    End Property

    ''' <summary>
    ''' 給与支給日マスタ取得　SQL
    ''' </summary>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ''-- SQL定義
        Dim sql As New StringBuilder
        ' Returns text only; whoever runs it must add the @JimushoID and @NaibuID parameters.
        ' SelectInfo repeats this exact text, so a column change must be made in both places.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,ShikyuKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyubi ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Return sql.ToString()
    End Function

    ''' <summary>
    ''' 給与支給日マスタ取得
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, _
                                       Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim SelectSql As New StringBuilder
        SelectSql.Append("SELECT JimushoID ")
        SelectSql.Append("      ,NaibuID ")
        SelectSql.Append("      ,ShikyuKbnID ")
        SelectSql.Append("      ,Tsuki ")
        SelectSql.Append("      ,Kai ")
        SelectSql.Append("      ,StartYmd ")
        SelectSql.Append("      ,EndYmd ")
        SelectSql.Append("      ,Shikyubi ")
        SelectSql.Append("      ,InputFlg ")
        SelectSql.Append("      ,RowVersion ")
        SelectSql.Append("      ,LastUpdateUserID ")
        SelectSql.Append("      ,LastUpdateTime ")
        SelectSql.Append("  FROM M_NkyKyuyoShikyubi ")
        SelectSql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        ''-- パラメータ設定
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)

        ' A con of Nothing selects the ExecSelect without a connection; otherwise con and trans
        ' are passed on, so the read runs inside the caller's transaction.
        If (con Is Nothing) Then
            Return ExecSelect(SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 定義取得
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        ' Supplied to ExecSelect as a delegate; CaseSensitive makes string comparisons on the
        ' returned tables distinguish case.
        Dim ds As New NkyKyuyoShikyubiData()
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 給与支給日マスタ　削除
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, _
       Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim DeleteSql As String = ""

        ' Removes every row of the JimushoID/NaibuID pair; i only ever holds the single ExecDelete
        ' result.
        DeleteSql += "DELETE FROM M_NkyKyuyoShikyubi "
        DeleteSql += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")

        Dim i As Integer = 0

        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        If (con Is Nothing) Then
            i += ExecDelete(DeleteSql, prmc, DataVersion)
        Else
            i += ExecDelete(con, trans, DeleteSql, prmc, DataVersion)
        End If

        Return i

    End Function

    ''' <summary>
    ''' 給与支給日マスタ　登録
    ''' </summary>
    Overloads Function InsertInfo(ByVal ds As DataSet, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal dataVersion As Integer = 0, _
                                  Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo
        ' Audit columns are written into the caller's DataRows with the client clock before the
        ' whole table goes to ExecInsert, so those rows stay modified even if the insert fails.
        ' The DataSet must hold a table named M_NkyKyuyoShikyubi.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoShikyubi").Rows
            dr("LastUpdateUserID") = userId ''-- ログインID
            dr("LastUpdateTime") = DateTime.Now
        Next
        If (con Is Nothing) Then
            Return ExecInsert(ds, "M_NkyKyuyoShikyubi", "M_NkyKyuyoShikyubi", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoShikyubi", "M_NkyKyuyoShikyubi", con, trans, dataVersion)
        End If
    End Function
End Class
