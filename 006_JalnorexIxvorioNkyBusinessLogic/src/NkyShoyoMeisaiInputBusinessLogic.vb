' Serves a bonus-statement entry screen by turning screen requests into data-access calls and
' copying the returned rows into typed datasets. Nearly every call is keyed by the office ID and
' client internal ID from the user context, plus the selected round (SelectedKai) and, per
' employee, KanriID from the parameters. Bonus rows are stored with Tsuki 0 and the round in Kai.
' The main path is GetShainMeisaiData: with create set, MeisaiToroku has ConstructMeisaiData build
' header, pay, deduction and other rows and then inserts them, after which GetMeisaiData and
' GetShainShoyoKomoku reload that employee's rows into the same result object. The class holds no
' instance state beyond constants, so each call stands alone.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 名寄情報の取得、更新処理を行う BusinessLogic
''' </summary>
''' <remarks>
''' 賞与明細入力を行う時に、NkyShoyoMeisaiInputBusinessLogic の関数を用いて情報を取得してくる。
''' </remarks>
<ClassVersion("11.3.0")> _
Public Class NkyShoyoMeisaiInputBusinessLogic
    Inherits BusinessLogicBase

#Region "変数・定数"

#Region "定数宣言"
    ''' <summary>
    ''' ConstructMeisaiData returns this when the initialization query finds no row for the round
    ''' and employee. MeisaiToroku and GetShainMeisaiData pass any nonzero value straight back to
    ''' the caller.
    ''' </summary>
    Private Const ERR_NODATA As Integer = -1
    ''' <summary>
    ''' Used as the Tsuki value on every bonus row and in every row filter, as the starting item
    ''' value, and as the zero compared against source decimals when choosing the item-value kind.
    ''' </summary>
    Private Const CONST_NUMBER_0 As Integer = 0
    ''' <summary>
    ''' New header rows start with this flag. GetKakoMeisaiCount puts the count for this flag at
    ''' index 0 and the count for CONST_LOCKFLG_1 at index 1.
    ''' </summary>
    Private Const CONST_LOCKFLG_0 As Integer = 0 '無ロック
    Private Const CONST_LOCKFLG_1 As Integer = 1 'ロック
    ''' <summary>
    ''' GetYokuGetsuCount compares the selected round to this. Only for other rounds does it update
    ''' the pay date before counting.
    ''' </summary>
    Private Const CONST_MEISAI_KAI_1 As Integer = 1 '賞与入力は実質１回 

    '項目設定値区分
    Private Const CONST_KOTEIKYUHENDOUKBN_0 As String = "0"

    '項目設定値のとわり
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_001 As String = "001" '基本給
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_007 As String = "007" '１ヶ月給額
    ''' <summary>
    ''' Values for NKoumokuSetteichiKbn. ConstructMeisaiData gives 1 to pay and deduction items
    ''' whose calculation kind is "1" and whose source amount is zero, and to every "other" row. All
    ''' remaining items get 0.
    ''' </summary>
    Private Const KOUMOKUSETTEICHIKBN_0 As Integer = 0
    Private Const KOUMOKUSETTEICHIKBN_1 As Integer = 1

    '所得算出区分
    Private Const CONST_SHOTOKUSANSHUTSUKBN_0 As String = "0"
    '予備区分
    Private Const CONST_YOBIKBN_0 As String = "0"

    ''' <summary>
    ''' Deduction attribute codes 001, 002, 003, 004, 006 and 007 are listed together.
    ''' ConstructMeisaiData forces the item-value kind to 0 for any of them, whatever the
    ''' calculation kind.
    ''' </summary>
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_001 As String = "001" '社宅料
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_002 As String = "002" '食事1回額
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_003 As String = "003" '休日食事1回額
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_004 As String = "004" '組合費
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_006 As String = "006" '借上住宅
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_007 As String = "007" '共済掛金
    '計算区分
    Private Const CONST_KOUMOKUKEISAN_KUBUN_1 As String = "1"
    'タイトル印字区分
    Private Const CONST_TITLEPRINTKBN_1 As String = "1"
    Private Const CONST_INPUTFLG_1 As Integer = 1

#End Region

#End Region
    ''' <summary>
    ''' 名寄情報の取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As Nky.Data.NkyUserContextData) As NkyShoyoMeisaiInputResultData
        Dim nkyShoyoMeisaiInputResultDac As New NkyShoyoMeisaiInputResultDac
        Dim result As NkyShoyoMeisaiInputResultData

        ' Returns SelectData's result as is. Unlike GetMeisaiData, nothing is narrowed here by
        ' round or employee.
        result = nkyShoyoMeisaiInputResultDac.SelectData(userContext)
        Return result
    End Function
    ''' <summary>
    ''' 名寄情報の更新
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetData(ByVal userContext As Nky.Data.NkyUserContextData, ByVal meisaiInput As NkyShoyoMeisaiInputResultData) As Integer
        Dim nkyShoyoMeisaiInputResultDac As New NkyShoyoMeisaiInputResultDac

        Dim result As Integer
        ' The integer from UpdateData is passed back to the caller unchanged.
        result = nkyShoyoMeisaiInputResultDac.UpdateData(userContext, meisaiInput)
        Return result
    End Function
    ''' <summary>
    ''' 支給日マスタ情報を選択する
    ''' </summary>
    ''' <param name="userContext">ユーザ情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <returns>賞与支給日マスタ取得目的のデータセットオブジェクト</returns>
    ''' <remarks>モジュールの流れを把握するため、簡潔なコメントを記載しています。</remarks>
    Public Function GetShoyoShikyubiData(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiInputResultData
        ' The business date is sent as ToShortDateString with slashes removed. Under a yyyy/MM/dd
        ' short-date pattern that gives an eight-digit yyyyMMdd string, though the exact text
        ' depends on the current culture.
        Dim shoyoShikyubiHistoryDac As New NkyShoyoShikyubiHistoryDac
        Dim shoyoShikyubiDs As DataSet
        Dim result As New NkyShoyoMeisaiInputResultData

        '支給日マスタ履歴より支給日情報を取得
        shoyoShikyubiDs = shoyoShikyubiHistoryDac.SelectInfo( _
            userContext.JimushoID _
            , userContext.Komonsaki.NaibuID _
            , userContext.GyomuDate.ToShortDateString().Replace("/", "") _
            )

        Dim findRows() As DataRow
        Dim row As DataRow = Nothing
        ' Round 0 means all rounds. It reads the master rows with ShikyuKbnID 0 and Tsuki 0,
        ' sorted by Kai ascending, and keeps one row whose input flag is set.
        If (params.SelectedKai = 0) Then
            'パラメータの回数が０ならば‘全て’だから、０月０回の入力フラグが立っているもの       
            findRows = shoyoShikyubiDs.Tables(0).Select(String.Format("ShikyuKbnID = {0:D} AND Tsuki = {1:D}" _
                                                        , 0, 0), "Kai")
            ' Every flagged row overwrites row, so the one kept is the flagged row with the
            ' highest Kai. For example, with rounds 1, 2 and 3 where only 1 and 2 are flagged, row
            ' ends as round 2. If no row is flagged, row stays Nothing and ImportRow is called
            ' with Nothing.
            For Each shoyoShikyubiRow In findRows
                If (NullReplace.NBool(DirectCast(shoyoShikyubiRow, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NInputFlg) = True) Then
                    row = shoyoShikyubiRow
                End If
            Next

            'result.NkyShoyoShikyubiData.M_NkyShoyoShikyubiの構造を作る‥ちょっと無駄
            result.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.ImportRow(row)
        Else
            ' For a specific round, every master row with that Kai is copied, so there can be more
            ' than one. The ":D" format writes each integer as plain decimal digits in the filter
            ' text.
            findRows = shoyoShikyubiDs.Tables(0).Select(String.Format("ShikyuKbnID = {0:D} AND Tsuki = {1:D} AND Kai = {2:D}" _
                                                        , 0, 0, params.SelectedKai))
            For Each shoyoShikyubiRow In findRows
                result.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.ImportRow(shoyoShikyubiRow)
            Next
        End If

        ' Only M_NkyShoyoShikyubi is filled in the returned result. Its other datasets stay as the
        ' constructor left them.
        Return result
    End Function

    ''' <summary>
    ''' ロックフラグの更新を行う
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータ</param>
    ''' <param name="shoriKbn">処理区分</param>
    ''' <param name="value">変更値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UpdLockFlg(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData _
        , ByVal shoriKbn As Integer, ByVal value As Integer) As Integer
        Dim dac As New NkyShoyoMeisaiInputDac

        ' The lock update runs for all employees of the client in the selected round, stamped with
        ' the current user ID. The meaning of shoriKbn and value is left to the data-access
        ' method, and its return value is passed back unchanged.
        Dim result As Integer = dac.UpdateMeisaiLockFlg( _
                        userContext.JimushoID _
                      , userContext.Komonsaki.NaibuID _
                      , params.SelectedKai _
                      , userContext.User.UserID _
                      , shoriKbn _
                      , value)

        Return result
    End Function

    ''' <summary>
    '''　済件数取得を行う
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params"></param>
    ''' <returns>０：済件数，１：未済件数</returns>
    ''' <remarks></remarks>
    Public Function GetKakoMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer()
        Dim dac As New NkyShoyoMeisaiInputDac
        ' New Integer(1) {} has upper bound 1, so it makes two elements.
        Dim meisaiCount() As Integer = New Integer(1) {}
        '１・･・済件数
        meisaiCount(0) = NullReplace.NInt(dac.GetMeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID _
                                       , params.SelectedKai, CONST_LOCKFLG_0).Tables(0).Rows(0)(0))
        meisaiCount(1) = NullReplace.NInt(dac.GetMeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID _
                                       , params.SelectedKai, CONST_LOCKFLG_1).Tables(0).Rows(0)(0))
        Return meisaiCount
    End Function

    ''' <summary>
    '''　社員リスト情報の取得を行う
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params"></param>
    ''' <returns>社員リスト</returns>
    ''' <remarks></remarks>
    Public Function GetShainList(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiInputResultData
        Dim kyuyoMeisaiDac As New NkyBasicInfoDac
        ' Basic info is read first because the first row's ShainHyojiJunKbn is passed to the
        ' employee-list query as its ordering setting. M_NkyBasicInfo(0) therefore needs at least
        ' one basic-info row.
        Dim basicInfo As Nky.Data.NkyBasicInfoData = kyuyoMeisaiDac.SelectInfo( _
            userContext.JimushoID, userContext.Komonsaki.NaibuID)

        Dim dac As New NkyShoyoMeisaiInputDac
        Dim ds As DataSet
        Dim result As New NkyShoyoMeisaiInputResultData
        ds = dac.GetShainList(userContext.JimushoID,
                              userContext.Komonsaki.NaibuID,
                              userContext.GyomuDate.ToShortDateString().Replace("/", ""),
                              params.Shikyubi,
                              basicInfo.M_NkyBasicInfo(0).ShainHyojiJunKbn,
                              params.SelectedKai)
        ' Only NkyShainInfoData is set. The employee list comes back unfiltered and unsorted by
        ' this method.
        result.NkyShainInfoData = ds
        Return result
    End Function
    ''' <summary>
    '''　基本情報の取得を行う（乗率）
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <returns>社員リスト</returns>
    ''' <remarks></remarks>
    Public Function GetBasicList(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Dim kyuyoMeisaiDac As New NkyBasicInfoDac
        Dim ds As DataSet
        Dim result As New NkyKyuyoMeisaiInputResultData
        ' Unlike the other methods, this wraps the basic info in the salary result type
        ' NkyKyuyoMeisaiInputResultData, not the bonus one.
        ds = kyuyoMeisaiDac.SelectInfo( _
        userContext.JimushoID, userContext.Komonsaki.NaibuID)
        result.NkyBasicInfoData = ds
        Return result
    End Function

    ''' <summary>
    ''' 顧問先の睨み情報を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Public Function GetKomonsakiInfo(ByVal usercontext As NkyUserContextData) As Nky.Data.CmmKomonsakiInfoData
        Dim komonsakiInfoDac As New CmmKomonsakiInfoDac
        Dim result As New CmmKomonsakiInfoData

        ' Merge copies the returned tables and rows into a new typed CmmKomonsakiInfoData. The
        ' caller gets the typed container even though SelectInfo's result is not assigned
        ' directly.
        result.Merge( _
            komonsakiInfoDac.SelectInfo( _
             usercontext.JimushoID _
            , usercontext.Komonsaki.NaibuID _
            ) _
            )

        Return result
    End Function


    ''' <summary>
    ''' Returns the data-access DataSet as is, keyed by office, client, employee, business date, pay
    ''' date and round. No in-memory filtering happens here.
    ''' </summary>
    Public Function SelectShainData(userContext As NkyUserContextData, params As NkyMeisaiInputParametersData) As DataSet
        Dim dac As New NkyShoyoMeisaiInputDac
        Dim ds As DataSet

        ds = dac.SelectShainInfo(userContext.JimushoID, _
                             userContext.Komonsaki.NaibuID, _
                             params.KanriID, _
                             userContext.GyomuDate.ToShortDateString().Replace("/", String.Empty), _
                             params.Shikyubi, _
                             params.SelectedKai)

        Return ds
    End Function

    ''' <summary>
    ''' 対象社員の明細情報を取得
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <returns>明細情報</returns>
    ''' <remarks>モジュールの流れを把握するため、簡潔なコメントを記載しています。</remarks>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiData
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim nkyShoyoMeisaiDac As New NkyShoyoMeisaiInputResultDac
        '結果を格納するデータセットオブジェクトを生成する
        Dim result As NkyShoyoMeisaiInputResultData
        Dim shoyoMeisai As New NkyShoyoMeisaiData

        ' The literal 0 is passed with the round and KanriID. The rows that come back are then
        ' filtered again in memory.
        result = nkyShoyoMeisaiDac.SelectShainMeisaiData2(userContext, _
                                                     0, _
                                                     params.SelectedKai, _
                                                     params.KanriID)

        '賞与明細データをデータセットにセットする
        Dim findRows() As DataRow = result.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select( _
                String.Format("Tsuki = {0:D} AND Kai = {1:D} AND KanriID = {2:D}" _
                              , 0, params.SelectedKai, params.KanriID))
        For Each meisaiRow In findRows
            shoyoMeisai.T_NkyShoyoMeisai.ImportRow(meisaiRow)
        Next

        Return shoyoMeisai
    End Function

    ''' <summary>
    ''' 対象社員の明細情報を取得
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <param name="result">検索結果のデータセット</param>
    ''' <param name="create">指定した回の明細が存在しない場合作成する場合、True</param>
    ''' <returns>0：成功、0以外：エラー番号</returns>
    ''' <remarks>モジュールの流れを把握するため、簡潔なコメントを記載しています。</remarks>
    Public Function GetShainMeisaiData(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData _
        , ByVal result As NkyShoyoMeisaiInputResultData _
        , ByVal create As Boolean _
        , ByVal torokuHoshiki As Boolean) As Integer
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim dac As New NkyShoyoMeisaiInputResultDac
        '該当する回数の明細が存在しないときの処理
        If (True = create) Then
            ' The creation step must run before the reloads below. Otherwise a new round would
            ' reload no rows. If creation returns nonzero, that value goes back to the caller and
            ' result keeps the unsaved rows built by ConstructMeisaiData.
            Dim meisaiTorokuResult As Integer = MeisaiToroku(userContext, params, result, torokuHoshiki)
            If (0 <> meisaiTorokuResult) Then
                Return meisaiTorokuResult
            End If
        End If

        '対象社員の明細情報を取得
        result.NkyShoyoMeisaiData = GetMeisaiData(userContext, params)

        '賞与項目設定を更新する
        GetShainShoyoKomoku(userContext, params, result)

        ' Reaching this point always returns 0, whether or not create was set.
        Return 0
    End Function

    ''' <summary>
    ''' 指定した回の明細が存在しない場合作成する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <param name="meisaiInput">明細情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MeisaiToroku(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData _
        , ByVal meisaiInput As NkyShoyoMeisaiInputResultData _
        , ByVal torokuHoshiki As Boolean) As Integer
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim dac As New NkyShoyoMeisaiInputResultDac
        '明細データセットを作成
        Dim result As Integer = ConstructMeisaiData(userContext, params, meisaiInput, torokuHoshiki)
        ' When construction fails, nothing is inserted. Because construction returns before adding
        ' any row, meisaiInput also stays free of a partial header.
        If (0 <> result) Then
            Return result
        End If

        '指定した回の明細を作成する
        result = dac.InsertData(userContext, meisaiInput)

        ' InsertData's value goes back unchanged. GetShainMeisaiData returns any nonzero value at
        ' once and skips its reload, so this value decides whether the reload runs.
        Return result
    End Function

    ''' <summary>
    ''' 明細データセットを作成
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <param name="meisaiInput">明細情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConstructMeisaiData(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData _
        , ByVal meisaiInput As NkyShoyoMeisaiInputResultData _
        , ByVal torokuHoshiki As Boolean) As Integer
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim dac As New NkyShoyoMeisaiInputResultDac
        Dim meisaiDac As New NkyShoyoMeisaiInputDac
        Dim ds As DataSet

        '賞与回数マスタの入力項目を対象とする
        ds = meisaiDac.SelectMesaiInitializeInfo(userContext.JimushoID _
                                                 , userContext.Komonsaki.NaibuID _
                                                 , params.SelectedKai _
                                                 , params.Shikyubi _
                                                 , params.KanriID _
                                                 , userContext.ZennenNaibuID)
        '回数マスタから該当する回の情報が取得できなかった場合
        If (0 = ds.Tables(0).Rows.Count) Then
            ' Returns before meisaiInput is touched, so an empty query adds no rows to any table.
            Return ERR_NODATA
        End If


        ' NewT_NkyShoyoMeisaiRow makes a detached row with the table's schema. It joins the table
        ' only at AddT_NkyShoyoMeisaiRow below.
        Dim meisaiRow As DataRow = meisaiInput.NkyShoyoMeisaiData.T_NkyShoyoMeisai.NewT_NkyShoyoMeisaiRow()
        Dim rowData As Nky.Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow _
            = DirectCast(meisaiRow, Nky.Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow)
        rowData.NJimushoID = userContext.JimushoID
        rowData.NNaibuID = userContext.Komonsaki.NaibuID
        rowData.NTsuki = CONST_NUMBER_0

        rowData.NKai = params.SelectedKai
        rowData.NKanriID = params.KanriID
        ' The columns are read by position: 0 to 12, 14, 15, 21 and 32 to 35. Reordering or
        ' inserting columns in the initialization query's SELECT would shift every one of these
        ' assignments.
        rowData.NShainCode = ds.Tables(0).Rows(0)(0) '社員コード
        rowData.NShainName = ds.Tables(0).Rows(0)(1) '社員名
        rowData.NShainNameFurigana = ds.Tables(0).Rows(0)(2) '社員名フリガナ
        rowData.NKoyouKbnID = ds.Tables(0).Rows(0)(3) '雇用区分ID
        rowData.NKoyouKbnName = ds.Tables(0).Rows(0)(4) '雇用区分名
        rowData.NBukaCode = ds.Tables(0).Rows(0)(5)  '部課コード
        rowData.NBukaName = ds.Tables(0).Rows(0)(6)  '部課名
        rowData.NYakushokuID = ds.Tables(0).Rows(0)(7) '役職ID
        rowData.NYakushokuName = ds.Tables(0).Rows(0)(8) '役職名
        rowData.NJigyoshoCode = ds.Tables(0).Rows(0)(9) '事業所コード
        rowData.NJigyoshoName = ds.Tables(0).Rows(0)(10) '事業所名
        rowData.NShikyubi = ds.Tables(0).Rows(0)(11)  '支給日
        rowData.NBirthday = ds.Tables(0).Rows(0)(12)  '生年月日
        rowData.NShiharaiKbn = ds.Tables(0).Rows(0)(14)    '支払区分
        ' No amounts or totals are computed while the row is built. They all start at zero.
        rowData.NTotalShikyu = 0
        rowData.NKoyoHokenKbn = ds.Tables(0).Rows(0)(33)    '雇用保険区分
        rowData.NRodoHokenKbn = ds.Tables(0).Rows(0)(34)    '労働保険区分
        rowData.NRosaiHokenKbn = ds.Tables(0).Rows(0)(35)   '労災保険区分
        rowData.NKazeiTaisho = 0
        rowData.NHikazeiTaisho = 0
        rowData.NChinginShukeiTaisho = 0
        rowData.NHoushuShukeiTaisho = 0
        rowData.NFuyosu = ds.Tables(0).Rows(0)(15)    '対象扶養数

        rowData.NFuyosuChoseiKbn = False
        ' These fields are read by column name, so they do not depend on the query's column order.
        rowData.NChoseiMaeFuyosu = ds.Tables(0).Rows(0)("GensenFuyosu")  '調整前扶養数
        ' Adjustment is marked as needed only when HaiKbn is true, HaiKojoKbn is the string "1"
        ' and GensenFuyosuKbn is not true. For example, true, "1", false gives True, while true,
        ' "1", true gives False. NFuyosuChoseiKbn itself always starts False.
        If (NullReplace.NBool(ds.Tables(0).Rows(0)("HaiKbn")) AndAlso _
            NullReplace.NStr(ds.Tables(0).Rows(0)("HaiKojoKbn")).Equals("1") AndAlso _
            Not NullReplace.NBool(ds.Tables(0).Rows(0)("GensenFuyosuKbn"))) Then
            rowData.NFuyosuChoseiNeedKbn = True
        Else
            rowData.NFuyosuChoseiNeedKbn = False
        End If
        rowData.NShahoKei = 0    '社保計
        rowData.NKojoGokei = 0  '控除合計
        rowData.NChosei = 0 'Debug用常時０

        rowData.NKojoSokei = 0
        rowData.NSashihikiShikyu = 0
        rowData.NNenTotalShikyu = 0
        rowData.NShotokuSanshutsuKbn = CONST_SHOTOKUSANSHUTSUKBN_0
        rowData.NShotokuZeiRitsu = 0
        rowData.NKojo = 0
        rowData.NJidoTaishogaiFlg = 0
        ' New statements start unlocked, so GetKakoMeisaiCount counts them at index 0 until the
        ' lock flag is changed.
        rowData.NLockFlg = CONST_LOCKFLG_0       'ロックフラグ
        ' Stores the caller's torokuHoshiki flag in NMeisaiMakingKbn.
        rowData.NMeisaiMakingKbn = torokuHoshiki     'True:登録　False：計算
        rowData.NShoyoMeisaiYobiFieldBit = False
        rowData.NShoyoMeisaiYobiFieldChar = CONST_YOBIKBN_0

        rowData.NLastUpdateUserID = userContext.User.UserID

        rowData.NShoyoName = ds.Tables(0).Rows(0)(32)   '賞与名称

        ' Adding the row here puts it in the header table that MeisaiToroku passes to InsertData.
        meisaiInput.NkyShoyoMeisaiData.T_NkyShoyoMeisai.AddT_NkyShoyoMeisaiRow(meisaiRow)


        Dim ikkatsuShoyoKbn As Integer = NullReplace.NInt(ds.Tables(0).Rows(0)(3)) '雇用区分
        Dim zeichoKbn As Integer = NullReplace.NInt(ds.Tables(0).Rows(0)(21)) '税調マスタ区分
        Dim lastInfoRow As DataRow = ds.Tables(0).Rows(0)

        '  ■明細（支給）
        ' meisaiInputに社員の支給情報を設定する   (表示回数分)
        ds = meisaiDac.SelectShikyuData(userContext.JimushoID, _
                                        userContext.Komonsaki.NaibuID,
                                        params.SelectedKai, _
                                        params.Shikyubi, _
                                        params.KanriID, _
                                        params.KoyouKbnID)
        ' One pay row is created for each item row the query returns. An empty result leaves the
        ' pay table without new rows.
        For Each lastInfoRowData As DataRow In ds.Tables(0).Rows
            meisaiRow = meisaiInput.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.NewT_NkyShoyoMeisaiShikyuRow()
            Dim row As Nky.Data.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow _
            = DirectCast(meisaiRow, Nky.Data.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow)
            row.NJimushoID = userContext.JimushoID
            row.NNaibuID = userContext.Komonsaki.NaibuID
            row.NTsuki = CONST_NUMBER_0

            row.NKai = params.SelectedKai
            row.NKanriID = params.KanriID
            row.NKoyouKbnID = params.KoyouKbnID
            ' The pay query's columns are read by position 0 to 10. Column 5, the calculation
            ' kind, is used both for the value-kind test and for NKoumokuKeisanKbn.
            row.NKoumokuLayoutID = NullReplace.NInt(lastInfoRowData(0))            ' 項目表示順
            row.NKoumokuKbn = NullReplace.NStr(lastInfoRowData(1))             ' 項目区分
            row.NKoumokuID = NullReplace.NInt(lastInfoRowData(2))          ' 項目ID
            row.NKoumokuDisplayName = NullReplace.NStr(lastInfoRowData(3))     ' 項目表示名
            row.NKoumokuSetteichi = CONST_NUMBER_0         ' 項目設定値

            ' 項目設定値区分
            If (CONST_KOUMOKUKEISAN_KUBUN_1.Equals(NullReplace.NStr(lastInfoRowData(5))) AndAlso _
                CONST_NUMBER_0 = NullReplace.NDec(lastInfoRowData(10))) Then
                row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            Else
                row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            End If

            row.NKoumokuZokuseiCode = NullReplace.NStr(lastInfoRowData(4))
            row.NKoumokuKeisanKbn = NullReplace.NStr(lastInfoRowData(5))                ' 項目計算区分
            row.NShikyuHasuShori = NullReplace.NStr(lastInfoRowData(6))              ' 支給端数処理
            row.NTitlePrintKbn = NullReplace.NStr(lastInfoRowData(7))                ' タイトル印字
            row.NKazeiTaisho = 0
            row.NHikazeiTaisho = 0
            row.NChinginShukeiKbn = NullReplace.NStr(lastInfoRowData(8))              ' 賃金集計区分
            row.NHoushuShukeiKbn = NullReplace.NStr(lastInfoRowData(9))              ' 報酬集計区分
            row.NLastUpdateUserID = userContext.User.UserID

            meisaiInput.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.AddT_NkyShoyoMeisaiShikyuRow(meisaiRow)
        Next


        '  ■明細（控除）
        ' meisaiInputに社員の控除情報情報を設定する   (表示回数分)
        ds = meisaiDac.SelectKojoData(userContext.JimushoID _
                                      , userContext.Komonsaki.NaibuID _
                                      , params.SelectedKai _
                                      , params.Shikyubi _
                                      , params.KanriID _
                                      , params.KoyouKbnID)

        ' Deduction rows follow the pay layout, except the zero test reads column 8. These rows
        ' have no taxable, non-taxable or tally columns.
        For Each lastInfoRowData As DataRow In ds.Tables(0).Rows
            meisaiRow = meisaiInput.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.NewT_NkyShoyoMeisaiKojoRow()
            Dim row As Nky.Data.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow _
            = DirectCast(meisaiRow, Nky.Data.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow)
            row.NJimushoID = userContext.JimushoID
            row.NNaibuID = userContext.Komonsaki.NaibuID
            row.NTsuki = CONST_NUMBER_0

            row.NKai = params.SelectedKai
            row.NKanriID = params.KanriID
            row.NKoyouKbnID = params.KoyouKbnID
            row.NKoumokuLayoutID = NullReplace.NInt(lastInfoRowData(0))            ' 項目表示順
            row.NKoumokuKbn = NullReplace.NStr(lastInfoRowData(1))             ' 項目区分
            row.NKoumokuID = NullReplace.NInt(lastInfoRowData(2))          ' 項目ID
            row.NKoumokuDisplayName = NullReplace.NStr(lastInfoRowData(3))     ' 項目表示名
            row.NKoumokuSetteichi = CONST_NUMBER_0         ' 項目設定値
            row.NKoumokuZokuseiCode = NullReplace.NStr(lastInfoRowData(4))
            '控除項目属性:001(社宅料)、002(食事1回額)、003(休日食事1回額)、004(組合費)、006(借上住宅)、007(共済掛金)
            If (CONST_4_KOUMOKUSETTEICHIKBN_001.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode)) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_002.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode)) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_003.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode)) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_004.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode)) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_006.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode)) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_007.Equals(NullReplace.NStr(row.NKoumokuZokuseiCode))) Then
                row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                '項目設定値区分
                If (CONST_KOUMOKUKEISAN_KUBUN_1.Equals(NullReplace.NStr(lastInfoRowData(5))) AndAlso _
                    CONST_NUMBER_0 = NullReplace.NDec(lastInfoRowData(8))) Then
                    row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                Else
                    row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                End If
            End If

            row.NKoumokuKeisanKbn = NullReplace.NStr(lastInfoRowData(5))                ' 項目計算区分
            row.NKojoHasuShori = NullReplace.NStr(lastInfoRowData(6))              ' 控除端数処理
            row.NTitlePrintKbn = NullReplace.NStr(lastInfoRowData(7))                ' タイトル印字
            row.NLastUpdateUserID = userContext.User.UserID

            meisaiInput.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.AddT_NkyShoyoMeisaiKojoRow(meisaiRow)
        Next

        '  ■明細（その他）
        ' meisaiInputに社員のその他情報情報を設定する   (表示回数分)
        ds = meisaiDac.SelectSonotaData(userContext.JimushoID, _
                                        userContext.Komonsaki.NaibuID, _
                                        params.Shikyubi, _
                                        params.KoyouKbnID)
        For Each lastInfoRowData As DataRow In ds.Tables(0).Rows
            meisaiRow = meisaiInput.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.NewT_NkyShoyoMeisaiSonotaRow()
            Dim row As Nky.Data.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow _
            = DirectCast(meisaiRow, Nky.Data.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow)
            row.NJimushoID = userContext.JimushoID
            row.NNaibuID = userContext.Komonsaki.NaibuID
            row.NTsuki = CONST_NUMBER_0

            row.NKai = params.SelectedKai
            row.NKanriID = params.KanriID
            row.NKoyouKbnID = params.KoyouKbnID
            row.NKoumokuLayoutID = NullReplace.NInt(lastInfoRowData(0))            ' 項目表示順
            row.NKoumokuKbn = NullReplace.NStr(lastInfoRowData(1))             ' 項目区分
            row.NKoumokuID = NullReplace.NInt(lastInfoRowData(2))          ' 項目ID
            row.NKoumokuDisplayName = NullReplace.NStr(lastInfoRowData(3))     ' 項目表示名
            row.NKoumokuSetteichi = CONST_NUMBER_0         ' 項目設定値
            ' Every "other" item gets value kind 1, with no condition on the source row.
            row.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1         ' 項目設定値区分

            row.NKoumokuZokuseiCode = NullReplace.NStr(lastInfoRowData(4))
            ' Title print is column 5 here, whereas the pay and deduction rows read it from column
            ' 7.
            row.NTitlePrintKbn = NullReplace.NStr(lastInfoRowData(5))                ' タイトル印字
            row.NLastUpdateUserID = userContext.User.UserID

            meisaiInput.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.AddT_NkyShoyoMeisaiSonotaRow(meisaiRow)
        Next

        ' Replaces meisaiInput's pay date master with the current master for the client, not the
        ' history table used by GetShoyoShikyubiData.
        Dim meisaiShoyoShikyubiDac As New NkyShoyoShikyubiDac
        meisaiInput.NkyShoyoShikyubiData = meisaiShoyoShikyubiDac.SelectInfo(userContext.JimushoID, _
                                            userContext.Komonsaki.NaibuID)
        '賞与支給日マスタの参照
        'ShikyuKbnID = 0 AND Tsuki = 0 AND Kai = 1 AND StartYmd <= '20160726' AND EndYmd >= '20160726'
        Dim shikyubiRows() As DataRow = meisaiInput.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select( _
                String.Format("ShikyuKbnID = {0:D} AND Tsuki = {1:D} AND Kai = {2:D} AND StartYmd <= '{3}' AND EndYmd >= '{3}'" _
                              , 0, 0, params.SelectedKai, params.Shikyubi))

        For Each shikyubiRow In shikyubiRows
            Dim shoyoShikyubiRowData As Nky.Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow _
                = DirectCast(shikyubiRow, Nky.Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow)

            ' Matching master rows get input flag 1 and the current user ID.
            ' GetShoyoShikyubiData's all-rounds branch selects by this flag.
            shoyoShikyubiRowData.NInputFlg = 1
            shoyoShikyubiRowData.NLastUpdateUserID = userContext.User.UserID
        Next
        ' Success is 0. The only error return in this method is ERR_NODATA.
        Return 0
    End Function

    ''' <summary>
    ''' 対象社員の賞与項目設定を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <param name="result">検索結果のデータセット</param>
    ''' <remarks></remarks>
    Private Sub GetShainShoyoKomoku(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData _
        , ByVal result As NkyShoyoMeisaiInputResultData)
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim dac As New NkyShoyoMeisaiInputDac
        Dim ds As DataSet


        '対象社員の賞与項目設定(支給)を取得
        Dim shikyuDac As New NkyShoyoMeisaiShikyuDac
        ' Each of the three item queries fetches by office, client, round and employee. The
        ' in-memory filter then also requires Tsuki 0 and the parameter's employment kind, sorted
        ' by KoumokuLayoutID so rows come out in display order.
        ds = shikyuDac.SelectInfo2(userContext.JimushoID _
                                , userContext.Komonsaki.NaibuID _
                                , params.SelectedKai _
                                , params.KanriID _
                                )

        Dim findRows() As DataRow = ds.Tables(0).Select( _
                String.Format("Tsuki = {0} AND Kai = {1} AND KanriID = {2} AND KoyouKbnID = {3}" _
                              , CONST_NUMBER_0, params.SelectedKai, params.KanriID, params.KoyouKbnID), _
                              "KoumokuLayoutID ASC")
        ' Clearing first replaces the rows built by ConstructMeisaiData, or left by an earlier
        ' call, instead of adding the reloaded rows after them.
        result.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.Clear()
        For Each shoyoRow In findRows
            result.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu.ImportRow(shoyoRow)
        Next


        '対象社員の賞与項目設定(控除)を取得
        Dim kojoDac As New NkyShoyoMeisaiKojoDac
        ds = kojoDac.SelectInfo2(userContext.JimushoID _
                                , userContext.Komonsaki.NaibuID _
                                , params.SelectedKai _
                                , params.KanriID _
                                )

        findRows = ds.Tables(0).Select( _
                String.Format("Tsuki = {0} AND Kai = {1} AND KanriID = {2} AND KoyouKbnID = {3}" _
                              , CONST_NUMBER_0, params.SelectedKai, params.KanriID, params.KoyouKbnID), _
                              "KoumokuLayoutID ASC")
        ' Same replace-and-import as the pay table, applied to the deduction items.
        result.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.Clear()
        For Each kojoRow In findRows
            result.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo.ImportRow(kojoRow)
        Next


        '対象社員の賞与項目設定(その他)を取得
        Dim sonotaDac As New NkyShoyoMeisaiSonotaDac
        ds = sonotaDac.SelectInfo2(userContext.JimushoID _
                                , userContext.Komonsaki.NaibuID _
                                , params.SelectedKai _
                                , params.KanriID _
                                )

        findRows = ds.Tables(0).Select( _
                String.Format("Tsuki = {0} AND Kai = {1} AND KanriID = {2} AND KoyouKbnID = {3}" _
                              , CONST_NUMBER_0, params.SelectedKai, params.KanriID, params.KoyouKbnID), _
                              "KoumokuLayoutID ASC")
        ' Same replace-and-import for the "other" items. After this, all three item tables in
        ' result reflect only what the queries returned.
        result.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.Clear()
        For Each sonotaRow In findRows
            result.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota.ImportRow(sonotaRow)
        Next
    End Sub

    ''' <summary>
    ''' 賞与明細を削除する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <param name="reCalcKbn">再計算区分</param>
    ''' <returns>明細データテーブル</returns>
    ''' <remarks></remarks>
    Public Function Delete(ByVal userContext As NkyUserContextData _
                           , ByVal params As NkyMeisaiInputParametersData _
                           , ByVal reCalcKbn As Boolean) As DataRow()
        'テーブルから削除する
        Dim meisaiDac As New NkyShoyoMeisaiInputDac


        '賞与明細テーブルからデータを削除
        meisaiDac.DeleteMeisaiInfo("T_NkyShoyoMeisai" _
                               , userContext.JimushoID _
                               , userContext.Komonsaki.NaibuID _
                               , params.SelectedKai _
                               , params.KanriID _
                               )

        '賞与明細支給テーブルからデータを削除
        meisaiDac.DeleteMeisaiInfo("T_NkyShoyoMeisaiShikyu" _
                               , userContext.JimushoID _
                               , userContext.Komonsaki.NaibuID _
                               , params.SelectedKai _
                               , params.KanriID _
                               )

        '賞与明細控除テーブルからデータを削除
        meisaiDac.DeleteMeisaiInfo("T_NkyShoyoMeisaiKojo" _
                               , userContext.JimushoID _
                               , userContext.Komonsaki.NaibuID _
                               , params.SelectedKai _
                               , params.KanriID _
                               )

        '賞与明細その他テーブルからデータを削除
        meisaiDac.DeleteMeisaiInfo("T_NkyShoyoMeisaiSonota" _
                               , userContext.JimushoID _
                               , userContext.Komonsaki.NaibuID _
                               , params.SelectedKai _
                               , params.KanriID _
                               )

        ' Before this point, the employee's rows for the round are deleted by table name: header,
        ' then pay, then deduction, then other.
        If Not reCalcKbn Then
            '再計算の場合は、現在額を更新しない
            '賞与現在額テーブルを更新      【更新】
            meisaiDac.UpdateGenzeigaku(userContext.JimushoID _
                                       , userContext.Komonsaki.NaibuID _
                                       , userContext.User.UserID _
                                       , params.SelectedKai _
                                       , params.KanriID _
                                       )
        End If

        Dim meisaiInputDac As New NkyShoyoMeisaiInputResultDac
        ' The remaining header rows are read after the deletes. Every employee's rows for the
        ' selected round with Tsuki 0 come back, so the array is empty when none remain.
        Return meisaiInputDac.SelectShainMeisaiData(userContext).NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select( _
                String.Format("Tsuki = {0:D} AND Kai = {1:D}" _
                               , 0, params.SelectedKai _
                               ))
    End Function
    ''' <summary>
    ''' 翌月件数取得を行う
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params"></param>
    ''' <returns>翌月件数</returns>
    ''' <remarks></remarks>
    Public Function GetYokuGetsuCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        ' For any round other than 1, the pay date is first updated with params.Shikyubi and the
        ' current user. Round 1 counts without that update.
        Dim meisaiInputDac As New NkyShoyoMeisaiInputDac
        '翌月件数表示の為に「１回目」でなければ給与計算マスタをアップデイトしに行く
        '給与計算マスタを更新            【更新】
        If (Not (CONST_MEISAI_KAI_1 = params.SelectedKai)) Then
            meisaiInputDac.UpdateShikyubi(userContext.JimushoID _
                                     , userContext.Komonsaki.NaibuID _
                                     , params.SelectedKai _
                                     , params.Shikyubi _
                                     , userContext.User.UserID _
                                     )
        End If


        ' Passes 3 where GetKakoMeisaiCount passes a lock-flag constant. The count is the first
        ' column of the first row, so the query must return a row.
        Return NullReplace.NInt(meisaiInputDac.GetMeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                   params.SelectedKai, 3).Tables(0).Rows(0)(0))
    End Function
    ''' <summary>
    ''' 該当月の件数を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <returns>該当月の件数</returns>
    ''' <remarks></remarks>
    Public Function GetKakuGetsuCount(ByVal userContext As NkyUserContextData) As DataSet
        Dim meisaiInputDac As New NkyShoyoMeisaiInputDac

        ' Returns the data-access DataSet as is, without pulling a number out of it.
        Return meisaiInputDac.GetKakuGetsuCount(userContext.JimushoID _
                                                , userContext.Komonsaki.NaibuID _
                                                )

    End Function

    ''' <summary>
    ''' 出力スタイルを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputStyle(ByVal userContext As NkyUserContextData) As NkyShoyoMeisaiInputResultData
        Dim outputStyleDac As New NkyOutputStyleHistoryDac
        Dim result As New NkyShoyoMeisaiInputResultData
        Dim outputStyleData As New NkyOutputStyleData
        ' Both the output-style and the kinshu lookups use the business date with slashes removed.
        Dim ds As DataSet = outputStyleDac.SelectInfo( _
            userContext.JimushoID, userContext.Komonsaki.NaibuID, _
            userContext.GyomuDate.ToShortDateString().Replace("/", String.Empty))
        '出力スタイルの給与賞与、名寄を取得
        Dim findRows() As DataRow = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                                "OutputStyleType = '1' AND OutputStyleCode = '001'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next
        ' Rows are added grouped by code in the order of these passes, not the source order. Codes
        ' outside the list never reach the result.
        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                    "OutputStyleType = '1' AND OutputStyleCode = '002'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        '出力スタイルの明細入力を取得(念のため知っておく)
        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                                "OutputStyleType = '1' AND OutputStyleCode = '004'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                             "OutputStyleType = '1' AND OutputStyleCode = '006'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                             "OutputStyleType = '1' AND OutputStyleCode = '020'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                             "OutputStyleType = '1' AND OutputStyleCode = '023'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                             "OutputStyleType = '1' AND OutputStyleCode = '026'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                            "OutputStyleType = '1' AND OutputStyleCode = '027'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                            "OutputStyleType = '1' AND OutputStyleCode = '028'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                          "OutputStyleType = '1' AND OutputStyleCode = '029'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        findRows = DirectCast(ds, NkyOutputStyleData).M_NkyOutputStyle.Select( _
                          "OutputStyleType = '1' AND OutputStyleCode = '030'")
        For Each row In findRows
            outputStyleData.M_NkyOutputStyle.ImportRow(row)
        Next

        ' Only the selected styles reach the caller. The full history set stays local.
        result.NkyOutputStyleData = outputStyleData

        '禁則処理
        Dim kinshuHistoryDac As New NkyKinshuHistoryDac
        ds = kinshuHistoryDac.SelectInfo(userContext.JimushoID, _
                                         userContext.Komonsaki.NaibuID, _
                                         userContext.GyomuDate.ToShortDateString().Replace("/", String.Empty))
        Dim kinshuData As New NkyKinshuData
        '禁則処理を取得
        findRows = DirectCast(ds, NkyKinshuData).M_NkyKinshu.Select(String.Empty, "KinshuID ASC")
        For Each row In findRows
            kinshuData.M_NkyKinshu.ImportRow(row)
        Next

        result.NkyKinshuData = kinshuData
        Return result
    End Function

    ''' <summary>
    ''' 文字をdatetime型に変換する
    ''' </summary>
    ''' <param name="value">文字列</param>
    ''' <returns>DateTime値</returns>
    ''' <remarks>モジュールの流れを把握するため、簡潔なコメントを記載しています。</remarks>
    Private Function ConvertString2Date(ByVal value As String) As Date
        ' The inserts are done right to left so both indexes refer to the original text. For
        ' example, "yyyyMMdd" becomes "yyyyMM/dd" and then "yyyy/MM/dd". A string shorter than six
        ' characters makes Insert throw, and CType parses the result using the current culture.
        Return CType(value.Insert(6, "/").Insert(4, "/"), Date)
    End Function

    ''' <summary>
    ''' 対象社員の賞与支給日を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="params">パラメータテーブル</param>
    ''' <returns>賞与支給日</returns>
    ''' <remarks></remarks>
    Public Function GetShainShoyoShikyuubi(ByVal userContext As NkyUserContextData _
        , ByVal params As NkyMeisaiInputParametersData) As DateTime
        'DBから情報を取得するデータアクセスオブジェクトを生成する
        Dim dac As New NkyShoyoMeisaiInputDac
        Dim result As DateTime

        ' Passes the employee, the business date without slashes and the round. The DateTime comes
        ' straight from the data-access method.
        result = dac.GetShainShoyoShikyuubi(userContext.JimushoID _
            , userContext.Komonsaki.NaibuID _
            , params.KanriID _
            , userContext.GyomuDate.ToShortDateString().Replace("/", "") _
            , params.SelectedKai _
            )

        Return result
    End Function

    ''' <summary>
    ''' Only the user context is passed, so the data-access method decides which rows are removed.
    ''' No round or employee is given here.
    ''' </summary>
    Public Sub DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData)
        Dim shoyoMeisaiInputResultDac As New NkyShoyoMeisaiInputResultDac

        shoyoMeisaiInputResultDac.DeleteMitorokuMeisai(userContext)
    End Sub

    Public Function GetTorokuMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        Dim meisaiInputDac As New NkyShoyoMeisaiInputDac

        ' Counted by round only, for all employees of the client. The value is the first column of
        ' the first row, passed through NullReplace.NInt.
        Return NullReplace.NInt(meisaiInputDac.GetTorokuMeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedKai).Tables(0).Rows(0)(0))

    End Function
End Class
