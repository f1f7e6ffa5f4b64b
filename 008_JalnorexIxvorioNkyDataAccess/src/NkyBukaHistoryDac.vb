' Gives the same M_NkyBuka access as NkyBukaDac but through INkyHistoryDac, where reads and
' deletes are limited to rows whose StartYmd to EndYmd period contains a given GyomuYmd. Its
' TypeDataSetId is also "NkyBukaData", and GetNkyBuka builds the same typed DataSet, so both DACs
' exchange the same DataSet shape. InsertInfo takes no date and writes every row in the DataSet. A
' delete for one GyomuYmd followed by an insert therefore removes only the periods covering that
' day and then adds whatever the DataSet holds.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

<Attribute.ClassVersion("1.0.0")> _
Public Class NkyBukaHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region "メンバ変数"

#End Region

    '********************************************************************************
    '* [機能]コンストラクタ
    '********************************************************************************
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' The same key as NkyBukaDac, so a lookup by this string cannot tell which of the two DACs
    ''' filled the DataSet.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyBukaData"
        End Get
    End Property


#Region "SELECT"


    '********************************************************************************
    '* [機能]部課情報の取得
    '********************************************************************************
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuYmd As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0 _
                                ) As System.Data.DataSet Implements Nky.DataAccess.INkyHistoryDac.SelectInfo

        Dim params As New ParameterCollection
        Dim sql As New Text.StringBuilder
        sql.Append("SELECT JimushoID, NaibuID, ")
        sql.Append("BukaID, StartYmd, EndYmd, BukaCode, BukaName, RowVersion, LastUpdateUserID, LastUpdateTime ")
        sql.Append("FROM  M_NkyBuka")
        ' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals GyomuYmd is
        ' selected. GyomuYmd is bound as a String and compared by the database with those columns,
        ' so it must be in a form they compare with correctly.
        sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")

        Dim strSql As String = sql.ToString()

        '変数を設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyomuYmd", GyomuYmd)

        ' When con is Nothing the overload without a connection is used; otherwise con and trans,
        ' which may be Nothing, are passed through together with DataVersion.
        If (con Is Nothing) Then
            'SELECT実行
            Return Me.ExecSelect(strSql, params, AddressOf Me.GetNkyBuka, DataVersion)
        Else
            'SELECT実行
            Return Me.ExecSelect(con, trans, strSql, params, AddressOf Me.GetNkyBuka, DataVersion)
        End If

    End Function

    '********************************************************************************
    '* [機能]DataSet取得
    '********************************************************************************
    Private Function GetNkyBuka() As DataSet
        Dim dat As New NkyBukaData
        ' CaseSensitive makes string comparisons inside the DataSet, such as Select filters and
        ' unique constraints, case-sensitive.
        dat.CaseSensitive = True
        Return dat
    End Function

#End Region

#Region "INSERT"
    '********************************************************************************
    '* [機能]部課情報の新規追加
    '********************************************************************************
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserId As String = "" _
                               ) As Integer Implements Nky.DataAccess.INkyHistoryDac.InsertInfo
        Dim params As New ParameterCollection
        Dim sql As String
        Dim RecCount As Integer
        sql = ""
        sql = sql & "INSERT INTO M_NkyBuka "
        sql = sql & "           (JimushoID "
        sql = sql & "           ,NaibuID "
        sql = sql & "           ,BukaID "
        sql = sql & "           ,StartYmd "
        sql = sql & "           ,EndYmd "
        sql = sql & "           ,BukaCode "
        sql = sql & "           ,BukaName "
        sql = sql & "           ,LastUpdateUserID "
        sql = sql & "           ,LastUpdateTime) "
        sql = sql & "     VALUES "
        sql = sql & "           (@JimushoID "
        sql = sql & "           ,@NaibuID "
        sql = sql & "           ,@BukaID "
        sql = sql & "           ,@StartYmd "
        sql = sql & "           ,@EndYmd "
        sql = sql & "           ,@BukaCode "
        sql = sql & "           ,@BukaName "
        sql = sql & "           ,@LastUpdateUserID "
        sql = sql & "           ,GETDATE()) "

        ' Parameters are declared once without values and refilled for each row, so one collection
        ' serves every INSERT.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@BukaID")
        params.Add("@StartYmd")
        params.Add("@EndYmd")
        params.Add("@BukaCode")
        params.Add("@BukaName")
        params.Add("@LastUpdateUserID")

        RecCount = 0
        ' ds must contain a table named M_NkyBuka. No period filter applies here, so rows whose
        ' period does not contain the GyomuYmd used in DeleteInfo are inserted as well. RecCount
        ' sums ExecInsert's results, giving 0 for an empty table.
        For Each row As DataRow In ds.Tables("M_NkyBuka").Rows
            params("@JimushoID").Value = row.Item("JimushoID")
            params("@NaibuID").Value = row.Item("NaibuID")
            params("@BukaID").Value = row.Item("BukaID")
            params("@StartYmd").Value = row("StartYmd")
            params("@EndYmd").Value = row("EndYmd")
            params("@BukaCode").Value = row.Item("BukaCode")
            params("@BukaName").Value = row.Item("BukaName")
            ' LastUpdateUserID comes from the UserId argument rather than the row, and
            ' LastUpdateTime from GETDATE() on the server.
            params("@LastUpdateUserID").Value = UserId

            If (con Is Nothing) Then
                RecCount = RecCount + Me.ExecInsert(sql, params, DataVersion)
            Else
                RecCount = RecCount + Me.ExecInsert(con, trans, sql, params, DataVersion)
            End If
        Next
        Return RecCount
    End Function
#End Region


#Region "DELETE"
    ''' <summary>
    ''' Removes only the rows whose period contains GyomuYmd, ends included. Rows of other periods
    ''' for the same JimushoID and NaibuID stay in place. The return value is what ExecDelete
    ''' returns.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                        ByVal NaibuID As Integer, _
                                        ByVal GyomuYmd As String, _
                                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                        Optional ByVal DataVersion As Integer = 0) As Integer _
                                                                                            Implements Nky.DataAccess.INkyHistoryDac.DeleteInfo
        Dim params As New ParameterCollection
        Dim strSql As String

        strSql = ""
        strSql = strSql & "DELETE FROM M_NkyBuka "
        strSql = strSql & "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)  "

        '変数を設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyomuYmd", GyomuYmd)


        ' When con is Nothing the overload without a connection is used; otherwise con and trans
        ' are passed through.
        If (con Is Nothing) Then
            '削除実行
            Return Me.ExecDelete(strSql, params, DataVersion)
        Else
            '削除実行
            Return Me.ExecDelete(con, trans, strSql, params, DataVersion)
        End If

    End Function
#End Region


End Class
