' Prepares and saves the salary input sheet for one month's first pay run (Kai 1), a grid whose
' rows each carry an employee's management ID and up to 89 item values. GetMeisaiData fills rows
' that have no payslip yet by building a scratch payslip with ConstructDataSet and copying
' selected attendance values into the row. SetData validates each row and either builds new
' payslip detail through ConstructDataSet or overlays grid values on stored detail through
' ConstructDataSetByMesiai. It then resets the item-setting flags in ChangeUwagaki, runs the
' salary calculation, adds messages and tax-reduction balances, and passes everything to the DAC
' in one delete-and-insert call. Grid rows address items by position: values in columns 18–106,
' item kinds in 108–196 and item IDs in 198–286. UpdateShainJyuminzei separately promotes pending
' municipality codes in its own transaction.
Option Explicit On
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


''' <summary>
''' 給与入力シートビジネスロジッククラス
''' </summary>
''' <remarks>
''' 給与入力シートビジネスロジッククラス
''' </remarks>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyKyuyoInputSheetBusinessLogic
    Inherits BusinessLogicBase

#Region "定数宣言"
    ''' <summary>管理ID不正エラー</summary>
    ''' <remarks></remarks>
    Public Const ERR_KANRIIDNOTFOUND As Integer = -1

    ''' <summary>支給日未設定エラー</summary>
    ''' <remarks></remarks>
    Public Const ERR_KYUYOSHIKYUBIREQURIED As Integer = -2

    ''' <summary>給与計算暦未設定エラー</summary>
    ''' <remarks></remarks>
    Public Const ERR_KYUYOCALENDERREQUIRED As Integer = -3

    ''' <summary>給与雇用区分未登録エラー</summary>
    ''' <remarks></remarks>
    Public Const ERR_KOYOUKBN_NOTFOUND As Integer = -4

    ''' <summary>雇用区分相違エラー</summary>
    ''' <remarks></remarks>
    Public Const ERR_KOYOUKBN_UNMATCHED As Integer = -5

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_NUMBER_0 As Integer = 0

    ''' <summary>1定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_MEISAI_KAI_1 As Integer = 1

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_KOTEIKYUHENDOUKBN_0 As String = "0"

    ''' <summary>001定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_001 As String = "001"

    ''' <summary>002定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_002 As String = "002"

    ''' <summary>007定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_007 As String = "007"

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const KOUMOKUSETTEICHIKBN_0 As Integer = 0

    ''' <summary>1定数</summary>
    ''' <remarks></remarks>
    Private Const KOUMOKUSETTEICHIKBN_1 As Integer = 1

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_YOBIKBN_0 As String = "0"

    ''' <summary>001定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_001 As String = "001"

    ''' <summary>002定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_002 As String = "002"

    ''' <summary>003定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_003 As String = "003"

    ''' <summary>004定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_004 As String = "004"

    ''' <summary>005定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_005 As String = "005"

    ''' <summary>006定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_006 As String = "006"

    ''' <summary>007定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_007 As String = "007"

    ''' <summary>008定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_008 As String = "008"

    ''' <summary>009定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_009 As String = "009"

    ''' <summary>010定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_010 As String = "010"

    ''' <summary>011定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_011 As String = "011"

    ''' <summary>012定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_012 As String = "012"

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_YUUKYUFUYOKBN_0 As Integer = 0

    ''' <summary>1定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_YUUKYUFUYOKBN_1 As Integer = 1

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_YUUKYUMINUSKBN_0 As Integer = 0

    ''' <summary>0定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_JIKANYUUKYUFUYOKBN_0 As Integer = 0


    ''' <summary>1定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_TITLEPRINTKBN_1 As String = "1"

    ''' <summary>1定数</summary>
    ''' <remarks></remarks>
    Private Const CONST_INPUTFLG_1 As Integer = 1

    ''' <summary>項目区分定数(1:勤怠)</summary>
    ''' <remarks></remarks>
    Private Const CONST_KOUMOKUKUBUN_1 As String = "1"
    ''' <summary>項目区分定数(3:課税支給)</summary>
    ''' <remarks></remarks>
    Private Const CONST_KOUMOKUKUBUN_3 As String = "3"
    ''' <summary>項目区分定数(6:その他)</summary>
    ''' <remarks></remarks>
    Private Const CONST_KOUMOKUKUBUN_6 As String = "6"

#End Region

    ''' <summary>
    ''' トラン明細・明細区分、トランヘッダよりのレイアウト情報取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>給与入力シート結果データ</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKyuyoInputSheetResultData

        'DACを作成し、データを取得する
        Dim resultDac As New NkyKyuyoInputSheetResultDac
        ' Pure pass-through: the DAC reads the sheet layout for the user context and the result is
        ' returned unchanged, with no validation or post-processing here.
        Dim getKyuyoInputSheetResultData As NkyKyuyoInputSheetResultData = _
                  resultDac.SelectData(userContext)

        Return getKyuyoInputSheetResultData

    End Function

    ''' <summary>
    ''' M_Meisai、M_Kyuyoの情報を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="params">パラメータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyInputSheetParametersData) As NkyKyuyoInputSheetResultData


        ' Loads the sheet rows plus payslip detail. For each row that has no payslip yet
        ' (MeisaiKanriID is DBNull), it builds a throwaway payslip so the grid can show the
        ' default attendance values a new payslip would get. Rows that already have a payslip keep
        ' the values SelectMesaiData loaded.
        Dim dac As New NkyKyuyoInputSheetResultDac
        Dim result As NkyKyuyoInputSheetResultData

        '給与明細基本情報、給与明細勤怠情報を取得する
        result = dac.SelectMesaiData(userContext, params)

        ' Reused for each lookup below. Only the first matching row of each lookup is used, so if
        ' two items share a kind and attribute code, the grid gets whichever row DataTable.Select
        ' returns first.
        Dim meisaiKintai As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow()
        ' Holds the value of the kind-1 attribute-001 item so the attribute-010 item can be given
        ' the same number. It is reset to 0 for each drafted row, so one employee's value never
        ' carries into the next.
        Dim setteichi101 As Decimal = 0

        Dim filter As String
        ' Item kind and attribute code pick one attendance item from the scratch payslip; both
        ' placeholders are filled from the class's string constants.
        filter = "KoumokuKbn = {0} AND KoumokuZokuseiCode = {1}"

        ' Select() with no filter returns an array snapshot of all rows, so writing item values
        ' into nkyInputRow inside the loop does not disturb the iteration.
        For Each nkyInputRow As DataRow In result.NkyInputSheetData.Tables(0).Select()

            ' Only rows without an existing payslip get a draft; the others are returned as
            ' loaded.
            If nkyInputRow("MeisaiKanriID") Is DBNull.Value Then


                ' uwagaki False keeps attribute-001 and 007 attendance values from employee data
                ' instead of the grid, so the draft shows defaults for them. The returned status
                ' code is not examined here.
                ConstructDataSet(userContext, params, nkyInputRow, result, False)


                '②一旦、０クリア
                setteichi101 = 0
                ' Kind-1 attendance item with attribute 001; in ConstructDataSet its default comes
                ' from column 17 of the employee's salary data.
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_1, CONST_1_KOUMOKUSETTEICHIKBN_001)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '③該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' Layout IDs 101 to 136 map onto grid columns KoumokuSetteichi1 to
                    ' KoumokuSetteichi36; for example, layout ID 105 writes KoumokuSetteichi5.
                    ' Items outside this range are not copied.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = meisaiKintai(0).KoumokuSetteichi
                    ' Remembered only when the item was copied, so if its layout ID lies outside
                    ' 101–136, the attribute-010 item below receives 0.
                    setteichi101 = meisaiKintai(0).KoumokuSetteichi
                End If

                '①給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目ZKの場合）
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_1, CONST_6_KOUMOKUSETTEICHIKBN_010)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '④該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' The attribute-010 item is given the attribute-001 value, not its own
                    ' computed value; for example, 001 = 20 makes the 010 column show 20 as well.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = setteichi101
                End If

                '給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目<その他>001の場合）
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_6, CONST_6_KOUMOKUSETTEICHIKBN_001)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' Same copy rule for the kind-6 item with attribute 001; the value is whatever
                    ' ConstructDataSet computed for that attribute in the draft.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = meisaiKintai(0).KoumokuSetteichi
                End If


                '給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目<その他>002の場合）
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_6, CONST_6_KOUMOKUSETTEICHIKBN_002)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' Kind-6 attribute 002 follows the same rule; in the paid-leave pass of
                    ' ConstructDataSet, attribute 002 shares the hours branch with 006.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = meisaiKintai(0).KoumokuSetteichi
                End If


                '給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目<その他>007の場合）
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_6, CONST_6_KOUMOKUSETTEICHIKBN_007)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' Kind-6 attribute 007 follows the same rule; in the paid-leave pass,
                    ' attribute 007 takes column 10 of the leave query and is never replaced from
                    ' the grid in draft mode.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = meisaiKintai(0).KoumokuSetteichi
                End If

                '給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目<その他>008の場合）
                meisaiKintai = CType(result.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai _
                    .Select(String.Format(filter, CONST_KOUMOKUKUBUN_6, CONST_6_KOUMOKUSETTEICHIKBN_008)), _
                    NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())

                '該当行がある場合は項目設定値に設定
                If meisaiKintai.Length > 0 AndAlso _
                    meisaiKintai(0).KoumokuLayoutID >= 101 AndAlso meisaiKintai(0).KoumokuLayoutID <= 136 Then
                    ' Kind-6 attribute 008 follows the same rule; in the paid-leave pass,
                    ' attribute 008 takes column 11 of the leave query.
                    nkyInputRow(String.Format("KoumokuSetteichi{0}", meisaiKintai(0).KoumokuLayoutID - 100)) = meisaiKintai(0).KoumokuSetteichi
                End If

                '画面での計算誤魔化し
                result.NkyKyuyoMeisaiData.Clear()
                ' Clear removes every row from these tables, including detail loaded by
                ' SelectMesaiData. As a result, each draft starts from empty tables, the lookups
                ' above never hit another employee's items, and the returned detail tables are
                ' empty whenever at least one row was drafted.
                result.NkyKyuyoMeisaiKintaiData.Clear()
                result.NkyKyuyoMeisaiTankaData.Clear()
                result.NkyKyuyoMeisaiShikyuData.Clear()
                result.NkyKyuyoMeisaiKojoData.Clear()
                result.NkyKyuyoMeisaiSonotaData.Clear()

            End If
        Next

        ' Drafted rows now carry their preview values in the KoumokuSetteichiN columns; nothing
        ' from this method is written back.
        Return result

    End Function
    ''' <summary>
    ''' Amanoのインポートデータ保持
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAmanoImportData(ByVal userContext As NkyUserContextData, ByVal koyouKbnID As Integer) As NkyKyuyoInputSheetResultData

        ' Thin wrapper: the DAC selects import data for the user context, restricted to the given
        ' employment category ID, and the result is returned without changes.
        Dim dac As New NkyKyuyoInputSheetResultDac
        Dim result As NkyKyuyoInputSheetResultData

        result = dac.SelectAmanoImportData(userContext, koyouKbnID)

        Return result
    End Function
    ''' <summary>
    ''' 給与一覧トラン更新・新規追加処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="inputSheet">給与一覧トラン更新情報</param>
    ''' <param name="params">パラメータ</param>
    ''' <returns>結果データセット</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function SetData(ByVal userContext As NkyUserContextData, _
                            ByVal inputSheet As NkyKyuyoInputSheetResultData, _
                            ByVal params As NkyInputSheetParametersData) As Integer
        ' Returns 0 or the DAC's write result on success, or one of the negative ERR_ codes when a
        ' row fails validation. Validation stops at the first failing row, and every early return
        ' happens before DeleteInsertData is called. The order of steps matters: stored detail is
        ' reloaded, rows are built or overlaid, flags are reset by ChangeUwagaki, the calculation
        ' runs, and only then are comments, flags and tax balances set on the calculated data.
        Dim result As Integer

        'DACを作成し、データを更新する
        Dim resultDac As New NkyKyuyoInputSheetResultDac

        ' Per-employee salary lookup used to validate each row and decide between a new and an
        ' existing payslip.
        Dim dac As New NkyKyuyoInputSheetDac
        Dim kyuyoData As DataSet

        ' Payslip detail is loaded and checked under the current category,
        ' params.KoyouKbnID.
        Dim newShikyuKbn As Integer = params.KoyouKbnID
        ' Rows whose column 4 or column 5 flag is set. They are deleted only after the main loop,
        ' because deleting inside a For Each over Rows could change the collection being
        ' enumerated.
        Dim deleteRows As ArrayList
        ' Keys are management IDs of employees who got a brand-new payslip in this call; later
        ' used to attach a message only to those payslips.
        Dim insertKanriIDs As New Hashtable
        Dim kyuyoCalcLogic As NkyKyuyoCalcLogic
        Dim meisaiInputBusinessLogic As NkyKyuyoMeisaiInputBusinessLogic
        ' One parameter object is reused for every new payslip; each field is reassigned before
        ' each GetShahoMsg call.
        Dim meisaiInputParams As NkyMeisaiInputParametersData

        ' Becomes a comma-separated list of single-quoted sheet keys from column 16, with embedded
        ' quotes doubled, for example 'A01', 'B''2'. The trailing ', ' is trimmed afterwards.
        Dim kanriIdList As New StringBuilder

        ' When the sheet has no rows, this block is skipped and the empty list is passed on to
        ' SelectInfo2.
        If inputSheet.NkyInputSheetData.Tables(0).Rows.Count > 0 Then
            For Each updateRow As DataRow In inputSheet.NkyInputSheetData.Tables(0).Rows
                ' Rows with either flag set are left out of the key list and are later removed
                ' from the sheet.
                If Not (NBool(updateRow.Item(4)) Or NBool(updateRow.Item(5))) Then
                    kanriIdList.Append("'").Append(NStr(updateRow.Item(16)).Replace("'", "''")).Append("', ")
                End If
            Next
            ' Every row is flagged, so there is nothing to save; 0 is returned before any detail
            ' is loaded.
            If kanriIdList.Length = 0 Then
                Return 0
            End If
            ' Drops the final comma and space appended after the last key.
            kanriIdList.Remove(kanriIdList.Length - 2, 2)
        End If

        '給与管理情報を取得
        Dim shainInfoDac As New NkyShainInfoDac()
        ' Turns sheet keys into employee info rows for this office and client. Their NKanriID
        ' values become the numeric ID list used for every detail load, the calculation and the
        ' final write.
        Dim shainInfoSet As DataSet = shainInfoDac.SelectInfo2(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriIdList.ToString())
        Dim kanriIdListStr As New StringBuilder
        For Each shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow In shainInfoSet.Tables(0).Rows
            ' IDs are appended unquoted, for example 12, 15, 40.
            kanriIdListStr.Append(shainInfoRow.NKanriID).Append(", ")
        Next
        ' With no matching employee the builder is empty, and Remove with a start index of −2
        ' would throw, so the trim is skipped.
        If kanriIdListStr.Length > 0 Then
            kanriIdListStr.Remove(kanriIdListStr.Length - 2, 2)
        End If
        '明細情報を取得 2013/02/25　項目設定チェック用に明細情報を取得
        inputSheet.NkyKyuyoMeisaiData = New NkyKyuyoMeisaiDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())
        inputSheet.NkyKyuyoMeisaiKintaiData = New NkyKyuyoMeisaiKintaiDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())
        inputSheet.NkyKyuyoMeisaiShikyuData = New NkyKyuyoMeisaiShikyuDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())
        inputSheet.NkyKyuyoMeisaiKojoData = New NkyKyuyoMeisaiKojoDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())
        inputSheet.NkyKyuyoMeisaiTankaData = New NkyKyuyoMeisaiTankaDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())
        inputSheet.NkyKyuyoMeisaiSonotaData = New NkyKyuyoMeisaiSonotaDac().SelectInfo3(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, newShikyuKbn, kanriIdListStr.ToString())

        deleteRows = New ArrayList

        ' Main validation pass: each unflagged row is checked against current employee salary data
        ' and sent to new-payslip or overlay handling.
        For Each updateRow As DataRow In inputSheet.NkyInputSheetData.Tables(0).Rows
            ' Flagged rows are only collected here; the removal happens after the loop.
            If NBool(updateRow.Item(4)) Or NBool(updateRow.Item(5)) Then
                '退職者、計算対象外の社員は更新対象外
                deleteRows.Add(updateRow)
            Else
                ' Looks up the row by its column-16 key for the pay date and month. In the result,
                ' an empty column 0 means no payslip exists yet, column 1 holds the management ID,
                ' and KoyoukbnShain/KoyoukbnKyuyo hold the employee's and the stored payslip's
                ' categories.
                kyuyoData = dac.SelectShainKyuyoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, params.Shikyubi, NStr(updateRow.Item(16)), params.SelectedTsuki)
                If kyuyoData.Tables(0).Rows.Count = 0 Then
                    ' A key with no salary data aborts the whole save with ERR_KANRIIDNOTFOUND
                    ' (−1).
                    Return ERR_KANRIIDNOTFOUND
                End If
                ' Each saved employee must belong to the current employment category
                ' (KoyouKbnID).
                If NInt(kyuyoData.Tables(0).Rows(0)("KoyoukbnShain")) <> newShikyuKbn Then
                    ' An employee whose category differs from params.KoyouKbnID aborts the save
                    ' with ERR_KOYOUKBN_NOTFOUND (−4); the detail loaded above was filtered by
                    ' that same category.
                    Return ERR_KOYOUKBN_NOTFOUND
                End If
                ' Column 2 is set to the management ID before ConstructDataSet or
                ' ConstructDataSetByMesiai run, because both take the employee's ID from column 2.
                updateRow.Item(2) = kyuyoData.Tables(0).Rows(0).Item(1)
                '明細下書き用なので反映対象が追加・更新とは限らないので
                If kyuyoData.Tables(0).Rows(0).Item(0) Is DBNull.Value Then
                    '新規追加（新規トラン追加）
                    Dim addResult As Integer = ConstructDataSet(userContext, params, updateRow, inputSheet, True)
                    ' A nonzero code (−2 for no pay date, −3 for an empty column 17) aborts the
                    ' save and is passed straight to the caller.
                    If 0 <> addResult Then
                        Return addResult
                    End If
                    ' Hashtable.Add throws on a duplicate key, so two sheet rows that resolve to
                    ' the same management ID as new payslips raise an exception here.
                    insertKanriIDs.Add(kyuyoData.Tables(0).Rows(0).Item(1), True)
                Else
                    '既存トラン有りの場合は雇用区分のチェック
                    If NInt(kyuyoData.Tables(0).Rows(0)("KoyoukbnShain")) <> NInt(kyuyoData.Tables(0).Rows(0)("KoyoukbnKyuyo")) Then
                        ' For an existing payslip, the stored payslip's category must equal the
                        ' employee's; otherwise the save returns ERR_KOYOUKBN_UNMATCHED (−5).
                        Return ERR_KOYOUKBN_UNMATCHED
                    End If
                    '常に明細に反映する項目を更新する
                    ConstructDataSetByMesiai(NStr(params.SelectedTsuki), userContext.User.UserID, updateRow, inputSheet)

                End If

            End If
        Next

        ' Flagged rows are removed from the sheet only now, so the loop above never enumerated a
        ' changing collection.
        If deleteRows.Count > 0 Then
            '退職者、計算対象外の行は対象外にする
            For Each row As DataRow In deleteRows
                row.Delete()
            Next
            ' AcceptChanges physically removes rows marked as deleted, so Rows.Count below counts
            ' only rows still to save, and later code never meets a Deleted row.
            inputSheet.NkyInputSheetData.Tables(0).AcceptChanges()
            ' If no rows remain, result is returned while it still holds 0.
            If inputSheet.NkyInputSheetData.Tables(0).Rows.Count = 0 Then
                '追加・更新対象が無くなったので終了
                Return result
            End If
        End If

        ' Must run after every row is built or overlaid and before the calculation, because it
        ' recomputes NKoumokuSetteichiKbn on all detail rows of this month and category and
        ' overrides the flags ConstructDataSet assigned.
        ChangeUwagaki(inputSheet, params, userContext, True)

        '計算処理
        kyuyoCalcLogic = New NkyKyuyoCalcLogic()
        ' The calculation returns the data set used from here on. The reference is replaced, so
        ' everything below reads and edits the returned object, including its payment-day and
        ' employee info tables.
        inputSheet = kyuyoCalcLogic.CalcInputSheet(userContext, inputSheet, kanriIdListStr.ToString(), params.SelectedTsuki)

        ' Payment-day master rows with ShikyuKbnID 0, the selected month and run 1.
        Dim kyuyoShikyubi() As DataRow = inputSheet.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(String.Format("ShikyuKbnID = 0 AND Tsuki = {0:D} AND Kai = 1 ", params.SelectedTsuki))

        ' Each matching row is marked input-complete by setting NInputFlg to 1.
        For Each shikyubiRow As DataRow In kyuyoShikyubi

            '入力完了にする
            CType(shikyubiRow, NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NInputFlg = CONST_INPUTFLG_1

        Next

        Dim meisaiCnt As Integer = 0

        meisaiInputBusinessLogic = New NkyKyuyoMeisaiInputBusinessLogic()
        meisaiInputParams = New NkyMeisaiInputParametersData()
        Dim meisaiComment As String
        '明細基本情報DTをLOOP
        kyuyoShikyubi = inputSheet.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select(String.Format("Tsuki = {0:D} AND Kai = 1 ", params.SelectedTsuki))
        ' The kyuyoShikyubi variable is reused to hold payslip rows of the selected month and run
        ' 1.
        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In kyuyoShikyubi

            '該当給与が新規追加対象であった場合
            If NBool(insertKanriIDs.Contains(meisaiRow.KanriID)) Then

                ' Only newly created payslips get a message; existing payslips keep their stored
                ' comment.
                meisaiInputParams.KanriID = meisaiRow.KanriID
                ' The pay date is passed as a yyyyMMdd string.
                meisaiInputParams.Shikyubi = meisaiRow.Shikyubi.ToString("yyyyMMdd")
                meisaiInputParams.SelectedTsuki = params.SelectedTsuki
                meisaiInputParams.CreateMeisai = True

                ' The message is built from the calculated results of this call, so it reflects
                ' the amounts just computed.
                meisaiComment = meisaiInputBusinessLogic.GetShahoMsg(userContext, meisaiInputParams, inputSheet.KyuyoCalcResultData)

                ' Null or whitespace-only messages leave NComment unchanged.
                If Not String.Empty.Equals(NStr(meisaiComment).Trim) Then
                    ' The text is first capped at 52 characters, before it is cut at line breaks.
                    If meisaiComment.Length > 52 Then
                        meisaiComment = Left(meisaiComment, 52)
                    End If
                    Dim pos As Integer = 0
                    ' InStr is 1-based and returns 0 when nothing is found; the second search
                    ' starts just after the position of the first CR.
                    pos = InStr(meisaiComment, vbCrLf)
                    If pos > 0 Then
                        pos = InStr(pos + 1, meisaiComment, vbCrLf)
                    End If
                    If pos > 0 Then
                        ' Keeps at most two lines. For 'A' CRLF 'B' CRLF 'C', the second CRLF
                        ' starts at position 5, so Left keeps 'A', CRLF, 'B' and the CR of the
                        ' second break. With one line break or none, the capped text is kept
                        ' whole.
                        meisaiComment = Left(meisaiComment, pos)
                    End If
                    meisaiRow.NComment = meisaiComment
                End If

            End If

            meisaiCnt = meisaiCnt + 1

        Next

        ' Every payslip row in the table is flagged as created, not only the month-and-run-1 rows
        ' or the new ones.
        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In inputSheet.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Rows

            '明細作成区分更新
            meisaiRow.MeisaiMakingKbn = True
        Next

        '定額減税の場合、特別控除の残額を計算する
        If inputSheet.NkyBasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn = True Then

            ' When the basic info enables the fixed-amount tax reduction, each employee whose
            ' SpecialKojoTaishoKbn is false gets a remaining special-deduction balance. The
            ' balance is SpecialKojoGaku minus the reduction already applied across all salary and
            ' bonus payments, floored at 0.
            For Each NkyShainInfo As NkyShainInfoData.M_NkyShainInfoRow In inputSheet.KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo.Rows
                If Not NkyShainInfo.SpecialKojoTaishoKbn Then

                    ' First payslip row in the table for this employee; its month, run and pay
                    ' date drive the lookups below.
                    Dim kyuyoMeisaiData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = (From nkyKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In inputSheet.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai _
                                                                                   Where nkyKyuyoMeisai.KanriID = NkyShainInfo.KanriID).FirstOrDefault

                    ' Payment-day row for the same month, run and employee; its Genzeigaku is
                    ' refreshed next.
                    Dim shikyuSum As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = (From nkyShikyu As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In inputSheet.KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi _
                                                                                              Where nkyShikyu.Tsuki = kyuyoMeisaiData.Tsuki AndAlso nkyShikyu.Kai = kyuyoMeisaiData.Kai AndAlso nkyShikyu.KanriID = kyuyoMeisaiData.KanriID).FirstOrDefault

                    ' Must come before the sums below, which include this row, so the current
                    ' payslip's reduction is counted once with its fresh value.
                    shikyuSum.Genzeigaku = kyuyoMeisaiData.GetsujiGenzeiGaku

                    '支給日が2024/06/01～2024/12/31なら
                    If New Date(2024, 6, 1) <= kyuyoMeisaiData.Shikyubi AndAlso kyuyoMeisaiData.Shikyubi <= New Date(2024, 12, 31) Then
                        ' Payslips whose pay date falls inside a fixed date window hard-coded here
                        ' set SpecialKojoGakuKbn; outside that window the flag is left as it was.
                        NkyShainInfo.SpecialKojoGakuKbn = True
                    End If

                    Dim sumShotokuZei As Decimal = 0
                    ' Sums Genzeigaku over every salary payment-day row of the employee in the
                    ' table, across all months and runs.
                    Call (From shikyu As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In inputSheet.KyuyoCalcResultData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi _
                        Where shikyu.KanriID = kyuyoMeisaiData.KanriID).ToList.ForEach(Sub(row) sumShotokuZei += row.Genzeigaku)

                    ' Adds the same field from every bonus payment-day row of the employee.
                    Call (From shoyo As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In inputSheet.KyuyoCalcResultData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi _
                        Where shoyo.KanriID = kyuyoMeisaiData.KanriID).ToList.ForEach(Sub(row) sumShotokuZei += row.Genzeigaku)

                    ' Example: SpecialKojoGaku 30000, salary reductions 10000 and 8000, and a
                    ' bonus reduction of 15000 give 30000 − 33000 = −3000, which the next step
                    ' raises to 0.
                    NkyShainInfo.SpecialKojoZan = NkyShainInfo.SpecialKojoGaku - sumShotokuZei

                    If NkyShainInfo.SpecialKojoZan < 0 Then
                        NkyShainInfo.SpecialKojoZan = 0
                    End If

                End If

            Next

        End If

        'DACを作成し、データを更新する
        result = resultDac.DeleteInsertData(userContext, inputSheet, kanriIdListStr.ToString(), params.SelectedTsuki)

        ' result holds what DeleteInsertData returned for the listed IDs and month.
        Return result

    End Function

    ''' <summary>
    ''' 究極の明細データ用意関数(旧：使用中)
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="params">パラメータ</param>
    ''' <param name="meisai">給与一覧取得DataRow(基本情報)</param>
    ''' <param name="data">給与一覧・明細結果データ</param>
    ''' <returns>処理結果 正常：0, 異常：0以外</returns>
    ''' <remarks>
    ''' 給料月に応じて徐々に新しい情報を取得する。
    ''' </remarks>
    Private Function ConstructDataSet(ByVal userContext As NkyUserContextData, _
                            ByVal params As NkyInputSheetParametersData, _
                            ByVal meisai As DataRow, _
                            ByVal data As NkyKyuyoInputSheetResultData, Optional ByVal uwagaki As Boolean = True) As Integer

        ' Appends a complete new payslip for one employee to data: a header row plus attendance,
        ' paid-leave, unit-price, payment, deduction and other-item rows, all for the selected
        ' month, run 1 and the management ID in column 2 of meisai. Item values are either
        ' defaults from employee data or the sheet's own values, matched through the positional
        ' grid columns. Returns 0, or −2/−3 when the employee data lacks a pay date or column 17.
        ' Rows are only appended, so calling it twice for one employee duplicates them.
        Dim dac As New NkyKyuyoInputSheetDac
        Dim kyuyoData As DataSet
        ' Set only when the employee lookup returns a row; the attendance and paid-leave passes
        ' read its columns 11, 17 and 26–40.
        Dim kyuyoRow As DataRow = Nothing
        Dim newRow As DataRow
        Dim newMeisaiDr As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow
        Dim newKintaiDr As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow

        Dim meisaiKanriID As Integer = 0
        ' Category taken from the employee's own data (column 3) and stamped on every detail row;
        ' it stays 0 when the lookup returns no row.
        Dim koyouKbn As Integer = CONST_NUMBER_0
        Dim koumokuSetteiChi As Decimal
        Dim zokuseiCode As String
        Dim fuyoNissu As Integer
        ' Running paid-leave day total. It is computed in the days branch (attribute 001/005) and
        ' reused by the hours branch (002/006) of later rows in the same pass, so the hours value
        ' depends on a days row coming first; otherwise it stays 0.
        Dim zensoKiKeisanhi As Integer = 0

        ' Decides, item by item, whether the sheet's value replaces the default in the attendance
        ' pass.
        Dim uwagakiFlg As Boolean

        ' Column 25 of the employee data, passed to the paid-leave query unchanged.
        Dim nenrei50TaishoKbn As Integer '50歳以降対象区分

        '①給与情報DTを問い合わせる(管理ID、職種ID、雇用区分、生年月日）　2012/11/28
        meisaiKanriID = NInt(meisai.Item(2))

        ' Employee salary data for the month and pay date. Its columns are read by position below:
        ' 0–25 and 41–43 for the header, 26–40 for the paid-leave rules.
        kyuyoData = dac.SelectKyuyoMeisaiData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, params.Shikyubi, meisaiKanriID, userContext.ZennenNaibuID)
        If 0 < kyuyoData.Tables(0).Rows.Count Then
            ' Column 11 is the pay date; it is also stored as NShikyubi and compared against the
            ' grant anniversary in the paid-leave pass.
            If kyuyoData.Tables(0).Rows(0).Item(11) Is DBNull.Value Then
                '支給日が無い場合
                Return ERR_KYUYOSHIKYUBIREQURIED
            End If
            ' Column 17 is checked here; it is later stored as NShoteiRoudouNissu and used as the
            ' default for attribute-001 attendance items.
            If kyuyoData.Tables(0).Rows(0).Item(17) Is DBNull.Value Then
                '給与計算暦が無い場合
                Return ERR_KYUYOCALENDERREQUIRED
            End If

            ' The typed row is filled through newMeisaiDr and added through newRow; both refer to
            ' the same DataRow.
            newRow = data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.NewT_NkyKyuyoMeisaiRow

            newMeisaiDr = newRow
            newMeisaiDr.NJimushoID = userContext.JimushoID
            newMeisaiDr.NNaibuID = userContext.Komonsaki.NaibuID
            newMeisaiDr.NTsuki = params.SelectedTsuki
            newMeisaiDr.NKai = CONST_MEISAI_KAI_1
            newMeisaiDr.NKanriID = meisaiKanriID
            newMeisaiDr.NShainCode = kyuyoData.Tables(0).Rows(0).Item(0)
            newMeisaiDr.NShainName = kyuyoData.Tables(0).Rows(0).Item(1)
            newMeisaiDr.NShainNameFurigana = kyuyoData.Tables(0).Rows(0).Item(2)
            newMeisaiDr.NKoyouKbnID = kyuyoData.Tables(0).Rows(0).Item(3)
            newMeisaiDr.NKoyouKbnName = kyuyoData.Tables(0).Rows(0).Item(4)
            newMeisaiDr.NBukaCode = kyuyoData.Tables(0).Rows(0).Item(5)
            newMeisaiDr.NBukaName = kyuyoData.Tables(0).Rows(0).Item(6)
            newMeisaiDr.NYakushokuID = kyuyoData.Tables(0).Rows(0).Item(7)
            newMeisaiDr.NYakushokuName = kyuyoData.Tables(0).Rows(0).Item(8)
            newMeisaiDr.NJigyoshoCode = kyuyoData.Tables(0).Rows(0).Item(9)
            newMeisaiDr.NJigyoshoName = kyuyoData.Tables(0).Rows(0).Item(10)
            newMeisaiDr.NShikyubi = kyuyoData.Tables(0).Rows(0).Item(11)
            newMeisaiDr.NBirthday = kyuyoData.Tables(0).Rows(0).Item(12)
            newMeisaiDr.NHokenChoshuKbn = kyuyoData.Tables(0).Rows(0).Item(13)
            newMeisaiDr.NShiharaiKbn = kyuyoData.Tables(0).Rows(0).Item(14)
            '保険区分 20121214追加
            newMeisaiDr.NKoyoHokenKbn = kyuyoData.Tables(0).Rows(0).Item(41)
            '労働保険区分 20121214追加
            newMeisaiDr.NRodoHokenKbn = kyuyoData.Tables(0).Rows(0).Item(42)
            '労災保険区分 20130206追加
            newMeisaiDr.NRosaiHokenKbn = kyuyoData.Tables(0).Rows(0).Item(43)
            '給伴うデータ追加20121205
            newMeisaiDr.NTotalShikyu = 0
            ' These totals start at 0 here; nothing in this class sets them afterwards.
            newMeisaiDr.NKazeiTaisho = 0
            newMeisaiDr.NHikazeiTaisho = 0
            newMeisaiDr.NTsukinIkkatsuShikyu = 0
            newMeisaiDr.NChinginShukeiTaisho = 0
            newMeisaiDr.NHoushuShukeiTaisho = 0
            '給与情報から照会できる扶養数は、給与明細トランに設定をして、給与明細トラン→給与集計トランと設定
            newMeisaiDr.NFuyosu = kyuyoData.Tables(0).Rows(0).Item(15)
            '扶養数調整区分
            newMeisaiDr.NFuyosuChoseiKbn = False
            '調整前扶養数
            newMeisaiDr.NChoseiMaeFuyosu = kyuyoData.Tables(0).Rows(0).Item("GensenFuyosu")
            '帳票上の扶養数調整必要区分
            If NBool(kyuyoData.Tables(0).Rows(0).Item("HaiKbn")) AndAlso _
               NStr(kyuyoData.Tables(0).Rows(0).Item("HaiKojoKbn")).Equals("1") AndAlso _
              (Not NBool(kyuyoData.Tables(0).Rows(0).Item("GensenFuyosuKbn"))) Then
                ' An adjustment is needed only when HaiKbn is true, HaiKojoKbn is exactly "1" and
                ' GensenFuyosuKbn is false; any other combination gives False.
                newMeisaiDr.NFuyosuChoseiNeedKbn = True
            Else
                newMeisaiDr.NFuyosuChoseiNeedKbn = False
            End If
            '計算出
            '支給額合計  
            newMeisaiDr.NShahoKei = 0
            '控除額合計
            newMeisaiDr.NKojoGokei = 0
            '　調整額 
            newMeisaiDr.NChosei = 0
            '控除総計
            newMeisaiDr.NKojoSokei = 0
            '差引支給
            newMeisaiDr.NSashihikiShikyu = 0
            '年間累計差引支給
            newMeisaiDr.NNenTotalShikyu = 0
            '現金支給
            newMeisaiDr.NKinsenShiharai = 0
            '現物支給
            newMeisaiDr.NGenbutsuShiharai = 0
            'ここより項目表示用の値
            newMeisaiDr.NKoteikyuHendouKbn = CONST_KOTEIKYUHENDOUKBN_0
            '所定労働時間
            newMeisaiDr.NShoteiRoudouJikan = kyuyoData.Tables(0).Rows(0).Item(16)
            '所定労働日数
            newMeisaiDr.NShoteiRoudouNissu = kyuyoData.Tables(0).Rows(0).Item(17)
            '月所定労働時間
            newMeisaiDr.NTsukiShoteiRoudouJikan = kyuyoData.Tables(0).Rows(0).Item(18)
            '月所定労働日数
            newMeisaiDr.NTsukiShoteiRoudouNissu = kyuyoData.Tables(0).Rows(0).Item(19)
            '時間単価
            newMeisaiDr.NJikanTanka = 0
            '前々割増率
            newMeisaiDr.NZenZenWarimashiRitsu = kyuyoData.Tables(0).Rows(0).Item(20)
            '前割増率
            newMeisaiDr.NZenWarimashiRitsu1 = kyuyoData.Tables(0).Rows(0).Item(21)
            '割増率
            newMeisaiDr.NWarimashiRitsu = kyuyoData.Tables(0).Rows(0).Item(22)
            '時間区分
            newMeisaiDr.NJikanKbn = kyuyoData.Tables(0).Rows(0).Item(23)
            '振替単位区分
            newMeisaiDr.NFurikaeTanniKbn = kyuyoData.Tables(0).Rows(0).Item(24)
            '有休振替前残時間
            newMeisaiDr.NZenYuukyuFurikaeZanJikan = 0
            '有給振替残時間
            newMeisaiDr.NYuukyuFurikaeZanJikan = 0
            '次月自動対象外FLG
            newMeisaiDr.NJidoTaishogaiFlg = 0
            '処理ロックFLG
            newMeisaiDr.NLockFlg = 0
            '簡易書式区分
            newMeisaiDr.NKaniYoshikiKbn = kyuyoData.Tables(0).Rows(0).Item("KaniYoshikiKbn")
            '予備ビット項目
            newMeisaiDr.NKyuyoMeisaiYobiFieldBit = False
            '予備文字項目
            newMeisaiDr.NKyuyoMeisaiYobiFieldChar = CONST_YOBIKBN_0
            newMeisaiDr.NLastUpdateUserID = userContext.User.UserID

            newMeisaiDr = Nothing

            data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.AddT_NkyKyuyoMeisaiRow(newRow)

            ' Detail rows get the category from column 3 of the employee data, while the detail
            ' queries below filter by params.KoyouKbnID.
            koyouKbn = NInt(kyuyoData.Tables(0).Rows(0).Item(3))
            nenrei50TaishoKbn = NInt(kyuyoData.Tables(0).Rows(0).Item(25))
            ' Kept so the later passes can read employee columns without querying again.
            kyuyoRow = kyuyoData.Tables(0).Rows(0)

        End If

        '②給与勤怠情報DTを問い合わせる(支給日、雇用区分ID）
        kyuyoData = dac.SelectKyuyoKintaiData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.Shikyubi, params.KoyouKbnID)
        ' One attendance row per item configured for the pay date and category; the default value
        ' depends on the attribute code in column 4.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows

            newRow = data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow
            newKintaiDr = newRow

            newKintaiDr.NJimushoID = userContext.JimushoID
            newKintaiDr.NNaibuID = userContext.Komonsaki.NaibuID
            newKintaiDr.NTsuki = params.SelectedTsuki
            newKintaiDr.NKai = CONST_MEISAI_KAI_1
            newKintaiDr.NKanriID = meisaiKanriID
            newKintaiDr.NKoyouKbnID = koyouKbn
            newKintaiDr.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            newKintaiDr.NKoumokuKbn = nkyKyuyoKintaiData(1)
            newKintaiDr.NKoumokuID = nkyKyuyoKintaiData(2)
            newKintaiDr.NKoumokuDisplayName = nkyKyuyoKintaiData(3)
            '項目設定値(001の場合は所定労働日数)
            If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(NStr(nkyKyuyoKintaiData(4))) Then
                ' Attribute 001 defaults to the employee's column-17 value, for example 20; every
                ' other attribute starts at 0.
                koumokuSetteiChi = NDec(kyuyoRow.Item(17))
            Else
                koumokuSetteiChi = CONST_NUMBER_0
            End If
            newKintaiDr.NKoumokuSetteichi = koumokuSetteiChi

            ' Reset for each item so the previous item's decision does not carry over.
            uwagakiFlg = False

            ' Sheet values override the defaults. With uwagaki True this applies to all attributes
            ' except 007. With uwagaki False (the draft preview from GetMeisaiData) it applies to
            ' all except 001 and 007, so the preview shows the employee default for 001.
            If uwagaki = True Then
                If Not CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(NStr(nkyKyuyoKintaiData(4))) Then
                    uwagakiFlg = True
                End If
            Else
                If Not CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(NStr(nkyKyuyoKintaiData(4))) And _
                   Not CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(NStr(nkyKyuyoKintaiData(4))) Then
                    uwagakiFlg = True
                End If
            End If

            If uwagakiFlg = True Then

                ' Scans the 89 grid slots. Slot i holds the kind in column 108+i, the item ID in
                ' 198+i and the value in 18+i; for example, slot 3 matches on columns 111 and 201
                ' and copies column 21. The first slot whose kind and ID both match wins.
                For meisaiIndex As Integer = 0 To 88

                    If NStr(meisai.Item(108 + meisaiIndex)).Equals(newKintaiDr.NKoumokuKbn) AndAlso _
                       NInt(meisai.Item(198 + meisaiIndex)) = NInt(newKintaiDr.NKoumokuID) Then
                        newKintaiDr.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                        Exit For
                    End If

                Next


            End If

            '項目設定区分
            If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(NStr(nkyKyuyoKintaiData(4))) OrElse _
                    CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(NStr(nkyKyuyoKintaiData(4))) Then
                ' Attributes 001 and 007 get setting flag 0 and all others get 1; in SetData,
                ' ChangeUwagaki later recomputes this flag.
                newKintaiDr.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                newKintaiDr.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            End If
            newKintaiDr.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            newKintaiDr.NKintaiInputKbn = nkyKyuyoKintaiData(5)
            newKintaiDr.NKagenKbn = nkyKyuyoKintaiData(6)
            newKintaiDr.NTitlePrintKbn = nkyKyuyoKintaiData(7)
            newKintaiDr.NLastUpdateUserID = userContext.User.UserID

            newKintaiDr = Nothing

            data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(newRow)

        Next

        '③給与勤怠情報(有給)を問い合わせる
        kyuyoData = dac.SelectKyuyoKintaiYuukyuData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, params.Shikyubi, meisaiKanriID, nenrei50TaishoKbn, userContext.ZennenNaibuID, params.KoyouKbnID)
        ' Paid-leave attendance items, whose values follow the employee's leave rules instead of
        ' column 17.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows
            newRow = data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow
            newKintaiDr = newRow

            newKintaiDr.NJimushoID = userContext.JimushoID
            newKintaiDr.NNaibuID = userContext.Komonsaki.NaibuID
            newKintaiDr.NTsuki = params.SelectedTsuki
            newKintaiDr.NKai = CONST_MEISAI_KAI_1
            newKintaiDr.NKanriID = meisaiKanriID
            'NKoyouKbnID
            newKintaiDr.NKoyouKbnID = koyouKbn
            newKintaiDr.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            newKintaiDr.NKoumokuKbn = nkyKyuyoKintaiData(1)
            newKintaiDr.NKoumokuID = nkyKyuyoKintaiData(2)
            newKintaiDr.NKoumokuDisplayName = nkyKyuyoKintaiData(3)
            ' The attribute code selects the value rule below; codes are compared as strings only,
            ' so "001" matches both the kind-1 and the kind-6 constants.
            zokuseiCode = NStr(nkyKyuyoKintaiData(4))
            '項目設定値
            Select Case zokuseiCode
                ' Days granted (attribute 001 or 005). If column 26 is off, the value is 0. Days
                ' are computed only in the grant month (column 27 equals the selected month) and
                ' only when the start date in column 36 is empty or column 36 plus column-37 years
                ' falls on or before the pay date. In any other case the leave query's column 8 is
                ' used.
                Case CONST_1_KOUMOKUSETTEICHIKBN_001, CONST_6_KOUMOKUSETTEICHIKBN_005
                    '有給付与日数
                    If Not NBool(kyuyoRow.Item(26)) Then
                        newKintaiDr.NKoumokuSetteichi = CONST_NUMBER_0
                    ElseIf params.SelectedTsuki = NInt(kyuyoRow.Item(27)) AndAlso _
                           (kyuyoRow.Item(36) Is DBNull.Value OrElse _
                            CDate(kyuyoRow.Item(36)).AddYears(NInt(kyuyoRow.Item(37))) <= CDate(kyuyoRow.Item(11))) Then
                        '付与月の場合は付与日数を計算する
                        If NDec(kyuyoRow.Item(35)) = 0 Then
                            ' A column 35 of 0 means no hours are folded into the days, which also
                            ' avoids dividing by zero.
                            fuyoNissu = NInt(nkyKyuyoKintaiData(8))
                        Else
                            ' Adds leave-query hours (column 9) converted to days by column 35,
                            ' rounded up. Example: 10 days plus 12 hours at 8 gives 10 +
                            ' Ceiling(1.5) = 12.
                            fuyoNissu = NInt(nkyKyuyoKintaiData(8)) + _
                                NInt(System.Math.Ceiling(CDbl(Jalnorex.Ixvorio.Framework.Library.Math.Divide(NDec(nkyKyuyoKintaiData(9)), NDec(kyuyoRow.Item(35)), 10))))
                        End If
                        ' Negative grants are raised to 0 unless column 28 allows them.
                        If 0 > fuyoNissu AndAlso Not NBool(kyuyoRow.Item(28)) Then
                            fuyoNissu = 0
                        End If
                        ' Column 38 selects a cap: 1 caps the grant at column 29, 3 caps it at
                        ' column 39, and other values apply no cap.
                        Select Case NInt(kyuyoRow.Item(38))
                            Case 1
                                If NInt(kyuyoRow.Item(29)) < fuyoNissu Then
                                    fuyoNissu = NInt(kyuyoRow.Item(29))
                                End If
                            Case 3
                                If NInt(kyuyoRow.Item(39)) < fuyoNissu Then
                                    fuyoNissu = NInt(kyuyoRow.Item(39))
                                End If
                        End Select

                        ' The carried-over balance is column 29 plus column 30. If it is within
                        ' the column-31 limit, the grant is added to it; otherwise the balance is
                        ' first cut to the limit. Example: 5 + 3 = 8 ≤ 20 gives 8 + 12 = 20; with
                        ' a limit of 6 it gives 6 + 12 = 18.
                        zensoKiKeisanhi = NInt(kyuyoRow.Item(29)) + NInt(kyuyoRow.Item(30))

                        If zensoKiKeisanhi <= NInt(kyuyoRow.Item(31)) Then
                            zensoKiKeisanhi = zensoKiKeisanhi + fuyoNissu
                        Else
                            '上限まで
                            zensoKiKeisanhi = NInt(kyuyoRow.Item(31)) + fuyoNissu
                        End If

                        '上限値が0でない場合、上限値で抑制をかける
                        If NInt(kyuyoRow.Item(40)) <> 0 AndAlso zensoKiKeisanhi > NInt(kyuyoRow.Item(40)) Then
                            ' Column 40 caps the total only when it is nonzero; for example, a cap
                            ' of 15 turns 20 into 15.
                            zensoKiKeisanhi = NInt(kyuyoRow.Item(40))
                        End If

                        ' With column 33 off, the total is stored. With it on, a negative total is
                        ' stored as is, a total above column 34 stores only the excess (20 with
                        ' column 34 = 5 gives 15), and any other total gives 0.
                        If Not NBool(kyuyoRow.Item(33)) Then
                            newKintaiDr.NKoumokuSetteichi = zensoKiKeisanhi
                        ElseIf zensoKiKeisanhi < 0 Then
                            newKintaiDr.NKoumokuSetteichi = zensoKiKeisanhi
                        ElseIf zensoKiKeisanhi > NInt(kyuyoRow.Item(34)) Then
                            newKintaiDr.NKoumokuSetteichi = zensoKiKeisanhi - NInt(kyuyoRow.Item(34))
                        Else
                            newKintaiDr.NKoumokuSetteichi = CONST_NUMBER_0
                        End If
                    Else
                        ' Outside the grant month, the leave query's own value in column 8 is
                        ' stored.
                        newKintaiDr.NKoumokuSetteichi = nkyKyuyoKintaiData(8)
                    End If

                ' Hours granted (attribute 002 or 006). Same switch and grant-month test as the
                ' days branch, but the value is column 35 times a day count, using zensoKiKeisanhi
                ' from the days row processed earlier in this pass.
                Case CONST_1_KOUMOKUSETTEICHIKBN_002, CONST_6_KOUMOKUSETTEICHIKBN_006
                    '有給付与時間
                    If Not NBool(kyuyoRow.Item(26)) Then
                        newKintaiDr.NKoumokuSetteichi = CONST_NUMBER_0
                    ElseIf params.SelectedTsuki = NInt(kyuyoRow.Item(27)) AndAlso _
                           (kyuyoRow.Item(36) Is DBNull.Value OrElse _
                            CDate(kyuyoRow.Item(36)).AddYears(NInt(kyuyoRow.Item(37))) <= CDate(kyuyoRow.Item(11))) Then
                        ' A negative total gives 0. Above column 34, the hours use column-34 days
                        ' (8 × 5 = 40); otherwise they use the whole total (8 × 4 = 32 for a total
                        ' of 4).
                        If zensoKiKeisanhi < 0 Then
                            newKintaiDr.NKoumokuSetteichi = CONST_NUMBER_0
                        ElseIf zensoKiKeisanhi > NInt(kyuyoRow.Item(34)) Then
                            newKintaiDr.NKoumokuSetteichi = NDec(kyuyoRow.Item(35)) * NDec(kyuyoRow.Item(34))
                        Else
                            newKintaiDr.NKoumokuSetteichi = NDec(kyuyoRow.Item(35)) * zensoKiKeisanhi
                        End If
                    Else
                        ' Outside the grant month, column 9 of the leave query is stored.
                        newKintaiDr.NKoumokuSetteichi = nkyKyuyoKintaiData(9)
                    End If

                ' Attribute 007 takes column 10 and 008 takes column 11 of the leave query; every
                ' other attribute is cleared to 0.
                Case CONST_1_KOUMOKUSETTEICHIKBN_007
                    newKintaiDr.NKoumokuSetteichi = nkyKyuyoKintaiData(10)

                Case CONST_6_KOUMOKUSETTEICHIKBN_008
                    newKintaiDr.NKoumokuSetteichi = nkyKyuyoKintaiData(11)

                Case Else
                    '0クリア
                    newKintaiDr.NKoumokuSetteichi = CONST_NUMBER_0
            End Select


            ' In this pass, only uwagaki True lets sheet values replace the computed ones, and
            ' then for every attribute including 001 and 007; with uwagaki False the computed
            ' leave values stay.
            If uwagaki = True Then
                For meisaiIndex As Integer = 0 To 88

                    If NStr(meisai.Item(108 + meisaiIndex)).Equals(newKintaiDr.NKoumokuKbn) AndAlso _
                       NInt(meisai.Item(198 + meisaiIndex)) = NInt(newKintaiDr.NKoumokuID) Then
                        newKintaiDr.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                        Exit For
                    End If

                Next

            End If


            '項目設定区分
            If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(zokuseiCode) OrElse _
               CONST_1_KOUMOKUSETTEICHIKBN_002.Equals(zokuseiCode) OrElse _
               CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_008.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_005.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_006.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_010.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_011.Equals(zokuseiCode) OrElse _
               CONST_6_KOUMOKUSETTEICHIKBN_012.Equals(zokuseiCode) Then
                ' Attributes 001, 002, 005–008 and 010–012 get flag 0 and all others get 1, based
                ' on the code string alone.
                newKintaiDr.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                newKintaiDr.NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            End If
            newKintaiDr.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            newKintaiDr.NKintaiInputKbn = nkyKyuyoKintaiData(5)
            newKintaiDr.NKagenKbn = nkyKyuyoKintaiData(6)
            newKintaiDr.NTitlePrintKbn = nkyKyuyoKintaiData(7)
            newKintaiDr.NLastUpdateUserID = userContext.User.UserID

            newKintaiDr = Nothing

            data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(newRow)

        Next

        '④給与単価情報を問い合わせる
        kyuyoData = dac.SelectKyuyoTankaData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, params.Shikyubi, meisaiKanriID, params.KoyouKbnID)
        Dim drTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow
        ' Unit-price rows always start at value 0 with flag 0 and print flag "1"; the grid is not
        ' consulted. Column 8 of the query is not read, and column 9 feeds NHikazei.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows
            newRow = data.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow
            drTanka = newRow

            drTanka.NJimushoID = userContext.JimushoID
            drTanka.NNaibuID = userContext.Komonsaki.NaibuID
            drTanka.NTsuki = params.SelectedTsuki
            drTanka.NKai = CONST_MEISAI_KAI_1
            drTanka.NKanriID = meisaiKanriID
            'NKoyouKbnID
            drTanka.NKoyouKbnID = koyouKbn
            drTanka.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            drTanka.NKoumokuKbn = nkyKyuyoKintaiData(1)
            drTanka.NKoumokuID = nkyKyuyoKintaiData(2)
            drTanka.NKoumokuDisplayName = nkyKyuyoKintaiData(3)
            drTanka.NKoumokuSetteichi = CONST_NUMBER_0
            drTanka.NKoumokuSetteichiKbn = CONST_NUMBER_0
            drTanka.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            drTanka.NKoumokuKeisanKbn = nkyKyuyoKintaiData(5)
            drTanka.NTankaHasuShoriTanni = nkyKyuyoKintaiData(6)
            drTanka.NTankaHasuShoriKbn = nkyKyuyoKintaiData(7)
            drTanka.NTitlePrintKbn = CONST_TITLEPRINTKBN_1
            drTanka.NHikazei = nkyKyuyoKintaiData(9)
            drTanka.NLastUpdateUserID = userContext.User.UserID

            drTanka = Nothing

            data.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(newRow)

        Next

        '⑤給与支給情報を問い合わせる
        kyuyoData = dac.SelectKyuyoShikyuData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, params.Shikyubi, meisaiKanriID, params.KoyouKbnID)
        Dim drShikyu As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow
        ' Payment rows take their value only from the grid. When no slot matches,
        ' NKoumokuSetteichi is not assigned and keeps whatever default the typed table gives a new
        ' row.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows
            newRow = data.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.NewT_NkyKyuyoMeisaiShikyuRow
            drShikyu = newRow

            drShikyu.NJimushoID = userContext.JimushoID
            drShikyu.NNaibuID = userContext.Komonsaki.NaibuID
            drShikyu.NTsuki = params.SelectedTsuki
            drShikyu.NKai = CONST_MEISAI_KAI_1
            drShikyu.NKanriID = meisaiKanriID
            'NKoyouKbnID
            drShikyu.NKoyouKbnID = koyouKbn
            drShikyu.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            drShikyu.NKoumokuKbn = nkyKyuyoKintaiData(1)
            drShikyu.NKoumokuID = nkyKyuyoKintaiData(2)
            drShikyu.NKoumokuDisplayName = nkyKyuyoKintaiData(3)

            For meisaiIndex As Integer = 0 To 88

                If NStr(meisai.Item(108 + meisaiIndex)).Equals(drShikyu.NKoumokuKbn) AndAlso _
                   NInt(meisai.Item(198 + meisaiIndex)) = NInt(drShikyu.NKoumokuID) Then
                    drShikyu.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                    Exit For
                End If

            Next

            drShikyu.NKoumokuSetteichiKbn = CONST_NUMBER_0
            drShikyu.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            drShikyu.NKoumokuKeisanKbn = nkyKyuyoKintaiData(5)
            drShikyu.NShikyuHasuShori = nkyKyuyoKintaiData(6)
            drShikyu.NTitlePrintKbn = nkyKyuyoKintaiData(7)
            '20121205追加
            drShikyu.NKazeiTaisho = CONST_NUMBER_0
            drShikyu.NHikazeiTaisho = CONST_NUMBER_0
            ' Columns 8 and 9 of the payment query supply the wage and remuneration tally flags.
            drShikyu.NChinginShukeiKbn = nkyKyuyoKintaiData(8)
            drShikyu.NHoushuShukeiKbn = nkyKyuyoKintaiData(9)
            drShikyu.NLastUpdateUserID = userContext.User.UserID

            drShikyu = Nothing

            data.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.AddT_NkyKyuyoMeisaiShikyuRow(newRow)

        Next

        '⑥給与雇用区分別、共通項目情報を問い合わせる(控除)
        kyuyoData = dac.SelectKyuyoKojoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.SelectedTsuki, params.Shikyubi, meisaiKanriID, params.KoyouKbnID)
        Dim drKojo As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow
        ' Deduction rows follow the same grid-only value rule as payment rows.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows
            newRow = data.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.NewT_NkyKyuyoMeisaiKojoRow
            drKojo = newRow

            drKojo.NJimushoID = userContext.JimushoID
            drKojo.NNaibuID = userContext.Komonsaki.NaibuID
            drKojo.NTsuki = params.SelectedTsuki
            drKojo.NKai = CONST_MEISAI_KAI_1
            drKojo.NKanriID = meisaiKanriID
            'NKoyouKbnID
            drKojo.NKoyouKbnID = koyouKbn
            drKojo.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            drKojo.NKoumokuKbn = nkyKyuyoKintaiData(1)
            drKojo.NKoumokuID = nkyKyuyoKintaiData(2)
            drKojo.NKoumokuDisplayName = nkyKyuyoKintaiData(3)

            For meisaiIndex As Integer = 0 To 88

                If NStr(meisai.Item(108 + meisaiIndex)).Equals(drKojo.NKoumokuKbn) AndAlso _
                   NInt(meisai.Item(198 + meisaiIndex)) = NInt(drKojo.NKoumokuID) Then
                    drKojo.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                    Exit For
                End If

            Next

            drKojo.NKoumokuSetteichiKbn = CONST_NUMBER_0
            drKojo.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            drKojo.NKoumokuKeisanKbn = nkyKyuyoKintaiData(5)
            drKojo.NKojoHasuShori = nkyKyuyoKintaiData(6)
            drKojo.NTitlePrintKbn = nkyKyuyoKintaiData(7)
            drKojo.NLastUpdateUserID = userContext.User.UserID

            drKojo = Nothing

            data.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.AddT_NkyKyuyoMeisaiKojoRow(newRow)

        Next
        '⑦給与共通項目情報を問い合わせる
        kyuyoData = dac.SelectKyuyoSonotaData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.Shikyubi, params.KoyouKbnID)
        Dim drSonota As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow
        ' Other-item rows start at 0 with flag 0; only columns 0–5 of the query are read, with
        ' column 5 used as the print flag.
        For Each nkyKyuyoKintaiData As DataRow In kyuyoData.Tables(0).Rows
            newRow = data.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.NewT_NkyKyuyoMeisaiSonotaRow
            drSonota = newRow

            drSonota.NJimushoID = userContext.JimushoID
            drSonota.NNaibuID = userContext.Komonsaki.NaibuID
            drSonota.NTsuki = params.SelectedTsuki
            drSonota.NKai = CONST_MEISAI_KAI_1
            drSonota.NKanriID = meisaiKanriID
            'NKoyouKbnID
            drSonota.NKoyouKbnID = koyouKbn
            drSonota.NKoumokuLayoutID = nkyKyuyoKintaiData(0)
            drSonota.NKoumokuKbn = nkyKyuyoKintaiData(1)
            drSonota.NKoumokuID = nkyKyuyoKintaiData(2)
            drSonota.NKoumokuDisplayName = nkyKyuyoKintaiData(3)
            drSonota.NKoumokuSetteichi = CONST_NUMBER_0
            drSonota.NKoumokuSetteichiKbn = CONST_NUMBER_0
            drSonota.NKoumokuZokuseiCode = nkyKyuyoKintaiData(4)
            drSonota.NTitlePrintKbn = nkyKyuyoKintaiData(5)
            drSonota.NLastUpdateUserID = userContext.User.UserID

            drSonota = Nothing

            data.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.AddT_NkyKyuyoMeisaiSonotaRow(newRow)

        Next

        ' Reached whenever the header checks pass, and also when the employee lookup returned no
        ' row.
        Return 0

    End Function

    ''' <summary>
    ''' 究極の明細データ用意関数(項目上書き用)
    ''' </summary>
    ''' <param name="tsuki"></param>
    ''' <param name="user"></param>
    ''' <param name="meisai"></param>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Private Sub ConstructDataSetByMesiai(ByVal tsuki As String, _
                            ByVal user As String, _
                            ByVal meisai As DataRow, _
                            ByVal data As NkyKyuyoInputSheetResultData)
        ' Overlays one sheet row onto stored detail of an existing payslip, matching rows by
        ' month, run 1 and the management ID in column 2. The header gets the row's column 4/5
        ' flags; in SetData only rows with both flags false reach here, so both are set to False.
        ' Payment and deduction values and most attendance values are replaced from the grid
        ' slots; unit-price and other rows only record the updating user.
        Dim selected As DataRow()
        Dim titleRows As DataRow()
        Dim newMeisaiDr As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow
        Dim newKintaiDr As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow
        Dim newTankaDr As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow
        Dim newShikyuDr As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow
        Dim newKojoDr As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow
        Dim newSonotaDr As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow

        '明細基本情報は、最低限ロック解除を入れる
        selected = data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))
        ' Without a header row, the header step is skipped; the detail loops below still run.
        If selected.Length > 0 Then
            newMeisaiDr = CType(selected(0), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)
            '明細画面ロック解除
            newMeisaiDr.NLockFlg = NBool(meisai.Item(4))

            '次月分自動作成対象外設定
            newMeisaiDr.NJidoTaishogaiFlg = NBool(meisai.Item(5))
            newMeisaiDr.NLastUpdateUserID = user
        End If

        '給与明細勤怠情報で更新時のみ反映するもの(人ごと、月度ごと、コードごと)
        selected = data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))


        ' Attendance rows of this employee for the month and run 1, from the detail loaded in
        ' SetData.
        For Each drKintai As DataRow In selected
            newKintaiDr = CType(drKintai, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)

            ' Kind-1 attribute-007 items and kind-6 attributes 005, 006, 010, 011 and 012 are left
            ' alone and keep their stored values. Kinds are compared with literal strings, so a
            ' kind must be exactly "1" or "6".
            If "1".Equals(newKintaiDr.KoumokuKbn) And "007".Equals(newKintaiDr.KoumokuZokuseiCode) Then

            ElseIf "6".Equals(newKintaiDr.KoumokuKbn) And (CONST_6_KOUMOKUSETTEICHIKBN_005.Equals(newKintaiDr.KoumokuZokuseiCode) _
                OrElse CONST_6_KOUMOKUSETTEICHIKBN_006.Equals(newKintaiDr.KoumokuZokuseiCode) _
                OrElse CONST_6_KOUMOKUSETTEICHIKBN_010.Equals(newKintaiDr.KoumokuZokuseiCode) _
                OrElse CONST_6_KOUMOKUSETTEICHIKBN_011.Equals(newKintaiDr.KoumokuZokuseiCode) OrElse CONST_6_KOUMOKUSETTEICHIKBN_012.Equals(newKintaiDr.KoumokuZokuseiCode)) Then

            Else

                For meisaiIndex As Integer = 0 To 88

                    If NStr(meisai.Item(108 + meisaiIndex)).Equals(newKintaiDr.NKoumokuKbn) AndAlso _
                       NInt(meisai.Item(198 + meisaiIndex)) = NInt(newKintaiDr.NKoumokuID) Then
                        newKintaiDr.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                        Exit For
                    End If

                Next

                '勤怠入力区分をタイトル情報から取得
                titleRows = data.NkyTitleData.Tables(0).Select(String.Format("KoumokuKbn = '{0}' AND KoumokuID = {1}", newKintaiDr.KoumokuKbn, newKintaiDr.KoumokuID))
                If 0 < titleRows.Length Then
                    newKintaiDr.NKintaiInputKbn = titleRows(0).Item("KintaiInputKbn")
                End If
                newKintaiDr.NLastUpdateUserID = user

            End If
        Next

        '給与明細支給情報で更新時のみ反映するもの
        selected = data.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))
        ' Payment rows take the grid value of the matching slot; with no match, the stored value
        ' stays.
        For Each drShikyu As DataRow In selected
            newShikyuDr = CType(drShikyu, NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)

            For meisaiIndex As Integer = 0 To 88

                If NStr(meisai.Item(108 + meisaiIndex)).Equals(newShikyuDr.NKoumokuKbn) AndAlso _
                   NInt(meisai.Item(198 + meisaiIndex)) = NInt(newShikyuDr.NKoumokuID) Then
                    newShikyuDr.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                    Exit For
                End If

            Next
            newShikyuDr.NLastUpdateUserID = user

        Next

        '給与明細控除情報で更新時のみ反映するもの
        selected = data.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))
        ' Deduction rows follow the same slot-matching rule as payment rows.
        For Each drKojo As DataRow In selected
            newKojoDr = CType(drKojo, NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow)

            For meisaiIndex As Integer = 0 To 88

                If NStr(meisai.Item(108 + meisaiIndex)).Equals(newKojoDr.NKoumokuKbn) AndAlso _
                   NInt(meisai.Item(198 + meisaiIndex)) = NInt(newKojoDr.NKoumokuID) Then
                    newKojoDr.NKoumokuSetteichi = meisai.Item(18 + meisaiIndex)
                    Exit For
                End If

            Next
            newKojoDr.NLastUpdateUserID = user

        Next
        '給与明細単価情報で更新時のみ反映するもの
        selected = data.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))
        ' Unit-price and other rows keep their stored values; only the updating user is recorded.
        For Each drTanka As DataRow In selected
            newTankaDr = CType(drTanka, NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow)

            newTankaDr.NLastUpdateUserID = user
        Next
        '給与明細その他項目情報で更新時のみ反映するもの
        selected = data.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(String.Format("Tsuki = {0:D} AND Kai = 1 AND KanriID = {1:D}", tsuki, NStr(meisai.Item(2))))
        For Each drSonota As DataRow In selected
            newSonotaDr = CType(drSonota, NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow)

            newSonotaDr.NLastUpdateUserID = user

        Next
    End Sub
    ''' <summary>
    ''' 勤怠情報を項目設定に置き換える
    ''' </summary>
    ''' <param name="data"></param>
    ''' <param name="params"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub ChangeUwagaki(ByVal data As NkyKyuyoInputSheetResultData, _
                              ByVal params As NkyInputSheetParametersData, _
                              ByVal userContext As NkyUserContextData, Optional ByVal flg As Boolean = True)

        ' Recomputes NKoumokuSetteichiKbn on every detail row of the selected month and
        ' params.KoyouKbnID, for all employees at once. The general rule is 0 when the title data
        ' has no row with the same item kind and ID, and 1 when it has one. Kind-1 attribute-001
        ' attendance rows and kind-3 attribute-002 payment rows have their own rules, which can
        ' leave the earlier flag untouched.
        Dim filter As System.Text.StringBuilder = New System.Text.StringBuilder
        ' The same filter is used for all five tables, for example " Tsuki = 4 AND KoyouKbnID =
        ' 2"; Kai and KanriID are not part of it.
        filter.Append(String.Format(" Tsuki = {0}", params.SelectedTsuki))
        filter.Append(String.Format(" AND KoyouKbnID = {0}", params.KoyouKbnID))
        Dim cndShainInfo As String = filter.ToString
        Dim pkRows As DataRow()
        Dim keyPath As String


        pkRows = data.NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintai.Select(cndShainInfo)

        For pkCounter As Integer = 0 To pkRows.Length - 1
            With CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)
                '給与明細勤怠情報DTを問い合わせる(項目区分、項目ＩＤより該当項目ZKの場合）
                If NStr(.NKoumokuKbn) = CONST_KOUMOKUKUBUN_1 AndAlso NStr(.NKoumokuZokuseiCode) = CONST_1_KOUMOKUSETTEICHIKBN_001 Then

                    ' A fresh lookup runs for each matching row, so the employee data is queried
                    ' once per kind-1 attribute-001 item.
                    Dim inputSheetDac = New NkyKyuyoInputSheetDac
                    Dim kyuyoData As DataSet

                    kyuyoData = inputSheetDac.SelectKyuyoMeisaiData(.JimushoID, .NaibuID, .Tsuki, params.Shikyubi, .KanriID, userContext.ZennenNaibuID)

                    Try
                        '給与情報の所定労働日数と異なる場合は項目設定とする
                        If NDec(.NKoumokuSetteichi) <> NDec(kyuyoData.Tables(0).Rows(0).Item(17)) Then
                            ' The flag becomes 1 only when the stored value differs from the
                            ' employee's column 17; for example, column 17 = 20 and a value of 19
                            ' gives 1, while an equal value leaves the flag as it was.
                            CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                        End If
                    Finally
                        ' Dispose runs even if the comparison throws, for example when the lookup
                        ' returns no row and Rows(0) fails.
                        kyuyoData.Dispose()
                    End Try

                Else
                    '勤怠情報を項目設定に変更する
                    keyPath = String.Format(" KoumokuKbn = {0} AND KoumokuID = {1}", CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).NKoumokuKbn, _
                                                                                     CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).NKoumokuID)

                    '勤怠情報を項目設定に変更する
                    If 0 = data.NkyTitleData.Tables(0).Select(keyPath).Length Then
                        ' Kind and ID are inserted unquoted into the filter. No title row for them
                        ' means flag 0; any match means flag 1.
                        CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                    Else
                        CType(pkRows(pkCounter), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                    End If

                End If
            End With
        Next

        pkRows = data.NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.Select(cndShainInfo)
        Dim shainInfoEk As NkyShainInfoDac = New NkyShainInfoDac()
        ' All employee info rows for the office and client are loaded once, then searched for each
        ' payment row by KanriID.
        Dim ek As DataSet = shainInfoEk.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID)

        For pkCounter As Integer = 0 To pkRows.Length - 1
            keyPath = String.Format(" KoumokuKbn = {0} AND KoumokuID = {1}", CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuKbn, _
                                                                             CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuID)
            ' Kind-3 attribute-002 payment rows take their flag from the employee's
            ' HendoTsukinhiInputKbn; when no info row exists, the flag is left unchanged.
            If NStr(CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuKbn) = "3" AndAlso _
                     NStr(CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuZokuseiCode) = "002" Then
                Dim dr As DataRow() = ek.Tables("M_NkyShaininfo").Select("KanriID = " & CStr(CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).KanriID))
                If 0 < dr.Length Then
                    CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichiKbn = NBool(dr(0)("HendoTsukinhiInputKbn"))
                End If
            Else
                '勤怠情報を項目設定に変更する
                If 0 = data.NkyTitleData.Tables(0).Select(keyPath).Length Then
                    ' Other payment rows follow the title-table rule.
                    CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
                Else
                    CType(pkRows(pkCounter), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
                End If
            End If

        Next

        ' Deduction, unit-price and other-item rows all follow the title-table rule.
        pkRows = data.NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojo.Select(cndShainInfo)
        For pkCounter As Integer = 0 To pkRows.Length - 1
            keyPath = String.Format(" KoumokuKbn = {0} AND KoumokuID = {1}", CType(pkRows(pkCounter), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuKbn, _
                                                                             CType(pkRows(pkCounter), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuID)

            '勤怠情報を項目設定に変更する
            If 0 = data.NkyTitleData.Tables(0).Select(keyPath).Length Then
                CType(pkRows(pkCounter), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                CType(pkRows(pkCounter), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            End If
        Next

        pkRows = data.NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTanka.Select(cndShainInfo)
        For pkCounter As Integer = 0 To pkRows.Length - 1
            keyPath = String.Format(" KoumokuKbn = {0} AND KoumokuID = {1}", CType(pkRows(pkCounter), NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow).NKoumokuKbn, _
                                                                             CType(pkRows(pkCounter), NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow).NKoumokuID)

            '勤怠情報を項目設定に変更する
            If 0 = data.NkyTitleData.Tables(0).Select(keyPath).Length Then
                CType(pkRows(pkCounter), NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                CType(pkRows(pkCounter), NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            End If

        Next

        pkRows = data.NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonota.Select(cndShainInfo)
        For pkCounter As Integer = 0 To pkRows.Length - 1
            keyPath = String.Format(" KoumokuKbn = {0} AND KoumokuID = {1}", CType(pkRows(pkCounter), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuKbn, _
                                                                             CType(pkRows(pkCounter), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuID)

            '勤怠情報を項目設定に変更する
            If 0 = data.NkyTitleData.Tables(0).Select(keyPath).Length Then
                CType(pkRows(pkCounter), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_0
            Else
                CType(pkRows(pkCounter), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow).NKoumokuSetteichiKbn = KOUMOKUSETTEICHIKBN_1
            End If
        Next

    End Sub
    ''' <summary>
    ''' Promotes pending municipality changes on resident-tax rows for the office and client, then
    ''' rewrites the whole set. All rows are deleted and the edited set is bulk-inserted inside one
    ''' transaction, so either every row is replaced or, on error, the transaction is rolled back.
    ''' </summary>
    Public Sub UpdateShainJyuminzei(ByVal userContext As NkyUserContextData)

        Dim jyuminzeiData As New NkyShainJyuminzeiData
        Dim con As SqlClient.SqlConnection = Nothing
        Dim tran As SqlClient.SqlTransaction
        Dim jyuminzeiDac As New NkyShainJyuminzeiDac()

        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            ' The delete and the bulk insert share this transaction, so a failed insert cannot
            ' leave the rows deleted.
            tran = con.BeginTransaction()
            Try

                ' The loaded set is edited in memory and is exactly what gets written back.
                jyuminzeiData = jyuminzeiDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

                For Each row As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow In jyuminzeiData.M_NkyShainJyuminzei
                    ' A row changes only when its change flag is set, a pending code exists and
                    ' its pending collection type is exactly "0". It then takes the pending
                    ' municipality and personal codes, and the pending fields and flag are cleared
                    ' so it is not promoted again.
                    If NBool(row.NShichosonCodeChangeKbn) AndAlso row.NShichosonCodeAfter6 IsNot DBNull.Value AndAlso row.JyuminzeiChoshuKbnAfter6.Equals("0") Then
                        row.NShichosonCode = row.NShichosonCodeAfter6
                        row.NJyuminzeiKojinCode = row.NJyuminzeiKojinCodeAfter6
                        row.NShichosonCodeChangeKbn = False
                        row.NShichosonCodeAfter6 = DBNull.Value
                        row.NJyuminzeiKojinCodeAfter6 = DBNull.Value
                    End If
                Next

                ' Every row for the office and client is deleted, then the full set, changed and
                ' unchanged rows alike, is inserted again; the delete must come first so the
                ' insert replaces the rows rather than adding to them.
                jyuminzeiDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, tran, userContext.SubSystemVersion)
                jyuminzeiDac.BulkInsertInfo(jyuminzeiData, con, tran, userContext.SubSystemVersion, userContext.User.UserID)

                tran.Commit()

            Catch ex As Exception
                'トランザクションをロールバック
                tran.Rollback()
                ' Any failure inside the transaction, SQL or not, is rolled back and rethrown
                ' wrapped, with the original as the inner exception.
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    ' Closed here and disposed in the outer Finally; the outer block also covers
                    ' failures while opening the connection or starting the transaction.
                    con.Close()
                End If
                ' The in-memory set is released whether or not the write succeeded.
                jyuminzeiData.Dispose()
            End Try
        Catch sqlex As SqlClient.SqlException
            ' Only SqlExceptions raised before the inner Try reach this handler, because the inner
            ' handler already wraps everything else as Pap05DBException.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", sqlex)
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Sub

End Class
