' Data access for M_NkyShoyoKoumokuZokusei, scoped only by office ID and NaibuID, with no date
' filter. SelectInfo loads every period for that pair and DeleteInfo removes all of them.
' InsertInfo stamps update fields on the supplied rows and then passes the whole table to the base
' class in one call. Together they support a replace-all pattern: delete for the pair, then insert
' the new set, optionally inside one caller-owned transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

<ClassVersionAttribute("11.0.0")> _
Public Class NkyShoyoKoumokuZokuseiDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            'データセット取得関数を呼び出し
            Return "NkyShoyoKoumokuZokuseiData"
        End Get
    End Property

    ''' <summary>
    ''' Returns all rows for the office and NaibuID, whatever their StartYmd and EndYmd, ordered by
    ''' KoumokuKbn and then KoumokuZokuseiCode.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim params As New ParameterCollection()
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuZokuseiName ")
        sql.Append("      ,Comment ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShoyoKoumokuZokusei ")
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append(" ORDER BY KoumokuKbn,KoumokuZokuseiCode")

        Dim strSql As String = sql.ToString()

        'バインド変数の設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        ' A null connection lets the base class manage its own. A supplied connection and
        ' transaction make the read part of the caller's unit of work.
        If con Is Nothing Then
            Return Me.ExecSelect(strSql, params, AddressOf Me.GetNkyShoyoKoumokuZokusei, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, params, AddressOf Me.GetNkyShoyoKoumokuZokusei, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データセット取得処理
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetNkyShoyoKoumokuZokusei() As DataSet
        'データセットの取得
        Dim dsTmp As New NkyShoyoKoumokuZokuseiData

        'データセットに大文字／小文字の区別を行うようにする
        dsTmp.CaseSensitive = True

        Return dsTmp
    End Function

    ''' <summary>
    ''' The dataset must contain a table named M_NkyShoyoKoumokuZokusei. Its rows are modified in
    ''' place before insertion, so the caller's dataset keeps the stamped values afterwards.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' Captured once outside the loop, so every row in one call gets the same LastUpdateTime.
        Dim LastUpdateTime As Date = Date.Now
        For Each row As DataRow In ds.Tables("M_NkyShoyoKoumokuZokusei").Rows
            row("LastUpdateUserID") = UserID
            row("LastUpdateTime") = LastUpdateTime
        Next

        If con Is Nothing Then
            ' The same name is passed as both the dataset table and the target table. The return
            ' value is whatever count the base ExecInsert reports.
            Return ExecInsert(ds, "M_NkyShoyoKoumokuZokusei", "M_NkyShoyoKoumokuZokusei", DataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoKoumokuZokusei", "M_NkyShoyoKoumokuZokusei", con, trans, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Deletes every row for the office and NaibuID across all periods, not only the current one.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim params As New ParameterCollection()
        Dim cmdStr As String = ""

        cmdStr += "DELETE FROM M_NkyShoyoKoumokuZokusei "
        cmdStr += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        'バインド変数の設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return Me.ExecDelete(cmdStr, params, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, cmdStr, params, DataVersion)
        End If

    End Function

End Class
