Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' Reads, inserts and deletes the M_NkyShainKyuyoTanka rows of one JimushoID and NaibuID across all
''' KanriID values. Its layout follows NkyShainKyuyoShikyuDac, with a Tanka column in place of
''' Shikyu.
''' </summary>
<ClassVersion("1.0.0")> Public Class NkyShainKyuyoTankaDac
    Inherits DacBase
    Implements INkyDac


#Region "プロパティ"
    ''' <summary>データセットタイプID</summary>
    ''' <returns>データセットタイプID</returns>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The returned name matches the NkyShainKyuyoTankaData type that GetNkyShainKyuyoTanka
            ' creates.
            Return "NkyShainKyuyoTankaData"
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Reads all unit-price rows for the pair without filtering on KanriID. When con is Nothing it
    ''' uses the connectionless ExecSelect overload.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                    Optional con As SqlConnection = Nothing, _
                                    Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim param As New ParameterCollection

        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Tanka ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShainKyuyoTanka ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND NaibuID = @NaibuID ")
        ' The result is sorted by month, round, item kind and item id, in that order.
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim SQL文 As String = sql.ToString

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        'DBアクセス処理
        If con Is Nothing Then
            ' The delegate gives ExecSelect a new case-sensitive NkyShainKyuyoTankaData on each
            ' call.
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoTanka, DataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoTanka, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Sends one INSERT per row of ds's M_NkyShainKyuyoTanka table and returns the summed counts.
    ''' An empty table returns 0.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional con As SqlConnection = Nothing, _
                                    Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0, Optional UserId As String = "") As Integer Implements INkyDac.InsertInfo

        Dim param As New ParameterCollection

        Dim sql As New StringBuilder
        sql.Append(" INSERT INTO   M_NkyShainKyuyoTanka")
        sql.Append("     ( JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Tanka ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime )")
        sql.Append(" VALUES ")
        sql.Append("     (@JimushoID")
        sql.Append("      ,@NaibuID ")
        sql.Append("      ,@KanriID ")
        sql.Append("      ,@Tsuki ")
        sql.Append("      ,@Kai ")
        sql.Append("      ,@KoumokuKbn ")
        sql.Append("      ,@KoumokuID ")
        sql.Append("      ,@StartYmd ")
        sql.Append("      ,@EndYmd ")
        sql.Append("      ,@Tanka ")
        sql.Append("      ,@KoumokuKeisanKbn ")
        sql.Append("      ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the server's GETDATE(), and RowVersion is left out of the
        ' column list.
        sql.Append("      ,GETDATE())")

        Dim SQL文 As String = sql.ToString

        'パラメータ
        param.Add("@JimushoID")
        ' The parameters are declared once without values; each loop pass overwrites every Value.
        param.Add("@NaibuID")
        param.Add("@KanriID")
        param.Add("@Tsuki")
        param.Add("@Kai")
        param.Add("@KoumokuKbn")
        param.Add("@KoumokuID")
        param.Add("@StartYmd")
        param.Add("@EndYmd")
        param.Add("@Tanka")
        param.Add("@KoumokuKeisanKbn")
        param.Add("@LastUpdateUserID")

        Dim intCount As Integer = 0
        ' The table must be named exactly M_NkyShainKyuyoTanka; otherwise Tables returns Nothing
        ' and the For Each throws.
        For Each dr As DataRow In ds.Tables("M_NkyShainKyuyoTanka").Rows

            'パラメータへ値設定
            param.Items("@JimushoID").Value = dr("JimushoID")
            param.Items("@NaibuID").Value = dr("NaibuID")
            param.Items("@KanriID").Value = dr("KanriID")
            param.Items("@Tsuki").Value = dr("Tsuki")
            param.Items("@Kai").Value = dr("Kai")
            param.Items("@KoumokuKbn").Value = dr("KoumokuKbn")
            param.Items("@KoumokuID").Value = dr("KoumokuID")
            param.Items("@StartYmd").Value = dr("StartYmd")
            param.Items("@EndYmd").Value = dr("EndYmd")
            param.Items("@Tanka").Value = dr("Tanka")
            param.Items("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            ' Every row gets the same UserId, which defaults to an empty string, whatever the row
            ' itself holds.
            param.Items("@LastUpdateUserID").Value = UserId
            If con Is Nothing Then
                ' Without con, each row goes through a separate ExecInsert call with no
                ' transaction passed from here.
                intCount += ExecInsert(SQL文, param, DataVersion)
            Else
                intCount += ExecInsert(con, trans, SQL文, param, DataVersion)
            End If
        Next

        Return intCount

    End Function

    ''' <summary>
    ''' Delete処理
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Deletes all unit-price rows for the pair regardless of KanriID, and returns the count
        ' that ExecDelete reports.
        Dim param As New ParameterCollection
        Dim sql As String = ""
        Dim intCount As Integer

        sql += "DELETE FROM M_NkyShainKyuyoTanka " 'Create用テーブル
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "

        'パラメータ
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            'DBアクセス処理　接続無
            intCount = ExecDelete(sql, param, DataVersion)
        Else
            'DBアクセス処理　接続済み
            intCount = ExecDelete(con, trans, sql, param, DataVersion)
        End If

        Return intCount

    End Function

    ''' <summary>
    ''' データセットを返却します。
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetNkyShainKyuyoTanka() As DataSet
        Dim ds As New NkyShainKyuyoTankaData()
        ' CaseSensitive makes string filters, sorts and unique constraints in this dataset tell
        ' upper case from lower case.
        CType(ds, DataSet).CaseSensitive = True
        Return ds
    End Function

End Class
