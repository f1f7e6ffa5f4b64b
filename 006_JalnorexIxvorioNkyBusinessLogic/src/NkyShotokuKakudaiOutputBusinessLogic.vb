' Builds the data for a per-employee report of monthly salary and bonus amounts across up to three
' business years of one client: the applied year, the reference year and the business year just
' before the applied year. GetData and SetData read the client's basic-info record and replace it
' inside one transaction. CreateReportData loads the client-year chain once, and
' SetTargetKomonsakiNaibuID fills the six NaibuID fields, where -1 means the year was not found.
' The Get* helpers then load basic info, salary lines, employee rows and bonus lines for each
' year. CreateCNkyShotokuKakudaiOutputMeisaiData pivots these into one row per employee with
' twelve month slots. GetAddMonth, GetShimebi and CreateShoyoShikyuTsukiDs work out how those
' slots map to payroll months.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' The six NaibuID fields are per-instance state shared by the private helpers of one
''' CreateReportData run. The search only fills fields still at -1, and nothing sets them back to -1
''' before a run, so a reused instance keeps the IDs from its previous call.
''' </summary>
<ClassVersion("12.1.0")> _
Public Class NkyShotokuKakudaiOutputBusinessLogic
    Inherits BusinessLogicBase

#Region "定数定義"
    ''' <summary>給与支払区分：月払い</summary>
    Private Const KyuyoShiharaiKbnYokuGetsu As String = "1"
    ''' <summary>集計表区分</summary>
    Private Enum shubetsu
        ''' <summary>適用年度</summary>
        Tekiyo
        ''' <summary>基準年度</summary>
        Kijun
        ''' <summary>前事業年度</summary>
        Zen
    End Enum
#End Region

#Region "インスタンス変数"
    ''' <summary>適用年度の当年度用のID</summary>
    Private m_TekiyoTonenNaibuID As Integer = -1
    ''' <summary>適用年度の翌年度用のID</summary>
    Private m_TekiyoYokunenNaibuID As Integer = -1
    ''' <summary>基準年度の当年度用のID</summary>
    Private m_KijunTonenNaibuID As Integer = -1
    ''' <summary>基準年度の翌年度用のID</summary>
    Private m_KijunYokunenNaibuID As Integer = -1
    ''' <summary>前事業年度の当年度用のID</summary>
    Private m_ZenTonenNaibuID As Integer = -1
    ''' <summary>前事業年度の翌年度用のID</summary>
    Private m_ZenYokunenNaibuID As Integer = -1
#End Region

#Region "コンストラクタ･デストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>コンストラクタ</remarks>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "パブリックメソッド"
    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Public Function GetData(ByVal userContext As UserContextData) As NkyShotokuKakudaiOutputResultDispData

        ' Returns the client-year data set and the basic-info record of the client in the user
        ' context; it does not touch the NaibuID fields.
        Dim resultData As New NkyShotokuKakudaiOutputResultDispData

        ' Uses the same query as CreateReportData, so the screen sees the same M_CmmKomonsakiInfo
        ' rows the report later walks.
        resultData.KomonsakiInfo = GetKomonsakiData(userContext)

        ' 基本情報
        Dim basicInfoDac As New NkyBasicInfoDac
        ' DirectCast needs SelectInfo to return an actual NkyBasicInfoData instance; any other
        ' type throws InvalidCastException.
        resultData.NkyBasicInfoData = DirectCast(basicInfoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyBasicInfoData)

        Return resultData
    End Function

    ''' <summary>
    ''' データを設定
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="infoData">event情報</param>
    ''' <remarks>新規追加のみ</remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal infoData As NkyShotokuKakudaiOutputResultDispData)
        ' 顧問先情報
        Dim basicInfoDac As New NkyBasicInfoDac

        ' The delete and the insert run on one connection and one transaction. If InsertInfo
        ' throws, the transaction is disposed without Commit and rolled back, so the old record
        ' stays.
        Using sqlConn As SqlClient.SqlConnection = Connection.Create("Pap05DB")
            sqlConn.Open()

            Using sqlTran As SqlClient.SqlTransaction = sqlConn.BeginTransaction()
                ' 顧問先情報テーブルをDelete→Insert
                basicInfoDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, sqlConn, sqlTran, 0)
                ' The delete key comes from the user context, while the inserted row comes
                ' entirely from infoData.NkyBasicInfoData.
                basicInfoDac.InsertInfo(infoData.NkyBasicInfoData, sqlConn, sqlTran, 0, "")


                ' Commit is reached only when both the delete and the insert returned without an
                ' exception.
                sqlTran.Commit()
            End Using

            sqlConn.Close()
        End Using

        basicInfoDac = Nothing

    End Sub
    ''' <summary>
    ''' レポート作成処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="outputDataKbn">出力データ区分</param>
    ''' <param name="kijunNendo">基準年度</param>
    ''' <param name="tekiyoNendo">適用年度</param>
    ''' <param name="taisyokuYmd">対象年月日</param>
    Public Function CreateReportData(ByVal userContext As NkyUserContextData, _
                                     ByVal kijunNendo As Date, _
                                     ByVal tekiyoNendo As Date, _
                                     ByVal outputDataKbn As String, _
                                     ByVal taisyokuYmd As Date) _
                                     As NkyShotokuKakudaiOutputResultData

        ' Set before the query. The next-year lookups in SetTargetKomonsakiNaibuID search this
        ' same data set for rows whose ZennenNaibuID points back, so they find a next year only if
        ' such rows are present.
        Dim outputDac As New NkyShotokuKakudaiOutputDac
        outputDac.IsGetYokunenKomonInfo = True

        ' This one data set is shared by every later step, each of which looks up client-year rows
        ' in its M_CmmKomonsakiInfo table by NaibuID.
        Dim komonsakiInfoDs As DataSet = outputDac.SelectInfoCmmKomonsakiInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

        ' ターゲットとなる顧問先の内部IDを取得する
        SetTargetKomonsakiNaibuID(userContext, kijunNendo, tekiyoNendo, komonsakiInfoDs)

        ' 基本情報
        Dim tekiyoTonenBasicInfoDs As NkyBasicInfoData = GetNkyBasicInfoData(userContext.JimushoID, _
                                                                             m_TekiyoTonenNaibuID)
        ' The reference and prior years are loaded only when outputDataKbn is "0". For any other
        ' value, every reference and prior variable stays Nothing through to the result.
        ' GetNkyBasicInfoData also returns Nothing for an ID of -1.
        Dim kijunTonenBasicInfoDs As NkyBasicInfoData = Nothing
        Dim zenTonenBasicInfoDs As NkyBasicInfoData = Nothing
        If "0".Equals(outputDataKbn) Then
            kijunTonenBasicInfoDs = GetNkyBasicInfoData(userContext.JimushoID, _
                                                        m_KijunTonenNaibuID)
            zenTonenBasicInfoDs = GetNkyBasicInfoData(userContext.JimushoID, _
                                                    m_ZenTonenNaibuID)
        End If

        ' 給与明細
        Dim tekiyoTonenKyuyoMeisaiDs As DataSet = GetNkyKyuyoMeisaiData(userContext.JimushoID, _
                                                                        m_TekiyoTonenNaibuID, _
                                                                        m_TekiyoYokunenNaibuID, _
                                                                        komonsakiInfoDs, _
                                                                        tekiyoTonenBasicInfoDs, _
                                                                        shubetsu.Tekiyo)
        ' The salary calls must run before the employee, bonus and output calls.
        ' GetNkyKyuyoMeisaiData may set the matching next-year field to -1, and the later calls
        ' read these fields only when they are called.
        Dim kijunTonenKyuyoMeisaiDs As DataSet = Nothing
        Dim zenTonenKyuyoMeisaiDs As DataSet = Nothing
        If "0".Equals(outputDataKbn) Then
            kijunTonenKyuyoMeisaiDs = GetNkyKyuyoMeisaiData(userContext.JimushoID, _
                                                            m_KijunTonenNaibuID, _
                                                            m_KijunYokunenNaibuID, _
                                                            komonsakiInfoDs, _
                                                            kijunTonenBasicInfoDs, _
                                                            shubetsu.Kijun)
            zenTonenKyuyoMeisaiDs = GetNkyKyuyoMeisaiData(userContext.JimushoID, _
                                                          m_ZenTonenNaibuID, _
                                                          m_ZenYokunenNaibuID, _
                                                          komonsakiInfoDs, _
                                                          zenTonenBasicInfoDs, _
                                                          shubetsu.Zen)
        End If

        ' 社員情報
        Dim tekiyoTonenShainInfoDs As DataSet = GetNkyShainInfoData(userContext.JimushoID, _
                                                                    m_TekiyoTonenNaibuID, _
                                                                    m_TekiyoYokunenNaibuID, _
                                                                    komonsakiInfoDs, taisyokuYmd)
        ' Employee rows are looked up per year with that year's current and next-year IDs, using
        ' the same retirement date for every year.
        Dim kijunTonenShainInfoDs As DataSet = Nothing
        Dim zenTonenShainInfoDs As DataSet = Nothing
        If "0".Equals(outputDataKbn) Then
            kijunTonenShainInfoDs = GetNkyShainInfoData(userContext.JimushoID, _
                                                        m_KijunTonenNaibuID, _
                                                        m_KijunYokunenNaibuID, _
                                                        komonsakiInfoDs, taisyokuYmd)
            zenTonenShainInfoDs = GetNkyShainInfoData(userContext.JimushoID, _
                                                      m_ZenTonenNaibuID, _
                                                      m_ZenYokunenNaibuID, _
                                                      komonsakiInfoDs, taisyokuYmd)
        End If

        ' 前年社員
        Dim zenNenShainInfoDs As NkyShainInfoData = CType(New NkyShainInfoDac().SelectInfo(userContext.JimushoID, m_ZenTonenNaibuID, Nothing, Nothing, 0), NkyShainInfoData)

        ' 賞与明細取得
        Dim tekiyoTonenShoyoMeisaiDs As DataSet = GetNkyShoyoMeisaiData(userContext.JimushoID, _
                                                                        m_TekiyoTonenNaibuID, _
                                                                        m_TekiyoYokunenNaibuID, _
                                                                        komonsakiInfoDs, _
                                                                        tekiyoTonenBasicInfoDs)
        ' Bonus lines use the same year pairs. They depend on the basic info only through the
        ' client row's business-year dates.
        Dim kijunTonenShoyoMeisaiDs As DataSet = Nothing
        Dim zenTonenShoyoMeisaiDs As DataSet = Nothing
        If "0".Equals(outputDataKbn) Then
            kijunTonenShoyoMeisaiDs = GetNkyShoyoMeisaiData(userContext.JimushoID, _
                                                            m_KijunTonenNaibuID, _
                                                            m_KijunYokunenNaibuID, _
                                                            komonsakiInfoDs, _
                                                            kijunTonenBasicInfoDs)
            zenTonenShoyoMeisaiDs = GetNkyShoyoMeisaiData(userContext.JimushoID, _
                                                          m_ZenTonenNaibuID, _
                                                          m_ZenYokunenNaibuID, _
                                                          komonsakiInfoDs, _
                                                          zenTonenBasicInfoDs)
        End If
        'すべてのデータが集まったら、帳票出力用のデータに変換
        Dim tekiyoNendoData As CNkyShotokuKakudaiOutputMeisaiData = CreateCNkyShotokuKakudaiOutputMeisaiData(m_TekiyoTonenNaibuID, _
                                                                                                             m_TekiyoYokunenNaibuID, _
                                                                                                             komonsakiInfoDs, _
                                                                                                             tekiyoTonenBasicInfoDs, _
                                                                                                             tekiyoTonenShainInfoDs, _
                                                                                                             tekiyoTonenKyuyoMeisaiDs, _
                                                                                                             tekiyoTonenShoyoMeisaiDs)
        ' Both stay Nothing unless outputDataKbn is "0". The result then carries Nothing for these
        ' years.
        Dim kijunNendoData As CNkyShotokuKakudaiOutputMeisaiData = Nothing
        Dim zenNendoData As CNkyShotokuKakudaiOutputMeisaiData = Nothing
        If "0".Equals(outputDataKbn) Then
            kijunNendoData = CreateCNkyShotokuKakudaiOutputMeisaiData(m_KijunTonenNaibuID, _
                                                                      m_KijunYokunenNaibuID, _
                                                                      komonsakiInfoDs, _
                                                                      kijunTonenBasicInfoDs, _
                                                                      kijunTonenShainInfoDs, _
                                                                      kijunTonenKyuyoMeisaiDs, _
                                                                      kijunTonenShoyoMeisaiDs)
            zenNendoData = CreateCNkyShotokuKakudaiOutputMeisaiData(m_ZenTonenNaibuID, _
                                                                    m_ZenYokunenNaibuID, _
                                                                    komonsakiInfoDs, _
                                                                    zenTonenBasicInfoDs, _
                                                                    zenTonenShainInfoDs, _
                                                                    zenTonenKyuyoMeisaiDs, _
                                                                    zenTonenShoyoMeisaiDs)
        End If

        ' For each applied-year output row, this finds the employee's code in the prior business
        ' year. It takes ZennenKanriID from the applied-year employee row with the same KanriID.
        ' It then picks, among the prior-year employees with that KanriID, the row with the latest
        ' EndYmd and uses its ShainCode.
        If tekiyoNendoData IsNot Nothing Then
            For Each tekiyoNendoRow As CNkyShotokuKakudaiOutputMeisaiData.C_NkyShotokuKakudaiOutputMeisaiRow In tekiyoNendoData.C_NkyShotokuKakudaiOutputMeisai
                Dim kanriID As Integer = tekiyoNendoRow.KanriID
                Dim zenZenKanriID As Integer = NullReplace.NInt(tekiyoTonenShainInfoDs.Tables(0).Select("KanriID = " & kanriID)(0).Item("ZennenKanriID"))
                Dim zenKanriIDList() As NkyShainInfoData.M_NkyShainInfoRow = CType(zenNenShainInfoDs.M_NkyShainInfo.Select("KanriID = " & zenZenKanriID, "EndYmd DESC"), NkyShainInfoData.M_NkyShainInfoRow())
                ' With no prior-year match, the current code is reused, so ZennennShainCode is
                ' filled for every applied-year row.
                If 0 < zenKanriIDList.Length Then
                    tekiyoNendoRow.ZennenShainCode = zenKanriIDList(0).ShainCode
                Else
                    tekiyoNendoRow.ZennenShainCode = tekiyoNendoRow.ShainCode
                End If
            Next
        End If

        ' Output rows for all three years are returned together. OutputDataKbn lets the caller
        ' tell whether the reference and prior entries were requested.
        Dim resultData As New NkyShotokuKakudaiOutputResultData
        resultData.TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs = tekiyoNendoData
        resultData.KijunNendoNkyShotokuKakudaiOutputMeisaiDs = kijunNendoData
        resultData.ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs = zenNendoData
        resultData.OutputDataKbn = outputDataKbn

        ' 給与ヘルプ通知書用項目
        Dim drToCmmKomonsaki As DataRow
        ' When the applied year was found, its period, payroll settings and first salary month
        ' come from its client-year row. Otherwise only the corporate/individual flag is set,
        ' taken from the user context.
        If -1 <> m_TekiyoTonenNaibuID Then
            drToCmmKomonsaki = SelectCmmKomonsakiRow(komonsakiInfoDs, m_TekiyoTonenNaibuID)(0)
            resultData.TekiyoNendoHojinKojinKbn = CType(drToCmmKomonsaki("HojinKojinKbn"), Boolean)
            resultData.FromTekiyoNendo = CDate(drToCmmKomonsaki("FromJigyoNendo"))
            resultData.ToTekiyoNendo = CDate(drToCmmKomonsaki("ToJigyoNendo"))
            ' The first salary month is the business-year start month plus the closing-day shift
            ' only; isKyuyo is False, so the pay-type month is not added. For a year starting on
            ' 16 April with closing day 10, the one-month period ends 15 May, closing is 10 May,
            ' and the month becomes 4 + 1 = 5.
            resultData.KyuyoShikyuFirstMonth = CDate(drToCmmKomonsaki("FromJigyoNendo")).Month + _
            GetAddMonth(drToCmmKomonsaki, tekiyoTonenBasicInfoDs, False)
            resultData.kyuyoShimebi = tekiyoTonenBasicInfoDs.M_NkyBasicInfo.Item(0).KyuyoShimebi
            resultData.kyuyoShiharaiKbn = tekiyoTonenBasicInfoDs.M_NkyBasicInfo.Item(0).KyuyoShiharaiKbn
            ' Wraps the shifted month back into 1–12; for example, a December start shifted by 1
            ' gives 13, which becomes 1.
            If 12 < resultData.KyuyoShikyuFirstMonth Then
                resultData.KyuyoShikyuFirstMonth -= 12
            End If
        Else
            resultData.TekiyoNendoHojinKojinKbn = CBool(userContext.Komonsaki.Kubun)
        End If
        ' The reference and prior years get only their flag and period dates. They do not get
        ' payroll settings or a first month.
        If -1 <> m_KijunTonenNaibuID Then
            drToCmmKomonsaki = SelectCmmKomonsakiRow(komonsakiInfoDs, m_KijunTonenNaibuID)(0)
            resultData.KijunNendoHojinKojinKbn = CType(drToCmmKomonsaki("HojinKojinKbn"), Boolean)
            resultData.FromKijunNendo = CDate(drToCmmKomonsaki("FromJigyoNendo"))
            resultData.ToKijunNendo = CDate(drToCmmKomonsaki("ToJigyoNendo"))
        Else
            resultData.KijunNendoHojinKojinKbn = CBool(userContext.Komonsaki.Kubun)
        End If
        If -1 <> m_ZenTonenNaibuID Then
            drToCmmKomonsaki = SelectCmmKomonsakiRow(komonsakiInfoDs, m_ZenTonenNaibuID)(0)
            resultData.ZenNendoHojinKojinKbn = CType(drToCmmKomonsaki("HojinKojinKbn"), Boolean)
            resultData.FromZenNendo = CDate(drToCmmKomonsaki("FromJigyoNendo"))
            resultData.ToZenNendo = CDate(drToCmmKomonsaki("ToJigyoNendo"))
        Else
            resultData.ZenNendoHojinKojinKbn = CBool(userContext.Komonsaki.Kubun)
        End If

        Return resultData
    End Function

    ''' <summary>
    ''' 顧問先情報を取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>顧問先情報</returns>
    Public Function GetKomonsakiData(ByVal userContext As UserContextData) As DataSet
        ' Runs a new data-access object per call with the current client's NaibuID, returning the
        ' whole client-year data set used by the chain walk.
        Dim outputDac As New NkyShotokuKakudaiOutputDac

        Return outputDac.SelectInfoCmmKomonsakiInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)
    End Function

#End Region

#Region "プライベートメソッド"
    ''' <summary>
    ''' ターゲットとなる顧問先の内部IDを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="kijunNendo">基準年度</param>
    ''' <param name="tekiyoNendo">適用年度</param>
    ''' <param name="komonsakiInfoDs">顧問先情報</param>
    Private Sub SetTargetKomonsakiNaibuID(ByVal userContext As NkyUserContextData, _
                                          ByVal kijunNendo As Date, _
                                          ByVal tekiyoNendo As Date, _
                                          ByVal komonsakiInfoDs As DataSet)

        ' Walks the chain of client years backwards from the current client. The target moves to a
        ' row's ZennenNaibuID only while iterating forward through the rows. A predecessor is
        ' therefore reached only when its row comes after its successor in the table order.
        Dim targetNaibuId As Integer = userContext.Komonsaki.NaibuID
        For Each komonsakiRow As DataRow In komonsakiInfoDs.Tables("M_CmmKomonsakiInfo").Rows
            ' ターゲットとなる内部IDと親を辿る内部IDが一致する場合のみ
            If targetNaibuId = CInt(komonsakiRow("NaibuID")) AndAlso CBool(komonsakiRow("SubSystemUseFlg")) Then
                ' 適用年度の内部IDが未設定の場合
                If -1 = m_TekiyoTonenNaibuID Then
                    ' 適用年度から適用性抽出
                    If tekiyoNendo = CDate(komonsakiRow("FromJigyoNendo")) Then
                        ' 適用年度用の今年度顧問先内部IDを設定
                        m_TekiyoTonenNaibuID = CInt(komonsakiRow("NaibuID"))
                        ' 翌年度の顧問先を取得
                        Dim yokunenRows() As DataRow = komonsakiInfoDs.Tables("M_CmmKomonsakiInfo").Select(String.Format("ZennenNaibuID = {0}", m_TekiyoTonenNaibuID))
                        ' The first row whose ZennenNaibuID points at the applied year is taken as
                        ' its next year. With none, the next-year ID stays -1.
                        If 0 < yokunenRows.Length Then
                            ' 適用年度用の翌年度顧問先内部IDを設定
                            m_TekiyoYokunenNaibuID = CInt(yokunenRows(0)("NaibuID"))
                        End If

                        ' 前年情報取得
                        If Not komonsakiRow("ZennenNaibuID") Is DBNull.Value Then
                            Dim filterStr As String = String.Format("NaibuID = {0}", komonsakiRow("ZennenNaibuID"))
                            Dim zennenRows() As DataRow = komonsakiInfoDs.Tables("M_CmmKomonsakiInfo").Select(filterStr)
                            If CBool(zennenRows(0)("SubSystemUseFlg")) Then
                                ' 前事業年度情報の取得内部ID設定
                                m_ZenTonenNaibuID = CInt(komonsakiRow("ZennenNaibuID"))
                                ' 前事業年度の翌年も適用年度と連動
                                m_ZenYokunenNaibuID = m_TekiyoTonenNaibuID
                            End If
                        End If
                    End If
                End If

                ' 基準年度の内部IDが未設定の場合
                If -1 = m_KijunTonenNaibuID Then
                    ' 基準年度から基準性抽出
                    If kijunNendo = CDate(komonsakiRow("FromJigyoNendo")) Then
                        ' 基準年度用の今年度顧問先内部IDを設定
                        m_KijunTonenNaibuID = CInt(komonsakiRow("NaibuID"))
                        ' 翌年度の顧問先を取得
                        Dim yokunenRows() As DataRow = komonsakiInfoDs.Tables("M_CmmKomonsakiInfo").Select(String.Format("ZennenNaibuID = {0}", m_KijunTonenNaibuID))
                        If 0 < yokunenRows.Length Then
                            ' 基準年度用の翌年度顧問先内部IDを設定
                            m_KijunYokunenNaibuID = CInt(yokunenRows(0)("NaibuID"))
                        End If
                    End If
                End If

                ' 適用年度、基準年度ともに内部IDが設定されている場合、処理を終了
                If -1 <> m_TekiyoTonenNaibuID AndAlso -1 <> m_KijunTonenNaibuID Then
                    Exit For
                End If
                ' ターゲットとなる年度が選択された年度ではない場合
                If Not komonsakiRow("ZennenNaibuID") Is DBNull.Value Then
                    ' 前年度の内部IDをターゲットとする
                    targetNaibuId = CInt(komonsakiRow("ZennenNaibuID"))
                Else
                    ' 前年度内部IDが存在しない場合、処理を終了
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' 条件に一致する顧問先行を取得
    ''' </summary>
    ''' <param name="komonsakiInfoDs">顧問先情報</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <returns>顧問先行</returns>
    Private Function SelectCmmKomonsakiRow(ByVal komonsakiInfoDs As DataSet, _
                                           ByVal naibuID As Integer) As DataRow()

        ' Returns an empty array when no row has the ID. Every caller takes element 0, so each
        ' relies on the ID being present in the data set.
        Dim filterStr As String = String.Format("NaibuID = {0}", naibuID)

        Return komonsakiInfoDs.Tables("M_CmmKomonsakiInfo").Select(filterStr)

    End Function

    ''' <summary>
    ''' 基本情報を所得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <returns>基本情報</returns>
    Private Function GetNkyBasicInfoData(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer) As NkyBasicInfoData

        Dim resultDs As NkyBasicInfoData = Nothing
        ' An ID of -1 returns Nothing instead of querying. Merge copies the result into a typed
        ' set so callers can read it through M_NkyBasicInfo.
        If naibuID <> -1 Then
            resultDs = New NkyBasicInfoData
            Dim basicInfoDac As New NkyBasicInfoDac
            resultDs.Merge(basicInfoDac.SelectInfo(jimushoID, naibuID, Nothing, Nothing, 0))
        End If

        Return resultDs

    End Function
    ''' <summary>
    ''' 社員情報を所得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <returns>社員情報</returns>
    Private Function GetNkyShainInfoData(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal yokunenNaibuID As Integer, _
                                         ByVal komonsakiInfoDs As DataSet, _
                                         ByVal taisyokuYmd As Date) As DataSet
        Dim resultDs As DataSet = Nothing
        ' An ID of -1 returns Nothing. Otherwise the business date from GetGyomuDate, the
        ' next-year ID and the retirement date go to the query unchanged.
        If naibuID <> -1 Then
            ' 業務年月日を取得
            Dim gyomuDate As String = GetGyomuDate(jimushoID, _
                                                   naibuID, _
                                                   komonsakiInfoDs)

            Dim outputDac As New NkyShotokuKakudaiOutputDac
            resultDs = outputDac.SelectInfoNkyShainInfo(jimushoID, _
                                                        naibuID, _
                                                        gyomuDate, _
                                                        yokunenNaibuID, _
                                                        Nothing, _
                                                        Nothing, 0, _
                                                        taisyokuYmd)
        End If
        Return resultDs
    End Function
    ''' <summary>
    ''' 給与明細を所得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <returns>給与明細</returns>
    Private Function GetNkyKyuyoMeisaiData(ByVal jimushoID As String, _
                                           ByVal naibuID As Integer, _
                                           ByVal yokunenNaibuID As Integer, _
                                           ByVal komonsakiInfoDs As DataSet, _
                                           ByVal basicInfoDs As NkyBasicInfoData, _
                                           ByVal shubetsuKbn As Integer) As DataSet

        ' nenGetsuToYokunen stays at its default of 0 when the year has no next-year part.
        Dim resultDs As DataSet = Nothing
        Dim nenGetsuToYokunen As Integer
        If naibuID <> -1 Then
            Dim komonsakiRow As DataRow = SelectCmmKomonsakiRow(komonsakiInfoDs, naibuID)(0)
            ' 補正する月数を取得
            Dim hoseiTsuki As Integer = GetAddMonth(komonsakiRow, basicInfoDs, True)
            ' 年月度取得
            Dim nenGetsuTonen As Integer = CDate(komonsakiRow("FromJigyoNendo")).Month + hoseiTsuki
            ' 年月度を比較して年度がとんでないようなら翌年度はなし
            If (CDate(komonsakiRow("FromJigyoNendo")).Year <> CDate(komonsakiRow("ToJigyoNendo")).AddMonths(hoseiTsuki).Year) Then
                nenGetsuToYokunen = CDate(komonsakiRow("ToJigyoNendo")).AddMonths(hoseiTsuki).Month
            Else
                '各「翌年度」が存在しない場合は、それぞれ「－1」にする
                Select Case shubetsuKbn
                    Case shubetsu.Tekiyo
                        m_TekiyoYokunenNaibuID = -1
                    Case shubetsu.Kijun
                        m_KijunYokunenNaibuID = -1
                    Case shubetsu.Zen
                        m_ZenYokunenNaibuID = -1
                End Select
            End If

            Dim dac As New NkyShotokuKakudaiOutputDac
            resultDs = dac.SelectInfoNkyKyuyoMeisai(jimushoID, _
                                                    naibuID, _
                                                    nenGetsuTonen, _
                                                    yokunenNaibuID, _
                                                    nenGetsuToYokunen, _
                                                    Nothing, _
                                                    Nothing, _
                                                    0)
        End If
        Return resultDs
    End Function
    ''' <summary>
    ''' 賞与明細を所得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <returns>賞与明細</returns>
    Private Function GetNkyShoyoMeisaiData(ByVal jimushoID As String, _
                                           ByVal naibuID As Integer, _
                                           ByVal yokunenNaibuID As Integer, _
                                           ByVal komonsakiInfoDs As DataSet, _
                                           ByVal basicInfoDs As NkyBasicInfoData) As DataSet
        Dim resultDs As DataSet = Nothing
        Dim sqlTran As SqlClient.SqlTransaction = Nothing
        If naibuID <> -1 Then

            ' The bonus month list covers this year's FromJigyoNendo to ToJigyoNendo, numbered
            ' 1–12, and is passed to the query together with both IDs.
            Dim komonsakiRow As DataRow = SelectCmmKomonsakiRow(komonsakiInfoDs, naibuID)(0)
            ' 集計対象賞与支給年月度リストを作成
            Dim shoyoShikyuTsukiDs As DataSet = CreateShoyoShikyuTsukiDs(CDate(komonsakiRow("FromJigyoNendo")), _
                                                                         CDate(komonsakiRow("ToJigyoNendo")))

            Using sqlConn As SqlClient.SqlConnection = Connection.Create("Pap05DB")

                ' Any exception is rolled back and then thrown again to the caller.
                Try
                    sqlConn.Open()
                    ' The query runs inside its own transaction on a fresh connection, committed
                    ' only after SelectInfoNkyShoyoMeisai returns.
                    sqlTran = sqlConn.BeginTransaction()

                    Dim dac As New NkyShotokuKakudaiOutputDac
                    resultDs = dac.SelectInfoNkyShoyoMeisai(jimushoID, _
                                                            naibuID, _
                                                            yokunenNaibuID, _
                                                            shoyoShikyuTsukiDs, _
                                                            sqlConn, _
                                                            sqlTran, _
                                                            0)

                    sqlTran.Commit()

                Catch ex As Exception
                    If sqlTran IsNot Nothing Then
                        sqlTran.Rollback()
                    End If
                    Throw
                Finally
                    If sqlConn IsNot Nothing Then
                        sqlConn.Close()
                    End If
                End Try
            End Using
        End If
        Return resultDs
    End Function
    ''' <summary>
    ''' 業務年月日を取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">顧問先内部ID</param>
    ''' <param name="komonsakiInfoDs">SelectInfoCmmKomonsakiInfoの戻り値データセット</param>
    ''' <returns>業務年月日</returns>
    Private Function GetGyomuDate(ByVal jimushoID As String, _
                                  ByVal naibuID As Integer, _
                                  ByVal komonsakiInfoDs As DataSet) As String
        ' Returns the pay date of the latest month, by Tsuki, whose row has ShikyuKbnID 0 and
        ' InputFlg set. If that row's Shikyubi is null or no such row exists, it returns the
        ' client year's KyuyoFromJigyoNendo instead. If neither is available, it returns Nothing.
        ' Older rows are not tried when the latest one has no date.
        Dim gyomuDate As String = Nothing

        '業務年月日取得用データセット生成
        Dim kyuyoShikyubiData As New NkyKyuyoShikyubiData()
        ' Merging into the typed set makes the typed M_NkyKyuyoShikyubi table and its Shikyubi
        ' accessors usable for the filter below.
        kyuyoShikyubiData.Merge(New NkyKyuyoShikyubiDac().SelectInfo(jimushoID, naibuID, Nothing, Nothing, 0))

        '支給区分IDが0かつ、入力対象のデータを取得。
        'ただし、取得できる最新のデータは一件となる
        Dim nkyKyuyoShikyubiList() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = _
            CType(kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select("ShikyuKbnID = 0 AND InputFlg = True", "Tsuki DESC"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
        If 0 < nkyKyuyoShikyubiList.Length AndAlso Not nkyKyuyoShikyubiList(0).IsShikyubiNull Then
            ' 存在する場合は、そのデータを設定
            gyomuDate = nkyKyuyoShikyubiList(0).Shikyubi.ToString("yyyyMMdd")

        Else
            ' 存在しない場合は、顧問先情報.給与集計期間開始日の値を設定
            Dim foundRows() As DataRow = SelectCmmKomonsakiRow(komonsakiInfoDs, naibuID)
            If foundRows.Length > 0 Then
                gyomuDate = CDate(foundRows(0)("KyuyoFromJigyoNendo")).ToString("yyyyMMdd")
            End If
        End If
        Return gyomuDate
    End Function

    ''' <summary>
    ''' 帳票出力用に項目を集約
    ''' </summary>
    ''' <param name="komonsakiInfoDs">顧問先情報</param>
    ''' <param name="basicInfoDs">基本情報</param>
    ''' <param name="shainInfoDs">社員情報</param>
    ''' <param name="kyuyoMeisaiDs">給与明細</param>
    ''' <param name="shoyoMeisaiDs">賞与明細</param>
    ''' <returns>帳票出力用データセット</returns>
    Private Function CreateCNkyShotokuKakudaiOutputMeisaiData(ByVal naibuID As Integer, _
                                                              ByVal yokunenNaibuID As Integer, _
                                                              ByVal komonsakiInfoDs As DataSet, _
                                                              ByVal basicInfoDs As NkyBasicInfoData, _
                                                              ByVal shainInfoDs As DataSet, _
                                                              ByVal kyuyoMeisaiDs As DataSet, _
                                                              ByVal shoyoMeisaiDs As DataSet) As CNkyShotokuKakudaiOutputMeisaiData

        ' Returns Nothing for an ID of -1. Otherwise it returns one row per employee in
        ' shainInfoDs, filling twelve month slots from the salary and bonus lines of the year and
        ' its next year.
        Dim resultData As CNkyShotokuKakudaiOutputMeisaiData = Nothing
        Dim newRow As CNkyShotokuKakudaiOutputMeisaiData.C_NkyShotokuKakudaiOutputMeisaiRow = Nothing
        If naibuID <> -1 Then
            resultData = New CNkyShotokuKakudaiOutputMeisaiData
            Dim komonsakiRow As DataRow = SelectCmmKomonsakiRow(komonsakiInfoDs, naibuID)(0)
            '給与集計期間開始月が１月ではない場合補正する月数を取得
            Dim hoseiTsuki As Integer = GetAddMonth(komonsakiRow, basicInfoDs, True)
            ' 基準年度期間が年度内であるかをチェックする
            Dim isNendo As Boolean = False
            ' isNendo is true when the shifted end of the business year lies in a later calendar
            ' year than its start, which is the same test GetNkyKyuyoMeisaiData uses to decide
            ' whether a next year exists.
            If CDate(komonsakiRow("FromJigyoNendo")).Year < CDate(komonsakiRow("ToJigyoNendo")).AddMonths(hoseiTsuki).Year Then
                isNendo = True
            End If
            ' 社員のループ
            For Each shainInfoRow As DataRow In shainInfoDs.Tables("M_NkyShainInfo").Rows
                ' 月のループ
                For tsuki As Integer = 1 To 12
                    ' A VB local declared inside a loop without an initializer keeps its value
                    ' between iterations. This lets gyomuYm run from the start month upward
                    ' without wrapping; an April start gives 4 to 15.
                    Dim gyomuYm As Integer
                    ' 対象年月度
                    If tsuki = 1 Then
                        gyomuYm = CDate(komonsakiRow("FromJigyoNendo")).Month
                    Else
                        gyomuYm += 1
                    End If

                    ' 月が補正する月数＋１２の月を超えた場合(超えた年月は翌年度のデータとなる)
                    Dim isTonenDtaFlg As Boolean
                    ' Example with an April start, shift 1 and isNendo: slot 1 reads the current
                    ' year's month 5, and slot 8 reads month 12. At slot 9, gyomuYm is 12, and 12
                    ' + 1 = 13 exceeds 12, so slots 9 to 12 read the next-year client's months 1
                    ' to 4.
                    If isNendo AndAlso (gyomuYm + hoseiTsuki > 12) Then
                        isTonenDtaFlg = False
                    Else
                        isTonenDtaFlg = True
                    End If

                    ' このループが当年度を指すか翌年度を指すか
                    Dim targetNaibuId As Integer = -1
                    Dim targetTsuki As Integer = -1
                    Dim targetKanriId As Integer = -1
                    If isTonenDtaFlg Then
                        targetNaibuId = naibuID
                        targetTsuki = gyomuYm + hoseiTsuki
                        targetKanriId = CInt(shainInfoRow("KanriID"))
                    ElseIf Not isTonenDtaFlg Then
                        targetNaibuId = yokunenNaibuID
                        targetTsuki = gyomuYm + hoseiTsuki - 12
                        ' The next-year part uses the employee's KanriID in the next-year client,
                        ' taken from YokunenKanriID.
                        targetKanriId = NullReplace.NInt(shainInfoRow("YokunenKanriID"))
                    End If

                    ' 給与明細のフィルター(NaibuIDは、無ければ-1とする)
                    Dim kyuyoMeisaiFilter As String = _
                        String.Format("NaibuID = {0} AND Tsuki = {1} AND KanriID = {2}", _
                                      targetNaibuId, _
                                      targetTsuki, _
                                      targetKanriId)
                    ' 給与明細行

                    Dim kyuyoMeisaiRow() As DataRow
                    If Not kyuyoMeisaiDs Is Nothing Then
                        kyuyoMeisaiRow = kyuyoMeisaiDs.Tables("T_NkyKyuyoMeisai").Select(kyuyoMeisaiFilter)
                    End If
                    ' 賞与明細フィルター
                    Dim shoyoMeisaiFilter As String = _
                        String.Format("Tsuki = {0} AND ((NaibuID = {1} AND KanriID = {2}) OR (NaibuID = {3} AND KanriID = {4})) ", _
                                      tsuki, _
                                      naibuID, _
                                      NullReplace.NInt(shainInfoRow("KanriID")), _
                                      yokunenNaibuID, _
                                      NullReplace.NInt(shainInfoRow("YokunenKanriID")))
                    ' 賞与明細行
                    Dim shoyoMeisaiRow() As DataRow
                    If Not shoyoMeisaiDs Is Nothing Then
                        shoyoMeisaiRow = shoyoMeisaiDs.Tables("T_NkyShoyoMeisai").Select(shoyoMeisaiFilter)
                    End If

                    '初回処理の場合新規行を追加
                    If tsuki = 1 Then
                        ' 出力用データの１行を作成
                        newRow = resultData.C_NkyShotokuKakudaiOutputMeisai.NewC_NkyShotokuKakudaiOutputMeisaiRow
                        ' 社員管理ID
                        newRow.NKanriID = shainInfoRow("KanriID")
                        ' 社員コード
                        newRow.NShainCode = shainInfoRow("ShainCode")
                        ' 社員氏名
                        newRow.NShainName = shainInfoRow("ShainName")
                        ' 社員氏名フリガナ
                        newRow.NShainNameFurigana = shainInfoRow("ShainNameFurigana")
                        ' 生年月日
                        newRow.NBirthday = shainInfoRow("Birthday")
                        ' 雇用保険役職区分
                        Select Case CStr(shainInfoRow("YakushokuKbn"))
                            Case "1"
                                newRow.RodoHokenYakushokuKbn = "役員"
                            Case "2"
                                newRow.RodoHokenYakushokuKbn = "社員"
                            Case "3"
                                newRow.RodoHokenYakushokuKbn = "臨時員"
                        End Select
                        ' 入社年月日
                        newRow.NNyushaYmd = shainInfoRow("NyushaYmd")
                        ' 退職年月日
                        newRow.NTaishokuYmd = shainInfoRow("TaishokuYmd")

                        resultData.C_NkyShotokuKakudaiOutputMeisai.AddC_NkyShotokuKakudaiOutputMeisaiRow(newRow)
                    End If

                    ' 給与明細行を設定
                    If 0 < kyuyoMeisaiRow.Length Then
                        newRow.Item(String.Format("KyuyoShikyu{0}", tsuki)) = kyuyoMeisaiRow(0).Item("ChinginShukeiTaisho")
                        newRow.Item(String.Format("KyuyoShikyuHikazei{0}", tsuki)) = kyuyoMeisaiRow(0).Item("HikazeiTaisho")
                        newRow.Item(String.Format("KyuyoShikyuKazei{0}", tsuki)) = kyuyoMeisaiRow(0).Item("KazeiTaisho")
                        newRow.Item(String.Format("KyuyoShikyubi{0}", tsuki)) = kyuyoMeisaiRow(0).Item("Shikyubi")
                    End If
                    ' 賞与明細行を設定
                    If 0 < shoyoMeisaiRow.Length Then
                        ' Every matching bonus line is added into the slot's totals. The pay date
                        ' is overwritten by each line, so the last one read wins.
                        For shoyoIndex As Integer = 0 To shoyoMeisaiRow.Length - 1
                            newRow.Item(String.Format("ShoyoShikyu{0}", tsuki)) = NullReplace.NDec(newRow.Item(String.Format("ShoyoShikyu{0}", tsuki))) + NullReplace.NDec(shoyoMeisaiRow(shoyoIndex).Item("ChinginShukeiTaisho"))
                            newRow.Item(String.Format("ShoyoShikyuHikazei{0}", tsuki)) = NullReplace.NDec(newRow.Item(String.Format("ShoyoShikyuHikazei{0}", tsuki))) + NullReplace.NDec(shoyoMeisaiRow(shoyoIndex).Item("HikazeiTaisho"))
                            newRow.Item(String.Format("ShoyoShikyuKazei{0}", tsuki)) = NullReplace.NDec(newRow.Item(String.Format("ShoyoShikyuKazei{0}", tsuki))) + NullReplace.NDec(shoyoMeisaiRow(shoyoIndex).Item("KazeiTaisho"))
                            newRow.Item(String.Format("ShoyoShikyubi{0}", tsuki)) = shoyoMeisaiRow(shoyoIndex).Item("Shikyubi")
                        Next
                    End If
                Next
            Next
        End If
        Return resultData
    End Function

    ''' <summary>
    ''' 顧問先行から集計月数を取得する
    ''' </summary>
    ''' <param name="komonsakiRow">CmmKomonsakiInfo_年度テーブルのDataRow</param>
    ''' <param name="basicInfoDs">顧問先情報</param>
    ''' <returns>補正月数</returns>
    ''' <remarks>給与集計期間開始月が1月の場合、0か1が返却される</remarks>
    Private Function GetAddMonth(ByVal komonsakiRow As DataRow, _
                                 ByVal basicInfoDs As NkyBasicInfoData, _
                                 ByVal isKyuyo As Boolean) As Integer
        ' The shift is 1 when isKyuyo is set and KyuyoShiharaiKbn is "1", otherwise 0. One more
        ' month is added when the business year does not start on day 1 and the closing date falls
        ' before the end of the first one-month period. The result is therefore 0, 1 or 2.
        Dim tankyukanfromDate As Date = CDate(komonsakiRow("FromJigyoNendo"))
        ' The one-month period ends the day before the same day of the next month; a start on 21
        ' April gives 20 May.
        Dim tankyukanToDate As Date = tankyukanfromDate.AddMonths(1).AddDays(-1)
        ' 給与集計期間開始月が１月かつ支払区分が月払い
        Dim hoseiTsuki As Integer
        If isKyuyo AndAlso "1".Equals(basicInfoDs.M_NkyBasicInfo(0).KyuyoShiharaiKbn) Then
            hoseiTsuki = 1
        Else
            hoseiTsuki = 0
        End If
        If tankyukanfromDate.Day <> 1 Then
            Dim shimebi As Date = GetShimebi(tankyukanToDate, basicInfoDs)
            ' With a 21 April start and closing day 20, closing is 20 May, which is not before 20
            ' May, so nothing is added. With closing day 10, 10 May is earlier than 20 May, so 1
            ' is added.
            hoseiTsuki = hoseiTsuki + If(shimebi < tankyukanToDate, 1, 0)
        End If
        Return hoseiTsuki
    End Function

    ''' <summary>
    ''' 指定された期間の締日を取得する
    ''' </summary>
    ''' <param name="toDate">期間終了日</param>
    ''' <param name="basicInfoDs">顧問先情報</param>
    ''' <returns>締日</returns>
    Private Function GetShimebi(ByVal toDate As Date, ByVal basicInfoDs As NkyBasicInfoData) As Date
        Dim shimebi As Date
        ' A closing day of 0, or 28 and above, means the last day of toDate's month; for example,
        ' toDate 15 February gives the month's final day. Otherwise the closing day is placed in
        ' toDate's month, so closing day 10 with toDate 15 May gives 10 May.
        If basicInfoDs.M_NkyBasicInfo.Item(0).KyuyoShimebi = 0 OrElse 28 <= basicInfoDs.M_NkyBasicInfo.Item(0).KyuyoShimebi Then
            Dim shimebiDate As Date = DateValue(String.Format("{0}/{1}/01", toDate.Year, toDate.Month))
            shimebi = shimebiDate.AddMonths(1).AddDays(-1)
        Else
            shimebi = DateValue(String.Format("{0}/{1}/{2}", toDate.Year, toDate.Month, basicInfoDs.M_NkyBasicInfo.Item(0).KyuyoShimebi))
        End If
        Return shimebi
    End Function
    ''' <summary>
    ''' 賞与支給年月度リストを作成する
    ''' </summary>
    ''' <param name="fromDate">期間開始日</param>
    ''' <param name="toDate">期間終了日</param>
    ''' <returns>賞与支給年月度リスト</returns>
    Private Function CreateShoyoShikyuTsukiDs(ByVal fromDate As Date, ByVal toDate As Date) As DataSet

        ' Builds up to twelve monthly ranges, walking backwards from toDate and numbering them
        ' from 12 down. Each FromDate is clamped to fromDate, and the walk stops at the range that
        ' reaches fromDate.
        Dim ds As New DataSet
        ds.Tables.Add("ShoyoShikyuTsuki")
        With ds.Tables("ShoyoShikyuTsuki").Columns
            .Add("FromDate", GetType(Date))
            .Add("ToDate", GetType(Date))
            .Add("Tsuki", GetType(Integer))
        End With

        Dim fromTsuki As Date

        ' An end day of 28 or later is treated as a month-end close, so the ranges are whole
        ' calendar months. For 1 April to 31 March, this gives March as 12 back to April as 1.
        If toDate.Day >= 28 Then

            ' 締め日が末日
            ' fromTsukiは終了日の月の1日

            fromTsuki = New Date(toDate.Year, toDate.Month, 1)

            Dim tsuki As Integer = 12

            Do
                Dim row As DataRow = ds.Tables("ShoyoShikyuTsuki").NewRow()

                ' 月の開始日が、基準年度開始日(fromDate)と同月か以前なら基準年度開始日を設定
                ' 月の開始日を設定
                row("FromDate") = If(fromTsuki <= fromDate, fromDate, fromTsuki)
                ' 月の末日を設定
                row("Todate") = fromTsuki.AddMonths(1).AddDays(-1)
                ' 月を設定
                row("Tsuki") = tsuki

                ds.Tables("ShoyoShikyuTsuki").Rows.Add(row)

                ' 基準年度開始日と同月か以前なら処理終了
                If fromTsuki <= fromDate Then
                    ' Stops once a range starts on or before fromDate, so a short business year
                    ' yields fewer than twelve rows.
                    Exit Do
                End If

                ' 1月ずつ遡る
                fromTsuki = fromTsuki.AddMonths(-1)
                tsuki -= 1

            Loop While tsuki >= 1

        Else

            ' 締め日が末日以外
            ' fromTsukiは終了日

            fromTsuki = toDate

            Dim tsuki As Integer = 12

            Do
                Dim row As DataRow = ds.Tables("ShoyoShikyuTsuki").NewRow()

                ' 月の開始日が、基準年度開始日(fromDate)と同月か以前なら基準年度開始日を設定
                ' 月の開始日を設定
                row("FromDate") = If(fromTsuki.AddDays(1).AddMonths(-1) <= fromDate, fromDate, fromTsuki.AddDays(1).AddMonths(-1))
                ' 月の末日を設定
                row("Todate") = fromTsuki
                ' 月を設定
                row("Tsuki") = tsuki

                ds.Tables("ShoyoShikyuTsuki").Rows.Add(row)

                ' 基準年度開始日と同月か以前なら処理終了
                If fromTsuki.AddDays(1).AddMonths(-1) <= fromDate Then
                    Exit Do
                End If

                ' 1月ずつ遡る
                fromTsuki = fromTsuki.AddMonths(-1)
                tsuki -= 1

            Loop While tsuki >= 1

        End If

        ' A short year is renumbered from 1 in FromDate order. A six-month year first numbered 12
        ' to 7 becomes 1 to 6, so numbering always starts at the first month of the business year.
        If ds.Tables("ShoyoShikyuTsuki").Rows.Count < 12 Then
            Dim seq As Integer = 1
            For Each dr As DataRow In ds.Tables("ShoyoShikyuTsuki").Select("", "FromDate")
                dr("Tsuki") = seq
                seq += 1
            Next
        End If

        Return ds

    End Function
#End Region

End Class
