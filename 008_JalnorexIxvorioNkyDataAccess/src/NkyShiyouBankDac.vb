' Reads, inserts and deletes rows of the M_NkyShiyouBank table, which holds ShiyouBankID, BankCode
' and BankName for a StartYmd to EndYmd period under a JimushoID and NaibuID pair. All three
' operations work on the whole key pair with no date condition, so every period row is read or
' removed together. SelectInfo gets its empty typed NkyShiyouBankData from GetNkyShiyouBank.
' InsertInfo builds one parameterised INSERT and runs it per row. Each call goes through the
' DacBase helpers, and the connection overload is used only when con is supplied.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data




''' <summary>
''' 年金支払機関マスタ用データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShiyouBankDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセット定義ID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセットの環状ID</returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed dataset NkyShiyouBankData that GetNkyShiyouBank creates;
            ' NkyShiyouBankHistoryDac returns the same id.
            Return "NkyShiyouBankData"
        End Get
    End Property

    ''' <summary>
    ''' 情報選択処理
    ''' </summary>
    ''' <param name="JimushoID">選択する事務所ID</param>
    ''' <param name="NaibuID">選択する内部識別ID</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>選択したデータ</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As New StringBuilder
        Sql.Append("SELECT  JimushoID ")
        Sql.Append(" , NaibuID ")
        Sql.Append(" , ShiyouBankID ")
        Sql.Append(" , StartYmd ")
        Sql.Append(" , EndYmd ")
        Sql.Append(" , BankCode ")
        Sql.Append(" , BankName ")
        Sql.Append(" , RowVersion ")
        Sql.Append(" , LastUpdateUserID ")
        Sql.Append(" , LastUpdateTime ")
        Sql.Append("  FROM  M_NkyShiyouBank ")
        ' No period filter is applied, so a key pair with two period rows returns both, whatever
        ' date they cover.
        Sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        Dim sqlSelect As String = Sql.ToString
        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)
        ' trans reaches the database only together with con; with con Nothing, the connectionless
        ' overload runs and trans is not used.
        If IsNothing(con) Then
            Return ExecSelect(sqlSelect, Param, AddressOf GetNkyShiyouBank, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlSelect, Param, AddressOf GetNkyShiyouBank, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' ExecSelect receives this method by address; CaseSensitive makes string comparisons within
    ''' the dataset, such as Select filters and unique constraints, case-sensitive.
    ''' </summary>
    Private Function GetNkyShiyouBank() As DataSet
        Dim ds As New NkyShiyouBankData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 情報追加処理
    ''' </summary>
    ''' <param name="ds">追加するデータ</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        'パラメータオブジェクト生成
        Dim Param As New ParameterCollection
        ' Parameters are declared once, before the loop, and their values are overwritten for each
        ' row, so the same statement text serves every row.
        Dim Sql As New StringBuilder
        Sql.Append("INSERT INTO  M_NkyShiyouBank ")
        Sql.Append(" ( JimushoID ")
        Sql.Append(" , NaibuID ")
        Sql.Append(" , ShiyouBankID ")
        Sql.Append(" , StartYmd ")
        Sql.Append(" , EndYmd ")
        Sql.Append(" , BankCode ")
        Sql.Append(" , BankName ")
        Sql.Append(" , LastUpdateUserID ")
        Sql.Append(" , LastUpdateTime ) ")
        Sql.Append("     VALUES ")
        Sql.Append(" ( @JimushoID ")
        Sql.Append(" , @NaibuID ")
        Sql.Append(" , @ShiyouBankID ")
        Sql.Append(" , @StartYmd ")
        Sql.Append(" , @EndYmd ")
        Sql.Append(" , @BankCode ")
        Sql.Append(" , @BankName ")
        Sql.Append(" , @LastUpdateUserID ")
        ' LastUpdateTime comes from the database clock through getDate(), and RowVersion is left
        ' out of the column list, so no value is sent for it.
        Sql.Append(" , getDate()) ")

        Dim sqlInsert As String = Sql.ToString()
        'パラメータセット
        Param.Add("@JimushoID")
        Param.Add("@NaibuID")
        Param.Add("@ShiyouBankID")
        Param.Add("@StartYmd")
        Param.Add("@EndYmd")
        Param.Add("@BankCode")
        Param.Add("@BankName")
        Param.Add("@LastUpdateUserID")


        Dim InsCount As Integer = 0
        ' Reads the M_NkyShiyouBank table of the passed dataset; if that table is absent, Tables
        ' returns Nothing and reading Rows throws, and with no rows nothing is inserted and 0 is
        ' returned.
        For Each dr As DataRow In ds.Tables("M_NkyShiyouBank").Rows
            Param("@JimushoID").Value = dr.Item("JimushoID")
            Param("@NaibuID").Value = dr.Item("NaibuID")
            Param("@ShiyouBankID").Value = dr.Item("ShiyouBankID")
            Param("@StartYmd").Value = dr.Item("StartYmd")
            Param("@EndYmd").Value = dr.Item("EndYmd")
            Param("@BankCode").Value = dr.Item("BankCode")
            Param("@BankName").Value = dr.Item("BankName")
            ' UserID is used for every row regardless of the row's own LastUpdateUserID, so with
            ' the default argument an empty string is stored; NkyShikyuKbnHistoryDac instead falls
            ' back to the row value when UserID is empty.
            Param("@LastUpdateUserID").Value = UserID

            If IsNothing(con) Then
                ' The Integer each call returns is added, so InsCount is the sum over all rows.
                InsCount += ExecInsert(sqlInsert, Param, DataVersion)
            Else
                InsCount += ExecInsert(con, trans, sqlInsert, Param, DataVersion)
            End If
        Next

        Return InsCount

    End Function

    ''' <summary>
    ''' 情報削除処理
    ''' </summary>
    ''' <param name="JimushoID">削除する事務所ID</param>
    ''' <param name="NaibuID">削除する内部識別ID</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo


        'パラメータオブジェクト生成
        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As New StringBuilder
        Sql.Append("DELETE FROM M_NkyShiyouBank ")
        ' Removes every period row of the key pair, not only the one in force on some date; the
        ' ExecDelete result is returned directly.
        Sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        Dim sqlDelete As String = Sql.ToString
        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)

        If IsNothing(con) Then
            Return ExecDelete(sqlDelete, Param, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlDelete, Param, DataVersion)
        End If

    End Function


End Class
