' Data access for M_NkyShoyoLayout, keyed by office ID and NaibuID and holding layout rows per
' KoyouKbnID and KoumokuLayoutID. The select and delete methods ignore periods and employment
' category, reading or removing everything for the pair. InsertInfo stamps update fields into the
' supplied rows before handing the table to the base class. The optional connection and
' transaction let delete and insert run as one unit.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

<ClassVersionAttribute("11.0.0")> _
Public Class NkyShoyoLayoutDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            'データセット取得関数を呼び出し
            Return "NkyShoyoLayoutData"
        End Get
    End Property

    ''' <summary>
    ''' Returns every layout row for the pair across all employment categories and periods.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim params As New ParameterCollection()
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuHyojiNameKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShoyoLayout ")
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)  ")
        ' Sorting is by KoumokuKbn and KoumokuID only, so rows from different KoyouKbnID or
        ' KoumokuLayoutID values are interleaved by item.
        sql.Append(" ORDER BY KoumokuKbn,KoumokuID")

        Dim strSql As String = sql.ToString()

        'バインド変数の設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return Me.ExecSelect(strSql, params, AddressOf Me.GetNkyShoyoLayout, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, params, AddressOf Me.GetNkyShoyoLayout, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データセット取得処理
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetNkyShoyoLayout() As DataSet
        'データセットの取得
        Dim dsTmp As New NkyShoyoLayoutData

        'データセットに大文字／小文字の区別を行うようにする
        dsTmp.CaseSensitive = True

        Return dsTmp
    End Function

    ''' <summary>
    ''' The dataset must contain a table named M_NkyShoyoLayout. Its rows are changed in place
    ''' before the base class inserts them.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        For Each row As DataRow In ds.Tables("M_NkyShoyoLayout").Rows
            row("LastUpdateUserID") = userID
            ' Date.Now is read once per row, so rows inserted in one call can carry slightly
            ' different LastUpdateTime values.
            row("LastUpdateTime") = Date.Now
        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShoyoLayout", "M_NkyShoyoLayout", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShoyoLayout", "M_NkyShoyoLayout", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' Removes all layout rows for the office and NaibuID, across every employment category and
    ''' period.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim params As New ParameterCollection()
        Dim cmdStr As String = ""

        cmdStr += "DELETE FROM M_NkyShoyoLayout "
        cmdStr += "WHERE (JimushoID =@JimushoID) AND (NaibuID = @NaibuID) "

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
