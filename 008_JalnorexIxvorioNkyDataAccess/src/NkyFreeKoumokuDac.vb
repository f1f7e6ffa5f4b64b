' Reads, deletes and inserts the M_NkyFreeKoumoku rows of one client, keyed by JimushoID and
' NaibuID, through the DacBase Exec helpers behind the INkyDac interface. Each method chooses
' between two helper overloads: when con is Nothing the helper is called without a connection,
' otherwise the caller's connection and transaction are handed over. SelectInfo gives the helper a
' factory for an empty typed NkyFreeKoumokuData, and InsertInfo stamps audit columns on the
' caller's rows before passing the dataset on.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' 自由項目Dacクラス
''' </summary>
<ClassVersion("11.0.0")> _
Public Class NkyFreeKoumokuDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' INkyDac用テーブル情報取得
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the name of the typed dataset class that GeDBTableInfo instantiates.
            Return "NkyFreeKoumokuData"
        End Get
    End Property

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuを取得する
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,FreeMidashiID ")
        sql.Append("      ,FreeKoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,FreeKoumokuCode ")
        sql.Append("      ,FreeKoumokuName ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyFreeKoumoku ")
        ' There is no date condition, so every period row of the client comes back, unlike the
        ' history Dac's SelectInfo, which keeps only rows whose StartYmd to EndYmd span covers a
        ' given day.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Dim sqlstr As String = sql.ToString
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)

        ' Select実行
        If con Is Nothing Then
            ' The factory is passed as a delegate and not called here, so the helper obtains the
            ' typed schema itself; DataVersion is forwarded unchanged.
            Return Me.ExecSelect(sqlstr, prm, AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlstr, prm, AddressOf Me.GeDBTableInfo, DataVersion)
        End If


    End Function

    ''' <summary>
    ''' テーブル情報取得
    ''' </summary>
    ''' <remarks>テーブルスキーマを取得する.<br/>
    ''' SELECT文のSQL文がエラーにならないように主キーぐらい設定しておくとよい.</remarks>
    Private Function GeDBTableInfo() As DataSet

        Dim ds As New NkyFreeKoumokuData
        ' Makes string comparisons inside the dataset, such as Select filters and unique
        ' constraints, distinguish upper and lower case.
        ds.CaseSensitive = True        'データベースは大文字小文字を区別する
        Return ds

    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim prm As New ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyFreeKoumoku "
        sql += "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        ' The parameters are declared without values and filled just below; cnt starts at zero and
        ' receives the result of one delete.
        prm.Add("@JimushoID")
        prm.Add("@NaibuID")

        Dim cnt As Integer = 0

        prm.Items("@JimushoID").Value = JimushoID
        prm.Items("@NaibuID").Value = NaibuID
        If con Is Nothing Then
            cnt += Me.ExecDelete(sql, prm, DataVersion)
        Else
            cnt += Me.ExecDelete(con, trans, sql, prm, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuをInsertする
    ''' </summary>
    ''' <param name="ds">登録するデータを含むデータセット</param>
    ''' <param name="con">SQL Server に接続している</param>
    ''' <param name="trans">SQLトランザクションオブジェクト</param>
    ''' <returns>更新件数</returns>
    Public Overloads Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
        Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, _
        Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

        ' 更新ユーザーIDをセットする
        For Each row As DataRow In ds.Tables("M_NkyFreeKoumoku").Rows
            ' This writes into the caller's rows, so the dataset passed in keeps the stamped
            ' values after the call; with the default userId the column becomes an empty string.
            ' The time is the application machine's clock, whereas the history Dac's insert uses
            ' the server's GETDATE().
            row("LastUpdateUserID") = userId
            row("LastUpdateTime") = Date.Now
        Next

        '-- Insert
        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyFreeKoumoku", "M_NkyFreeKoumoku", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyFreeKoumoku", "M_NkyFreeKoumoku", con, trans, dataVersion)
        End If

    End Function

End Class
