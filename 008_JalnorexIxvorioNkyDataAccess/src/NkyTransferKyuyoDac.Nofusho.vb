' Copies the M_NkyNofusho rows of one NaibuID to another NaibuID under the same JimushoID, and
' runs the UP_NkyConvertCalc stored procedure, as part of the partial NkyTransferKyuyoDac class
' built on DacBase. CreateNofusho does the copy in a single INSERT ... SELECT on the server. It
' carries over only the key and classification columns and leaves the period, date, headcount and
' amount columns empty. UpdateData binds its arguments and calls the procedure. Both methods use
' the connection-free base overloads when no connection is given. Otherwise they hand the caller's
' connection and transaction to the base class so the work can share that transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.Sql
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

Partial Public Class NkyTransferKyuyoDac
    Inherits DacBase
#Region "給与・賞与異動"

    ''' <summary>
    ''' Creates one new M_NkyNofusho row under NewNaibuID for every existing row of OldNaibuID, and
    ''' returns whatever ExecUpdate returns. If OldNaibuID has 12 rows for the office, the SELECT
    ''' yields 12 rows and 12 are inserted. If it has none, nothing is inserted. The source rows are
    ''' only read, never changed or removed.
    ''' </summary>
    Public Function CreateNofusho( _
                ByVal JimushoID As String, _
                ByVal OldNaibuID As Integer, _
                ByVal NewNaibuID As Integer, _
                ByVal UserID As String, _
                Optional ByVal con As SqlConnection = Nothing, _
                Optional ByVal trans As SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0) As Integer

        '調書（納付書）データの新規作成
        Dim param As New ParameterCollection
        Dim sb As New StringBuilder

        ' The column list names 50 columns and the SELECT below supplies exactly 50 values in the
        ' same order, so a column added or removed here must be matched by a value at the same
        ' position there.
        sb.Append("INSERT INTO M_NkyNofusho ")
        sb.Append("           (JimushoID ")
        sb.Append("           ,NaibuID ")
        sb.Append("           ,KyuyoShoyoKbn ")
        sb.Append("           ,MonthIndex ")
        sb.Append("           ,KikanFrom ")
        sb.Append("           ,KikanTo ")
        sb.Append("           ,NofuMokutekiYear ")
        sb.Append("           ,NofuMokutekiFrom ")
        sb.Append("           ,NofuMokutekiTo ")
        sb.Append("           ,Nendo ")
        sb.Append("           ,NendoKbn ")
        sb.Append("           ,KyuyoDateFrom ")
        sb.Append("           ,KyuyoDateTo ")
        sb.Append("           ,KyuyoJinin ")
        sb.Append("           ,KyuyoShikyu ")
        sb.Append("           ,KyuyoZei ")
        sb.Append("           ,ShoyoDateFrom ")
        sb.Append("           ,ShoyoDateTo ")
        sb.Append("           ,ShoyoJinin ")
        sb.Append("           ,ShoyoShikyu ")
        sb.Append("           ,ShoyoZei ")
        sb.Append("           ,HiyatoiJinin ")
        sb.Append("           ,HiyatoiShikyu ")
        sb.Append("           ,HiyatoiZei ")
        sb.Append("           ,TaishokuDateFrom ")
        sb.Append("           ,TaishokuDateTo ")
        sb.Append("           ,TaishokuJinin ")
        sb.Append("           ,TaishokuShikyu ")
        sb.Append("           ,TaishokuZei ")
        sb.Append("           ,ZeiriDateFrom ")
        sb.Append("           ,ZeiriDateTo ")
        sb.Append("           ,ZeiriJinin ")
        sb.Append("           ,ZeiriShikyu ")
        sb.Append("           ,ZeiriZei ")
        sb.Append("           ,YakuinShoyoDateFrom ")
        sb.Append("           ,YakuinShoyoDateTo ")
        sb.Append("           ,YakuinShoyoKakuteiDate ")
        sb.Append("           ,YakuinShoyoJinin ")
        sb.Append("           ,YakuinShoyoShikyu ")
        sb.Append("           ,YakuinShoyoZei ")
        sb.Append("           ,ChoseiFusokuZei ")
        sb.Append("           ,ChoseiChokaZei ")
        sb.Append("           ,Honzei ")
        sb.Append("           ,Entaizei ")
        sb.Append("           ,Total ")
        sb.Append("           ,Tekiyo ")
        sb.Append("           ,ZeimushoShoriNumber ")
        sb.Append("           ,YoshiSofuYohiKbn ")
        sb.Append("           ,LastUpdateUserID ")
        sb.Append("           ,LastUpdateTime) ")
        ' Only JimushoID, KyuyoShoyoKbn, MonthIndex and YoshiSofuYohiKbn are taken from the old
        ' row. NaibuID becomes the new ID and the user and time columns get fresh values.
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,@NewNaibuID ")
        sb.Append("      ,KyuyoShoyoKbn ")
        sb.Append("      ,MonthIndex ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        ' This 0 is the eleventh value and lands in NendoKbn. The NULLs before it fill KikanFrom
        ' through Nendo, and the run of NULLs after it fills KyuyoDateFrom through Tekiyo,
        ' including every amount column and Total.
        sb.Append("      ,0 ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        sb.Append("      ,NULL ")
        ' The constant 110 is the 47th value and goes into ZeimushoShoriNumber for every copied
        ' row, whatever the source row held.
        sb.Append("      ,110 ")
        sb.Append("      ,YoshiSofuYohiKbn ")
        sb.Append("      ,@UserID ")
        sb.Append("      ,GETDATE() ")
        sb.Append("  FROM M_NkyNofusho ")
        ' Both the office and the old ID must match, so rows of another JimushoID that happen to
        ' use the same NaibuID are never copied.
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @OldNaibuID ")

        Dim sql As String = sb.ToString

        ' @NewNaibuID is only used in the SELECT list and @OldNaibuID only in the WHERE clause.
        ' Swapping the two would copy the new ID's rows back onto the old one.
        param.Add("@JimushoID", JimushoID)
        param.Add("@OldNaibuID", OldNaibuID)
        param.Add("@NewNaibuID", NewNaibuID)
        param.Add("@UserID", UserID)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Return ExecUpdate(sql, param, DataVersion)
        Else
            'トランザクション中
            Return ExecUpdate(con, trans, sql, param, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' Runs UP_NkyConvertCalc once with the given keys and options and discards its result.
    ''' UpdateKbn defaults to "1", the other string options default to empty strings and KanriID
    ''' defaults to 0, so callers that omit them always send those values.
    ''' </summary>
    Public Sub UpdateData( _
      ByVal JimushoID As String, _
      ByVal NaibuID As Integer, _
      Optional ByVal con As SqlConnection = Nothing, _
      Optional ByVal trans As SqlTransaction = Nothing, _
      Optional ByVal DataVersion As Integer = 0, _
      Optional ByVal TekiyoYmd As String = "", _
      Optional ByVal UpdateKbn As String = "1", _
      Optional ByVal SubUpdateKbn As String = "", _
      Optional ByVal KanriID As Integer = 0, _
      Optional ByVal UserID As String = "")

        'パラメーターセット
        Dim param As New ParameterCollection
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@TekiyoYmd", TekiyoYmd)
        param.Add("@UpdateKbn", UpdateKbn)
        param.Add("@SubUpdateKbn", SubUpdateKbn)
        param.Add("@KanriID", KanriID)
        ' The UserID argument is bound under the name @UpdateUserID, which is the name the
        ' procedure call receives.
        param.Add("@UpdateUserID", UserID)

        '-----SQL実行-----
        If con Is Nothing Then
            '通常
            Call ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)
        Else
            'トランザクション中
            Call ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", param, DataVersion)
        End If
    End Sub
#End Region

End Class
