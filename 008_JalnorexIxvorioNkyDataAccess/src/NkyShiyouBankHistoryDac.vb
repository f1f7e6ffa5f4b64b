' Handles the M_NkyShiyouBank table by date: SelectInfo and DeleteInfo narrow the JimushoID and
' NaibuID pair to rows whose StartYmd to EndYmd period contains the business date GyomuDate.
' InsertInfo adds new period rows from a dataset. SelectInfo passes ExecSelect the address of
' GetNkyShiyouBank, which supplies an empty typed NkyShiyouBankData. InsertInfo prepares one
' parameterised INSERT and runs it once per row, adding up the results. Every method uses the
' DacBase overload with connection and transaction only when con is supplied.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 年金支払機関マスタ 履歴用データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShiyouBankHistoryDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' データセット定義ID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセットの環状ID</returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Same id as NkyShiyouBankDac, as both read M_NkyShiyouBank into NkyShiyouBankData.
            Return "NkyShiyouBankData"
        End Get
    End Property

    ''' <summary>
    ''' 情報選択処理（履歴あり）
    ''' </summary>
    ''' <param name="JimushoID">選択する事務所ID</param>
    ''' <param name="NaibuID">選択する内部識別ID</param>
    ''' <param name="GyomuDate">対象データを選択する日（ある時点のデータのみ選択するか否か）</param>
    ''' <returns>選択したデータ</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuDate As String, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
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
        ' BETWEEN includes both ends, so a row starting or ending exactly on GyomuDate matches; if
        ' periods of one key overlap, every covering row is returned.
        Sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")
        Dim sqlSelect As String = Sql.ToString
        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)
        Param.Add("@GyomuDate", GyomuDate)
        ' trans is passed on only with con; with con Nothing it is not used.
        If IsNothing(con) Then
            Return ExecSelect(sqlSelect, Param, AddressOf GetNkyShiyouBank, DataVersion)    'データの取得
        Else
            Return ExecSelect(con, trans, sqlSelect, Param, AddressOf GetNkyShiyouBank, DataVersion)    'データの取得
        End If
    End Function

    ''' <summary>
    ''' ExecSelect receives this factory by address; it returns a new, empty NkyShiyouBankData with
    ''' case-sensitive string comparison on every call.
    ''' </summary>
    Private Function GetNkyShiyouBank() As DataSet
        Dim ds As New NkyShiyouBankData
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' 情報追加（新規）
    ''' </summary>
    ''' <param name="ds">追加するデータ</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        'パラメータオブジェクト生成
        Dim Param As New ParameterCollection
        ' The statement text matches NkyShiyouBankDac.InsertInfo exactly, so any change to the
        ' column list has to be made in both classes.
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
        ' getDate() gives LastUpdateTime the database server's time, and RowVersion is absent from
        ' the column list, so no value for it is sent.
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
        ' Each row of the passed dataset's M_NkyShiyouBank table becomes one INSERT; an absent
        ' table makes Rows throw because Tables returns Nothing, and an empty table returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyShiyouBank").Rows
            Param("@JimushoID").Value = dr.Item("JimushoID")
            Param("@NaibuID").Value = dr.Item("NaibuID")
            Param("@ShiyouBankID").Value = dr.Item("ShiyouBankID")
            Param("@StartYmd").Value = dr.Item("StartYmd")
            Param("@EndYmd").Value = dr.Item("EndYmd")
            Param("@BankCode").Value = dr.Item("BankCode")
            Param("@BankName").Value = dr.Item("BankName")
            ' UserID overrides the row's own LastUpdateUserID for every row; the default argument
            ' stores an empty string.
            Param("@LastUpdateUserID").Value = UserID

            If IsNothing(con) Then
                InsCount += ExecInsert(sqlInsert, Param, DataVersion)
            Else
                InsCount += ExecInsert(con, trans, sqlInsert, Param, DataVersion)
            End If
        Next

        ' The sum of the per-row ExecInsert results, for example 2 for a two-row table whose
        ' inserts each return 1.
        Return InsCount

    End Function

    ''' <summary>
    ''' Deletes only the rows of the key whose period contains GyomuDate, so periods before and
    ''' after that date survive; for a key with periods A, B and C where only B covers the date,
    ''' just B is removed.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        'パラメータオブジェクト生成
        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As New StringBuilder
        Sql.Append("DELETE FROM M_NkyShiyouBank ")
        Sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")
        Dim sqlDelete As String = Sql.ToString
        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)
        Param.Add("@GyomuDate", GyomuDate)

        If IsNothing(con) Then
            Return ExecDelete(sqlDelete, Param, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlDelete, Param, DataVersion)
        End If
    End Function

End Class
