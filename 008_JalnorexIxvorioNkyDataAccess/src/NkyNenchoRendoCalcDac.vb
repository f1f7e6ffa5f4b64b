' Gathers and stores the employee data used by a conversion run for one JimushoID/NaibuID pair.
' SelectInfo joins each M_NkyShainHoken row with its employee's M_NkyShainInfo row, both valid on
' the business date. The DataTable overload of UpdateInfo writes edited insurance dates back by
' key, while the other overload hands the whole pair to the UP_NkyConvertCalc stored procedure.
' GetData reads five history sets into one NkyShainInfoInputResultData. SetData, SetBasicInfo and
' shahoCalc write such a result and follow-up data, all on a connection and transaction the caller
' supplies.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("1.1.0")> _
Public Class NkyNenchoRendoCalcDac
    Inherits DacBase

#Region "SELECT"
    ''' <summary>
    ''' Returns one row per insurance record valid on GyomuDate, joined on JimushoID, NaibuID and
    ''' KanriID to the employee row valid on the same date, and adds the birthday, hire and leaving
    ''' dates. An insurance record with no employee row valid that day is dropped by the inner join.
    ''' </summary>
    Public Function SelectInfo( _
    ByVal JimushoID As String, _
    ByVal NaibuID As Integer, _
    ByVal GyomuDate As String, _
    Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As DataSet
        Dim ds As DataSet
        Dim sql As StringBuilder
        Dim sqlstr As String
        Dim cmd As ParameterCollection
        Try
            ds = New DataSet
            cmd = New ParameterCollection
            sql = New StringBuilder

            sql.Append("select ")
            sql.Append("H.JimushoID,")
            sql.Append("H.NaibuID,")
            sql.Append("H.KanriID,")
            sql.Append("H.StartYmd,")
            sql.Append("H.KenpoShutokuYmd,")
            sql.Append("H.KenpoSoshitsuYmd,")
            sql.Append("H.KaigoShutokuYmd,")
            sql.Append("H.KaigoSoshitsuYmd,")
            sql.Append("H.KounenShutokuYmd,")
            sql.Append("H.KounenSoshitsuYmd,")
            sql.Append("H.KikinShutokuYmd,")
            sql.Append("H.KikinSoshitsuYmd,")
            sql.Append("H.KoyouShutokuYmd,")
            sql.Append("H.KoyouSoshitsuYmd,")
            sql.Append("H.LastUpdateUserID,")
            sql.Append("H.LastUpdateTime,")
            sql.Append("S.Birthday,")
            sql.Append("S.NyushaYmd,")
            sql.Append("S.TaishokuYmd ")
            sql.Append("from M_NkyShainHoken H ")
            sql.Append("inner join M_NkyShainInfo S ")
            sql.Append("on S.JimushoID=H.JimushoID ")
            sql.Append("and S.NaibuID=H.NaibuID ")
            sql.Append("and S.KanriID=H.KanriID ")
            sql.Append("where H.JimushoID=@JimushoID ")
            sql.Append("and H.NaibuID=@NaibuID ")
            sql.Append("and @GyomuDate between H.StartYmd and H.EndYmd ")
            sql.Append("and @GyomuDate between S.StartYmd and S.EndYmd ")
            sqlstr = sql.ToString

            cmd.Add("@JimushoID", JimushoID)
            cmd.Add("@NaibuID", NaibuID)
            cmd.Add("@GyomuDate", GyomuDate)
            ' Without a connection, ExecSelect runs on its own; with one, the caller's connection
            ' and transaction are passed through.
            If con Is Nothing Then
                ds = ExecSelect(sqlstr, cmd, AddressOf GetDataSet, DataVersion)
            Else
                ds = ExecSelect(con, trans, sqlstr, cmd, AddressOf GetDataSet, DataVersion)
            End If

            Return ds

        Finally
            sqlstr = Nothing
            sql = Nothing
            cmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Delegate factory for ExecSelect, giving an empty case-sensitive NkyRendoCalcData.
    ''' </summary>
    Private Function GetDataSet() As DataSet
        Dim ds As New NkyRendoCalcData
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region "UPDATE"
    Public Function UpdateInfo( _
    ByVal JimushoID As String, _
    ByVal NaibuID As Integer, _
    ByVal GyomuDate As String, _
    ByVal UserID As String, _
    Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As Integer
        Dim c As Integer = 0
        Dim count As Integer = 0
        Dim sql As StringBuilder
        Dim sqlstr As String
        Dim cmd As ParameterCollection
        Try
            cmd = New ParameterCollection
            cmd.Add("@JimushoID", JimushoID)
            cmd.Add("@NaibuID", NaibuID)
            cmd.Add("@TekiyoYmd", GyomuDate)
            cmd.Add("@UpdateKbn", "3")
            cmd.Add("@SubUpdateKbn", String.Empty)
            cmd.Add("@KanriID", 0)
            cmd.Add("@UpdateUserID", UserID)
            If con Is Nothing Then
                count = count + ExecUpdate(CommandType.StoredProcedure, "UP_NkyConvertCalc", cmd, DataVersion)
            Else
                count = count + ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyConvertCalc", cmd, DataVersion)
            End If

            Return count

        Finally
            sqlstr = Nothing
            sql = Nothing
            cmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes every row of dt back to M_NkyShainHoken, taking both key and values from the row
    ''' itself, including JimushoID, NaibuID and LastUpdateUserID. It returns the summed counts, and
    ''' an empty table returns 0. dt must carry all fifteen columns read below.
    ''' </summary>
    Public Function UpdateInfo( _
    ByVal dt As DataTable, _
    Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As Integer
        Dim c As Integer = 0
        Dim sql As StringBuilder
        Dim sqlstr As String
        Dim cmd As ParameterCollection
        Try
            ' The statement text is built once before the loop and reused for every row; only the
            ' parameter list is rebuilt per row.
            sql = New StringBuilder
            sql.Append("update M_NkyShainHoken ")
            sql.Append("set ")
            sql.Append("KenpoShutokuYmd=@KenpoShutokuYmd,")
            sql.Append("KenpoSoshitsuYmd=@KenpoSoshitsuYmd,")
            sql.Append("KaigoShutokuYmd=@KaigoShutokuYmd,")
            sql.Append("KaigoSoshitsuYmd=@KaigoSoshitsuYmd,")
            sql.Append("KounenShutokuYmd=@KounenShutokuYmd,")
            sql.Append("KounenSoshitsuYmd=@KounenSoshitsuYmd,")
            sql.Append("KikinShutokuYmd=@KikinShutokuYmd,")
            sql.Append("KikinSoshitsuYmd=@KikinSoshitsuYmd,")
            sql.Append("KoyouShutokuYmd=@KoyouShutokuYmd,")
            sql.Append("KoyouSoshitsuYmd=@KoyouSoshitsuYmd,")
            sql.Append("LastUpdateUserID=@LastUpdateUserID,")
            sql.Append("LastUpdateTime=getdate() ")
            sql.Append("from M_NkyShainHoken ")
            sql.Append("where JimushoID=@JimushoID ")
            sql.Append("and NaibuID=@NaibuID ")
            sql.Append("and KanriID=@KanriID ")
            ' StartYmd is matched exactly rather than by a date range, so each row updates only
            ' the history record that starts on its own StartYmd. A table filled by SelectInfo
            ' carries that value.
            sql.Append("and StartYmd=@StartYmd ")
            sqlstr = sql.ToString()

            For i As Integer = 0 To dt.Rows.Count - 1
                cmd = New ParameterCollection
                cmd.Add("@JimushoID", dt.Rows(i).Item("JimushoID"))
                cmd.Add("@NaibuID", dt.Rows(i).Item("NaibuID"))
                cmd.Add("@KanriID", dt.Rows(i).Item("KanriID"))
                cmd.Add("@StartYmd", dt.Rows(i).Item("StartYmd"))
                cmd.Add("@KenpoShutokuYmd", dt.Rows(i).Item("KenpoShutokuYmd"))
                cmd.Add("@KenpoSoshitsuYmd", dt.Rows(i).Item("KenpoSoshitsuYmd"))
                cmd.Add("@KaigoShutokuYmd", dt.Rows(i).Item("KaigoShutokuYmd"))
                cmd.Add("@KaigoSoshitsuYmd", dt.Rows(i).Item("KaigoSoshitsuYmd"))
                cmd.Add("@KounenShutokuYmd", dt.Rows(i).Item("KounenShutokuYmd"))
                cmd.Add("@KounenSoshitsuYmd", dt.Rows(i).Item("KounenSoshitsuYmd"))
                cmd.Add("@KikinShutokuYmd", dt.Rows(i).Item("KikinShutokuYmd"))
                cmd.Add("@KikinSoshitsuYmd", dt.Rows(i).Item("KikinSoshitsuYmd"))
                cmd.Add("@KoyouShutokuYmd", dt.Rows(i).Item("KoyouShutokuYmd"))
                cmd.Add("@KoyouSoshitsuYmd", dt.Rows(i).Item("KoyouSoshitsuYmd"))
                cmd.Add("@LastUpdateUserID", dt.Rows(i).Item("LastUpdateUserID"))
                If con Is Nothing Then
                    c = c + ExecUpdate(sqlstr, cmd, DataVersion)
                Else
                    c = c + ExecUpdate(con, trans, sqlstr, cmd, DataVersion)
                End If
            Next

            Return c

        Finally
            sqlstr = Nothing
            sql = Nothing
            cmd = Nothing
        End Try
    End Function
#End Region

#Region "Execute Convert Calc"

    ''' <summary>
    ''' Fills a new result by calling SelectDataEach with five history DACs in turn. Each call
    ''' merges into the dataset its DAC names, so the result holds whatever those reads return for
    ''' the context's office, NaibuID and business date.
    ''' </summary>
    Public Function GetData( _
    ByVal usercontext As NkyUserContextData, _
    ByVal con As SqlConnection, _
    ByVal trans As SqlTransaction _
    ) As NkyShainInfoInputResultData
        Dim result As New NkyShainInfoInputResultData

        'データ取得
        SelectDataEach(result, New NkyBasicInfoHistoryDac, usercontext, con, trans)
        SelectDataEach(result, New NkyHokenHistoryDac, usercontext, con, trans)
        SelectDataEach(result, New NkyRyoritsuHistoryDac, usercontext, con, trans)
        SelectDataEach(result, New NkyShoyoShikyubiHistoryDac, usercontext, con, trans)
        SelectDataEach(result, New NkyKyuyoShikyubiHistoryDac, usercontext, con, trans)

        Return result
    End Function

    Private Sub SelectDataEach( _
    ByVal resultData As NkyShainInfoInputResultData, _
    ByVal dac As INkyHistoryDac, _
    ByVal userContext As NkyUserContextData, _
    ByVal con As SqlConnection, _
    ByVal trans As SqlTransaction _
    )
        ' The target set is looked up by the DAC's TypeDataSetId and must already exist in
        ' resultData, as there is no Nothing check before Merge. GyomuDate is passed as an
        ' eight-digit yyyyMMdd string, and the context's SubSystemVersion is passed as the data
        ' version.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, "yyyyMMdd"), con, trans, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' Writes a result back by passing it to InsertDataEach once per employee table, in the order
    ''' listed below, all on the caller's connection and transaction. A table whose dataset is
    ''' absent from resultData is skipped. An exception from any insert stops the calls that follow
    ''' it.
    ''' </summary>
    Public Sub SetData( _
    ByVal usercontext As NkyUserContextData, _
    ByVal resultData As NkyShainInfoInputResultData, _
    ByVal con As SqlConnection, _
    ByVal trans As SqlTransaction _
    )
        'データ格納

        '社員基本に登録
        Me.InsertDataEach(resultData, New NkyShainInfoShainDac, usercontext, con, trans)
        '社員自由項目に登録
        Me.InsertDataEach(resultData, New NkyShainFreeKoumokuShainDac, usercontext, con, trans)
        '社員給与支給日に登録
        Me.InsertDataEach(resultData, New NkyShainKyuyoShikyubiShainDac, usercontext, con, trans)
        '社員賞与支給日に登録
        Me.InsertDataEach(resultData, New NkyShainShoyoShikyubiShainDac, usercontext, con, trans)
        '社員配偶者に登録
        Me.InsertDataEach(resultData, New NkyShainHaigushaShainDac, usercontext, con, trans)
        '社員扶養者
        Me.InsertDataEach(resultData, New NkyShainFuyoshaShainDac, usercontext, con, trans)
        '社員扶養人数
        Me.InsertDataEach(resultData, New NkyShainFuyoNinzuShainDac, usercontext, con, trans)
        '社員給与単価
        Me.InsertDataEach(resultData, New NkyShainKyuyoTankaShainDac, usercontext, con, trans)
        '社員給与支給
        Me.InsertDataEach(resultData, New NkyShainKyuyoShikyuShainDac, usercontext, con, trans)
        '社員給与控除
        Me.InsertDataEach(resultData, New NkyShainKyuyoKojoShainDac, usercontext, con, trans)
        '社員賞与支給
        Me.InsertDataEach(resultData, New NkyShainShoyoShikyuShainDac, usercontext, con, trans)
        '社員賞与控除
        Me.InsertDataEach(resultData, New NkyShainShoyoKojoShainDac, usercontext, con, trans)
        '社員保険
        Me.InsertDataEach(resultData, New NkyShainHokenShainDac, usercontext, con, trans)
        '等級履歴登録
        Me.InsertDataEach(resultData, New NkyShainToukyuRirekiShainDac, usercontext, con, trans)
        '加入履歴登録
        Me.InsertDataEach(resultData, New NkyShainKanyuRirekiShainDac, usercontext, con, trans)
        '住民税
        Me.InsertDataEach(resultData, New NkyShainJyuminzeiShainDac, usercontext, con, trans)
        '通勤定期
        Me.InsertDataEach(resultData, New NkyShainTsukinTeikiShainDac, usercontext, con, trans)
        '振込口座
        Me.InsertDataEach(resultData, New NkyShainFurikomiKozaShainDac, usercontext, con, trans)
        '料率
        Me.InsertDataEach(resultData, New NkyShainRyoritsuShainDac, usercontext, con, trans)
        'GENSENのインサート
        Me.InsertDataEach(resultData, New NkyGensenShainDac, usercontext, con, trans)

    End Sub

    Private Sub InsertDataEach( _
    ByVal resultData As NkyShainInfoInputResultData, _
    ByVal dac As INkyShainDac, _
    ByVal userContext As NkyUserContextData, _
    ByVal con As SqlConnection, _
    ByVal trans As SqlTransaction _
    )
        ' FindDataset, keyed by the DAC's TypeDataSetId, picks out the part of the result this DAC
        ' writes.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' When resultData holds no dataset for that id, nothing is inserted and no error is
        ' raised.
        If ds IsNot Nothing Then
            dac.InsertInfo( _
            ds, con, _
            trans, userContext.SubSystemVersion, _
            userContext.User.UserID _
            )
        End If
    End Sub

    ''' <summary>
    ''' Replaces the basic-info data for the context's office and NaibuID. DeleteInfo runs first,
    ''' then InsertInfo writes the basic-info dataset from resultData, and only after that do the
    ''' salary and bonus pay-day updates run, in that order.
    ''' </summary>
    Public Sub SetBasicInfo( _
    ByVal usercontext As NkyUserContextData, _
    ByVal resultData As NkyShainInfoInputResultData, _
    ByVal con As SqlConnection, _
    ByVal trans As SqlTransaction _
    )
        Dim basicInfoDac As NkyBasicInfoDac
        Dim ikatsuUpdDac As New NkyBasicInfoIkatsuUpdDac

        basicInfoDac = New NkyBasicInfoDac
        basicInfoDac.DeleteInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, con, trans, usercontext.SubSystemVersion)
        ' Unlike in InsertDataEach, the dataset is passed as found, with no Nothing check.
        basicInfoDac.InsertInfo(resultData.FindDataset(basicInfoDac.TypeDataSetId), con, trans, usercontext.SubSystemVersion, usercontext.User.UserID)

        ' Both updates take the same office, NaibuID and user, and run in the same transaction as
        ' the delete and insert above.
        ikatsuUpdDac.UpdShainKyuyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
        ikatsuUpdDac.UpdShainShoyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
    End Sub

    ''' <summary>
    ''' 社保情報の歴先を埋める
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Public Sub shahoCalc(ByVal usercontext As NkyUserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        ' One NkyShahoCalcDac serves both UpdateData calls below, which differ only in the kind
        ' code, "2" then "3". Each starts from FromJigyoNendo formatted as an eight-digit yyyyMMdd
        ' string and also passes 0 and the user ID.
        Dim shahoCalcDac As New NkyShahoCalcDac

        '健保歴先
        shahoCalcDac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, con, trans, usercontext.SubSystemVersion, usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), "2", 0, usercontext.User.UserID)
        '厚生年金歴先
        shahoCalcDac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, con, trans, usercontext.SubSystemVersion, usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), "3", 0, usercontext.User.UserID)

    End Sub

#End Region

End Class
