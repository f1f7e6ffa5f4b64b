' Payroll calculation logic. CalcMeisai and CalcInputSheet load calculation data for a management
' ID and month, put the dataset's current detail, attendance, unit-price, payment, deduction,
' other and rate tables on it, and pass it to CalcKyuyo. CalcKoteikyuHendo saves the detail input
' and updates fixed-salary revisions in one transaction, then rereads the detail data into the
' dataset. GetKyuyoShimebi turns a payday, payment category and closing day into a yyyyMMdd
' closing-date string.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

<ClassVersion("1.4.0")> _
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "Public Methods"

    ''' <summary>
    ''' 給与内訳入力画面の表示に必要な計算を実施する
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcMeisai(ByVal usercontext As NkyUserContextData, ByVal ds As NkyKyuyoMeisaiInputResultData) As NkyKyuyoMeisaiInputResultData

        ' Calculation data is loaded only on the first call; later calls reuse what the dataset
        ' already holds.
        If ds.KyuyoCalcResultData Is Nothing Then
            ' The key and month come from the first detail row, so T_NkyKyuyoMeisai must have at
            ' least one row here.
            ds.KyuyoCalcResultData = GetKyuyoCalcData(usercontext, ds.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).KanriID.ToString, ds.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).Tsuki)
        End If

        ' These assignments make the calculation use the tables now held by ds rather than the
        ' ones loaded with the calculation data.
        ds.KyuyoCalcResultData.KyuyoCalcData = ds.NkyKyuyoMeisaiData
        ds.KyuyoCalcResultData.KyuyoCalcKintaiData = ds.NkyKyuyoMeisaiKintaiData
        ds.KyuyoCalcResultData.KyuyoCalcTankaData = ds.NkyKyuyoMeisaiTankaData
        ds.KyuyoCalcResultData.KyuyoCalcShikyuData = ds.NkyKyuyoMeisaiShikyuData
        ds.KyuyoCalcResultData.KyuyoCalcKojoData = ds.NkyKyuyoMeisaiKojoData
        ds.KyuyoCalcResultData.KyuyoCalcSonotaData = ds.NkyKyuyoMeisaiSonotaData
        ds.KyuyoCalcResultData.RyoritsuData = ds.NkyRyoritsuData

        CalcKyuyo(usercontext, ds.KyuyoCalcResultData)

        Return ds

    End Function

    ''' <summary>
    ''' 給与一覧表の表示に必要な計算を実施する
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="tsuki"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcInputSheet(ByVal usercontext As NkyUserContextData, ByVal ds As NkyKyuyoInputSheetResultData, _
                                   ByVal kanriID As String, ByVal tsuki As Integer) As NkyKyuyoInputSheetResultData

        ' Unlike CalcMeisai, this always reloads calculation data, using the caller's kanriID and
        ' tsuki instead of a detail row.
        ds.KyuyoCalcResultData = GetKyuyoCalcData(usercontext, kanriID, tsuki)

        ds.KyuyoCalcResultData.KyuyoCalcData = ds.NkyKyuyoMeisaiData
        ds.KyuyoCalcResultData.KyuyoCalcKintaiData = ds.NkyKyuyoMeisaiKintaiData
        ds.KyuyoCalcResultData.KyuyoCalcTankaData = ds.NkyKyuyoMeisaiTankaData
        ds.KyuyoCalcResultData.KyuyoCalcShikyuData = ds.NkyKyuyoMeisaiShikyuData
        ds.KyuyoCalcResultData.KyuyoCalcKojoData = ds.NkyKyuyoMeisaiKojoData
        ds.KyuyoCalcResultData.KyuyoCalcSonotaData = ds.NkyKyuyoMeisaiSonotaData
        ds.KyuyoCalcResultData.RyoritsuData = ds.NkyRyoritsuData

        CalcKyuyo(usercontext, ds.KyuyoCalcResultData)

        Return ds

    End Function

    ''' <summary>
    ''' 固定給改訂を更新する
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Public Sub CalcKoteikyuHendo(ByVal usercontext As NkyUserContextData, ByVal ds As NkyKyuyoMeisaiInputResultData)

        Dim biz As New NkyKyuyoCalcMeisaiInputDac
        Dim dac As New NkyKyuyoCalcDac
        Dim con As SqlConnection
        Dim kyuyoMeisaiData As NkyKyuyoMeisaiData

        Try
            Dim tran As SqlTransaction
            ' The delete-insert, the revision update and the reread share this connection and
            ' transaction. The reread therefore sees both writes, and a failure in any step undoes
            ' all of them.
            con = Connection.Create("Pap05DB")
            con.Open()
            tran = con.BeginTransaction()
            Try
                '登録処理
                biz.DeleteInsertData(usercontext, ds, con, tran)
                '固定給改訂の更新
                biz.UpdateKoteikyuHendo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, con, tran, usercontext.SubSystemVersion, usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID)

                '再表示
                kyuyoMeisaiData = dac.SelectInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, con, tran, 0)

                ' The commit comes before ds is changed, so the dataset is updated only after a
                ' successful commit.
                tran.Commit()

                '再取得したデータセットを画面に戻す
                ds.NkyKyuyoMeisaiData = kyuyoMeisaiData
            Catch ex As Exception
                ' On any failure the whole save is rolled back and the exception is passed on to
                ' the caller.
                tran.Rollback()
                Throw ex
            Finally
                ' Closing here runs whether the commit succeeded or not; the outer Finally then
                ' disposes the connection.
                If Not con Is Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
        Finally
            If Not con Is Nothing Then
                con.Dispose()
            End If
            dac = Nothing
            kyuyoMeisaiData = Nothing
        End Try

    End Sub

#Region "給与計算データを取得する"
    ''' <summary>
    ''' 給与計算データを取得する
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="tsuki"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKyuyoCalcData(ByVal userContext As NkyUserContextData, ByVal kanriID As String, ByVal tsuki As Integer _
        , Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing) As NkyKyuyoCalcResultData

        Dim dac As New NkyKyuyoCalcMeisaiInputDac
        ' When con and trans are omitted they are passed on as Nothing.
        Return dac.SelectCalcData(userContext, kanriID, tsuki, con, trans)

    End Function
#End Region

#End Region

#Region "Private Methods"
    ''' <summary>
    ''' 給与計算の各処理の次支払日から算出
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="kyuyoShiharaiKbn">給与支払い区分( 0:当月末 , 1:翌月初)</param>
    ''' <param name="shikyubi">支給日</param>
    ''' <param name="kyuyoShimebi">給与締め日</param>
    ''' <returns>次支払日</returns>
    ''' <remarks></remarks>
    Public Function GetKyuyoShimebi(ByVal userContext As NkyUserContextData, ByVal kyuyoShiharaiKbn As String, ByVal shikyubi As Date, ByVal kyuyoShimebi As Integer) As String
        ' A closing day of 0 means the payday's own day is used.
        Dim dateKyuyoShimebi As Integer = kyuyoShimebi
        Dim setMonth As Integer = 0

        If kyuyoShimebi = 0 Then                            '越月で現時点でのシステムでは使用しないが念のため
            dateKyuyoShimebi = shikyubi.Day
        End If

        ' Only "1" moves the closing into the month before the payday; any other value keeps the
        ' payday's month.
        If kyuyoShiharaiKbn.Equals("1") Then                '給与支払区分
            setMonth = -1
        End If

        ' Example: for a March payday with category "1", this gives a date in February.
        Dim kyuyoShimebiDate As DateTime = shikyubi.AddMonths(setMonth)

        ' The day is capped at the month's length. With closing day 31 and a February target, the
        ' result is the 28th or the 29th.
        Return String.Format("{0}{1:D2}{2:D2}", kyuyoShimebiDate.Year, kyuyoShimebiDate.Month, Math.Min(dateKyuyoShimebi, DateTime.DaysInMonth(kyuyoShimebiDate.Year, kyuyoShimebiDate.Month)))

    End Function
#End Region


End Class
