' Loads and saves one employee's payroll master data for an input screen, all collected in a
' single NkyShainInfoInputResultData. SelectData chooses by action code which per-table dacs to
' run. Each private helper calls one dac's select with the office and internal IDs from the user
' context and merges the returned data into the matching dataset of the shared result, so the
' order of calls decides what is already present. On the initial-display codes the header lookup
' must run first, because its rows decide whether the per-employee reads run at all.
' DeleteInsertData writes the result back as one SQL batch that deletes and re-inserts every
' employee table for a management ID, inside a single transaction.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

''' <summary>
''' のNkyDacクラス
''' </summary>
Public Class NkyShainInfoInputResultDac
    Inherits DacBase

#Region "定数"
    ''' <summary>
    ''' Format pattern for GyomuDate that gives an eight-digit year, month and day string with
    ''' zero-padded month and day; it is the date argument for the header and history selects.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
#End Region

    ''' <summary>
    ''' データ抽出処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="actionKbn">処理区分</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns>戻り値 for Select</returns>
    ''' <remarks></remarks>
    Public Function SelectData(userContext As NkyUserContextData, actionKbn As Integer, kanriID As Integer) As NkyShainInfoInputResultData
        ' Any exception from a dac or a merge is rethrown, so the caller never receives a partly
        ' filled result.
        Try
            ' Accumulator that every helper below merges into; a new instance per call, so nothing
            ' carries over between calls.
            Dim result As New NkyShainInfoInputResultData
            ' Only action code 1 sets this, from the header row; the other codes use the kanriID
            ' argument instead.
            Dim ret As Integer
            ' Action codes: 1 and 2 are initial display, 3 is reload after save, 4 and 5 read only
            ' the header, and 6 and 7 refresh a single table. Any other value matches no case and
            ' returns the empty result.
            Select Case actionKbn
                ' Initial display where the caller does not supply the management ID: the header
                ' selected for the business date provides it.
                Case 1
                    '初期表示時

                    '取得用社員時人事情報ヘッダー((T_NkyShainInfo)マーカー)
                    SelectShainInfoJizen(result, New NkyShainInfoInputDac, userContext)

                    '社員時人事情報が存在し、既存社員の場合に次の処理を行う    
                    Dim rows As DataRow() = result.ShainInfoInputData.Tables(0).Select()
                    ' Rows come from the first table of the header dataset that was just merged.
                    ' If there is no row for the business date, the employee reads are skipped,
                    ' but the history, guide and monthly-class data below still load.
                    If rows.Length <> 0 Then
                        ' Only the first header row is used; NInt converts its KanriID cell, and
                        ' that value drives every employee read in this branch. For example, a
                        ' header row with KanriID 15 makes all 20 reads below fetch rows for 15,
                        ' whatever the kanriID argument holds.
                        ret = NInt(rows(0)("KanriID"))

                        '取得用社員時人事情報((T_NkyShainInfo-T_NkyGensen-T_NkyShainRyoritsu-マーカー))
                        SelectDataEachShain(result, New NkyShainInfoShainDac, userContext, ret)
                        '取得用自由項目((T_NkyShainFreeKoumoku))
                        SelectDataEachShain(result, New NkyShainFreeKoumokuShainDac, userContext, ret)
                        '取得用給与支給日((T_NkyShainKyuyoShikyubi))
                        SelectDataEachShain(result, New NkyShainKyuyoShikyubiShainDac, userContext, ret)
                        '取得用賞与支給日((T_NkyShainShoyoShikyubi))
                        SelectDataEachShain(result, New NkyShainShoyoShikyubiShainDac, userContext, ret)
                        '取得用配偶者((T_NkyShainHaigusha))
                        SelectDataEachShain(result, New NkyShainHaigushaShainDac, userContext, ret)
                        '取得用扶養者((T_NkyShainFuyosha))
                        SelectDataEachShain(result, New NkyShainFuyoshaShainDac, userContext, ret)
                        '取得用扶養人数((T_NkyShainFuyoNinzu))
                        SelectDataEachShain(result, New NkyShainFuyoNinzuShainDac, userContext, ret)
                        '取得用給与単価((T_NkyShainKyuyoTanka))
                        SelectDataEachShain(result, New NkyShainKyuyoTankaShainDac, userContext, ret)
                        '取得用給与支給((T_NkyShainKyuyoShikyu))
                        SelectDataEachShain(result, New NkyShainKyuyoShikyuShainDac, userContext, ret)
                        '取得用給与控除((T_NkyShainKyuyoKojo))
                        SelectDataEachShain(result, New NkyShainKyuyoKojoShainDac, userContext, ret)
                        '取得用賞与支給((T_NkyShainShoyoShikyu))
                        SelectDataEachShain(result, New NkyShainShoyoShikyuShainDac, userContext, ret)
                        '取得用賞与控除((T_NkyShainShoyoKojo))
                        SelectDataEachShain(result, New NkyShainShoyoKojoShainDac, userContext, ret)
                        '取得用健保雇用((T_NkyShainHoken))
                        SelectDataEachShain(result, New NkyShainHokenShainDac, userContext, ret)
                        '取得用等級履歴((T_NkyShainToukyuRireki))
                        SelectDataEachShain(result, New NkyShainToukyuRirekiShainDac, userContext, ret)
                        '取得用加入履歴((T_NkyShainKanyuRireki))
                        SelectDataEachShain(result, New NkyShainKanyuRirekiShainDac, userContext, ret)
                        '取得用住民税((T_NkyShainJyuminzei))
                        SelectDataEachShain(result, New NkyShainJyuminzeiShainDac, userContext, ret)
                        '取得用社員時月次定期((T_NkyShainTsukinTeiki))
                        SelectDataEachShain(result, New NkyShainTsukinTeikiShainDac, userContext, ret)
                        '取得用社員時振込口座((T_NkyShainFurikomiKoza))
                        SelectDataEachShain(result, New NkyShainFurikomiKozaShainDac, userContext, ret)
                        '取得用按分率((T_NkyShainRyoritsu))
                        SelectDataEachShain(result, New NkyShainRyoritsuShainDac, userContext, ret)
                        '源泉((T_NkyGensen))
                        SelectDataEachShain(result, New NkyGensenShainDac, userContext, ret)

                    End If

                    '取得用基本情報履歴((T_NkyBasicInfoHistory))
                    SelectDataEach(result, New NkyBasicInfoHistoryDac, userContext)
                    '取得用役職履歴((T_NkyYakushokuHistory))
                    SelectDataEach(result, New NkyYakushokuHistoryDac, userContext)
                    '取得用事業所履歴((T_NkyJigyoshoHistory))
                    SelectDataEach(result, New NkyJigyoshoHistoryDac, userContext)
                    '取得用部課履歴((T_NkyBukaHistory))
                    SelectDataEach(result, New NkyBukaHistoryDac, userContext)
                    '取得用雇用区分履歴((T_NkyKoyouKbnHistory))
                    SelectDataEach(result, New NkyKoyouKbnHistoryDac, userContext)
                    '取得用支給区分履歴((T_NkyShikyuKbnHistory))
                    SelectDataEach(result, New NkyShikyuKbnHistoryDac, userContext)
                    '取得用自由見出し履歴((T_NkyFreeMidashiHistory))
                    SelectDataEach(result, New NkyFreeMidashiHistoryDac, userContext)
                    '取得用自由項目履歴((T_NkyFreeKoumokuHistory))
                    SelectDataEach(result, New NkyFreeKoumokuHistoryDac, userContext)
                    '取得用給与支給日履歴((T_NkyKyuyoShikyubiHistory))
                    SelectDataEach(result, New NkyKyuyoShikyubiHistoryDac, userContext)
                    '取得用賞与支給日(T_NkyShoyoShikyubiHistory)
                    SelectDataEach(result, New NkyShoyoShikyubiHistoryDac, userContext)
                    '取得用給与単価履歴((T_NkyKyuyoTankaHistory))
                    SelectDataEach(result, New NkyKyuyoTankaHistoryDac, userContext)
                    '取得用給与支給履歴((T_NkyKyuyoShikyuHistory))
                    SelectDataEach(result, New NkyKyuyoShikyuHistoryDac, userContext)
                    '取得用給与控除履歴((T_NkyKyuyoKojoHistory))
                    SelectDataEach(result, New NkyKyuyoKojoHistoryDac, userContext)
                    '取得用賞与支給履歴((T_NkyShoyoShikyuHistory))
                    SelectDataEach(result, New NkyShoyoShikyuHistoryDac, userContext)
                    '取得用賞与控除履歴((T_NkyShoyoKojoHistory))
                    SelectDataEach(result, New NkyShoyoKojoHistoryDac, userContext)
                    '取得用標準報酬健保履歴((T_NkyHyojunHoushuKenpoHistory))
                    SelectDataEach(result, New NkyHyojunHoushuKenpoHistoryDac, userContext)
                    '取得用標準報酬厚年履歴((T_NkyHyojunHoushuKounenHistory))
                    SelectDataEach(result, New NkyHyojunHoushuKounenHistoryDac, userContext)
                    '取得用市町村履歴((T_NkyShichosonHistory))
                    SelectDataEach(result, New NkyShichosonHistoryDac, userContext)
                    '取得用月次区分履歴((T_NkyTsukinKbnHistory))
                    SelectDataEach(result, New NkyTsukinKbnHistoryDac, userContext)
                    '取得用給与勤怠月次履歴((T_NkyKyuyoKintaiHistory))
                    SelectDataEach(result, New NkyKyuyoKintaiHistoryDac, userContext)
                    '取得用振込口座金融機関履歴((T_NkyFurikomiBankHistory))
                    SelectDataEach(result, New NkyFurikomiBankHistoryDac, userContext)
                    '取得用振込口座金融機関支店履歴((T_NkyBankShitenHistory))
                    SelectDataEach(result, New NkyBankShitenHistoryDac, userContext)
                    '取得用健保履歴((T_NkyHokenHistory))
                    SelectDataEach(result, New NkyHokenHistoryDac, userContext)
                    '取得用按分率履歴((T_NkyRyoritsuHistory))
                    SelectDataEach(result, New NkyRyoritsuHistoryDac, userContext)

                    '共通項目ガイドデータを取得
                    SelectDataEachCmmKomoku(result, New CmmKomokuGuideDac, userContext)

                    '取得用(T_NkyTsukinKbn)                
                    SelectDataEachTsukinKbnDataAll(result, New NkyTsukinKbnHistoryDac, userContext)
                ' Same sequence as code 1, but here the header is only an existence check. The
                ' employee reads use the caller's kanriID, so the KanriID stored in the header row
                ' has no effect on which employee is loaded.
                Case 2

                    '初期表示時
                    '取得用基本情報ヘッダー((T_Basic)マーカー)
                    SelectShainInfoJizen(result, New NkyShainInfoInputDac, userContext)

                    '社員時人事情報が存在する場合に次の処理を行う    
                    Dim rows As DataRow() = result.ShainInfoInputData.Tables(0).Select()
                    ' Same gate as code 1: if the header for the business date is empty, the
                    ' employee tables stay empty even though a kanriID was passed.
                    If rows.Length <> 0 Then
                        '取得用基本情報(T_Basic-T_YakushokuKihon-T_Bukka-M_Gimu_Kengen-マーカー)
                        SelectDataEachShain(result, New NkyShainInfoShainDac, userContext, kanriID)
                        '取得用自由項目(T_FreeKoumoku)
                        SelectDataEachShain(result, New NkyShainFreeKoumokuShainDac, userContext, kanriID)
                        '取得用給与支給日((T_NkyShainKyuyoShikyubi))
                        SelectDataEachShain(result, New NkyShainKyuyoShikyubiShainDac, userContext, kanriID)
                        '取得用賞与支給日((T_NkyShainShoyoShikyubi))
                        SelectDataEachShain(result, New NkyShainShoyoShikyubiShainDac, userContext, kanriID)
                        '取得用配偶者((T_NkyShainHaigusha))
                        SelectDataEachShain(result, New NkyShainHaigushaShainDac, userContext, kanriID)
                        '取得用扶養者((T_NkyShainFuyosha))
                        SelectDataEachShain(result, New NkyShainFuyoshaShainDac, userContext, kanriID)
                        '取得用扶養人数((T_NkyShainFuyoNinzu))
                        SelectDataEachShain(result, New NkyShainFuyoNinzuShainDac, userContext, kanriID)
                        '取得用給与単価((T_NkyShainKyuyoTanka))
                        SelectDataEachShain(result, New NkyShainKyuyoTankaShainDac, userContext, kanriID)
                        '取得用給与支給((T_NkyShainKyuyoShikyu))
                        SelectDataEachShain(result, New NkyShainKyuyoShikyuShainDac, userContext, kanriID)
                        '取得用給与控除((T_NkyShainKyuyoKojo))
                        SelectDataEachShain(result, New NkyShainKyuyoKojoShainDac, userContext, kanriID)
                        '取得用賞与支給((T_NkyShainShoyoShikyu))
                        SelectDataEachShain(result, New NkyShainShoyoShikyuShainDac, userContext, kanriID)
                        '取得用賞与控除((T_NkyShainShoyoKojo))
                        SelectDataEachShain(result, New NkyShainShoyoKojoShainDac, userContext, kanriID)
                        '取得用健保雇用((T_NkyShainHoken))
                        SelectDataEachShain(result, New NkyShainHokenShainDac, userContext, kanriID)
                        '取得用等級履歴((T_NkyShainToukyuRireki))
                        SelectDataEachShain(result, New NkyShainToukyuRirekiShainDac, userContext, kanriID)
                        '取得用加入履歴((T_NkyShainKanyuRireki))
                        SelectDataEachShain(result, New NkyShainKanyuRirekiShainDac, userContext, kanriID)
                        '取得用住民税((T_NkyShainJyuminzei))
                        SelectDataEachShain(result, New NkyShainJyuminzeiShainDac, userContext, kanriID)
                        '取得用社員時月次定期((T_NkyShainTsukinTeiki))
                        SelectDataEachShain(result, New NkyShainTsukinTeikiShainDac, userContext, kanriID)
                        '取得用振込口座((T_NkyShainFurikomiKoza))
                        SelectDataEachShain(result, New NkyShainFurikomiKozaShainDac, userContext, kanriID)
                        '取得用按分率((T_NkyShainRyoritsu))
                        SelectDataEachShain(result, New NkyShainRyoritsuShainDac, userContext, kanriID)
                        '源泉((T_NkyGensen))
                        SelectDataEachShain(result, New NkyGensenShainDac, userContext, kanriID)

                    End If

                    '取得用基本情報履歴((T_NkyBasicInfoHistory))
                    SelectDataEach(result, New NkyBasicInfoHistoryDac, userContext)
                    '取得用役職履歴((T_NkyYakushokuHistory))
                    SelectDataEach(result, New NkyYakushokuHistoryDac, userContext)
                    '取得用事業所履歴((T_NkyJigyoshoHistory))
                    SelectDataEach(result, New NkyJigyoshoHistoryDac, userContext)
                    '取得用部課履歴((T_NkyBukaHistory))
                    SelectDataEach(result, New NkyBukaHistoryDac, userContext)
                    '取得用雇用区分履歴((T_NkyKoyouKbnHistory))
                    SelectDataEach(result, New NkyKoyouKbnHistoryDac, userContext)
                    '取得用支給区分履歴((T_NkyShikyuKbnHistory))
                    SelectDataEach(result, New NkyShikyuKbnHistoryDac, userContext)
                    '取得用自由見出し履歴((T_NkyFreeMidashiHistory))
                    SelectDataEach(result, New NkyFreeMidashiHistoryDac, userContext)
                    '取得用自由項目履歴((T_NkyFreeKoumokuHistory))
                    SelectDataEach(result, New NkyFreeKoumokuHistoryDac, userContext)
                    '取得用給与支給日履歴((T_NkyKyuyoShikyubiHistory))
                    SelectDataEach(result, New NkyKyuyoShikyubiHistoryDac, userContext)
                    '取得用賞与支給日(T_NkyShoyoShikyubiHistory)
                    SelectDataEach(result, New NkyShoyoShikyubiHistoryDac, userContext)
                    '取得用給与単価履歴((T_NkyKyuyoTankaHistory))
                    SelectDataEach(result, New NkyKyuyoTankaHistoryDac, userContext)
                    '取得用給与支給履歴((T_NkyKyuyoShikyuHistory))
                    SelectDataEach(result, New NkyKyuyoShikyuHistoryDac, userContext)
                    '取得用給与控除履歴((T_NkyKyuyoKojoHistory))
                    SelectDataEach(result, New NkyKyuyoKojoHistoryDac, userContext)
                    '取得用賞与支給履歴((T_NkyShoyoShikyuHistory))
                    SelectDataEach(result, New NkyShoyoShikyuHistoryDac, userContext)
                    '取得用賞与控除履歴((T_NkyShoyoKojoHistory))
                    SelectDataEach(result, New NkyShoyoKojoHistoryDac, userContext)
                    '取得用標準報酬健保履歴((T_NkyHyojunHoushuKenpoHistory))
                    SelectDataEach(result, New NkyHyojunHoushuKenpoHistoryDac, userContext)
                    '取得用標準報酬厚年履歴((T_NkyHyojunHoushuKounenHistory))
                    SelectDataEach(result, New NkyHyojunHoushuKounenHistoryDac, userContext)
                    '取得用市町村履歴((T_NkyShichosonHistory))
                    SelectDataEach(result, New NkyShichosonHistoryDac, userContext)
                    '取得用月次区分履歴((T_NkyTsukinKbnHistory))
                    SelectDataEach(result, New NkyTsukinKbnHistoryDac, userContext)
                    '取得用給与勤怠月次履歴((T_NkyKyuyoKintaiHistory))
                    SelectDataEach(result, New NkyKyuyoKintaiHistoryDac, userContext)
                    '取得用振込口座金融機関履歴((T_NkyFurikomiBankHistory))
                    SelectDataEach(result, New NkyFurikomiBankHistoryDac, userContext)
                    '取得用振込口座金融機関支店履歴((T_NkyBankShitenHistory))
                    SelectDataEach(result, New NkyBankShitenHistoryDac, userContext)
                    '取得用健保履歴((T_NkyHokenHistory))
                    SelectDataEach(result, New NkyHokenHistoryDac, userContext)
                    '取得用按分率履歴((T_NkyRyoritsuHistory))
                    SelectDataEach(result, New NkyRyoritsuHistoryDac, userContext)

                    '共通項目ガイドデータを取得
                    SelectDataEachCmmKomoku(result, New CmmKomokuGuideDac, userContext)

                    '取得用(T_NkyTsukinKbn)                
                    SelectDataEachTsukinKbnDataAll(result, New NkyTsukinKbnHistoryDac, userContext)
                ' Reload after saving: there is no header lookup and no gate, so the 20 employee
                ' tables are read for kanriID directly. The history, guide and monthly-class
                ' datasets are not touched and stay empty in this result.
                Case 3

                    '保存後再検索時処理
                    '取得用基本情報(T_Basic-T_YakushokuKihon-T_Bukka-T_FreeKoumoku-M_Gimu_Kengen)
                    SelectDataEachShain(result, New NkyShainInfoShainDac, userContext, kanriID)
                    '取得用自由項目(T_FreeKoumoku)
                    SelectDataEachShain(result, New NkyShainFreeKoumokuShainDac, userContext, kanriID)

                    '取得用給与支給日((T_NkyShainKyuyoShikyubi))
                    SelectDataEachShain(result, New NkyShainKyuyoShikyubiShainDac, userContext, kanriID)
                    '取得用賞与支給日((T_NkyShainShoyoShikyubi))
                    SelectDataEachShain(result, New NkyShainShoyoShikyubiShainDac, userContext, kanriID)
                    '取得用配偶者((T_NkyShainHaigusha))
                    SelectDataEachShain(result, New NkyShainHaigushaShainDac, userContext, kanriID)
                    '取得用扶養者((T_NkyShainFuyosha))
                    SelectDataEachShain(result, New NkyShainFuyoshaShainDac, userContext, kanriID)
                    '取得用扶養人数((T_NkyShainFuyoNinzu))
                    SelectDataEachShain(result, New NkyShainFuyoNinzuShainDac, userContext, kanriID)
                    '取得用給与単価((T_NkyShainKyuyoTanka))
                    SelectDataEachShain(result, New NkyShainKyuyoTankaShainDac, userContext, kanriID)
                    '取得用給与支給((T_NkyShainKyuyoShikyu))
                    SelectDataEachShain(result, New NkyShainKyuyoShikyuShainDac, userContext, kanriID)
                    '取得用給与控除((T_NkyShainKyuyoKojo))
                    SelectDataEachShain(result, New NkyShainKyuyoKojoShainDac, userContext, kanriID)
                    '取得用賞与支給((T_NkyShainShoyoShikyu))
                    SelectDataEachShain(result, New NkyShainShoyoShikyuShainDac, userContext, kanriID)
                    '取得用賞与控除((T_NkyShainShoyoKojo))
                    SelectDataEachShain(result, New NkyShainShoyoKojoShainDac, userContext, kanriID)
                    '取得用健保雇用((T_NkyShainHoken))
                    SelectDataEachShain(result, New NkyShainHokenShainDac, userContext, kanriID)
                    '取得用等級履歴((T_NkyShainToukyuRireki))
                    SelectDataEachShain(result, New NkyShainToukyuRirekiShainDac, userContext, kanriID)
                    '取得用加入履歴((T_NkyShainKanyuRireki))
                    SelectDataEachShain(result, New NkyShainKanyuRirekiShainDac, userContext, kanriID)
                    '取得用住民税((T_NkyShainJyuminzei))
                    SelectDataEachShain(result, New NkyShainJyuminzeiShainDac, userContext, kanriID)
                    '取得用社員時月次定期((T_NkyShainTsukinTeiki))
                    SelectDataEachShain(result, New NkyShainTsukinTeikiShainDac, userContext, kanriID)
                    '取得用社員時振込口座((T_NkyShainFurikomiKoza))
                    SelectDataEachShain(result, New NkyShainFurikomiKozaShainDac, userContext, kanriID)
                    '取得用按分率((T_NkyShainRyoritsu))
                    SelectDataEachShain(result, New NkyShainRyoritsuShainDac, userContext, kanriID)
                    '源泉((T_NkyGensen))
                    SelectDataEachShain(result, New NkyGensenShainDac, userContext, kanriID)

                ' Reads the header only, through the dac's for-KanriID select. Unlike codes 1 and
                ' 2, no business date is passed and kanriID is not used.
                Case 4
                    '個別呼びだし機能コマンドボタン押下用
                    '取得用基本情報ヘッダー((T_Basic)マーカー)
                    SelectNkyShainInfoForKanriID(result, New NkyShainInfoInputDac, userContext)

                ' Reads the header only for the update check. Like code 4 it passes no date and
                ' ignores kanriID; it differs only in which dac select it calls.
                Case 5
                    '更新チェック用
                    '取得用基本情報ヘッダー((T_Basic)マーカー)
                    SelectNkyShainInfo(result, New NkyShainInfoInputDac, userContext)

                ' Refreshes just the grade-history table for kanriID; every other dataset in the
                ' result stays empty.
                Case 6
                    '等級履歴呼び出し用
                    '等級履歴検索時処理
                    '取得用等級履歴(T_NkyShainToukyuRireki)
                    SelectDataEachShain(result, New NkyShainToukyuRirekiShainDac, userContext, kanriID)

                ' Same single-table refresh as code 6, for the health-insurance and employment
                ' table.
                Case 7
                    '健保雇用呼び出し用
                    '健保雇用検索時処理
                    '取得用健保雇用(T_NkyShainHoken)
                    SelectDataEachShain(result, New NkyShainHokenShainDac, userContext, kanriID)

            End Select
            ' For codes with no matching case, this is the fresh, empty result.
            Return result
        Catch e As Exception
            ' Passes the caught exception on to the caller; nothing is returned in that case.
            Throw e
        End Try
    End Function

#Region "部分データ 抽出"
    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>
    ''' <param name="dac">名前空間Dal内にあるガイド用Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>                
    ''' <remarks></remarks>
    Private Sub SelectDataEachCmmKomoku(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' Guide data is selected by office and internal ID only. The two skipped optional
        ' arguments take their defaults in the dac, and no business date or management ID is sent.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>                
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>                
    ''' <remarks></remarks>
    Private Sub SelectShainInfoJizen(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As NkyShainInfoInputDac, ByVal userContext As NkyUserContextData)
        ' Header select for the business date formatted with STR_FORMATYMD. It merges straight
        ' into ShainInfoInputData rather than into a dataset found by id, and SelectData reads
        ' Tables(0) of that dataset right after this call.
        resultData.ShainInfoInputData.Merge(dac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>        
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal kanriID As Integer)
        ' Builds the same call as SelectDataEach: the kanriID argument is not passed on, so the
        ' select is filtered only by office, internal ID and business date.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>        
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachShain(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As INkyShainDac, ByVal userContext As NkyUserContextData, ByVal kanriID As Integer)
        ' Employee-level select: it passes kanriID where the history select passes the date
        ' string. Each per-employee table in the result therefore holds that management ID's rows,
        ' merged into the dataset FindDataset returns for the dac's TypeDataSetId.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' History select keyed by the formatted business date instead of a management ID. Because
        ' every history dac in SelectData goes through here, all history datasets in one result
        ' share the same date.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 社員情報ヘッダー 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>        
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <remarks></remarks>
    Private Sub SelectNkyShainInfoForKanriID(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As NkyShainInfoInputDac, ByVal userContext As NkyUserContextData)
        ' Header select with no date; the skipped optional arguments take the dac's defaults, and
        ' the rows merge into the same ShainInfoInputData that codes 1 and 2 use.
        resultData.ShainInfoInputData.Merge(dac.SelectNkyShainInfoForKanriID(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub
    ''' <summary>
    ''' 社員情報ヘッダー 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>        
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <remarks></remarks>
    Private Sub SelectNkyShainInfo(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As NkyShainInfoInputDac, ByVal userContext As NkyUserContextData)
        ' Same shape as the for-KanriID variant, but it calls the dac's SelectNkyShainInfo
        ' instead.
        resultData.ShainInfoInputData.Merge(dac.SelectNkyShainInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub


    ''' <summary>
    ''' 各テーブルデータ 抽出
    ''' </summary>
    ''' <param name="resultData">戻り値</param>
    ''' <param name="dac">Dacメソッド</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachTsukinKbnDataAll(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As NkyTsukinKbnHistoryDac, ByVal userContext As NkyUserContextData)
        ' Loads the monthly-class rows through SelectAll, with no business date. The extra
        ' NkyTsukinKbnDataAll name passed to FindDataset sets this lookup apart from the plain one
        ' SelectDataEach makes with the same dac's TypeDataSetId.
        resultData.FindDataset(dac.TypeDataSetId, "NkyTsukinKbnDataAll").Merge(dac.SelectAll(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub

#End Region

#Region "社員情報 データ更新「登録・修正」"
    ''' <summary>
    ''' データUpdate処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="resultData">戻り値</param>
    ''' <returns>戻り値 for Delete,Insert</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(userContext As NkyUserContextData, kanriID As Integer, resultData As NkyShainInfoInputResultData, Optional isDelete As Boolean = False) As Integer
        ' Connection to the database named Pap05DB; the Using block disposes it even when an
        ' exception leaves the method.
        Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")
            ' This outer handler only catches SQL errors, such as a failed Open before the
            ' transaction exists, and rethrows them.
            Try
                '-- データベース接続
                con.Open()

                '-- トランザクション開始
                Dim trans As SqlClient.SqlTransaction = con.BeginTransaction
                ' Sets the base-class timeout on this instance before ExecUpdate runs, so the
                ' batch runs with DEFAULT_QUERY_TIMEOUT.
                m_defaultTimeoutSec = DEFAULT_QUERY_TIMEOUT
                ' The transaction is declared outside this Try so that the Catch below can roll it
                ' back.
                Try

                    ' Holds the table parameters first and the scalar keys after them. The loop
                    ' below casts every entry it visits to DataTable, so only DataTables may be
                    ' added before that loop.
                    Dim cmdParams As New DacBase.ParameterCollection()
                    ' Collects the whole batch: a delete and an insert for each table, then the
                    ' optional detail deletes, all run in one ExecUpdate call.
                    Dim sql As New Text.StringBuilder()

                    '更新データ登録
                    cmdParams.Add("@NkyShainInfo", resultData.NkyShainInfoData.M_NkyShainInfo, True)                '社員時人事情報
                    ' The order of these Add calls sets the order of the delete and insert pairs
                    ' in the batch; twenty tables are added in all, starting with NkyShainInfo
                    ' above.
                    cmdParams.Add("@NkyShainFreeKoumoku", resultData.NkyShainFreeKoumokuData.M_NkyShainFreeKoumoku, True)                '自由項目
                    cmdParams.Add("@NkyShainKyuyoShikyubi", resultData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi, True)                '給与支給日
                    cmdParams.Add("@NkyShainShoyoShikyubi", resultData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi, True)                '賞与支給日
                    cmdParams.Add("@NkyShainHaigusha", resultData.NkyShainHaigushaData.M_NkyShainHaigusha, True)                '配偶者
                    ' Copy gives a separate table with the same TableName and rows, so removing a
                    ' column here leaves the caller's result data untouched.
                    Dim dt As DataTable = CType(resultData.NkyShainFuyoshaData.M_NkyShainFuyosha, DataTable).Copy()
                    ' The check avoids an exception from Remove when the column is absent.
                    If dt.Columns.Contains("FuyoZokugaraCode") Then
                        ' Dropped so that the column is part of neither the parameter nor the
                        ' insert text built from this table's columns.
                        dt.Columns.Remove("FuyoZokugaraCode")
                    End If
                    ' The trimmed copy is sent in place of the original Fuyosha table.
                    cmdParams.Add("@NkyShainFuyosha", dt, True)
                    cmdParams.Add("@NkyShainFuyoNinzu", resultData.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu, True)                '扶養人数
                    cmdParams.Add("@NkyShainKyuyoTanka", resultData.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka, True)                '給与単価
                    cmdParams.Add("@NkyShainKyuyoShikyu", resultData.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu, True)                '給与支給
                    cmdParams.Add("@NkyShainKyuyoKojo", resultData.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo, True)                '給与控除
                    cmdParams.Add("@NkyShainShoyoShikyu", resultData.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu, True)                '賞与支給
                    cmdParams.Add("@NkyShainShoyoKojo", resultData.NkyShainShoyoKojoData.M_NkyShainShoyoKojo, True)                '賞与控除
                    cmdParams.Add("@NkyShainHoken", resultData.NkyShainHokenData.M_NkyShainHoken, True)                '健保雇用
                    cmdParams.Add("@NkyShainToukyuRireki", resultData.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki, True)                '等級履歴
                    cmdParams.Add("@NkyShainKanyuRireki", resultData.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki, True)                '加入履歴
                    cmdParams.Add("@NkyShainJyuminzei", resultData.NkyShainJyuminzeiData.M_NkyShainJyuminzei, True)                '住民税
                    cmdParams.Add("@NkyShainTsukinTeiki", resultData.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki, True)                '月次定期
                    cmdParams.Add("@NkyShainFurikomiKoza", resultData.NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza, True)                '振込口座
                    cmdParams.Add("@NkyShainRyoritsu", resultData.NkyShainRyoritsuData.M_NkyShainRyoritsu, True)                '按分率
                    ' Last table parameter; the scalar parameters must be added after this point.
                    cmdParams.Add("@NkyGensen", resultData.NkyGensenData.M_NkyGensen, True)                '源泉


                    Dim dtParamIndex As Integer
                    Dim dtParam As DataTable
                    ' VB evaluates the upper bound once, when only the 20 table entries exist; the
                    ' scalar keys added after the loop are never visited.
                    For dtParamIndex = 0 To cmdParams.Length - 1
                        ' Each entry value is the DataTable passed to Add; its TableName becomes
                        ' the table name in the delete statement.
                        dtParam = CType(cmdParams.Items(dtParamIndex).Value, DataTable)
                        ' The delete is keyed by office, internal and management ID, so every
                        ' existing row for this employee in that table is removed before the
                        ' insert.
                        sql.AppendLine(GetDtDeleteSQL(dtParam.TableName))
                        ' Insert text built by GetInsertSqlForUserTableType from the table and its
                        ' parameter name. It follows the delete, so the saved rows replace the old
                        ' ones rather than being added to them.
                        sql.AppendLine(GetInsertSqlForUserTableType(dtParam, cmdParams.Items(dtParamIndex).ParameterName, True))
                        ' Blank line separating each table's statement pair in the batch.
                        sql.AppendLine("")
                    Next

                    ' Key parameters shared by every delete statement in the batch; they are added
                    ' once, after the loop.
                    cmdParams.Add("@JimushoID", userContext.JimushoID)
                    cmdParams.Add("@NaibuID", userContext.Komonsaki.NaibuID)
                    ' The caller's kanriID decides which employee's rows every delete removes.
                    cmdParams.Add("@KanriID", kanriID)
                    ' Not referenced by any delete text built in this class.
                    cmdParams.Add("@LastUpdateUserID", userContext.User.UserID)


                    ' With isDelete, eleven payroll-detail, bonus-detail and social-insurance
                    ' tables are also cleared for this employee in the same batch, after the
                    ' re-inserts. They are not refilled.
                    If isDelete Then
                        '給与明細情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisai"))
                        '給与勤怠情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisaiKintai"))
                        '給与支給情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisaiShikyu"))
                        '給与控除情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisaiKojo"))
                        '給与単価情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisaiTanka"))
                        '給与その他支給控除情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyKyuyoMeisaiSonota"))
                        '賞与明細情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyShoyoMeisai"))
                        '賞与支給情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyShoyoMeisaiShikyu"))
                        '賞与控除情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyShoyoMeisaiKojo"))
                        '賞与その他支給控除情報                     
                        sql.AppendLine(GetDtDeleteSQL("T_NkyShoyoMeisaiSonota"))
                        '社保算定
                        sql.AppendLine(GetDtDeleteSQL("T_NkyShahoSantei"))
                    End If


                    ' The whole batch runs in one call on this connection and transaction, with
                    ' cmdParams supplying both the table parameters and the key parameters.
                    ExecUpdate(con, trans, sql.ToString(), cmdParams)

                    '-- トランザクション終了
                    trans.Commit()

                Catch ex As Exception
                    ' Any failure while building or running the batch undoes all deletes and
                    ' inserts, so no table is left half replaced.
                    trans.Rollback()
                    ' Rethrown after the rollback so the caller sees the failure; no result value
                    ' is returned for it.
                    Throw ex
                Finally
                    ' Closes the connection on both success and failure; the Using block then
                    ' disposes it.
                    con.Close()
                End Try
            Catch ex As SqlClient.SqlException
                ' SQL errors raised outside the inner block, such as from Open or
                ' BeginTransaction, reach the caller from here; other exception types pass through
                ' without being caught here.
                Throw ex
            End Try
        End Using
        ' Nothing converts to 0 for an Integer return, so a completed save always yields 0;
        ' failures arrive only as exceptions.
        Return Nothing
    End Function

    Private Function GetDtDeleteSQL(ByVal tableName As String) As String
        Dim sql As New Text.StringBuilder
        ' The %NENDO% token is appended to the table name unchanged and is not replaced in this
        ' class. For example, T_NkyShahoSantei yields DELETE FROM T_NkyShahoSantei%NENDO%.
        sql.AppendLine("DELETE FROM " & tableName & "%NENDO% ")
        ' The three conditions are joined with AND, so only rows that match office, internal ID
        ' and management ID together are removed.
        sql.AppendLine(" WHERE JimushoID = @JimushoID ")
        sql.AppendLine("   AND NaibuID = @NaibuID ")
        sql.AppendLine("   AND KanriID = @KanriID")
        Return sql.ToString()
    End Function
    ''' <summary>
    ''' 各テーブル一括登録・変更処理
    ''' </summary>
    ''' <param name="resultData">戻り値</param>        
    ''' <param name="dac">名前空間Dal内にあるDacクラス</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">データ接続コンテキスト</param>
    ''' <param name="trans">データ接続トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShainInfoInputResultData, ByVal dac As INkyShainDac, ByVal userContext As NkyUserContextData, ByVal kanriID As Integer, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' Dataset for this dac's type in the result; if the lookup finds nothing, the table is
        ' skipped completely.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' Without a dataset neither the delete nor the insert runs, so existing rows for the
        ' employee stay as they are.
        If Not ds Is Nothing Then
            ' The delete comes before the insert on the same connection and transaction, so the
            ' employee's rows are replaced and a rollback restores both steps.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
            ' The insert receives the whole dataset together with the user ID from the context.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各テーブルデータ 削除
    ''' </summary>
    ''' <param name="dac">名前空間Dal内にあるDacクラス</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>        
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">データ接続コンテキスト</param>
    ''' <param name="trans">データ接続トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteDataEach(ByVal dac As INkyShainMeisaiDeleteDac, ByVal userContext As NkyUserContextData, ByVal kanriID As Integer, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' Delete only, keyed by office, internal and management ID; nothing is inserted
        ' afterwards, and the caller's transaction decides whether the delete is kept.
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, con, trans, userContext.SubSystemVersion)
    End Sub

#End Region

End Class
