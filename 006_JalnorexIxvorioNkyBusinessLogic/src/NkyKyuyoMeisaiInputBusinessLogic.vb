Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Pap05DBException
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Linq
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' The class has no instance fields, only constants, and every method creates its own DAC objects.
''' One instance can therefore serve successive calls without carrying data between them; all
''' per-call state lives in the parameter objects and in the datasets passed in or returned.
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("10.2.0")> _
Public Class NkyKyuyoMeisaiInputBusinessLogic
    Inherits BusinessLogicBase

#Region "Private Const"
    '保険種別コード
    Private Const CONST_HOKENSHUBETSU_1 As Integer = 1          '健康保険
    ''' <summary>
    ''' HokenShubetsu codes 1 to 5 double as array indexes. printMonth in GetShahoMsg has slots 0 to
    ''' 5, while isHokenryoUP, isHokenryoDown and hokenTemp are only touched at 1 to 4, so code 5
    ''' never reaches the rise/drop flags. Changing a code value would shift which slot a message
    ''' sets.
    ''' </summary>
    Private Const CONST_HOKENSHUBETSU_2 As Integer = 2          '介護保険
    Private Const CONST_HOKENSHUBETSU_3 As Integer = 3          '厚生年金
    Private Const CONST_HOKENSHUBETSU_4 As Integer = 4          '年金基金
    Private Const CONST_HOKENSHUBETSU_5 As Integer = 5          '雇用保険
    ''' <summary>
    ''' Code 8 never indexes an array. It is only the HokenShubetsu value used to pick the rate row
    ''' from M_NkyRyoritsu when GetShahoMsg computes the health support amount.
    ''' </summary>
    Private Const CONST_HOKENSHUBETSU_8 As Integer = 8

    '保険種別コンテンツ
    Private Const CONST_HOKENSHUBETSU_Content_1 As String = "健康保険"       '健康保険
    ''' <summary>
    ''' These labels appear in two kinds of message: wrapped in full-width angle brackets for the
    ''' annual (Tsuki 0) listing, and inside the premium rise/drop sentences, including the joined
    ''' labels that GetShahoMsgUpDown builds.
    ''' </summary>
    Private Const CONST_HOKENSHUBETSU_Content_2 As String = "介護保険"       '介護保険
    Private Const CONST_HOKENSHUBETSU_Content_3 As String = "厚生年金"       '厚生年金
    Private Const CONST_HOKENSHUBETSU_Content_4 As String = "年金基金"       '年金基金
    Private Const CONST_HOKENSHUBETSU_Content_5 As String = "雇用保険"       '雇用保険
    'Messgeエラーコード
    Private Const ERR_NODATA As Integer = -1        '対象者なし
    Private Const NKY_ERR_KYUYOCALENDERREQUIRED As Integer = -3        '給与カレンダー必要
    '0に定数定義
    Private Const CONST_NUMBER_0 As Integer = 0
    ''' <summary>
    ''' String flags compared with String.Equals, so only the exact one-character text matches.
    ''' CONST_FURIKAETANNIKBN_1 also serves as the HaiKojoKbn value that ConstructMeisaiData
    ''' requires before setting NFuyosuChoseiNeedKbn.
    ''' </summary>
    Private Const CONST_FURIKAETANNIKBN_0 As String = "0"                  '0定数
    Private Const CONST_FURIKAETANNIKBN_1 As String = "1"                  '1定数
    ''' <summary>
    ''' New payslip rows always start at CONST_LOCKFLG_0. UpdLockFlg writes whatever value its
    ''' caller passes, so these constants describe only the starting state.
    ''' </summary>
    Private Const CONST_LOCKFLG_0 As Integer = 0                    '0定数
    Private Const CONST_LOCKFLG_1 As Integer = 1                    '1定数
    ''' <summary>
    ''' Every payslip row built, filtered or selected in this class uses Kai 1. This appears both in
    ''' the typed setters and as the literal "Kai = 1" inside filter strings, so changing this
    ''' constant alone would leave those filters unchanged.
    ''' </summary>
    Private Const CONST_MEISAI_KAI_1 As Integer = 1                 '回数

    Private Const CONST_KOTEIKYUHENDOUKBN_0 As String = "0"                  '0定数

#Region "給与項目設定区分"
    ''' <summary>
    ''' Compared against KoumokuZokuseiCode, which comes from column 4 of the source rows. Constants
    ''' in different regions share text values such as "001", "007" and "010". The comparisons are
    ''' by value, so the region a constant sits in does not change what matches.
    ''' </summary>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_001 As String = "001"         '給与項目
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_007 As String = "007"         '精皆勤手当
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_010 As String = "010"         '固定給
    ''' <summary>
    ''' Values written to KoumokuSetteichiKbn on detail rows. ConstructYukyuData assigns 0 to a
    ''' fixed set of attribute codes and 1 to every other code.
    ''' </summary>
    Private Const KOUMOKUSETTEICHIKBN_0 As Integer = 0          '空白
    Private Const KOUMOKUSETTEICHIKBN_1 As Integer = 1          '値有り
#End Region

#Region "項目区分"
    ''' <summary>
    ''' GetShainKyuyoKomoku sends a source row to the tanka table only when its KoumokuKbn is
    ''' exactly the string "2". Every other value, including "1", lands in the kintai table.
    ''' </summary>
    Private Const CONST_KOUMOKUKBN_1 As String = "1"           '項目区分(時間単価)
    Private Const CONST_KOUMOKUKBN_2 As String = "2"           '項目区分(日数単価)
#End Region

    ''' <summary>
    ''' Written as NKyuyoMeisaiYobiFieldChar on every new header row.
    ''' </summary>
    Private Const CONST_YOBIKBN_0 As String = "0"           '予備区分「00000」

#Region "項目設定区分"
    ''' <summary>
    ''' Attribute codes tested in ConstructYukyuData and in the kojo loop. Codes 001/005 and 002/006
    ''' take their setting values from different source columns and are gated by different flag
    ''' columns of the initialization row.
    ''' </summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_001 As String = "001"      '項目設定区分（基本給）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_002 As String = "002"      '項目設定区分（実績給）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_003 As String = "003"      '項目設定区分（役職手当）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_004 As String = "004"      '項目設定区分（資格手当）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_005 As String = "005"      '項目設定区分（定額有休手当）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_006 As String = "006"      '項目設定区分（定額４手当）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_007 As String = "007"      '項目設定区分（精皆勤手当）     
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_008 As String = "008"      '項目設定区分（固定給）
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_009 As String = "009"      '項目設定区分（精皆勤手当（№1))
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_010 As String = "010"      '項目設定区分（精皆勤手当（№2））
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_011 As String = "011"      '項目設定区分（総額変更）
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_012 As String = "012"      '項目設定区分（課税調整額）

#End Region

#Region "項目設定区分"
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_001 As String = "001"      '項目設定区分（基本給）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_002 As String = "002"      '項目設定区分（実績給）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_003 As String = "003"      '項目設定区分（役職手当）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_004 As String = "004"      '項目設定区分（資格手当）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_006 As String = "006"      '項目設定区分（定額４手当）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_007 As String = "007"      '項目設定区分（精皆勤手当）
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_008 As String = "008"      '項目設定区分（固定給）
#End Region

    Private Const CONST_KOUMOKUKEISAN_KUBUN_1 As String = "1"                   '項目計算区分(時間単価)

    Private Const CONST_YUUKYUFUYOKBN_0 As Boolean = False                 '有休付与区分
    Private Const CONST_YUUKYUFUYOKBN_1 As Boolean = True                  '有休付与区分
    Private Const CONST_YUUKYUMINUSKBN_0 As Boolean = False                '有休マイナス区分
    Private Const CONST_JIKANYUUKYUFUYOKBN_0 As Boolean = False           '時間有休付与区分

    ''' <summary>
    ''' Every tanka row that ConstructMeisaiData creates gets this value, whatever its source row
    ''' holds. Kintai, shikyu, kojo and sonota rows instead copy TitlePrintKbn from their source.
    ''' </summary>
    Private Const CONST_TITLEPRINTKBN_1 As String = "1"                   'タイトル印字区分
    ''' <summary>
    ''' Set on the matching shikyubi rows when a payslip is created. GetKyuyoShikyubiData later
    ''' relies on this flag to pick the last input month when asked for Tsuki 0.
    ''' </summary>
    Private Const CONST_INPUTFLG_1 As Integer = 1                       '入力フラグ=1
#End Region
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' data
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        'インスタンス生成
        Dim srecDac As New NkyKyuyoMeisaiInputResultDac()
        Dim result As NkyKyuyoMeisaiInputResultData

        ' Passes the whole user context to the result DAC. No month or employee filter is applied
        ' here, so the scope of the returned data depends on SelectData alone.
        result = srecDac.SelectData(userContext)


        Return result
    End Function

    ''' <summary>
    ''' Returns the integer from UpdateData unchanged; this method adds no check or translation of
    ''' its own.
    ''' </summary>
    Public Function SetData(ByVal userContext As NkyUserContextData, _
                            ByVal meisaiInput As NkyKyuyoMeisaiInputResultData) As Integer

        'インスタンス生成
        Dim urecDac As New NkyKyuyoMeisaiInputResultDac()
        Dim intResult As Integer

        intResult = urecDac.UpdateData(userContext, meisaiInput)


        Return intResult
    End Function

    ''' <summary>
    ''' 給与支給日 Get Method
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKyuyoShikyubiData(ByVal userContext As NkyUserContextData, _
                                         ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiInputResultData
        ' The history DAC receives GyomuDate as text. ToShortDateString follows the current
        ' culture, so the Replace yields yyyyMMdd only when the culture's short pattern is
        ' year/month/day with slashes and zero-padded parts. Several other reads in this class
        ' rely on the same assumption.
        Dim sk_B As New NkyKyuyoShikyubiHistoryDac()
        Dim ds As DataSet = sk_B.SelectInfo(userContext.JimushoID, _
                                                   userContext.Komonsaki.NaibuID, _
                                                   userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                                                   Nothing, _
                                                   Nothing, _
                                                   0)

        Dim result As New NkyKyuyoMeisaiInputResultData()
        ' Tsuki 0 asks for the latest month already flagged as input. Rows with ShikyuKbnID 0 and
        ' Kai 1 are sorted by Tsuki, and the loop keeps overwriting shikyuKbnRow, so the highest
        ' flagged month wins. Example: months 1, 2 and 3 flagged true, true and false give the
        ' month 2 row.
        If 0 = params.SelectedTsuki Then
            Dim dataRows() As DataRow = ds.Tables(0).Select("ShikyuKbnID = 0 AND Kai = 1", "Tsuki")
            Dim shikyuKbnRow As DataRow

            For Each del As DataRow In dataRows
                If NullReplace.NBool(CType(del, _
                                           NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NInputFlg) Then
                    shikyuKbnRow = del
                End If
            Next
            ' ImportRow copies the row, with its values and row state, into the result table and
            ' leaves the history dataset untouched.
            result.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.ImportRow(shikyuKbnRow)
        Else
            ' For a specific month, every row matching ShikyuKbnID 0, that Tsuki and Kai 1 is
            ' copied. {0:D} writes the integer with no group separators, so month 11 becomes
            ' "Tsuki = 11" in the filter.
            Dim dataRows() As DataRow = ds.Tables(0).Select(String.Format("ShikyuKbnID = 0 AND Tsuki = {0:D} AND Kai = 1", params.SelectedTsuki))
            Dim adataRows As DataRow
            For Each adataRows In dataRows
                result.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.ImportRow(adataRows)
            Next
        End If


        Return result
    End Function


    ''' <summary>
    ''' ロックフラグ UPDATE
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UpdLockFlg(ByVal userContext As NkyUserContextData, _
                               ByVal params As NkyMeisaiInputParametersData, _
                               ByVal shoriKbn As Integer, _
                               ByVal value As Integer) As Integer
        ' Thin pass-through: the month comes from params, the user from the context, and shoriKbn
        ' and value go to UpdateMeisaiLockFlg untouched. The DAC's integer is returned as is.
        Dim userdac As New NkyKyuyoMeisaiInputDac

        Return userdac.UpdateMeisaiLockFlg(userContext.JimushoID, _
                                           userContext.Komonsaki.NaibuID, _
                                           params.SelectedTsuki, _
                                           userContext.User.UserID, _
                                           shoriKbn, _
                                           value, _
                                           Nothing, _
                                           Nothing, _
                                           0)

    End Function


    ''' <summary>
    ''' 過去明細の件数 GET
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKakoMeisaiCount(ByVal userContext As NkyUserContextData, _
                               ByVal params As NkyMeisaiInputParametersData) As Integer()

        ' Declared with upper bound 1, so the array holds two counts: index 0 for the
        ' GetMeisaiCount kind 0 query and index 1 for the kind 1 query.
        Dim intResult(1) As Integer

        Dim userdac As New NkyKyuyoMeisaiInputDac

        '過去明細の件数を求める
        intResult(0) = NullReplace.NInt(userdac.GetMeisaiCount(userContext.JimushoID, _
                                             userContext.Komonsaki.NaibuID, _
                                             params.SelectedTsuki, _
                                             0, _
                                             Nothing, _
                                             Nothing, _
                                             0).Tables(0).Rows(0)(0))

        ' Same query with kind 1. Each count is the first cell of the first table, converted
        ' through NullReplace.NInt, so GetMeisaiCount must return at least one row or Rows(0)
        ' throws.
        intResult(1) = NullReplace.NInt(userdac.GetMeisaiCount(userContext.JimushoID, _
                                             userContext.Komonsaki.NaibuID, _
                                             params.SelectedTsuki, _
                                             1, _
                                             Nothing, _
                                             Nothing, _
                                             0).Tables(0).Rows(0)(0))

        Return intResult
    End Function


    ''' <summary>
    ''' 職員（basic）情報
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetShainList(ByVal userContext As NkyUserContextData, _
                                 ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiInputResultData

        ' Basic info is read first because row 0's ShainHyojiJunKbn is passed into the employee
        ' query. M_NkyBasicInfo must therefore hold at least one row for this method to complete.
        Dim userBasicDac As New NkyBasicInfoDac
        Dim userBasic As NkyBasicInfoData

        '基本情報（Basic data）の取得
        userBasic = userBasicDac.SelectInfo(userContext.JimushoID, _
                                            userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

        'インスタンス生成
        Dim srecDac As New NkyKyuyoMeisaiInputDac()
        Dim dataSetCheck As DataSet
        Dim result As New NkyKyuyoMeisaiInputResultData

        '職員情報を取得
        dataSetCheck = srecDac.GetShainList(userContext.JimushoID, _
                                          userContext.Komonsaki.NaibuID, _
                                          userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                                          params.Shikyubi, _
                                          params.SelectedTsuki, _
                                          userContext.JigyoStartYmd, _
                                          userBasic.M_NkyBasicInfo(0).ShainHyojiJunKbn, _
                                          Nothing, _
                                          Nothing, _
                                          0)

        '取得データをResultデータに格納
        result.NkyShainInfoData = dataSetCheck

        '返却
        Return result
    End Function

    Public Function GetBasicList(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData

        Dim userBasicDac As New NkyBasicInfoDac
        Dim dataSetCheck As DataSet
        Dim result As New NkyKyuyoMeisaiInputResultData


        ' Same basic-info query as in GetShainList, but here the whole dataset is handed back
        ' instead of feeding another query.
        dataSetCheck = userBasicDac.SelectInfo(userContext.JimushoID, _
                                            userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

        result.NkyBasicInfoData = dataSetCheck

        Return result
    End Function


    ''' <summary>
    ''' 顧問先情報取得
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKomonsakiInfo(ByVal usercontext As NkyUserContextData) As CmmKomonsakiInfoData

        ' Merge copies the DAC's tables into a fresh CmmKomonsakiInfoData. The caller therefore
        ' always receives that typed dataset, whatever type SelectInfo itself returns.
        Dim adac As New CmmKomonsakiInfoDac

        Dim info As New CmmKomonsakiInfoData

        '顧問先情報取得
        info.Merge(adac.SelectInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Nothing, Nothing, 0))

        Return info

    End Function

    ''' <summary>
    ''' 職員情報取得
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShainData(ByVal userContext As NkyUserContextData, _
                                        ByVal params As NkyMeisaiInputParametersData) As DataSet

        ' Like the other reads here, the business date is sent as slash-free text; String.Empty
        ' and "" give the same result in Replace.
        Dim objCmmAcc As New NkyKyuyoMeisaiInputDac

        Return objCmmAcc.SelectShainInfo(userContext.JimushoID, _
                                         userContext.Komonsaki.NaibuID, _
                                         params.KanriID, _
                                         userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), _
                                         params.Shikyubi, _
                                         params.SelectedTsuki, _
                                         userContext.JigyoStartYmd, _
                                         Nothing, _
                                         Nothing, _
                                         0)
    End Function

    ''' <summary>
    ''' Reads through SelectMeisaiData2 with the month, Kai 1 and KanriID, then filters the returned
    ''' header table in memory on the same three keys. The result is a new NkyKyuyoMeisaiData
    ''' holding only the matching header rows, copied with ImportRow.
    ''' </summary>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, _
                                  ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiData

        Dim meisaiDac As New NkyKyuyoMeisaiInputResultDac()
        Dim resultDs As NkyKyuyoMeisaiInputResultData

        Dim result As New NkyKyuyoMeisaiData()

        resultDs = meisaiDac.SelectMeisaiData2(userContext, _
                                               params.SelectedTsuki, _
                                               CONST_MEISAI_KAI_1, _
                                               params.KanriID)

        '月・回数・管理IDより対象のデータを抽出
        Dim dataRows() As DataRow = resultDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select _
        (String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", _
                       params.SelectedTsuki, _
                       params.KanriID))
        Dim aDataRow As DataRow
        For Each aDataRow In dataRows
            result.T_NkyKyuyoMeisai.ImportRow(aDataRow)
        Next

        Return result
    End Function


    ''' <summary>
    ''' Entry point for showing one employee's payslip. With create true, the payslip is built and
    ''' inserted first. Every read after that replaces a part of result from the database, so
    ''' freshly inserted rows are read back rather than reused from memory. torokuHoshiki is only
    ''' forwarded to MeisaiToroku.
    ''' </summary>
    Public Function GetShainMeisaiData(ByVal userContext As NkyUserContextData, _
                                       ByVal params As NkyMeisaiInputParametersData, _
                                       ByVal result As NkyKyuyoMeisaiInputResultData, _
                                       ByVal create As Boolean, _
                                       ByVal torokuHoshiki As Boolean) As Integer

        Dim meisaiDac As New NkyKyuyoMeisaiInputResultDac()
        Dim rtv As Integer

        If create Then
            rtv = MeisaiToroku(userContext, params, result, torokuHoshiki)

            ' Any nonzero code stops here before result is reloaded. This covers the -1 and -3
            ' codes and a nonzero value from InsertData.
            If CONST_NUMBER_0 <> rtv Then
                Return rtv
            End If
        End If
        ' GetMeisaiData returns a new NkyKyuyoMeisaiData, so this assignment replaces the header
        ' table that result held, including any row ConstructMeisaiData added to it.
        result.NkyKyuyoMeisaiData = GetMeisaiData(userContext, params)
        ' Clears and refills the kintai, tanka, shikyu, kojo and sonota tables of result from
        ' stored data, discarding the detail rows that ConstructMeisaiData added in memory.
        GetShainKyuyoKomoku(userContext, params, result)

        ' Appends paid-leave kintai rows, built with isZenYukyuZanOnly True, to
        ' result.NkyZenYukyuZanData. That table is separate from the payslip's own kintai table,
        ' and it is not cleared first.
        GetZenYukyuZanShokiData(userContext, params, result)


        '２３．労働保料率マスタの取得を追加
        Dim ryoritsuDac As New NkyRyoritsuDac
        ' The whole labor-insurance rate master for the client is attached to the result without
        ' any month filter. The method returns 0 once every read has run.
        result.NkyRyoritsuData = ryoritsuDac.SelectInfo(userContext.JimushoID, _
                                                       userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

        Return CONST_NUMBER_0
    End Function


    ''' <summary>
    ''' Builds the payslip rows into meisaiInput, then inserts them. A nonzero code from
    ''' ConstructMeisaiData stops before InsertData, so nothing is written in that case; otherwise
    ''' InsertData's own return value becomes the result.
    ''' </summary>
    Public Function MeisaiToroku(ByVal userContext As NkyUserContextData, _
                                 ByVal params As NkyMeisaiInputParametersData, _
                                 ByVal meisaiInput As NkyKyuyoMeisaiInputResultData, _
                                 ByVal torokuHoshiki As Boolean) As Integer

        Dim meisaiDac As New NkyKyuyoMeisaiInputResultDac()
        Dim rtv As Integer

        rtv = ConstructMeisaiData(userContext, params, meisaiInput, torokuHoshiki)

        If CONST_NUMBER_0 <> rtv Then
            Return rtv
        End If

        '抽出メソッド
        rtv = meisaiDac.InsertData(userContext, meisaiInput)

        Return rtv
    End Function


#Region "給与明細データの作成"

    ''' <summary>
    ''' 給与明細データを作成するプライベートメソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConstructMeisaiData(ByVal userContext As NkyUserContextData, _
                                         ByVal params As NkyMeisaiInputParametersData, _
                                         ByVal meisaiInput As NkyKyuyoMeisaiInputResultData, _
                                         ByVal torokuHoshiki As Boolean) As Integer

        ' Builds a complete, unsaved payslip for params.KanriID in params.SelectedTsuki inside
        ' meisaiInput. It adds one header row, then kintai rows, paid-leave kintai rows from
        ' ConstructYukyuData, and tanka, shikyu, kojo and sonota rows, and finally flags the
        ' matching shikyubi rows. Every detail row carries the same JimushoID, NaibuID, Tsuki, Kai
        ' 1 and KanriID, plus the KoyouKbnID from the first initialization row.
        Dim meisaiDac As New NkyKyuyoMeisaiInputResultDac
        Dim rtv As Integer
        Dim dac As New NkyKyuyoMeisaiInputDac
        Dim dataSet As DataSet
        ' The initialization query also receives ZennenNaibuID. Columns of its first table are
        ' read by position here and in ConstructYukyuData, so its column order is a contract:
        ' reordering the query's columns would change every value below.
        dataSet = dac.SelectMesaiInitializeInfo(userContext.JimushoID, _
                                                userContext.Komonsaki.NaibuID, _
                                                params.SelectedTsuki, _
                                                params.Shikyubi, _
                                                params.KanriID, _
                                                userContext.ZennenNaibuID, _
                                                Nothing, _
                                                Nothing, _
                                                0)

        ' An empty result returns ERR_NODATA before anything is added, leaving meisaiInput
        ' untouched.
        If 0 = dataSet.Tables(CONST_NUMBER_0).Rows.Count Then
            Return ERR_NODATA
        End If

        ' Column 17 is checked before anything is built. It becomes NShoteiRoudouNissu on the
        ' header and the setting value of kintai rows with attribute "001" or "010", so a null
        ' there stops creation with NKY_ERR_KYUYOCALENDERREQUIRED.
        If (dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(17) Is DBNull.Value) Then
            Return NKY_ERR_KYUYOCALENDERREQUIRED
        End If


        ' The row is created from the target table but only added after the With block, once every
        ' column has been given a value.
        Dim toroku As DataRow = meisaiInput.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.NewT_NkyKyuyoMeisaiRow()
        With CType(toroku, NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)

            .NJimushoID = userContext.JimushoID
            .NNaibuID = userContext.Komonsaki.NaibuID
            .NTsuki = params.SelectedTsuki
            .NKai = CONST_MEISAI_KAI_1
            .NKanriID = params.KanriID
            .NShainCode = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(0)
            .NShainName = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(1)
            .NShainNameFurigana = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(2)
            .NKoyouKbnID = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(3)
            .NKoyouKbnName = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(4)
            .NBukaCode = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(5)
            .NBukaName = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(6)
            .NYakushokuID = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(7)
            .NYakushokuName = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(8)
            .NJigyoshoCode = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(9)
            .NJigyoshoName = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(10)
            ' Column 11 is stored as NShikyubi and is also the date that ConstructYukyuData
            ' compares against in its 001/005 and 002/006 rules.
            .NShikyubi = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(11)
            .NBirthday = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(12)
            .NHokenChoshuKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(13)
            .NShiharaiKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(14)
            ' Columns 38 to 40 are read out of order because columns 24 to 37 feed the transfer
            ' unit below and, through row, ConstructYukyuData.
            .NKoyoHokenKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(38)
            .NRodoHokenKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(39)
            .NRosaiHokenKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(40)
            ' Totals start at zero; nothing in this method computes them.
            .NTotalShikyu = 0
            .NKazeiTaisho = 0
            .NHikazeiTaisho = 0
            .NTsukinIkkatsuShikyu = 0
            .NChinginShukeiTaisho = 0
            .NHoushuShukeiTaisho = 0
            .NFuyosu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(15)
            .NFuyosuChoseiKbn = False
            ' Read by column name, unlike the positional reads around it.
            .NChoseiMaeFuyosu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)("GensenFuyosu")
            ' Adjustment is marked as needed only when all three hold: HaiKbn true, HaiKojoKbn
            ' exactly "1", and GensenFuyosuKbn false. Example: HaiKbn true, HaiKojoKbn "1" and
            ' GensenFuyosuKbn true give False.
            If NullReplace.NBool(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)("HaiKbn")) = True _
            AndAlso NullReplace.NStr(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)("HaiKojoKbn")).Equals(CONST_FURIKAETANNIKBN_1) _
            AndAlso NullReplace.NBool(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)("GensenFuyosuKbn")) = False Then
                .NFuyosuChoseiNeedKbn = True
            Else
                .NFuyosuChoseiNeedKbn = False
            End If

            .NShahoKei = 0
            .NKojoGokei = 0
            .NChosei = 0
            .NKojoSokei = 0
            .NSashihikiShikyu = 0
            .NNenTotalShikyu = 0
            .NKinsenShiharai = 0
            .NGenbutsuShiharai = 0
            .NKoteikyuHendouKbn = CONST_KOTEIKYUHENDOUKBN_0
            ' Columns 16 to 19 fill NShoteiRoudouJikan, NShoteiRoudouNissu and their
            ' Tsuki-prefixed counterparts in that order; column 17 was already checked for null
            ' above.
            .NShoteiRoudouJikan = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(16)
            .NShoteiRoudouNissu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(17)
            .NTsukiShoteiRoudouJikan = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(18)
            .NTsukiShoteiRoudouNissu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(19)
            .NJikanTanka = 0
            .NZenZenWarimashiRitsu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(20)
            .NZenWarimashiRitsu1 = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(21)
            .NWarimashiRitsu = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(22)
            .NJikanKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(23)

            'ふりかえ単位区分
            Dim furikaeTanniKbn As String = NullReplace.NStr(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(24))
            ' The stored flag is inverted from the source: source "0" becomes "1", and any other
            ' text becomes "0".
            If CONST_FURIKAETANNIKBN_0.Equals(furikaeTanniKbn) Then
                .NFurikaeTanniKbn = CONST_FURIKAETANNIKBN_1
            Else
                .NFurikaeTanniKbn = CONST_FURIKAETANNIKBN_0
            End If

            .NZenYuukyuFurikaeZanJikan = 0
            .NYuukyuFurikaeZanJikan = 0
            .NJidoTaishogaiFlg = 0
            .NLockFlg = CONST_LOCKFLG_0
            ' torokuHoshiki is kept as MeisaiMakingKbn. GetShahoMsg later checks this field on the
            ' previous month's payslip before it compares deductions.
            .NMeisaiMakingKbn = torokuHoshiki
            ' Column 44 is the last positional read of the initialization row in this method.
            .NKaniYoshikiKbn = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(44)
            .NKyuyoMeisaiYobiFieldBit = False
            .NKyuyoMeisaiYobiFieldChar = CONST_YOBIKBN_0
            .NLastUpdateUserID = userContext.User.UserID

        End With
        ' Adding the row here makes it part of meisaiInput, which InsertData receives after this
        ' method returns.
        meisaiInput.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.AddT_NkyKyuyoMeisaiRow(toroku)


        '勘定科目 及び　職員区分GET
        Dim shainKbn As Integer = NullReplace.NInt(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(3))
        Dim tsuki As Integer = NullReplace.NInt(dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)(25))
        Dim row As DataRow = dataSet.Tables(CONST_NUMBER_0).Rows(CONST_NUMBER_0)

        '給与明細勤怠データ作成
        dataSet = dac.SelectKintaiData(userContext.JimushoID, _
                                       userContext.Komonsaki.NaibuID, _
                                       params.Shikyubi, _
                                       params.KoyouKbnID, _
                                       Nothing, _
                                       Nothing, _
                                       0)

        ' adDataRow and toroku are reused by every loop below. toroku is only a DataRow handle,
        ' and each loop assigns it to its own typed row variable.
        Dim adDataRow As DataRow
        Dim aKintai As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow

        ' One kintai row is created per row of SelectKintaiData, copying columns 0 to 7 by
        ' position.
        For Each adDataRow In dataSet.Tables(0).Rows
            toroku = meisaiInput.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow()
            aKintai = toroku

            With aKintai
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = shainKbn
                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))

                ' Attribute "001" or "010" copies column 17 of the initialization row, through
                ' NullReplace.NDec, as the setting value; every other attribute starts at 0.
                ' Example: attribute "010" with column 17 holding 20 gives NKoumokuSetteichi 20.
                If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(NullReplace.NStr(adDataRow(4))) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_010.Equals(NullReplace.NStr(adDataRow(4))) Then
                    .NKoumokuSetteichi = NullReplace.NDec(row(17))
                Else
                    .NKoumokuSetteichi = 0
                End If

                ' Attributes "001" and "007" get KOUMOKUSETTEICHIKBN_0, and all others get 1.
                ' Attribute "010" therefore receives a value from column 17 above but still gets 1
                ' here.
                If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(NullReplace.NStr(adDataRow(4))) _
                  OrElse CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(NullReplace.NStr(adDataRow(4))) Then
                    .NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                Else
                    .NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                End If
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                .NKintaiInputKbn = NullReplace.NStr(adDataRow(5))
                .NKagenKbn = NullReplace.NStr(adDataRow(6))
                .NTitlePrintKbn = NullReplace.NStr(adDataRow(7))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            meisaiInput.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(toroku)
        Next


        '有休更新処理をひとつにまとめる
        ConstructYukyuData(userContext, params, meisaiInput.NkyKyuyoMeisaiKintaiData, row, False)


        '給与明細単価データ作成
        dataSet = dac.SelectTankaData(userContext.JimushoID, _
                                      userContext.Komonsaki.NaibuID, _
                                      params.SelectedTsuki, _
                                      params.Shikyubi, _
                                      params.KanriID, _
                                      params.KoyouKbnID, _
                                      Nothing, _
                                      Nothing, _
                                      0)
        ' By this point ConstructYukyuData has appended its own kintai rows after the loop's rows,
        ' using row as the initialization row and isZenYukyuZanOnly False. The tanka rows below
        ' start with setting value 0 and Kbn 0 and read columns 0 to 7 and 9 of SelectTankaData;
        ' column 8 is not read.
        Dim aTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow

        For Each adDataRow In dataSet.Tables(0).Rows
            toroku = meisaiInput.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow()
            aTanka = toroku

            With aTanka
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = shainKbn
                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))
                .NKoumokuSetteichi = 0
                .NKoumokuSetteichiKbn = 0
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                .NKoumokuKeisanKbn = NullReplace.NStr(adDataRow(5))
                .NTankaHasuShoriTanni = NullReplace.NStr(adDataRow(6))
                .NTankaHasuShoriKbn = NullReplace.NStr(adDataRow(7))
                .NTitlePrintKbn = CONST_TITLEPRINTKBN_1
                .NHikazei = NullReplace.NDec(adDataRow(9))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            meisaiInput.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(toroku)
        Next

        '給与明細支給データ作成    
        dataSet = dac.SelectShikyuData(userContext.JimushoID, _
                                       userContext.Komonsaki.NaibuID, _
                                       params.SelectedTsuki, _
                                       params.Shikyubi, _
                                       params.KanriID, _
                                       params.KoyouKbnID, _
                                       Nothing, _
                                       Nothing, _
                                       0)

        ' Shikyu rows copy columns 0 to 9 of SelectShikyuData. KazeiTaisho and HikazeiTaisho start
        ' at 0, like the header totals.
        Dim aShikyu As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow
        For Each adDataRow In dataSet.Tables(0).Rows
            toroku = meisaiInput.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.NewT_NkyKyuyoMeisaiShikyuRow()
            aShikyu = toroku

            With aShikyu
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = shainKbn
                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))
                .NKoumokuSetteichi = 0
                .NKoumokuSetteichiKbn = 0
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                .NKoumokuKeisanKbn = NullReplace.NStr(adDataRow(5))
                .NShikyuHasuShori = NullReplace.NStr(adDataRow(6))
                .NTitlePrintKbn = NullReplace.NStr(adDataRow(7))
                .NKazeiTaisho = 0
                .NHikazeiTaisho = 0
                .NChinginShukeiKbn = NullReplace.NStr(adDataRow(8))
                .NHoushuShukeiKbn = NullReplace.NStr(adDataRow(9))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            meisaiInput.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.AddT_NkyKyuyoMeisaiShikyuRow(toroku)
        Next

        '給与明細控除データ作成
        dataSet = dac.SelectKojoData(userContext.JimushoID, _
                                     userContext.Komonsaki.NaibuID, _
                                     params.SelectedTsuki, _
                                     params.Shikyubi, _
                                     params.KanriID, _
                                     params.KoyouKbnID, _
                                     Nothing, _
                                     Nothing, _
                                     0)

        ' Kojo rows copy columns 0 to 7 of SelectKojoData and start with a setting value of 0.
        Dim aKojo As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow
        For Each adDataRow In dataSet.Tables(0).Rows
            toroku = meisaiInput.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.NewT_NkyKyuyoMeisaiKojoRow()
            aKojo = toroku

            With aKojo
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = shainKbn
                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))
                .NKoumokuSetteichi = 0
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                If CONST_6_KOUMOKUSETTEICHIKBN_001.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_002.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_003.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_004.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_006.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_007.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) _
                  OrElse CONST_6_KOUMOKUSETTEICHIKBN_008.Equals(NullReplace.NStr(.NKoumokuZokuseiCode)) Then
                    .NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                Else
                    .NKoumokuSetteichiKbn = 0
                End If
                .NKoumokuKeisanKbn = NullReplace.NStr(adDataRow(5))
                .NKojoHasuShori = NullReplace.NStr(adDataRow(6))
                .NTitlePrintKbn = NullReplace.NStr(adDataRow(7))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            meisaiInput.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.AddT_NkyKyuyoMeisaiKojoRow(toroku)
        Next

        '給与明細その他データ作成
        dataSet = dac.SelectSonotaData(userContext.JimushoID, _
                                       userContext.Komonsaki.NaibuID, _
                                       params.Shikyubi, _
                                       params.KoyouKbnID, _
                                       Nothing, _
                                       Nothing, _
                                       0)

        ' Sonota rows are the only detail rows created with KoumokuSetteichiKbn 1 across the
        ' board. SelectSonotaData, like SelectKintaiData, receives no month or KanriID argument.
        Dim aSonota As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow
        For Each adDataRow In dataSet.Tables(0).Rows
            toroku = meisaiInput.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.NewT_NkyKyuyoMeisaiSonotaRow()
            aSonota = toroku

            With aSonota
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = shainKbn
                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))
                .NKoumokuSetteichi = 0
                .NKoumokuSetteichiKbn = 1
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                .NTitlePrintKbn = NullReplace.NStr(adDataRow(5))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            meisaiInput.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.AddT_NkyKyuyoMeisaiSonotaRow(toroku)
        Next

        ' The full shikyubi master replaces meisaiInput.NkyKyuyoShikyubiData, so whatever that
        ' dataset held before is gone. The rows changed below belong to this new dataset.
        Dim fedac As New NkyKyuyoShikyubiDac
        '抽出メソッド
        meisaiInput.NkyKyuyoShikyubiData = fedac.SelectInfo(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, _
                                                            Nothing, _
                                                            Nothing, _
                                                            0)

        ' Rows whose period covers Shikyubi are chosen by string comparison. This orders correctly
        ' because StartYmd, EndYmd and Shikyubi are all eight-digit strings, for which text order
        ' matches numeric order. {1} appears twice in the format, so both bounds are tested
        ' against the same Shikyubi.
        Dim aRows() As DataRow = _
            meisaiInput.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select _
            (String.Format("ShikyuKbnID = 0 AND Tsuki = {0:D} AND Kai = 1 AND StartYmd <= '{1}' AND EndYmd >= '{1}'", _
                           params.SelectedTsuki, _
                           params.Shikyubi))

        Dim row2 As DataRow
        ' Each matching row is changed in place, marked as input and stamped with the user, so the
        ' change travels with meisaiInput to InsertData.
        For Each row2 In aRows

            Dim aShikyubi As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = row2
            With aShikyubi
                .NInputFlg = CONST_INPUTFLG_1
                .NLastUpdateUserID = userContext.User.UserID
            End With
        Next

        ' rtv is never assigned in this method, so the success path returns the Integer default 0,
        ' which MeisaiToroku reads as success.
        Return rtv
    End Function


    ''' <summary>
    ''' Appends paid-leave kintai rows from SelectKintaiYuukyuData to kintaiData. meisaiShokiData,
    ''' the first initialization row, supplies KoyouKbnID and the flag, month and date columns that
    ''' decide the setting values. ConstructMeisaiData passes the new payslip's kintai table with
    ''' isZenYukyuZanOnly False; GetZenYukyuZanShokiData passes NkyZenYukyuZanData with True. Rows
    ''' are only added, never cleared.
    ''' </summary>
    Private Sub ConstructYukyuData(ByVal userContext As NkyUserContextData, _
                                   ByVal params As NkyMeisaiInputParametersData, _
                                   ByVal kintaiData As NkyKyuyoMeisaiKintaiData, _
                                   ByVal meisaiShokiData As DataRow, _
                                   ByVal isZenYukyuZanOnly As Boolean)
        Dim dac As New NkyKyuyoMeisaiInputDac

        ' Column 25 of the initialization row is passed as an integer argument. isZenYukyuZanOnly
        ' is forwarded, so the DAC decides which rows come back for each caller.
        Dim dataSet As DataSet = dac.SelectKintaiYuukyuData(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, _
                                                            params.SelectedTsuki, _
                                                            params.Shikyubi, _
                                                            params.KanriID, _
                                                            NullReplace.NInt(meisaiShokiData(25)), _
                                                            userContext.ZennenNaibuID, _
                                                            params.KoyouKbnID, _
                                                            Nothing, _
                                                            Nothing, _
                                                            CONST_NUMBER_0, _
                                                            isZenYukyuZanOnly)
        Dim adDataRow As DataRow
        For Each adDataRow In dataSet.Tables(0).Rows

            Dim toroku As DataRow = kintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow()
            With CType(toroku, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)
                ' The key fields match those ConstructMeisaiData writes on its own kintai rows, so
                ' the paid-leave rows share the payslip's keys.
                .NJimushoID = userContext.JimushoID
                .NNaibuID = userContext.Komonsaki.NaibuID
                .NTsuki = params.SelectedTsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = params.KanriID
                .NKoyouKbnID = NullReplace.NInt(meisaiShokiData(3))

                .NKoumokuLayoutID = NullReplace.NInt(adDataRow(0))
                .NKoumokuKbn = NullReplace.NStr(adDataRow(1))
                .NKoumokuID = NullReplace.NInt(adDataRow(2))
                .NKoumokuDisplayName = NullReplace.NStr(adDataRow(3))
                Dim strKoumokuSetteichiKbn As String = NullReplace.NStr(adDataRow(4))
                ' For codes 001 and 005 the value is 0 when flag column 26 is false. When it is
                ' true, column 8 is copied only if the month differs from column 27, or if column
                ' 36 holds a date that, moved forward by column 37 years, is later than column 11.
                ' When neither holds, nothing is assigned and the row keeps its table's default.
                ' Example: flag true, column 27 equal to the month, column 36 null leaves the
                ' value unassigned.
                Select Case strKoumokuSetteichiKbn
                    Case CONST_6_KOUMOKUSETTEICHIKBN_001, CONST_6_KOUMOKUSETTEICHIKBN_005    ' 001（基本給）　005（定額有休手当）
                        If Not NullReplace.NBool(meisaiShokiData(26)) Then
                            .NKoumokuSetteichi = 0
                        Else
                            '０6．定額有休手当の設定値取得処理の追加
                            If params.SelectedTsuki <> NullReplace.NInt(meisaiShokiData(27)) _
                              OrElse (meisaiShokiData(36) IsNot DBNull.Value AndAlso CDate(meisaiShokiData(36)).AddYears(NullReplace.NInt(meisaiShokiData(37))) > CDate(meisaiShokiData(11))) Then
                                .NKoumokuSetteichi = NullReplace.NDec(adDataRow(8))
                            End If
                        End If
                    ' Same rule for codes 002 and 006, but gated by flag column 33 and copying
                    ' column 9.
                    Case CONST_6_KOUMOKUSETTEICHIKBN_002, CONST_6_KOUMOKUSETTEICHIKBN_006    ' 002（実績給）　006（定額４手当）
                        If Not NullReplace.NBool(meisaiShokiData(33)) Then
                            .NKoumokuSetteichi = 0
                        Else
                            '０6．定額４手当の設定値取得処理の追加（２）
                            If params.SelectedTsuki <> NullReplace.NInt(meisaiShokiData(27)) _
                              OrElse (meisaiShokiData(36) IsNot DBNull.Value AndAlso CDate(meisaiShokiData(36)).AddYears(NullReplace.NInt(meisaiShokiData(37))) > CDate(meisaiShokiData(11))) Then
                                .NKoumokuSetteichi = NullReplace.NDec(adDataRow(9))
                            End If
                        End If
                    ' Codes 007 and 008 copy columns 10 and 11 unconditionally; every other code,
                    ' including 010 to 012, gets 0.
                    Case CONST_6_KOUMOKUSETTEICHIKBN_007                                   '  007（精皆勤手当）
                        .NKoumokuSetteichi = NullReplace.NDec(adDataRow(10))
                    Case CONST_6_KOUMOKUSETTEICHIKBN_008                                   '  008（固定給）
                        .NKoumokuSetteichi = NullReplace.NDec(adDataRow(11))
                    Case Else
                        .NKoumokuSetteichi = 0
                End Select
                ' A second pass on the same code sets the Kbn. Codes 001, 002, 005 to 008 and 010
                ' to 012 get KOUMOKUSETTEICHIKBN_0; 003, 004, 009 and any unlisted code get 1.
                ' Example: code "009" ends with setting value 0 and Kbn 1.
                Select Case strKoumokuSetteichiKbn
                    Case CONST_6_KOUMOKUSETTEICHIKBN_001, CONST_6_KOUMOKUSETTEICHIKBN_002, _
                         CONST_6_KOUMOKUSETTEICHIKBN_007, CONST_6_KOUMOKUSETTEICHIKBN_008, _
                         CONST_6_KOUMOKUSETTEICHIKBN_005, CONST_6_KOUMOKUSETTEICHIKBN_006, _
                         CONST_6_KOUMOKUSETTEICHIKBN_010, CONST_6_KOUMOKUSETTEICHIKBN_011, _
                         CONST_6_KOUMOKUSETTEICHIKBN_012                                         'ゼロ設定不可
                        .NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                    Case Else
                        .NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                End Select

                ' Columns 4 to 7 are copied as in the main kintai loop; columns 8 to 11 only feed
                ' the setting value above.
                .NKoumokuZokuseiCode = NullReplace.NStr(adDataRow(4))
                .NKintaiInputKbn = NullReplace.NStr(adDataRow(5))
                .NKagenKbn = NullReplace.NStr(adDataRow(6))
                .NTitlePrintKbn = NullReplace.NStr(adDataRow(7))
                .NLastUpdateUserID = userContext.User.UserID

            End With
            kintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(toroku)
        Next
    End Sub


    ''' <summary>
    ''' Re-runs the same initialization query as ConstructMeisaiData and hands its first row to
    ''' ConstructYukyuData with isZenYukyuZanOnly True. The rows therefore land in
    ''' meisaiInput.NkyZenYukyuZanData, not in the payslip's kintai table. Rows(0) requires the
    ''' query to return a row.
    ''' </summary>
    Private Sub GetZenYukyuZanShokiData(ByVal userContext As NkyUserContextData, _
                                        ByVal params As NkyMeisaiInputParametersData, _
                                        ByVal meisaiInput As NkyKyuyoMeisaiInputResultData)
        Dim dac As New NkyKyuyoMeisaiInputDac
        Dim dataSet As DataSet
        dataSet = dac.SelectMesaiInitializeInfo(userContext.JimushoID, _
                                                userContext.Komonsaki.NaibuID, _
                                                params.SelectedTsuki, _
                                                params.Shikyubi, _
                                                params.KanriID, _
                                                userContext.ZennenNaibuID, _
                                                Nothing, _
                                                Nothing, _
                                                0)

        ConstructYukyuData(userContext, params, meisaiInput.NkyZenYukyuZanData, dataSet.Tables(0).Rows(0), True)

    End Sub


#End Region


    ''' <summary>
    ''' 職員給与項目 GET
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Sub GetShainKyuyoKomoku(ByVal userContext As NkyUserContextData, _
                                   ByVal params As NkyMeisaiInputParametersData, _
                                   ByVal result As NkyKyuyoMeisaiInputResultData)

        ' Rebuilds the item tables of result from stored data. Kintai and tanka rows come from one
        ' combined query and are split by KoumokuKbn. Shikyu, kojo and sonota rows are read per
        ' table, filtered to the month, Kai 1, employee and employment class, and imported in
        ' KoumokuLayoutID order. Each table is cleared before refilling, so calling this again
        ' replaces rows instead of adding them.
        Dim userdac As New NkyKyuyoMeisaiInputDac
        Dim dataSet As DataSet
        Dim row As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow
        Dim rowTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow

        Dim shikyudac As New NkyKyuyoMeisaiShikyuDac
        Dim kojodac As New NkyKyuyoMeisaiKojoDac
        Dim sonotadac As New NkyKyuyoMeisaiSonotaDac
        Dim rows() As DataRow

        '職員給与項目情報取得
        result.NkyShainKyuyoInfoData = userdac.SelectMesaiKintaiTankaInfo(userContext.JimushoID, _
                                                                          userContext.Komonsaki.NaibuID, _
                                                                          params.KanriID, _
                                                                          params.KoyouKbnID, _
                                                                          params.SelectedTsuki, _
                                                                          Nothing, _
                                                                          Nothing, _
                                                                          0)


        '給与明細勤怠データをクリア
        result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Clear()

        '給与明細単価データをクリア
        result.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.Clear()

        Dim Flg As DataRow
        ' Column layout of the combined rows: 0 to 12 go to both tables, 13 and 14 only to kintai,
        ' 15, 17, 18 and 20 only to tanka, and 16, 19 and 21 to 23 to both. Values are assigned
        ' without NullReplace, so a DBNull in a column reaches the setter as is.
        For Each Flg In result.NkyShainKyuyoInfoData.Tables(0).Rows
            ' String.Equals(Object) is true only when Flg(7) is a String equal to "2", so a
            ' numeric 2 in that column would take the kintai branch. Example: "2" goes to tanka
            ' and "1" goes to kintai.
            If Not CONST_KOUMOKUKBN_2.Equals(Flg(7)) Then
                row = result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow()
                row.NJimushoID = Flg(0)
                row.NNaibuID = Flg(1)
                row.NTsuki = Flg(2)
                row.NKai = Flg(3)
                row.NKanriID = Flg(4)
                row.NKoyouKbnID = Flg(5)
                row.NKoumokuLayoutID = Flg(6)
                row.NKoumokuKbn = Flg(7)
                row.NKoumokuID = Flg(8)
                row.NKoumokuDisplayName = Flg(9)
                row.NKoumokuSetteichi = Flg(10)
                row.NKoumokuSetteichiKbn = Flg(11)
                row.NKoumokuZokuseiCode = Flg(12)
                row.NKintaiInputKbn = Flg(13)
                row.NKagenKbn = Flg(14)
                row.NTitlePrintKbn = Flg(19)
                row.NKoumokuKeisanShiki = Flg(16)
                row.NRowVersion = Flg(21)
                row.NLastUpdateUserID = Flg(22)
                row.NLastUpdateTime = Flg(23)
                result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(row)
            Else
                rowTanka = result.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow()
                rowTanka.NJimushoID = Flg(0)
                rowTanka.NNaibuID = Flg(1)
                rowTanka.NTsuki = Flg(2)
                rowTanka.NKai = Flg(3)
                rowTanka.NKanriID = Flg(4)
                rowTanka.NKoyouKbnID = Flg(5)
                rowTanka.NKoumokuLayoutID = Flg(6)
                rowTanka.NKoumokuKbn = Flg(7)
                rowTanka.NKoumokuID = Flg(8)
                rowTanka.NKoumokuDisplayName = Flg(9)
                rowTanka.NKoumokuSetteichi = Flg(10)
                rowTanka.NKoumokuSetteichiKbn = Flg(11)
                rowTanka.NKoumokuZokuseiCode = Flg(12)
                rowTanka.NKoumokuKeisanKbn = Flg(15)
                rowTanka.NKoumokuKeisanShiki = Flg(16)
                rowTanka.NTankaHasuShoriTanni = Flg(17)
                rowTanka.NTankaHasuShoriKbn = Flg(18)
                rowTanka.NTitlePrintKbn = Flg(19)
                rowTanka.NHikazei = Flg(20)
                rowTanka.NRowVersion = Flg(21)
                rowTanka.NLastUpdateUserID = Flg(22)
                rowTanka.NLastUpdateTime = Flg(23)
                result.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(rowTanka)
            End If
        Next

        ' The calculation-formula info is read with the same keys and stored as returned; nothing
        ' in this method filters it.
        result.NkyKyuyoKeisanShikiInfoData = userdac.SelectKyuyoKeisanShikiInfo(userContext.JimushoID, _
                                                                                userContext.Komonsaki.NaibuID, _
                                                                                params.KanriID, _
                                                                                params.KoyouKbnID, _
                                                                                params.SelectedTsuki, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                0)

        '給与明細支給データを取得
        dataSet = shikyudac.SelectInfo2(userContext.JimushoID, _
                                        userContext.Komonsaki.NaibuID, _
                                        params.SelectedTsuki, _
                                        params.KanriID, _
                                        Nothing, _
                                        Nothing, _
                                        0)

        ' Rows from SelectInfo2 are filtered again by month, Kai 1, KanriID and KoyouKbnID and
        ' sorted by KoumokuLayoutID. ImportRow keeps that sorted order in the cleared table. The
        ' kojo and sonota reads below apply the same filter and order.
        rows = dataSet.Tables(0).Select(String.Format("Tsuki = {0} AND Kai = 1 AND KanriID = {1} AND KoyouKbnID = {2}", _
                                                      params.SelectedTsuki, _
                                                      params.KanriID, _
                                                      params.KoyouKbnID), "KoumokuLayoutID ASC")

        '給与明細支給データをクリア
        result.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Clear()

        Dim dataRow As DataRow
        For Each dataRow In rows
            result.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.ImportRow(dataRow)
        Next

        '給与明細控除データを取得
        dataSet = kojodac.SelectInfo2(userContext.JimushoID, _
                                      userContext.Komonsaki.NaibuID, _
                                      params.SelectedTsuki, _
                                      params.KanriID, _
                                      Nothing, _
                                      Nothing, _
                                      0)

        rows = dataSet.Tables(0).Select(String.Format("Tsuki = {0} AND Kai = 1 AND KanriID = {1} AND KoyouKbnID = {2}", _
                                                      params.SelectedTsuki, _
                                                      params.KanriID, _
                                                      params.KoyouKbnID), "KoumokuLayoutID ASC")

        '給与明細控除データをクリア
        result.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Clear()

        For Each dataRow In rows
            result.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.ImportRow(dataRow)
        Next

        '給与明細その他データを取得
        dataSet = sonotadac.SelectInfo2(userContext.JimushoID, _
                                        userContext.Komonsaki.NaibuID, _
                                        params.SelectedTsuki, _
                                        params.KanriID, _
                                        Nothing, _
                                        Nothing, _
                                        0)

        rows = dataSet.Tables(0).Select(String.Format("Tsuki = {0} AND Kai = 1 AND KanriID = {1} AND KoyouKbnID = {2}", _
                                                      params.SelectedTsuki, _
                                                      params.KanriID, _
                                                      params.KoyouKbnID), "KoumokuLayoutID ASC")

        '給与明細その他データをクリア
        result.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Clear()

        For Each dataRow In rows
            result.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.ImportRow(dataRow)
        Next

    End Sub

#Region "各項目処理"

    '2.2.1	注意事項編集
    Public Function GetShahoMsg(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal kyuyoCalcData As NkyKyuyoCalcResultData) As String
        ' Returns the notice text for one employee's payslip, one message per vbCrLf-terminated
        ' line except the paid-leave note, which has no trailing break. For Tsuki 0 it lists only
        ' enrollment ListComment text. For other months it adds employment-insurance start or
        ' exemption notes, enrollment MeisaiComment lines, deduction rise/drop notes for codes 1
        ' to 4, a health support-amount note under narrow conditions, and a paid-leave renewal
        ' note when few lines were written. When kyuyoCalcData is supplied, its preloaded tables
        ' are filtered in memory instead of being read again.
        Dim shahoDac As NkyKyuyoCalcKojoDac
        Dim kojoDac As NkyKyuyoMeisaiKojoDac
        Dim meisaiDac As New NkyKyuyoMeisaiDac
        Dim kyuyobasicInfoDac As New NkyBasicInfoHistoryDac
        Dim kyuyobasicInfoData As NkyBasicInfoData
        Dim shainKyuyoShikyubiDac As New NkyShainKyuyoShikyubiDac
        Dim shainShikyubiData As NkyShainKyuyoShikyubiData
        Dim shimebidac As NkyShainKanyuRirekiDac
        Dim shainKanyuRirekiData As NkyShainKanyuRirekiData
        Dim shainInfoDac As New NkyShainInfoHistoryDac
        Dim shainInfoData As NkyShainInfoData
        Dim strSql As New System.Text.StringBuilder
        Dim shainHokenDac As New NkyShainHokenShainDac
        Dim shainHokenData As New NkyShainHokenData
        Dim flg As Integer
        Dim kurikoshi_Kbn As Boolean
        Dim update_Tsuki As Integer
        Dim KurikoshiNissu As Integer
        Dim ZenkaiFuyoNissu As Integer
        Dim strTargetDate As String = Nothing
        Dim ryoritsu As Decimal

        ' When kyuyoCalcData is Nothing or lacks BasicInfoData, basic info valid on Shikyubi is
        ' read from the history DAC instead.
        If kyuyoCalcData IsNot Nothing AndAlso kyuyoCalcData.BasicInfoData IsNot Nothing Then
            kyuyobasicInfoData = kyuyoCalcData.BasicInfoData
        Else
            kyuyobasicInfoData = kyuyobasicInfoDac.SelectInfo(userContext.JimushoID, _
                                                              userContext.Komonsaki.NaibuID, _
                                                              params.Shikyubi, _
                                                              Nothing, _
                                                              Nothing, _
                                                              0)
        End If
        ' Select with no filter returns every row. Later code uses element 0, and some of those
        ' uses are guarded by a length check.
        Dim kyuyobasicInfoRow As DataRow() = kyuyobasicInfoData.M_NkyBasicInfo.Select
        '変更履歴取得
        If kyuyoCalcData IsNot Nothing Then
            shainInfoData = New NkyShainInfoData
            ' Only rows for this JimushoID, NaibuID and KanriID are merged into a new dataset, so
            ' the calculation data's other employees are not carried along.
            shainInfoData.Merge(kyuyoCalcData.ShainInfoData.M_NkyShainInfo.AsEnumerable.Where _
                                (Function(x) x.JimushoID = userContext.JimushoID _
                                AndAlso x.NaibuID = userContext.Komonsaki.NaibuID _
                                AndAlso x.KanriID = params.KanriID).ToArray)
        Else
            shainInfoData = shainInfoDac.SelectInfo(userContext.JimushoID, _
                                                    userContext.Komonsaki.NaibuID, _
                                                    params.Shikyubi, _
                                                    params.KanriID, _
                                                    Nothing, _
                                                    Nothing, _
                                                    0)
        End If

        ' SyainInfoRow may be empty. Later reads of its element 0 check the length first.
        Dim SyainInfoRow As DataRow() = shainInfoData.M_NkyShainInfo.Select(String.Format("KanriID = {0:D}", params.KanriID))
        ' printMonth(5) allocates slots 0 to 5. A slot indexed by HokenShubetsu turns True when an
        ' enrollment message for that code is written. The rise/drop checks below skip marked
        ' codes, so codes 1 to 4 never get both kinds of message.
        Dim printMonth(5) As Boolean
        printMonth(1) = False
        printMonth(2) = False
        printMonth(3) = False
        printMonth(4) = False
        printMonth(5) = False
        ' Upper bound 4 gives slots 0 to 4. Slots 1 to 4 record a premium rise or drop per code
        ' and feed upDownCount and GetShahoMsgUpDown.
        Dim isHokenryoUP(4) As Boolean
        Dim isHokenryoDown(4) As Boolean
        For Each flgment As Boolean In isHokenryoUP
            flgment = False
        Next
        For Each flgment As Boolean In isHokenryoDown
            flgment = False
        Next
        ' By default the enrollment-history window runs from one month before Shikyubi to Shikyubi
        ' itself, both as yyyyMMdd text. The branches below may replace the start, or both ends.
        Dim shikyubiFrom As String = ConvertString2Date(params.Shikyubi).AddMonths(-1).ToShortDateString.Replace("/", "")
        Dim shikyubiTo As String = params.Shikyubi
        ' For months 2 to 12 the start moves to the employee's previous-month pay date. It is
        ' taken from the first shikyubi row of month Tsuki - 1 whose period covers Shikyubi and
        ' whose NShikyubi is not null; otherwise the one-month default stays.
        If params.SelectedTsuki > 1 Then
            shainShikyubiData = shainKyuyoShikyubiDac.SelectInfo(userContext.JimushoID, _
                                                                 userContext.Komonsaki.NaibuID, _
                                                                 params.SelectedTsuki - 1, _
                                                                 1, _
                                                                 params.KanriID, _
                                                                 Nothing, _
                                                                 Nothing, _
                                                                 0)
            Dim shikyubiList As DataRow() = shainShikyubiData.M_NkyShainKyuyoShikyubi.Select(String.Format("KanriID = {0:D} AND Tsuki = {1} AND Kai = 1 AND StartYmd <= '{2}' AND EndYmd >= '{2}'", _
                                                                                                           params.KanriID, _
                                                                                                           params.SelectedTsuki - 1, _
                                                                                                           shikyubiTo))
            If shikyubiList.Length > 0 AndAlso CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi IsNot DBNull.Value Then
                shikyubiFrom = CDate(CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi).ToShortDateString.Replace("/", "")
            End If
        ElseIf params.SelectedTsuki = 1 Then
            ' For month 1 the previous month lives in the prior year's data, so ZennenNaibuID and
            ' month 12 are used instead of Tsuki - 1.
            shainShikyubiData = shainKyuyoShikyubiDac.SelectInfo(userContext.JimushoID, _
                                                                 userContext.ZennenNaibuID, _
                                                                 12, _
                                                                 1, _
                                                                 params.KanriID, _
                                                                 Nothing, _
                                                                 Nothing, _
                                                                 0)
            Dim shikyubiList As DataRow() = shainShikyubiData.M_NkyShainKyuyoShikyubi.Select(String.Format("KanriID = {0:D} AND Tsuki = {1} AND Kai = 1 AND StartYmd <= '{2}' AND EndYmd >= '{2}'", _
                                                                                                           params.KanriID, _
                                                                                                           12, _
                                                                                                           shikyubiTo))
            If shikyubiList.Length > 0 AndAlso CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi IsNot DBNull.Value Then
                shikyubiFrom = CDate(CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi).ToShortDateString.Replace("/", "")
            End If
        ElseIf params.SelectedTsuki = 0 Then
            ' Tsuki 0 widens the window to a whole year. It runs from the last day of month 12 of
            ' the year before Shikyubi's year to the last day of month 12 of Shikyubi's year.
            ' Example: for a Shikyubi in year Y, the bounds are "(Y-1)1231" and "Y1231".
            shikyubiFrom = (ConvertString2Date(params.Shikyubi).Year - 1).ToString() & "1231"
            shikyubiTo = ConvertString2Date(params.Shikyubi).Year.ToString() & "1231"
        End If
        '社会保険加入履歴情報の取得
        shimebidac = New NkyShainKanyuRirekiDac
        ' Enrollment history inside the window. Its rows supply both the monthly MeisaiComment
        ' lines and the annual ListComment lines below.
        shainKanyuRirekiData = shimebidac.SelectInfoOrderby(userContext.JimushoID, _
                                                     userContext.Komonsaki.NaibuID, _
                                                     params.KanriID, _
                                                     shikyubiFrom, _
                                                     shikyubiTo, _
                                                     Nothing, _
                                                     Nothing, _
                                                     0)
        ' Employment-insurance notes are built only for a real month; Tsuki 0 goes straight to the
        ' annual listing.
        If params.SelectedTsuki <> 0 Then
            Dim shainKanyuRirekiTmp As DataRow()
            ' The closing day defaults to Shikyubi's day of month and is replaced by KyuyoShimebi
            ' when basic info holds a positive value. Values of 28 or more become 31, meaning
            ' month end. This keeps kyuyoShimebi + 1 at 28 or less in the windows below, a day
            ' every month has. Example: KyuyoShimebi 29 becomes 31, while 25 stays 25.
            Dim kyuyoShimebi As Integer = ConvertString2Date(params.Shikyubi).Day
            If 0 < kyuyobasicInfoRow.Length AndAlso 0 < NullReplace.NInt(kyuyobasicInfoRow(0)("KyuyoShimebi")) Then
                kyuyoShimebi = NullReplace.NInt(kyuyobasicInfoRow(0)("KyuyoShimebi"))
            End If
            If kyuyoShimebi >= 28 Then
                kyuyoShimebi = 31
            End If
            Dim isKoyoHokenTaisho As Boolean = shimebidac.IsKoyoHokenTaisho(userContext.JimushoID, _
                                                                           userContext.Komonsaki.NaibuID, _
                                                                           params.KanriID, _
                                                                           Nothing, _
                                                                           Nothing, _
                                                                           0)
            Dim targetDateFrom As DateTime
            Dim targetDateTo As DateTime
            ' Builds the pay-period window from targetDateFrom to targetDateTo. KyuyoShiharaiKbn
            ' "1" uses the period before the paid month; any other value uses the period ending in
            ' that month. Month-end closing gives calendar months; other closing days give periods
            ' from day shimebi+1 to day shimebi. Example with closing day 20 and Tsuki 5: "1"
            ' gives month 3 day 21 to month 4 day 20, otherwise month 4 day 21 to month 5 day 20.
            If params.KyuyoShiharaiKbn = "1" Then
                ' Month-end closing with "1" covers all of month Tsuki - 1, ending the day before
                ' the first of month Tsuki. For Tsuki 1 it covers month 12 of the previous year.
                If kyuyoShimebi = 31 Then
                    If params.SelectedTsuki = 1 Then
                        targetDateFrom = DateValue(String.Format("{0}/12/01", ConvertString2Date(params.Shikyubi).Year - 1))
                        targetDateTo = DateValue(String.Format("{0}/12/31", ConvertString2Date(params.Shikyubi).Year - 1))
                    Else
                        targetDateFrom = DateValue(String.Format("{0}/{1}/01", ConvertString2Date(params.Shikyubi).Year, (params.SelectedTsuki - 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/{1}/01", ConvertString2Date(params.Shikyubi).Year, params.SelectedTsuki.ToString("00"))).AddDays(-1)
                    End If
                Else
                    ' Periods that reach back into the previous year are written out for Tsuki 1
                    ' (month 11 day shimebi+1 to month 12 day shimebi) and Tsuki 2 (month 12 to
                    ' month 1). Otherwise Tsuki - 2 or Tsuki - 1 would fall to zero or below.
                    If params.SelectedTsuki = 1 Then
                        targetDateFrom = DateValue(String.Format("{0}/11/{1}", ConvertString2Date(params.Shikyubi).Year - 1, (kyuyoShimebi + 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/12/{1}", ConvertString2Date(params.Shikyubi).Year - 1, kyuyoShimebi.ToString("00")))
                    ElseIf params.SelectedTsuki = 2 Then
                        targetDateFrom = DateValue(String.Format("{0}/12/{1}", ConvertString2Date(params.Shikyubi).Year - 1, (kyuyoShimebi + 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/01/{1}", ConvertString2Date(params.Shikyubi).Year, kyuyoShimebi.ToString("00")))
                    Else
                        targetDateFrom = DateValue(String.Format("{0}/{1}/{2}", ConvertString2Date(params.Shikyubi).Year, (params.SelectedTsuki - 2).ToString("00"), (kyuyoShimebi + 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/{1}/{2}", ConvertString2Date(params.Shikyubi).Year, (params.SelectedTsuki - 1).ToString("00"), kyuyoShimebi.ToString("00")))
                    End If
                End If
            Else
                ' Month-end closing with any other KyuyoShiharaiKbn covers all of month Tsuki.
                ' Month 12 is written out because the next month's first day would fall in month
                ' 13.
                If kyuyoShimebi = 31 Then
                    targetDateFrom = DateValue(String.Format("{0}/{1}/01", ConvertString2Date(params.Shikyubi).Year, params.SelectedTsuki.ToString("00")))

                    If params.SelectedTsuki = 12 Then
                        targetDateTo = DateValue(String.Format("{0}/12/31", ConvertString2Date(params.Shikyubi).Year))
                    Else
                        targetDateTo = DateValue(String.Format("{0}/{1}/01", ConvertString2Date(params.Shikyubi).Year, (params.SelectedTsuki + 1).ToString("00"))).AddDays(-1)
                    End If
                Else
                    ' Tsuki 1 starts in month 12 of the previous year; other months run from day
                    ' shimebi+1 of month Tsuki - 1 to day shimebi of month Tsuki.
                    If params.SelectedTsuki = 1 Then
                        targetDateFrom = DateValue(String.Format("{0}/12/{1}", ConvertString2Date(params.Shikyubi).Year - 1, (kyuyoShimebi + 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/01/{1}", ConvertString2Date(params.Shikyubi).Year, kyuyoShimebi.ToString("00")))
                    Else
                        targetDateFrom = DateValue(String.Format("{0}/{1}/{2}", ConvertString2Date(params.Shikyubi).Year, (params.SelectedTsuki - 1).ToString("00"), (kyuyoShimebi + 1).ToString("00")))
                        targetDateTo = DateValue(String.Format("{0}/{1}/{2}", ConvertString2Date(params.Shikyubi).Year, params.SelectedTsuki.ToString("00"), kyuyoShimebi.ToString("00")))
                    End If
                End If
            End If

            ' Stored HokenShubetsu 5 rows are removed from the loaded history. The only code-5
            ' rows left are the synthetic notes added below, so stored employment-insurance
            ' comments never reach the text for a real month.
            shainKanyuRirekiTmp = shainKanyuRirekiData.M_NkyShainKanyuRireki.Select("HokenShubetsu = '5'")

            If shainKanyuRirekiTmp.Length > 0 Then
                Dim row As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
                For Each row In shainKanyuRirekiTmp
                    shainKanyuRirekiData.M_NkyShainKanyuRireki.RemoveM_NkyShainKanyuRirekiRow(row)
                Next
            End If

            ' Insurance rows come from kyuyoCalcData when it is present. Otherwise the DAC result
            ' is merged into the empty NkyShainHokenData created at declaration.
            If kyuyoCalcData IsNot Nothing AndAlso kyuyoCalcData.ShainHokenData IsNot Nothing Then
                shainHokenData = kyuyoCalcData.ShainHokenData
            Else
                shainHokenData.Merge(shainHokenDac.SelectInfo(userContext.JimushoID, _
                                                              userContext.Komonsaki.NaibuID, _
                                                              params.KanriID, _
                                                              Nothing, _
                                                              Nothing, _
                                                              0))
            End If

            Dim menjoDate As Date
            ' The exemption start date is computed only when an insurance row for the employee has
            ' NKoyouSoshitsuYmd set and a birthday is known. It is the first of month 4 in birth
            ' year + 64 if the birthday is on or before the first of month 4, and in birth year +
            ' 65 otherwise. Example: born on day 1 of month 4 gives +64; day 2 of month 4 gives
            ' +65.
            If shainHokenData.M_NkyShainHoken.AsEnumerable.Any(Function(x) x.KanriID = params.KanriID AndAlso _
                                                               x.NKoyouSoshitsuYmd IsNot DBNull.Value) AndAlso _
               0 < SyainInfoRow.Length AndAlso SyainInfoRow(0)("BirthDay") IsNot DBNull.Value Then
                '雇用保険の徴収免除開始日
                Dim birthDay As Date = CDate(SyainInfoRow(0)("BirthDay"))
                If birthDay <= DateValue(String.Format("{0}/04/01", birthDay.Year)) Then
                    menjoDate = DateValue(String.Format("{0}/04/01", birthDay.Year + 64))
                Else
                    menjoDate = DateValue(String.Format("{0}/04/01", birthDay.Year + 65))
                End If
            Else
                ' Assigning Nothing to a Date gives Date.MinValue, which the exemption test below
                ' checks for.
                menjoDate = Nothing
            End If
            ' IsKoyoHokenTaisho gates both notes. When it is false no code-5 row is added, and
            ' because stored code-5 rows were removed above, no employment-insurance line appears.
            If isKoyoHokenTaisho Then
                Dim logic As New NkyKyuyoCalcLogic
                ' kyuyobi compares the string returned by GetKyuyoShimebi with a fixed eight-digit
                ' cutoff as text. The exemption note is possible only when that value is on or
                ' before the cutoff.
                Dim kyuyobi As Boolean = (logic.GetKyuyoShimebi(userContext, _
                                         NullReplace.NStr(kyuyobasicInfoRow(0)("KyuyoShiharaiKbn")), _
                                         ConvertString2Date(params.Shikyubi), _
                                         NullReplace.NInt(kyuyobasicInfoRow(0)("KyuyoShimebi"))) <= "20200331")


                ' The exemption note wins when the exemption date falls inside the window and
                ' kyuyobi holds. StartYmd "00000000" and EndYmd "99999999" place the synthetic row
                ' ahead of stored rows with later StartYmd when the history is sorted below.
                If Not menjoDate.Equals(Date.MinValue) AndAlso targetDateFrom <= menjoDate AndAlso _
                   menjoDate <= targetDateTo AndAlso kyuyobi Then

                    Dim msgRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
                    msgRow = shainKanyuRirekiData.M_NkyShainKanyuRireki.NewM_NkyShainKanyuRirekiRow()
                    msgRow.JimushoID = userContext.JimushoID
                    msgRow.NaibuID = userContext.Komonsaki.NaibuID
                    msgRow.KanriID = params.KanriID
                    msgRow.StartYmd = "00000000"
                    msgRow.EndYmd = "99999999"
                    msgRow.HokenShubetsu = 5
                    msgRow.MeisaiComment = "今月より雇用保険の徴収が免除になります。"
                    shainKanyuRirekiData.M_NkyShainKanyuRireki.AddM_NkyShainKanyuRirekiRow(msgRow)

                ElseIf shainHokenData.M_NkyShainHoken.AsEnumerable.Any(Function(x) NullReplace.NInt(x("KanriID")) = params.KanriID AndAlso _
                                                                       x("KoyouShutokuYmd") IsNot DBNull.Value AndAlso _
                                                                       targetDateFrom <= CDate(x("KoyouShutokuYmd")) AndAlso _
                                                                       CDate(x("KoyouShutokuYmd")) <= targetDateTo) Then
                    ' Reached only when no exemption note was added. The start note is written
                    ' when any insurance row for the employee has a KoyouShutokuYmd inside the
                    ' window, so at most one code-5 note is added per call.
                    Dim msgRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
                    msgRow = shainKanyuRirekiData.M_NkyShainKanyuRireki.NewM_NkyShainKanyuRirekiRow()
                    msgRow.JimushoID = userContext.JimushoID
                    msgRow.NaibuID = userContext.Komonsaki.NaibuID
                    msgRow.KanriID = params.KanriID
                    msgRow.StartYmd = "00000000"
                    msgRow.EndYmd = "99999999"
                    msgRow.HokenShubetsu = 5
                    msgRow.MeisaiComment = "今月より雇用保険の徴収が開始になります。"
                    shainKanyuRirekiData.M_NkyShainKanyuRireki.AddM_NkyShainKanyuRirekiRow(msgRow)
                End If
            End If
        End If

        ' Sorting by StartYmd, then HokenShubetsu, fixes the message order; synthetic code-5 rows,
        ' starting at "00000000", come first.
        Dim kanyuRirekiRows As DataRow() = shainKanyuRirekiData.M_NkyShainKanyuRireki.Select(String.Format("KanriID = {0:D}", params.KanriID), "StartYmd, HokenShubetsu")

        'セッティング
        kojoDac = New NkyKyuyoMeisaiKojoDac
        shahoDac = New NkyKyuyoCalcKojoDac

        '労働保険率関連処理の見直し
        Dim ryoritsuDac As New NkyRyoritsuDac

        Dim ryoritsuInfoDac As New NkyShainRyoritsuDac

        Dim kanyuHistoryDac As New NkyShainToukyuRirekiDac
        Dim kanyuHistoryData As New NkyShainToukyuRirekiData
        Dim shainKanyuRirekiDataRows As DataRow()

        Dim kanyuHokenryoDac As New NkyHokenDac
        Dim kanyuHokenryoData As New NkyHokenData
        Dim kanyuHokenDataRows As DataRow()

        ' With kyuyoCalcData, grade history is narrowed to this KanriID and both tables to rows
        ' whose period covers Shikyubi, using Field(Of T), which requires those column types.
        ' Without it, the DACs return the client's full tables and the Select calls below do the
        ' narrowing.
        If kyuyoCalcData IsNot Nothing Then
            kanyuHistoryData = New NkyShainToukyuRirekiData
            kanyuHistoryData.Merge(CType(kyuyoCalcData.ShainToukyuRirekiData.M_NkyShainToukyuRireki, DataTable).AsEnumerable.Where(Function(x) x.Field(Of Integer)("KanriID") = params.KanriID _
                                                                             AndAlso x.Field(Of String)("StartYmd") <= NullReplace.NStr(params.Shikyubi) _
                                                                             AndAlso x.Field(Of String)("EndYmd") >= NullReplace.NStr(params.Shikyubi)).ToArray())

            kanyuHokenryoData = New NkyHokenData
            kanyuHokenryoData.Merge(CType(kyuyoCalcData.HokenData.M_NkyHoken, DataTable).AsEnumerable.Where(Function(x) x.Field(Of String)("JimushoID") = userContext.JimushoID _
                                                                             AndAlso x.Field(Of Integer)("NaibuID") = userContext.Komonsaki.NaibuID _
                                                                             AndAlso x.Field(Of String)("StartYmd") <= NullReplace.NStr(params.Shikyubi) _
                                                                             AndAlso x.Field(Of String)("EndYmd") >= NullReplace.NStr(params.Shikyubi)).ToArray())

        Else
            kanyuHistoryData = kanyuHistoryDac.SelectInfo(userContext.JimushoID, _
                                                          userContext.Komonsaki.NaibuID, _
                                                          Nothing, _
                                                          Nothing, _
                                                          0)
            kanyuHokenryoData = kanyuHokenryoDac.SelectInfo(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, _
                                                            Nothing, _
                                                            Nothing, _
                                                            0)
        End If

        ' Bounds compare as text, which works because StartYmd, EndYmd and Shikyubi are all
        ' eight-digit strings.
        shainKanyuRirekiDataRows = kanyuHistoryData.M_NkyShainToukyuRireki.Select(String.Format("KanriID = {0:D} AND StartYmd <= '{1}' AND EndYmd >= '{1}'", params.KanriID, NullReplace.NStr(params.Shikyubi)))
        kanyuHokenDataRows = kanyuHokenryoData.M_NkyHoken.Select(String.Format("StartYmd <= '{0}' AND EndYmd >= '{0}'", NullReplace.NStr(params.Shikyubi)))
        ' For a real month, each enrollment row with code 1 to 5 contributes its MeisaiComment as
        ' one line and marks printMonth for that code. For Tsuki 0, codes 1 to 4 contribute their
        ' ListComment prefixed with the bracketed label, and code-5 rows add nothing. Example: a
        ' code-3 row in month 6 adds its MeisaiComment and sets printMonth(3).
        If kanyuRirekiRows.Length > 0 Then
            If 0 <> params.SelectedTsuki Then
                Dim row As DataRow

                For Each row In kanyuRirekiRows
                    Dim kanyuRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow = row

                    With kanyuRow
                        Select Case NullReplace.NInt(.NHokenShubetsu)
                            Case CONST_HOKENSHUBETSU_1     '健康保険
                                strSql.Append(String.Format("{0}{1}", NullReplace.NStr(.MeisaiComment), vbCrLf))
                                printMonth(CONST_HOKENSHUBETSU_1) = True
                            Case CONST_HOKENSHUBETSU_2     '介護保険
                                strSql.Append(String.Format("{0}{1}", NullReplace.NStr(.MeisaiComment), vbCrLf))
                                printMonth(CONST_HOKENSHUBETSU_2) = True
                            Case CONST_HOKENSHUBETSU_3     '厚生年金
                                strSql.Append(String.Format("{0}{1}", NullReplace.NStr(.MeisaiComment), vbCrLf))
                                printMonth(CONST_HOKENSHUBETSU_3) = True
                            Case CONST_HOKENSHUBETSU_4     '年金基金
                                strSql.Append(String.Format("{0}{1}", NullReplace.NStr(.MeisaiComment), vbCrLf))
                                printMonth(CONST_HOKENSHUBETSU_4) = True
                            Case CONST_HOKENSHUBETSU_5     '雇用保険
                                strSql.Append(String.Format("{0}{1}", NullReplace.NStr(.MeisaiComment), vbCrLf))
                                printMonth(CONST_HOKENSHUBETSU_5) = True
                        End Select

                    End With
                Next
            Else
                Dim row As DataRow

                For Each row In kanyuRirekiRows
                    Dim kanyuRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow = row

                    With kanyuRow
                        Select Case NullReplace.NInt(.NHokenShubetsu)
                            Case CONST_HOKENSHUBETSU_1     '健康保険
                                strSql.Append(String.Format("＜" & CONST_HOKENSHUBETSU_Content_1 & "＞{0}{1}", NullReplace.NStr(.ListComment), vbCrLf))
                            Case CONST_HOKENSHUBETSU_2     '介護保険
                                strSql.Append(String.Format("＜" & CONST_HOKENSHUBETSU_Content_2 & "＞{0}{1}", NullReplace.NStr(.ListComment), vbCrLf))
                            Case CONST_HOKENSHUBETSU_3     '厚生年金
                                strSql.Append(String.Format("＜" & CONST_HOKENSHUBETSU_Content_3 & "＞{0}{1}", NullReplace.NStr(.ListComment), vbCrLf))
                            Case CONST_HOKENSHUBETSU_4     '年金基金
                                strSql.Append(String.Format("＜" & CONST_HOKENSHUBETSU_Content_4 & "＞{0}{1}", NullReplace.NStr(.ListComment), vbCrLf))
                        End Select

                    End With
                Next
            End If
        End If


        ' Everything below applies only to real months, so the annual text ends after the
        ' enrollment listing.
        If params.SelectedTsuki <> 0 Then

            Dim inputNengaku As Integer = -1
            If kyuyobasicInfoRow.Length > 0 AndAlso CType(kyuyobasicInfoRow(0), NkyBasicInfoData.M_NkyBasicInfoRow).HokenChoshuKbn = "0" Then inputNengaku = 0
            ' flg holds YuukyuFuyoGendoNissuKei and is later passed to GetYuukyuFuyoNissu as the
            ' limit. It stays 0 when no basic info row exists.
            If kyuyobasicInfoRow.Length > 0 Then flg = CType(kyuyobasicInfoRow(0), NkyBasicInfoData.M_NkyBasicInfoRow).YuukyuFuyoGendoNissuKei

            Dim fuyoDay As Integer = 0

            ' fuyoDay holds ZennenKanriID, the employee key used in the prior year's data for
            ' Tsuki 1. The renewal month and leave counts are kept for the note at the end.
            If SyainInfoRow.Length > 0 Then
                fuyoDay = CType(SyainInfoRow(0), NkyShainInfoData.M_NkyShainInfoRow).ZennenKanriID
                Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = SyainInfoRow(0)
                kurikoshi_Kbn = shainInfoRow.YuukyuFuyoKbn
                update_Tsuki = shainInfoRow.YuukyuKoushinTsuki
                KurikoshiNissu = shainInfoRow.YuukyuKurikoshiNissu
                ZenkaiFuyoNissu = shainInfoRow.ZenkaiYuukyuFuyoNissu

                shainInfoRow = Nothing

            End If

            Dim tDataSet As DataSet
            Dim tNkyKyuyoMeisaiData As NkyKyuyoMeisaiData


            ' The previous payslip header comes from month 12 of the prior year (ZennenNaibuID,
            ' keyed by fuyoDay) for Tsuki 1, and from month Tsuki - 1 of the same year for months
            ' 2 to 12.
            If params.SelectedTsuki = 1 Then
                tDataSet = meisaiDac.SelectInfo2(userContext.JimushoID, _
                                                        userContext.ZennenNaibuID, _
                                                        12, _
                                                        1, _
                                                        fuyoDay, _
                                                        Nothing, _
                                                        Nothing, _
                                                        0)

                tNkyKyuyoMeisaiData = tDataSet

            ElseIf params.SelectedTsuki >= 2 AndAlso params.SelectedTsuki <= 12 Then

                tDataSet = meisaiDac.SelectInfo2(userContext.JimushoID, _
                                                        userContext.Komonsaki.NaibuID, _
                                                        params.SelectedTsuki - 1, _
                                                        1, _
                                                        params.KanriID, _
                                                        Nothing, _
                                                        Nothing, _
                                                        0)

                tNkyKyuyoMeisaiData = tDataSet
            End If
            ' jikkoStr collects the generic rise/drop lines, which reach strSql only after the
            ' upDownCount decision. isLastMonthChoushu records whether the support note was
            ' printed.
            Dim jikkoStr As New StringBuilder
            Dim isLastMonthChoushu As Boolean = False
            ' Deductions are compared only when the previous month's payslip exists and its
            ' MeisaiMakingKbn, set from torokuHoshiki when that payslip was built, is true.
            If tNkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Count > 0 AndAlso tNkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).MeisaiMakingKbn Then
                Dim premonthNkyKyuyoMeisaiKojoData As NkyKyuyoMeisaiKojoData
                If params.SelectedTsuki = 1 Then
                    premonthNkyKyuyoMeisaiKojoData = kojoDac.SelectInfo2(userContext.JimushoID, _
                                                            userContext.ZennenNaibuID, _
                                                            12, _
                                                            fuyoDay, _
                                                            Nothing, _
                                                            Nothing, _
                                                            0)
                ElseIf params.SelectedTsuki >= 2 AndAlso params.SelectedTsuki <= 12 Then
                    premonthNkyKyuyoMeisaiKojoData = kojoDac.SelectInfo2(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, _
                                                            params.SelectedTsuki - 1, _
                                                            params.KanriID, _
                                                            Nothing, _
                                                            Nothing, _
                                                            0)
                End If
                Dim nowMonthDataSet As NkyKyuyoMeisaiKojoData
                ' The current month's deductions come from kyuyoCalcData when supplied, filtered
                ' to this client, month and employee; otherwise they are read from the kojo DAC.
                If kyuyoCalcData IsNot Nothing Then
                    nowMonthDataSet = New NkyKyuyoMeisaiKojoData
                    nowMonthDataSet.Merge(CType(kyuyoCalcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo, DataTable).AsEnumerable.Where(Function(x) NullReplace.NStr(x("JimushoID")) = userContext.JimushoID _
                                                                             AndAlso NullReplace.NInt(x("NaibuID")) = userContext.Komonsaki.NaibuID _
                                                                             AndAlso NullReplace.NInt(x("Tsuki")) = params.SelectedTsuki _
                                                                             AndAlso NullReplace.NInt(x("KanriID")) = params.KanriID).ToArray())
                Else
                    nowMonthDataSet = kojoDac.SelectInfo2(userContext.JimushoID, _
                                                       userContext.Komonsaki.NaibuID, _
                                                       params.SelectedTsuki, _
                                                       params.KanriID, _
                                                       Nothing, _
                                                       Nothing, _
                                                       0)
                End If

                Dim nowShahoData As DataRow()
                Dim premonthShahoData As DataRow()
                ' The deductions compared are the KoumokuKbn 4 rows with KoumokuID 1 to 4. The ID
                ' is matched against the HokenShubetsu codes, so KoumokuID 1 is handled as health
                ' insurance, 2 as nursing care, 3 as pension and 4 as the pension fund.
                For koumokuId As Integer = 1 To 4
                    If params.SelectedTsuki = 1 Then
                        premonthShahoData = premonthNkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select( _
                                                             String.Format("KanriID = {0:D} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                                                            fuyoDay, _
                                                                            12, _
                                                                            4, _
                                                                            koumokuId))
                    ElseIf params.SelectedTsuki >= 2 AndAlso params.SelectedTsuki <= 12 Then
                        premonthShahoData = premonthNkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select( _
                                                                             String.Format("KanriID = {0:D} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                                                                           params.KanriID, _
                                                                                           params.SelectedTsuki - 1, _
                                                                                           4, _
                                                                                           koumokuId))
                    End If
                    ' The current row is always selected with params.KanriID, even for Tsuki 1,
                    ' while the prior-year month 12 row above uses fuyoDay.
                    nowShahoData = nowMonthDataSet.T_NkyKyuyoMeisaiKojo.Select( _
                    String.Format("KanriID = {0:D} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                                                                  params.KanriID, _
                                                                                  params.SelectedTsuki, _
                                                                                  4, _
                                                                                  koumokuId))
                    ' A missing row counts as 0, but messages require a previous-month row, so a
                    ' missing current row reads as a drop. Example: previous 12,000 and current
                    ' 12,500 set the rise flag; previous 12,000 with no current row sets the drop
                    ' flag.
                    Dim preMonthKojoVal As Decimal = 0
                    Dim nowMonthKojoVal As Decimal = 0
                    If premonthShahoData.Length > 0 Then preMonthKojoVal = CType(premonthShahoData(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).KoumokuSetteichi
                    If nowShahoData.Length > 0 Then nowMonthKojoVal = CType(nowShahoData(0), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).KoumokuSetteichi
                    If premonthShahoData.Length > 0 Then
                        Select Case koumokuId
                            Case CONST_HOKENSHUBETSU_1
                                ' Health messages are skipped when an enrollment message for code
                                ' 1 was already written.
                                If printMonth(CONST_HOKENSHUBETSU_1) = False Then
                                    ' strTargetDate becomes this month's pay date for the
                                    ' employee. It is declared for the whole method and stays
                                    ' Nothing when no shikyubi row covers Shikyubi, which rules
                                    ' out the support-amount branch.
                                    Dim shainShikyubiData_1 As NkyShainKyuyoShikyubiData = shainKyuyoShikyubiDac.SelectInfo(userContext.JimushoID, _
                                                                                                        userContext.Komonsaki.NaibuID, _
                                                                                                        params.SelectedTsuki, _
                                                                                                        1, _
                                                                                                        params.KanriID, _
                                                                                                        Nothing, _
                                                                                                        Nothing, _
                                                                                                        0)
                                    Dim shikyubiList As DataRow() = shainShikyubiData_1.M_NkyShainKyuyoShikyubi.Select(String.Format("KanriID = {0:D} AND Tsuki = {1} AND Kai = 1 AND StartYmd <= '{2}' AND EndYmd >= '{2}'", _
                                                                                                           params.KanriID, _
                                                                                                           params.SelectedTsuki, _
                                                                                                           params.Shikyubi))
                                    If shikyubiList.Length > 0 AndAlso CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi IsNot DBNull.Value Then
                                        strTargetDate = CDate(CType(shikyubiList(0), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow).NShikyubi).ToShortDateString.Replace("/", "")
                                    End If
                                    ' The rate is the code-8 row valid on strTargetDate. ryoritsu
                                    ' stays 0 when strTargetDate is Nothing or no such row exists.
                                    Dim r_ds As DataSet = ryoritsuDac.SelectInfo(userContext.JimushoID, _
                                                                                 userContext.Komonsaki.NaibuID, _
                                                                                 Nothing, _
                                                                                 Nothing, _
                                                                                 0)
                                    If strTargetDate IsNot Nothing Then
                                        Dim r_rows As DataRow() = r_ds.Tables("M_NkyRyoritsu").Select("HokenShubetsu = " & CONST_HOKENSHUBETSU_8 & " AND startYmd <= '" & strTargetDate & "' AND EndYmd >= '" & strTargetDate & "'")
                                        If r_rows.Length > 0 Then ryoritsu = NullReplace.NDec(r_rows(0)("Ryoritsu"))
                                    End If
                                    Dim isHokenryoUmu As Boolean = False
                                    ' isHokenryoUmu stays False unless the employee has a code-1
                                    ' rate row valid on strTargetDate with HokenryoKbn set.
                                    Dim ri_ds As DataSet = ryoritsuInfoDac.SelectInfo(userContext.JimushoID, _
                                                                                      userContext.Komonsaki.NaibuID, _
                                                                                      Nothing, _
                                                                                      Nothing, _
                                                                                      0)
                                    If Not IsDBNull(ri_ds) Then
                                        Dim ri_rows As DataRow() = ri_ds.Tables("M_NkyShainRyoritsu").Select("KanriID = " & params.KanriID & " AND HokenShubetsu = " & CONST_HOKENSHUBETSU_1 & " AND startYmd <= '" & strTargetDate & "' AND EndYmd >= '" & strTargetDate & "'")
                                        If ri_rows.Length > 0 Then isHokenryoUmu = NullReplace.NBool(ri_rows(0)("HokenryoKbn"))
                                    End If

                                    ' The support note needs all of the following: a target
                                    ' pay date in the fixed year and after the fixed day in
                                    ' this condition, a nonzero rate, at least one
                                    ' grade-history row and insurance master row, a nonzero current health deduction,
                                    ' and HokenryoKbn off on the employee's health rate row.
                                    If strTargetDate IsNot Nothing AndAlso Not IsDBNull(ryoritsu) _
                                                        AndAlso strTargetDate.Substring(0, 4) = "2026" _
                                                        AndAlso strTargetDate > "20260331" AndAlso ryoritsu <> 0 _
                                                        AndAlso shainKanyuRirekiDataRows.Length <> 0 AndAlso kanyuHokenDataRows.Length <> 0 _
                                                        AndAlso nowMonthKojoVal <> 0 _
                                                     AndAlso Not isHokenryoUmu Then
                                        ' The pay month, read from digits 5 and 6 of
                                        ' strTargetDate, must be 4 when HokenChoshuKbn is false
                                        ' and 5 when it is true. Example: HokenChoshuKbn true with
                                        ' month digits "05" passes, while "04" does not.
                                        If (Not NullReplace.NBool(kyuyobasicInfoRow(0)("HokenChoshuKbn")) _
                                           AndAlso NullReplace.NInt(strTargetDate.Substring(4, 2)) = 4) _
                                           OrElse (NullReplace.NBool(kyuyobasicInfoRow(0)("HokenChoshuKbn")) _
                                           AndAlso NullReplace.NInt(strTargetDate.Substring(4, 2)) = 5) Then
                                            ' The amount is KenpoHoushu × Ryoritsu / 1000, taken
                                            ' from the first grade-history row and the first
                                            ' insurance master row. Example: 300,000 and 2.5
                                            ' give 750. Both lists hold only rows valid on
                                            ' Shikyubi, whichever path loaded them.
                                            Dim tmphouchuhokenryo As Decimal = (NullReplace.NDec(shainKanyuRirekiDataRows(0)("KenpoHoushu")) * ryoritsu) / 1000
                                            ' KenpoHasuShori picks the rounding: 0 rounds half
                                            ' away from zero, 1 floors, 2 ceils, and 3 floors at
                                            ' exactly .5 but ceils above it. Example: 750.5 gives
                                            ' 751, 750, 751 and 750 for cases 0 to 3. Any other
                                            ' value leaves the fraction in place.
                                            Select Case NullReplace.NInt(kanyuHokenDataRows(0)("KenpoHasuShori"))
                                                Case 0
                                                    tmphouchuhokenryo = Math.Round(tmphouchuhokenryo, MidpointRounding.AwayFromZero)    'Round
                                                Case 1
                                                    tmphouchuhokenryo = Math.Floor(tmphouchuhokenryo)                                   'Floor
                                                Case 2
                                                    tmphouchuhokenryo = Math.Ceiling(tmphouchuhokenryo)                                 'Ceiling
                                                Case 3
                                                    If (tmphouchuhokenryo - Math.Floor(tmphouchuhokenryo)) <= 0.5D Then                'Round
                                                        tmphouchuhokenryo = Math.Floor(tmphouchuhokenryo)
                                                    Else
                                                        tmphouchuhokenryo = Math.Ceiling(tmphouchuhokenryo)
                                                    End If
                                            End Select
                                            ' The support note goes straight into strSql, ahead of
                                            ' the rise/drop lines held in jikkoStr, so it is
                                            ' printed whatever the upDownCount outcome. NInt
                                            ' converts the amount before "#,##0" adds thousands
                                            ' separators.
                                            strSql.Append(String.Format("{0}{1}", String.Concat("今月より健保に支援金(", Format(NullReplace.NInt(tmphouchuhokenryo), "#,##0"), "円)を含めて徴収します。"), vbCrLf))
                                            isLastMonthChoushu = True
                                            ' The health rise or drop is still recorded so it
                                            ' counts toward upDownCount, even though the generic
                                            ' health line is skipped.
                                            If preMonthKojoVal > nowMonthKojoVal Then
                                                isHokenryoDown(CONST_HOKENSHUBETSU_1) = True
                                            ElseIf preMonthKojoVal < nowMonthKojoVal Then
                                                isHokenryoUP(CONST_HOKENSHUBETSU_1) = True
                                            End If
                                            ' Exit Select leaves the health case before the
                                            ' generic rise/drop text, so the support note takes
                                            ' its place.
                                            Exit Select
                                        End If
                                    End If
                                    ' Equal values write nothing and set no flag.
                                    If preMonthKojoVal > nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_1 & "の保険料が下がりました。", vbCrLf))
                                        isHokenryoDown(CONST_HOKENSHUBETSU_1) = True
                                    ElseIf preMonthKojoVal < nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_1 & "の保険料が上がりました。", vbCrLf))
                                        isHokenryoUP(CONST_HOKENSHUBETSU_1) = True
                                    End If
                                End If
                            ' Nursing care, pension and fund use the same comparison as health,
                            ' without the support-amount branch.
                            Case CONST_HOKENSHUBETSU_2
                                If printMonth(CONST_HOKENSHUBETSU_2) = False Then
                                    If preMonthKojoVal > nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_2 & "の保険料が下がりました。", vbCrLf))
                                        isHokenryoDown(CONST_HOKENSHUBETSU_2) = True
                                    ElseIf preMonthKojoVal < nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_2 & "の保険料が上がりました。", vbCrLf))
                                        isHokenryoUP(CONST_HOKENSHUBETSU_2) = True
                                    End If
                                End If
                            Case CONST_HOKENSHUBETSU_3
                                If printMonth(CONST_HOKENSHUBETSU_3) = False Then
                                    If preMonthKojoVal > nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_3 & "の保険料が下がりました。", vbCrLf))
                                        isHokenryoDown(CONST_HOKENSHUBETSU_3) = True
                                    ElseIf preMonthKojoVal < nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_3 & "の保険料が上がりました。", vbCrLf))
                                        isHokenryoUP(CONST_HOKENSHUBETSU_3) = True
                                    End If
                                End If
                            Case CONST_HOKENSHUBETSU_4
                                If printMonth(CONST_HOKENSHUBETSU_4) = False Then
                                    If preMonthKojoVal > nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_4 & "の保険料が下がりました。", vbCrLf))
                                        isHokenryoDown(CONST_HOKENSHUBETSU_4) = True
                                    ElseIf preMonthKojoVal < nowMonthKojoVal Then
                                        jikkoStr.Append(String.Format("{0}{1}", "今月より" & CONST_HOKENSHUBETSU_Content_4 & "の保険料が上がりました。", vbCrLf))
                                        isHokenryoUP(CONST_HOKENSHUBETSU_4) = True
                                    End If
                                End If
                        End Select
                    End If

                Next
            End If
            ' Counts the set flags across both arrays; slot 0 is never set. Fewer than 3 changes
            ' print one line per change, in code order 1 to 4; 3 or more are folded into at most
            ' two joined lines. Example: health up, pension up and nursing care down give 3 and
            ' take the joined form.
            Dim isRate As Boolean
            Dim upDownCount As Integer = 0

            For Each isRate In isHokenryoUP
                upDownCount += CInt(IIf(isRate, 1, 0))
            Next
            For Each isRate In isHokenryoDown
                upDownCount += CInt(IIf(isRate, 1, 0))
            Next
            If upDownCount < 3 Then
                '単純に編集
                strSql.Append(jikkoStr)
            Else
                '保険料アップダウンで編集
                If isLastMonthChoushu = True Then
                    ' When the support note was printed, health is removed from the joined text so
                    ' it is not announced twice.
                    isHokenryoUP(CONST_HOKENSHUBETSU_1) = False
                    isHokenryoDown(CONST_HOKENSHUBETSU_1) = False
                End If

                strSql.Append(GetShahoMsgUpDown(isHokenryoUP, isHokenryoDown))
            End If
            ' Split on vbCrLf counts segments, and every message here ends with vbCrLf, so n
            ' message lines give n + 1 segments. Example: empty text gives 1, one line gives 2 and
            ' two lines give 3, so the renewal note is added only when at most one line was
            ' written.
            Dim lineCount As Integer = Split(strSql.ToString(), vbCrLf).Length

            If lineCount < 3 Then
                ' The renewal note needs YuukyuFuyoKbn true and the selected month equal to
                ' YuukyuKoushinTsuki. The granted days come from GetYuukyuFuyoNissu, with the
                ' limit read into flg.
                If kurikoshi_Kbn AndAlso params.SelectedTsuki = update_Tsuki Then
                    strSql.AppendFormat("有休更新月です。有休開始残内訳(繰越{0}日/付与{1}日)", _
                                        KurikoshiNissu, _
                                        GetYuukyuFuyoNissu(ZenkaiFuyoNissu, KurikoshiNissu, flg))
                End If
            End If
        End If


        ' For Tsuki 0 the text holds only the bracketed ListComment lines, or nothing when there
        ' is no enrollment row.
        Return strSql.ToString()

    End Function

    ''' <summary>
    ''' Turns the rise and drop flags into at most two lines: the rising labels joined by "・" in one
    ''' sentence and the falling labels in another. Arrays are passed ByVal but share their elements
    ''' with the caller, so the pair rules below also clear flags in the caller's arrays.
    ''' </summary>
    Private Function GetShahoMsgUpDown(ByVal isHokenryoUP() As Boolean, ByVal isHokenryoDown() As Boolean) As String

        Dim strMsg As New System.Text.StringBuilder

        Dim strHokenryoUP As New System.Text.StringBuilder
        Dim strHokenryoDown As New System.Text.StringBuilder
        Dim hokenryoUpTmp As String
        Dim hokenTemp As String()
        Dim fukkaTmp As String
        Dim genkaTmp As String
        Dim fukkaRow As Integer

        ' Six slots indexed by HokenShubetsu; only 1 to 4 receive labels and are read.
        hokenTemp = New String(5) {}
        hokenTemp(CONST_HOKENSHUBETSU_1) = CONST_HOKENSHUBETSU_Content_1
        hokenTemp(CONST_HOKENSHUBETSU_2) = CONST_HOKENSHUBETSU_Content_2
        hokenTemp(CONST_HOKENSHUBETSU_3) = CONST_HOKENSHUBETSU_Content_3
        hokenTemp(CONST_HOKENSHUBETSU_4) = CONST_HOKENSHUBETSU_Content_4
        hokenryoUpTmp = "・"
        fukkaTmp = "今月より{0}の保険料が上がりました。" & vbCrLf
        genkaTmp = "今月より{0}の保険料が下がりました。" & vbCrLf

        ' 同じ項目が2行目に出力されるのを防ぐ
        If isHokenryoUP(CONST_HOKENSHUBETSU_1) And isHokenryoUP(CONST_HOKENSHUBETSU_2) Then
            ' When health and nursing care move in the same direction, only health is named;
            ' pension and fund follow the same rule. Example: rise flags for 1, 2 and 3 produce
            ' the health and pension labels joined by "・" in the rise sentence.
            isHokenryoUP(CONST_HOKENSHUBETSU_2) = False
        End If
        If isHokenryoDown(CONST_HOKENSHUBETSU_1) And isHokenryoDown(CONST_HOKENSHUBETSU_2) Then
            isHokenryoDown(CONST_HOKENSHUBETSU_2) = False
        End If
        If isHokenryoUP(CONST_HOKENSHUBETSU_3) And isHokenryoUP(CONST_HOKENSHUBETSU_4) Then
            isHokenryoUP(CONST_HOKENSHUBETSU_4) = False
        End If
        If isHokenryoDown(CONST_HOKENSHUBETSU_3) And isHokenryoDown(CONST_HOKENSHUBETSU_4) Then
            isHokenryoDown(CONST_HOKENSHUBETSU_4) = False
        End If

        ' The separator goes before every label except the first, so labels keep code order 1 to
        ' 4.
        For fukkaRow = 1 To 4
            If isHokenryoUP(fukkaRow) Then
                If strHokenryoUP.Length > 0 Then strHokenryoUP.Append(hokenryoUpTmp)
                strHokenryoUP.Append(hokenTemp(fukkaRow))
            End If
        Next
        For fukkaRow = 1 To 4
            If isHokenryoDown(fukkaRow) Then
                If strHokenryoDown.Length > 0 Then strHokenryoDown.Append(hokenryoUpTmp)
                strHokenryoDown.Append(hokenTemp(fukkaRow))
            End If
        Next
        ' A direction with no flags adds no line, and each sentence that is added ends with
        ' vbCrLf.
        If strHokenryoUP.Length > 0 Then
            strMsg.Append(String.Format(fukkaTmp, strHokenryoUP.ToString))
        End If
        If strHokenryoDown.Length > 0 Then
            strMsg.Append(String.Format(genkaTmp, strHokenryoDown.ToString))
        End If

        Return strMsg.ToString()
    End Function

#End Region
    Public Function Delete(ByVal userContext As NkyUserContextData, _
                           ByVal params As NkyMeisaiInputParametersData, _
                           ByVal reCalcKbn As Boolean) As DataRow()

        ' Deletes the employee's rows for the month from the header, kintai, shikyu, kojo and
        ' sonota tables. When reCalcKbn is false it then calls UpdateGenzeigaku, and only after
        ' that deletes the tanka rows. Each call is its own DAC operation; this method creates no
        ' connection or transaction.
        Dim userdaoc As New NkyKyuyoMeisaiInputDac

        '給与明細データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisai", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        '給与明細勤怠データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisaiKintai", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        '給与明細支給データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisaiShikyu", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        '給与明細控除データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisaiKojo", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        '給与明細その他データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisaiSonota", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        ' 過年度補正額
        '未計算に変更する場合
        If Not reCalcKbn Then

            '過年度補正額更新
            userdaoc.UpdateGenzeigaku(userContext.JimushoID, _
                                      userContext.Komonsaki.NaibuID, _
                                      userContext.User.UserID, _
                                      params.SelectedTsuki, _
                                      params.KanriID, _
                                      Nothing, _
                                      Nothing, _
                                      0)
        End If

        '給与明細単価データ削除
        userdaoc.DeleteMeisaiInfo("T_NkyKyuyoMeisaiTanka", _
                                  userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  params.SelectedTsuki, _
                                  params.KanriID, _
                                  Nothing, _
                                  Nothing, _
                                  0)

        ' Resultデータ取得
        Dim srecDac As New NkyKyuyoMeisaiInputResultDac()
        Dim resultDs As NkyKyuyoMeisaiInputResultData
        Dim dataRows() As DataRow
        ' After deleting, all payslip headers are re-read and filtered to the month with Kai 1.
        ' The returned rows therefore cover every employee in that month, not just KanriID.
        resultDs = srecDac.SelectMeisaiData(userContext)
        'params()で抽出
        dataRows = resultDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select(String.Format("Tsuki = {0:D} AND Kai = 1", params.SelectedTsuki))

        Return dataRows
    End Function


    Public Function GetYokuGetsuCount(ByVal userContext As NkyUserContextData, _
                                      ByVal params As NkyMeisaiInputParametersData) As Integer
        Dim userdac As New NkyKyuyoMeisaiInputDac()

        ' For any month except 1, pay dates are updated first, so the kind 3 count that follows
        ' reads the updated data.
        If params.SelectedTsuki <> 1 Then
            userdac.UpdateShikyubi(userContext.JimushoID, _
                                   userContext.Komonsaki.NaibuID, _
                                   params.SelectedTsuki, _
                                   params.Shikyubi, _
                                   userContext.User.UserID, Nothing, Nothing, 0)
        End If

        '職員情報を取得
        Return NullReplace.NInt(userdac.GetMeisaiCount(userContext.JimushoID, _
                                                       userContext.Komonsaki.NaibuID, _
                                                       params.SelectedTsuki, _
                                                       3, _
                                                       Nothing, _
                                                       Nothing, _
                                                       0).Tables(0).Rows(0)(0))

    End Function

    Public Function GetKakuGetsuCount(ByVal userContext As NkyUserContextData) As DataSet
        Dim userdac As New NkyKyuyoMeisaiInputDac

        '職員情報を取得
        Return userdac.GetKakuGetsuCount(userContext.JimushoID, _
                                         userContext.Komonsaki.NaibuID, _
                                         Nothing, _
                                         Nothing, _
                                         0)
    End Function


    ''' <summary>
    ''' 帳票出力設定の取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>帳票出力設定データ</returns>
    Public Function GetOutputStyle(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData

        Dim dac As New NkyOutputStyleHistoryDac
        Dim kindac As New NkyKinshuHistoryDac
        Dim userBasicDac As New NkyBasicInfoHistoryDac
        Dim ds As DataSet
        Dim result As New NkyKyuyoMeisaiInputResultData
        Dim kinshuData As NkyKinshuData
        Dim outputStyleData As NkyOutputStyleData
        Dim rows() As DataRow

        outputStyleData = New NkyOutputStyleData
        kinshuData = New NkyKinshuData

        ' Output styles valid on GyomuDate are read once; the Select calls below keep only type
        ' "1" with specific codes.
        ds = dac.SelectInfo(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                            Nothing, _
                            Nothing, _
                            0)
        ' Codes are imported in a fixed order: 001 to 005, then 020, then 026 to 030. That order
        ' becomes the row order of the returned table, codes not listed are dropped, and a code
        ' with no row adds nothing.
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '001'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '002'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '003'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '004'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '005'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        '帳票種類個人別一覧表追加
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '020'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        '帳票種類CSVデータ②
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '026'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        '帳票種類CSVデータ③
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '027'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        '帳票種類CSVデータ④
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '028'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        '帳票種類CSVデータ⑤
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '029'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        '帳票種類CSVデータ⑥
        rows = CType(ds, NkyOutputStyleData).M_NkyOutputStyle.Select("OutputStyleType = '1' AND OutputStyleCode = '030'")
        For Each row As DataRow In rows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next


        ' result receives the newly built dataset, which holds only the imported rows, not the
        ' full DAC result.
        result.NkyOutputStyleData = outputStyleData

        '金種設定の取得
        ds = kindac.SelectInfo(userContext.JimushoID, _
                               userContext.Komonsaki.NaibuID, _
                               userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                               Nothing, _
                               Nothing, _
                               0)
        ' Select with an empty filter returns every row; the second argument sorts them by
        ' KinshuID ascending before import.
        rows = CType(ds, NkyKinshuData).M_NkyKinshu.Select("", "KinshuID ASC")
        For Each row As DataRow In rows
            kinshuData.M_NkyKinshu.ImportRow(row)
        Next

        result.NkyKinshuData = kinshuData

        ' Basic-info history is merged into whichever dataset of result matches the DAC's
        ' TypeDataSetId. Unlike the other reads here, the date uses the fixed "yyyyMMdd" format
        ' pattern and SubSystemVersion is passed instead of 0.
        result.FindDataset(userBasicDac.TypeDataSetId).Merge(userBasicDac.SelectInfo(userContext.JimushoID, _
                                                                       userContext.Komonsaki.NaibuID, _
                                                                       Format(userContext.GyomuDate, "yyyyMMdd"), _
                                                                       Nothing, _
                                                                       Nothing, _
                                                                       userContext.SubSystemVersion))

        Return result
    End Function

    Private Function ConvertString2Date(ByVal value As String) As Date
        ' Inserting at index 6 before index 4 keeps the second index valid: "YYYYMMDD" becomes
        ' "YYYYMM/DD", then "YYYY/MM/DD". CDate parses the result under the current culture, so
        ' the input must be an eight-digit year-month-day string.
        Return CDate(value.Insert(6, "/").Insert(4, "/"))
    End Function

    ''' <summary>
    ''' 給与支給日付 Get Method
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetShainKyuyoShikyuubi(ByVal userContext As NkyUserContextData, _
                                           ByVal params As NkyMeisaiInputParametersData) As Date

        Dim userdac As New NkyKyuyoMeisaiInputDac()
        Dim result As Date

        result = userdac.GetShainKyuyoShikyuubi(userContext.JimushoID, _
                                                userContext.Komonsaki.NaibuID, _
                                                params.KanriID, _
                                                userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                                                params.SelectedTsuki, _
                                                Nothing, _
                                                Nothing, _
                                                0)

        Return result
    End Function

    ''' <summary>
    ''' 未登録明細を抹消
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Public Sub DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData)

        Dim srecDac As New NkyKyuyoMeisaiInputResultDac()
        ' Delegates to the result DAC with the user context alone; which rows count as
        ' unregistered is decided there.
        srecDac.DeleteMitorokuMeisai(userContext)
        Return
    End Sub

    ''' <summary>
    ''' 今月登録の件数 GET
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTorokuMeisaiCount(ByVal userContext As NkyUserContextData, _
                                         ByVal params As NkyMeisaiInputParametersData) As Integer

        ' The count is the first cell of the first table, so the DAC must return at least one row.
        Dim userdac As New NkyKyuyoMeisaiInputDac

        '今月登録の件数を求める
        Return NullReplace.NInt(userdac.GetTorokuMeisaiCount(userContext.JimushoID, _
                                                             userContext.Komonsaki.NaibuID, _
                                                             params.SelectedTsuki, _
                                                             Nothing, _
                                                             Nothing, _
                                                             0).Tables(0).Rows(0)(0))

    End Function
    '有休付与日数設定と繰越日数計算
    Private Function GetYuukyuFuyoNissu(ByVal zenkaiFuyo As Integer, ByVal kurikoshi As Integer, ByVal gendoNissuKei As Integer) As Integer

        ' Returns the granted days shown in the renewal note. No limit (0), or a total within the
        ' limit, returns zenkaiFuyo. A negative carry-over returns the limit minus that
        ' carry-over, and a limit below zenkaiFuyo returns the limit; otherwise zenkaiFuyo.
        ' Example: 20 granted, 5 carried, limit 18 gives 18; 25 granted, -2 carried, limit 20
        ' gives 22; 20 granted, 15 carried, limit 30 gives 20.
        If gendoNissuKei = 0 OrElse zenkaiFuyo + kurikoshi <= gendoNissuKei Then
            Return zenkaiFuyo
        ElseIf kurikoshi < 0 Then
            Return gendoNissuKei - kurikoshi
        ElseIf gendoNissuKei < zenkaiFuyo Then
            Return gendoNissuKei
        End If

        Return zenkaiFuyo
    End Function


    ''' <summary>
    ''' 帳票様式の取得
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="tsuki"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetChohyoYoshiki(ByVal userContext As NkyUserContextData, _
                                     ByVal tsuki As Integer) As String

        ' Returns "0" whenever the month has any ShosaiCnt and "1" otherwise; KaniCnt is read but
        ' does not affect the result. rows(0) requires the count dataset to hold a row for tsuki.
        ' Example: ShosaiCnt 0 and KaniCnt 5 give "1"; ShosaiCnt 2 gives "0".
        Const CONST_TYPE_SHOSAI As String = "0"
        Const CONST_TYPE_KANI As String = "1"

        Dim rtn As String = CONST_TYPE_SHOSAI
        Dim intCntKani As Integer
        Dim intCntShosai As Integer

        '給与明細データの件数取得
        Dim userdac As New NkyKyuyoMeisaiOutputDac
        Dim ds As DataSet = userdac.SelectKyuyomeisaiCount(userContext.JimushoID, _
                                            userContext.Komonsaki.NaibuID, _
                                            Nothing, _
                                            Nothing, _
                                            userContext.SubSystemVersion)
        Dim selectWhere As String = "Tsuki = " & tsuki
        Dim rows() As DataRow = ds.Tables(0).Select(selectWhere)

        intCntShosai = NullReplace.NInt(rows(0).Item("ShosaiCnt"))
        intCntKani = NullReplace.NInt(rows(0).Item("KaniCnt"))
        If intCntShosai > 0 Then
            rtn = CONST_TYPE_SHOSAI
        Else
            rtn = CONST_TYPE_KANI
        End If

        Return rtn
    End Function

    ''' <summary>
    ''' Rolls pending municipality changes into the current codes for the client's resident-tax
    ''' rows, then rewrites the whole table: delete all rows, then bulk insert the edited set. Both
    ''' writes receive the same connection and transaction, and any exception rolls that transaction
    ''' back before it is rethrown as Pap05DBException.
    ''' </summary>
    Public Sub UpdateShainJyuminzei(ByVal userContext As NkyUserContextData)

        Dim TmpData As New NkyShainJyuminzeiData
        Dim acc As New NkyShainJyuminzeiDac
        Dim con As SqlConnection = Nothing

        Try
            ' The connection is opened here because BeginTransaction needs an open connection.
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction
            Try
                ' The read passes Nothing where DeleteInfo and BulkInsertInfo pass con and trans,
                ' and all edits happen in memory before any write.
                TmpData = CType(acc.SelectInfo(userContext.JimushoID, _
                                               userContext.Komonsaki.NaibuID, _
                                               Nothing, _
                                               Nothing, _
                                               userContext.SubSystemVersion), NkyShainJyuminzeiData)

                ' A row is moved only when NShichosonCodeChangeKbn is true, NShichosonCodeAfter6
                ' is not null and JyuminzeiChoshuKbnAfter6 is exactly "0". The After6 values then
                ' become the current codes, the flag is cleared and the After6 fields are emptied,
                ' so a second run leaves the row alone. Example: a flagged row whose
                ' JyuminzeiChoshuKbnAfter6 is "1" keeps its current codes.
                For Each row As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow In TmpData.M_NkyShainJyuminzei
                    If NullReplace.NBool(row.NShichosonCodeChangeKbn) = True AndAlso row.NShichosonCodeAfter6 IsNot DBNull.Value _
                        AndAlso row.JyuminzeiChoshuKbnAfter6.Equals("0") Then

                        row.NShichosonCode = row.NShichosonCodeAfter6
                        row.NJyuminzeiKojinCode = row.NJyuminzeiKojinCodeAfter6
                        row.NShichosonCodeChangeKbn = False
                        row.NShichosonCodeAfter6 = DBNull.Value
                        row.NJyuminzeiKojinCodeAfter6 = DBNull.Value

                    End If
                Next

                ' Delete-then-insert rewrites every row, changed or not; the inserted set is the
                ' whole TmpData table read above.
                acc.DeleteInfo(userContext.JimushoID, _
                                     userContext.Komonsaki.NaibuID, _
                                     con, _
                                     trans, _
                                     userContext.SubSystemVersion)

                acc.BulkInsertInfo(TmpData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                ' Return inside Try still runs both Finally blocks, closing and disposing the
                ' connection and disposing TmpData.
                trans.Commit()
                Return

            Catch ex As Exception
                ' Any exception after the transaction starts, including one from the read, is
                ' rolled back and wrapped with the original as inner exception.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
                ' TmpData is disposed on every path out of the inner block, after the rows have
                ' been written or rolled back.
                TmpData.Dispose()
            End Try

        Catch ex As SqlException
            ' SqlException is sealed, so the Pap05DBException thrown by the inner handler never
            ' matches this Catch. It handles SQL failures from creating or opening the connection
            ' or from starting the transaction.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            ' The connection is closed in the inner Finally and disposed here, so once it has been
            ' created it is released on every path.
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try


    End Sub

End Class
