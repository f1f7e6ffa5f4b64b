' Rebuilds and saves the payroll detail rows for one target month (tsuki) and a list of staff
' inside a single database transaction. GetShikyubi and GetReCalcTaisho only run lookups.
' AllReCalc does the work in a fixed order: it reads the saved rows and then deletes them. It then
' builds default rows through ConstructMeisaiData and copies saved entries onto them through
' SetOldValue. For each employment category it then runs NkyKyuyoCalcLogic.CalcKyuyo, adjusts
' flags through SetOverWrite and saves. SetOldValue and SetOverWrite change and return the DataSet
' they receive rather than building a new one. Nothing is committed until every category has been
' saved, so a failure in any pass rolls back the deletion and all earlier saves together.
Imports Jalnorex.Ixvorio
Imports Jalnorex.Ixvorio.Framework

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
''' <summary>
''' The class declares no instance fields of its own; every value it works with lives in locals and
''' parameters, and each call creates its own data access objects.
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("10.2.0")> _
Public Class NkyKyuyoMeisaiAllReCalcBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>明細回数</summary>
    ''' <remarks></remarks>
    Private Const CONST_MEISAI_KAI_1 As Integer = 1

    '''<summary>工程休日変動区分(通常で固定)</summary>
    Private Const CONST_KOTEIKYUHENDOUKBN_0 As String = "0"
    ''' <summary>振替単位区分　(通常で固定)</summary>
    Private Const CONST_FURIKAETANNIKBN_0 As String = "0"
    ''' <summary>振替単位"日"</summary>
    Private Const CONST_FURIKAETANNIKBN_1 As String = "1"
    ''' <summary>予備区分(通常で固定)</summary>
    Private Const CONST_YOBIKBN_0 As String = "0"
    ''' <summary>項目計算区分(通常で固定)</summary>
    Private Const CONST_KOUMOKUKEISANKBN_0 As String = "0"

    ''' <summary>項目区分"その他"</summary>
    Private Const CONST_KOUMOKUKBN_1 As String = "1"
    ''' <summary>項目区分"時間"</summary>
    Private Const CONST_KOUMOKUKBN_6 As String = "6"

    ''' <summary>項目設定値区分"所定労働日数"</summary>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_001 As String = "001"
    ''' <summary>項目設定値区分"勤務時間"</summary>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_007 As String = "007"
    ''' <summary>項目設定値区分"控除対象時間"</summary>
    Private Const CONST_1_KOUMOKUSETTEICHIKBN_010 As String = "010"


    ''' <summary>項目設定値区分"残業時間"</summary>
    Private Const CONST_3_KOUMOKUSETTEICHIKBN_002 As String = "002"

    ''' <summary>項目設定値区分"有給A"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_001 As String = "001"
    ''' <summary>項目設定値区分"有給B"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_002 As String = "002"
    ''' <summary>項目設定値区分"半給A"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_005 As String = "005"
    ''' <summary>項目設定値区分"半給B"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_006 As String = "006"
    ''' <summary>項目設定値区分"無給"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_007 As String = "007"
    ''' <summary>項目設定値区分"無給A"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_008 As String = "008"
    ''' <summary>項目設定値区分"残業時間"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_010 As String = "010"
    ''' <summary>項目設定値区分"遅早時間"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_011 As String = "011"
    ''' <summary>項目設定値区分"公休出勤時間"</summary>
    Private Const CONST_6_KOUMOKUSETTEICHIKBN_012 As String = "012"

    ''' <summary>
    ''' 給与計算対象の月 と 対象者を抽出.
    ''' </summary>
    ''' <param name="userContextData">ユーザーコンテキスト.</param>
    ''' <returns>抽出データ.</returns>
    ''' <remarks>
    '''   [ 抽出条件 ]
    '''   1) 所員管理サブ画面
    '''      a) 給与計算対象月 直前(前月)の支給日
    '''      b) 上記支給日の対象者 のみ
    ''' </remarks>
    Public Function GetShikyubi(ByVal userContextData As NkyUserContextData) As DataSet

        ' 給与計算対象月 と 対象者を抽出.
        Dim Dac As New NkyKyuyoMeisaiAllReCalcDac
        ' The business date is passed as its short date string with the slashes removed, so the
        ' exact text depends on the current culture's short date pattern; a year/month/day pattern
        ' gives eight digits.
        Return Dac.SelectInfoKyuyoLastTsuki(userContextData.JimushoID, userContextData.Komonsaki.NaibuID, userContextData.GyomuDate.ToShortDateString.Replace("/", ""), Nothing, Nothing, 0)
    End Function

    ''' <summary>
    ''' Returns the candidate staff for month tsuki. The business date is converted exactly as in
    ''' GetShikyubi, so both queries see the same date text.
    ''' </summary>
    Public Function GetReCalcTaisho(ByVal userContextData As NkyUserContextData, _
                                  ByVal tsuki As Integer) As DataSet

        ' 一括再計算用対象者を抽出.
        Dim Dac As New NkyKyuyoMeisaiAllReCalcDac
        Return Dac.SelectInfoKyuyoShainList(userContextData.JimushoID, userContextData.Komonsaki.NaibuID, userContextData.GyomuDate.ToShortDateString.Replace("/", ""), tsuki, Nothing, Nothing, 0)
    End Function

    ''' <summary>
    '''  一括再計算を行って保存する.
    ''' </summary>
    ''' <param name="userContextData">ユーザーコンテキスト.</param>
    ''' <param name="shikyubi">対象支給日.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub AllReCalc(ByVal userContextData As NkyUserContextData, _
                         ByVal tsuki As Integer, _
                         ByVal shikyubi As String, _
                         ByVal shainList As DataSet, _
                         ByVal saveOverWrite As Boolean)

        ' Precondition: the first table of shainList has KanriID and KoyouKbnID columns, and
        ' shainList also holds a table named T_Data with HendoTsukinhiInputKbn, which SetOldValue
        ' reads. When saveOverWrite is True, SetOldValue also copies the saved KoumokuSetteichiKbn
        ' flags, not only the values. Calculation and saving run once per distinct employment
        ' category, all on one connection and transaction.
        Dim NkyKyuyoMeisaiAllReCalcDac As New NkyKyuyoMeisaiAllReCalcDac()
        Dim NkyKyuyoMeisaiAllReCalcResultDac As New NkyKyuyoMeisaiAllReCalcResultDac

        ' Comma-and-space list of every KanriID in shainList, e.g. rows 101, 102 and 105 give
        ' "101, 102, 105"; it is the key set for reading, deleting and loading calculation data.
        Dim kanriIDs As String
        Dim kanriIDList As New ArrayList
        ' Distinct KoyouKbnID values in the order first seen; each one drives one
        ' calculate-and-save pass.
        Dim koyoKbnList As New ArrayList
        Dim meisaiData As DataSet
        Dim removeResultData As DataSet
        ' SetOldValue returns the DataSet it is given, so this ends up as the same object as
        ' meisaiData.
        Dim copyDs As DataSet
        ' Rebuilt for each category: copies of the calculated detail tables plus the master rows
        ' of that category's staff.
        Dim kyuyoMeisaiData As DataSet
        ' Comma list without spaces of one category's KanriIDs, used inside the IN (...) row
        ' filters below.
        Dim innerComKanriIDs As String

        ' 所員管理共通画面で追加対象に選択された者の一覧を取得する。
        Dim addList As DataSet

        Dim DbConnection As SqlClient.SqlConnection
        Dim DbTransaction As SqlClient.SqlTransaction

        Try

            ' Connection.Create builds the connection from the name "Pap05DB". Every call below
            ' that takes DbConnection and DbTransaction joins this one transaction.
            DbConnection = Connection.Create("Pap05DB")
            DbConnection.Open()
            DbTransaction = DbConnection.BeginTransaction

            ' The inner Try owns the transaction: any exception after BeginTransaction rolls back
            ' everything done so far, including the deletion, and is rethrown to the outer
            ' handler.
            Try

                ' The IndexOf check keeps koyoKbnList distinct; e.g. categories 2, 1, 2, 3 in row
                ' order give passes for 2, 1 and 3, in that order.
                For Each shainRow As DataRow In shainList.Tables(0).Rows
                    kanriIDList.Add(NullReplace.NStr(shainRow("kanriID")))
                    If koyoKbnList.IndexOf(NullReplace.NInt(shainRow("KoyouKbnID"))) = -1 Then
                        koyoKbnList.Add(NullReplace.NInt(shainRow("KoyouKbnID")))
                    End If
                Next shainRow
                ' The typed ToArray call needs every list item to be a String, which is why each
                ' KanriID goes through NStr when it is added.
                kanriIDs = String.Join(", ", DirectCast(kanriIDList.ToArray(GetType(String)), String()))


                '----------------------------------------
                '通常機能削除用メインIDリスト取得
                '---------------------------------------
                removeResultData = NkyKyuyoMeisaiAllReCalcResultDac.SelectData(userContextData, tsuki, kanriIDs)


                '----------------------------------------
                '通常機能の削除
                '---------------------------------------
                NkyKyuyoMeisaiAllReCalcResultDac.DeleteData(userContextData, tsuki, kanriIDs, DbConnection, DbTransaction)

                '給与明細を初期化（支給の場合）
                meisaiData = ConstructMeisaiData(userContextData, tsuki, shikyubi, shainList, DbConnection, DbTransaction)

                ' Order matters here. removeResultData was selected before DeleteData ran, so it
                ' still holds the saved values. ConstructMeisaiData built rows holding only
                ' defaults, and SetOldValue now copies the saved entries onto them. Swapping the
                ' select and the delete would leave nothing to copy, and every item would fall
                ' back to its default.
                copyDs = SetOldValue(userContextData, meisaiData, removeResultData, shainList, saveOverWrite)

                '前月の現物を読み込む（支給の場合）
                Dim kyuyoCalcLogic As New NkyKyuyoCalcLogic()
                ' Loads the shared inputs used below (ShainInfoData, ShainTsukinTeikiData,
                ' ShainKyuyoShikyubiData, ShainShoyoShikyubiData and BasicInfoData) once for all
                ' KanriIDs. Inside the category loop only the six detail DataSets are replaced.
                Dim nkyKyuyoCalcData As NkyKyuyoCalcResultData = kyuyoCalcLogic.GetKyuyoCalcData(userContextData, kanriIDs, tsuki, DbConnection, DbTransaction)

                ' RyoritsuData is replaced with the rate master rows that ConstructMeisaiData
                ' read, so every category pass calculates with that same table.
                nkyKyuyoCalcData.RyoritsuData = New NkyRyoritsuData
                nkyKyuyoCalcData.RyoritsuData.Merge(copyDs.Tables("M_NkyRyoritsu"))

                '----------------------------------------
                '給与計算
                '---------------------------------------

                For Each koyoKbnID As Integer In koyoKbnList

                    ' Fresh DataSets for each pass, so rows from the previous category never leak
                    ' into this calculation or into the save below.
                    nkyKyuyoCalcData.KyuyoCalcData = New NkyKyuyoMeisaiData
                    nkyKyuyoCalcData.KyuyoCalcKintaiData = New NkyKyuyoMeisaiKintaiData
                    nkyKyuyoCalcData.KyuyoCalcTankaData = New NkyKyuyoMeisaiTankaData
                    nkyKyuyoCalcData.KyuyoCalcShikyuData = New NkyKyuyoMeisaiShikyuData
                    nkyKyuyoCalcData.KyuyoCalcKojoData = New NkyKyuyoMeisaiKojoData
                    nkyKyuyoCalcData.KyuyoCalcSonotaData = New NkyKyuyoMeisaiSonotaData

                    ' Each Select narrows the combined rows to the current category, e.g.
                    ' "KoyouKbnID = 2". Merge then copies those rows into the typed DataSet that
                    ' CalcKyuyo reads and updates.
                    nkyKyuyoCalcData.KyuyoCalcData.Merge(copyDs.Tables("T_NkyKyuyoMeisai").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))
                    nkyKyuyoCalcData.KyuyoCalcKintaiData.Merge(copyDs.Tables("T_NkyKyuyoMeisaiKintai").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))
                    nkyKyuyoCalcData.KyuyoCalcTankaData.Merge(copyDs.Tables("T_NkyKyuyoMeisaiTanka").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))
                    nkyKyuyoCalcData.KyuyoCalcShikyuData.Merge(copyDs.Tables("T_NkyKyuyoMeisaiShikyu").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))
                    nkyKyuyoCalcData.KyuyoCalcKojoData.Merge(copyDs.Tables("T_NkyKyuyoMeisaiKojo").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))
                    nkyKyuyoCalcData.KyuyoCalcSonotaData.Merge(copyDs.Tables("T_NkyKyuyoMeisaiSonota").Select(String.Format("KoyouKbnID = {0}", koyoKbnID)))

                    '臨時データ（特定雇用区分分）について再計算処理
                    Dim calcLogic As New NkyKyuyoCalcLogic()
                    ' CalcKyuyo works on nkyKyuyoCalcData in place; the copies taken below pick up
                    ' its results from KyuyoCalcData and the other detail DataSets.
                    calcLogic.CalcKyuyo(userContextData, nkyKyuyoCalcData)

                    ' 追加対象者の一覧を取得する。
                    innerComKanriIDs = String.Join(",", (From row As NkyShainInfoData.M_NkyShainInfoRow In nkyKyuyoCalcData.ShainInfoData.M_NkyShainInfo _
                                                         Where row.KoyouKbnID = koyoKbnID _
                                                         Select kanriIDText = row.KanriID.ToString()).ToArray())

                    ' innerComKanriIDs holds the KanriIDs of the ShainInfoData rows in this
                    ' category, e.g. "101,105". Only those staff members' master rows are copied
                    ' into the save set.
                    kyuyoMeisaiData = New DataSet()

                    ' Copy detaches each table from its calculation DataSet so it can be added
                    ' here; a DataTable can belong to only one DataSet at a time.
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcData.T_NkyKyuyoMeisai.Copy)
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcKintaiData.T_NkyKyuyoMeisaiKintai.Copy)
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcTankaData.T_NkyKyuyoMeisaiTanka.Copy)
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcShikyuData.T_NkyKyuyoMeisaiShikyu.Copy)
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcKojoData.T_NkyKyuyoMeisaiKojo.Copy)
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.KyuyoCalcSonotaData.T_NkyKyuyoMeisaiSonota.Copy)

                    ' Clone gives an empty table with the same schema, and ImportRow then adds
                    ' only this category's rows, keeping each row's values and RowState.
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.ShainInfoData.M_NkyShainInfo.Clone)
                    Dim addRows As DataRow() = nkyKyuyoCalcData.ShainInfoData.M_NkyShainInfo.Select(String.Format("KanriID IN ({0})", innerComKanriIDs))
                    For Each addRow As DataRow In addRows
                        kyuyoMeisaiData.Tables("M_NkyShainInfo").ImportRow(addRow)
                    Next

                    ' Same clone-then-import pattern for M_NkyShainTsukinTeiki, limited to the
                    ' same KanriIDs.
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki.Clone)
                    addRows = nkyKyuyoCalcData.ShainTsukinTeikiData.M_NkyShainTsukinTeiki.Select(String.Format("KanriID IN ({0})", innerComKanriIDs))
                    For Each addRow As DataRow In addRows
                        kyuyoMeisaiData.Tables("M_NkyShainTsukinTeiki").ImportRow(addRow)
                    Next

                    ' M_NkyShainKyuyoShikyubi rows are copied the same way. The tax step below
                    ' writes Genzeigaku into these copies, not into nkyKyuyoCalcData.
                    kyuyoMeisaiData.Tables.Add(nkyKyuyoCalcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Clone)
                    addRows = nkyKyuyoCalcData.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Select(String.Format("KanriID IN ({0})", innerComKanriIDs))
                    For Each addRow As DataRow In addRows
                        kyuyoMeisaiData.Tables("M_NkyShainKyuyoShikyubi").ImportRow(addRow)
                    Next

                    ' SetOverWrite changes flags in kyuyoMeisaiData and returns that same DataSet,
                    ' so addList and kyuyoMeisaiData are one object; everything below edits the
                    ' rows that UpdateData saves.
                    addList = SetOverWrite(userContextData, kyuyoMeisaiData)
                    ' Runs only when the first M_NkyBasicInfo row has TeigakuGenzeiKbn set. It
                    ' fills each staff member's Genzeigaku for month tsuki and recomputes
                    ' SpecialKojoZan.
                    If nkyKyuyoCalcData.BasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn Then
                        For Each shainRow As NkyShainInfoData.M_NkyShainInfoRow In CType(addList.Tables("M_NkyShainInfo"), NkyShainInfoData.M_NkyShainInfoDataTable).Rows
                            ' Staff rows with SpecialKojoTaishoKbn set are skipped and keep their
                            ' loaded values.
                            If shainRow.SpecialKojoTaishoKbn Then
                                Continue For
                            End If
                            ' Finds this staff member's calculated header for month tsuki. The
                            ' next query then picks the payment-date row with the same Tsuki, Kai
                            ' and KanriID.
                            Dim meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = (From row As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In CType(addList.Tables("T_NkyKyuyoMeisai"), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable) _
                                                       Where row.Tsuki = tsuki _
                                                       AndAlso row.KanriID = shainRow.KanriID).FirstOrDefault
                            Dim Shikyu As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = (From row As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In CType(addList.Tables("M_NkyShainKyuyoShikyubi"), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable) _
                                                   Where row.Tsuki = meisaiRow.Tsuki _
                                                   AndAlso row.Kai = meisaiRow.Kai _
                                                   AndAlso row.KanriID = meisaiRow.KanriID).FirstOrDefault

                            ' The month's amount from the header is stored on the payment-date row
                            ' first, so the total below already includes it.
                            Shikyu.Genzeigaku = meisaiRow.GetsujiGenzeiGaku

                            ' The fixed Shikyubi range is inclusive at both ends. A header dated
                            ' inside it sets SpecialKojoGakuKbn; one outside leaves the flag as
                            ' loaded.
                            If meisaiRow.Shikyubi >= #6/1/2024# AndAlso meisaiRow.Shikyubi <= #12/31/2024# Then
                                shainRow.SpecialKojoGakuKbn = True
                            End If

                            ' Totals Genzeigaku over every M_NkyShainKyuyoShikyubi row of this
                            ' staff member in addList and every M_NkyShainShoyoShikyubi row in the
                            ' calculation data.
                            Dim jitsushikyuGaku As Decimal = 0
                            Call (From row As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In CType(addList.Tables("M_NkyShainKyuyoShikyubi"), NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable) _
                                                   Where row.KanriID = meisaiRow.KanriID _
                                                   ).ToList().ForEach(Sub(row) jitsushikyuGaku += row.Genzeigaku)
                            Call (From row As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In nkyKyuyoCalcData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi _
                                                   Where row.KanriID = meisaiRow.KanriID _
                                                   ).ToList().ForEach(Sub(row) jitsushikyuGaku += row.Genzeigaku)

                            ' Example: SpecialKojoGaku 30000 with payroll amounts 10000 and 12000
                            ' and a bonus amount of 5000 leaves 3000. With a bonus amount of 10000
                            ' the difference is -2000, which the next line stores as 0.
                            shainRow.SpecialKojoZan = shainRow.SpecialKojoGaku - jitsushikyuGaku
                            If shainRow.SpecialKojoZan < 0 Then shainRow.SpecialKojoZan = 0

                        Next
                    End If
                    ' Saves this category's rows through the shared transaction; nothing is
                    ' committed until every category has been processed.
                    NkyKyuyoMeisaiAllReCalcResultDac.UpdateData(userContextData, addList, DbConnection, DbTransaction)

                Next

                ' A single commit after the loop makes the deletion and every category's save take
                ' effect together.
                DbTransaction.Commit()

            Catch ex As Exception
                ' Rollback also undoes DeleteData, so the saved detail rows stay as they were
                ' before the call.
                DbTransaction.Rollback()
                Throw ex

            Finally
                ' Runs on success and failure alike; the outer Finally still disposes the
                ' connection.
                If Not DbConnection Is Nothing Then DbConnection.Close()
            End Try
        Catch ex As Exception

            Throw ex

        Finally
            ' Each disposal below is guarded against Nothing because a failure early in the inner
            ' block can leave any of these unassigned.
            If Not DbConnection Is Nothing Then DbConnection.Dispose()

            NkyKyuyoMeisaiAllReCalcResultDac = Nothing
            NkyKyuyoMeisaiAllReCalcDac = Nothing

            If Not removeResultData Is Nothing Then removeResultData.Dispose()
            If Not meisaiData Is Nothing Then meisaiData.Dispose()
            If Not copyDs Is Nothing Then copyDs.Dispose()
            If Not kyuyoMeisaiData Is Nothing Then kyuyoMeisaiData.Dispose()
            If Not addList Is Nothing Then addList.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' 明細項目データを作成.
    ''' </summary>
    ''' <param name="userContextData">ユーザーコンテキスト.</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Private Function ConstructMeisaiData(ByVal userContextData As NkyUserContextData, _
                                         ByVal tsuki As Integer, _
                                         ByVal shikyubi As String, _
                                         ByVal shainList As DataSet, _
                                         ByVal con As SqlClient.SqlConnection, _
                                         ByVal trans As SqlClient.SqlTransaction) As DataSet

        'SQLの結果を格納するデータセット
        Dim ds As DataSet

        ' Builds default detail rows for every staff member in shainList without reading anything
        ' saved for the month. For each person it makes one header row plus Kintai, Tanka, Shikyu,
        ' Kojo and Sonota item rows, all with Kai 1. The result holds copies of the six detail
        ' tables plus M_NkyRyoritsu, under the table names that AllReCalc and SetOldValue look up.
        Dim kanriID As Integer
        Dim koyouKbnID As Integer
        Dim koumokuZokuseiCode As String
        ' Taken from the initialization row and passed to SelectKintaiYuukyuData alongside the
        ' current kanriID.
        Dim zennenKanriID As Integer

        '初期化用　データ行
        Dim dt As DataRow

        '明細項目マスタ取得用DAC
        Dim NkyKyuyoMeisaiInputDac As New NkyKyuyoMeisaiInputDac


        '料率マスタ取得用DAC
        Dim NkyRyoritsuDac As New NkyRyoritsuDac

        ' 明細項目登録(初期データのみ)データテーブル
        ' ・明細项目データテーブル
        Dim meisaiDs As New DataSet
        ' These typed DataSets serve only as row factories and accumulators; their tables are
        ' copied into meisaiDs at the end.
        Dim MeisaiDt As New NkyKyuyoMeisaiData
        Dim KintaiDt As New NkyKyuyoMeisaiKintaiData
        Dim TankaDt As New NkyKyuyoMeisaiTankaData
        Dim ShikyuDt As New NkyKyuyoMeisaiShikyuData
        Dim KojoDt As New NkyKyuyoMeisaiKojoData
        Dim SonotaDt As New NkyKyuyoMeisaiSonotaData
        ' This first instance is replaced by the result of NkyRyoritsuDac.SelectInfo after the
        ' staff loop.
        Dim RyoritsuDt As New NkyRyoritsuData

        Dim Row As DataRow


        ''------------------- T_NkyKyuyoMeisai -----------------------------


        For Each SRow As DataRow In shainList.Tables(0).Rows
            ' Every query below runs again for each staff member, and each row it produces is
            ' stamped with this kanriID.
            kanriID = NullReplace.NInt(SRow.Item("KanriID"))
            koyouKbnID = NullReplace.NInt(SRow.Item("KoyouKbnID"))

            ' Only the first row of this result is read, so the query must return at least one row
            ' for every staff member in the list.
            ds = NkyKyuyoMeisaiInputDac.SelectMesaiInitializeInfo(userContextData.JimushoID, _
                                                                  userContextData.Komonsaki.NaibuID, _
                                                                  tsuki, shikyubi, _
                                                                  kanriID, userContextData.ZennenNaibuID, _
                                                                  con, trans, 0)

            dt = ds.Tables(0).Rows(0)

            '----------------------------------
            '前処理
            '----------------------------------
            Row = MeisaiDt.T_NkyKyuyoMeisai.NewT_NkyKyuyoMeisaiRow

            ' SetOldValue may later restore Comment, JidoTaishogaiFlg, Chosei, JikanTanka and
            ' TsukinIkkatsuShikyu on this header from the saved one. The other columns keep what
            ' is set here.
            With CType(Row, NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)

                .NJimushoID = userContextData.JimushoID
                .NNaibuID = userContextData.Komonsaki.NaibuID
                .NTsuki = tsuki
                .NKai = CONST_MEISAI_KAI_1
                .NKanriID = kanriID
                .NShainCode = dt.Item("ShainCode")
                .NShainName = dt.Item("ShainName")
                .NShainNameFurigana = dt.Item("ShainNameFurigana")
                .NKoyouKbnID = dt.Item("KoyouKbnID")
                .NKoyouKbnName = dt.Item("KoyouKbnName")
                .NBukaCode = dt.Item("BukaCode")
                .NBukaName = dt.Item("BukaName")
                .NYakushokuID = dt.Item("YakushokuID")
                .NYakushokuName = dt.Item("YakushokuName")
                .NJigyoshoCode = dt.Item("JigyoshoCode")
                .NJigyoshoName = dt.Item("JigyoshoName")
                .NShikyubi = dt.Item("Shikyubi")
                .NBirthday = dt.Item("Birthday")
                .NHokenChoshuKbn = dt.Item("HokenChoshuKbn")
                .NShiharaiKbn = dt.Item("ShiharaiKbn")
                .NKoyoHokenKbn = dt.Item("KoyoHokenKbn")
                .NRodoHokenKbn = dt.Item("RodoHokenKbn")
                .NRosaiHokenKbn = dt.Item("RosaiHokenKbn")


                ' Totals and tax figures start at zero rather than being read, so the header holds
                ' no amounts until the calculation runs.
                .NTotalShikyu = 0D
                .NKazeiTaisho = 0D
                .NHikazeiTaisho = 0D
                .NTsukinIkkatsuShikyu = 0D
                .NChinginShukeiTaisho = 0D
                .NHoushuShukeiTaisho = 0D

                ' The same source value fills both Fuyosu and ChoseiMaeFuyosu, and FuyosuChoseiKbn
                ' is cleared, so no adjustment is recorded at this point.
                .NFuyosu = dt.Item("GensenFuyosu")

                .NFuyosuChoseiKbn = False
                .NChoseiMaeFuyosu = dt.Item("GensenFuyosu")


                ' FuyosuChoseiNeedKbn is True only when all three hold: HaiKbn true, HaiKojoKbn
                ' equal to "1" (the value of CONST_FURIKAETANNIKBN_1, reused here) and
                ' GensenFuyosuKbn false.
                If NullReplace.NBool(dt.Item("HaiKbn")) AndAlso _
                   NullReplace.NStr(dt.Item("HaiKojoKbn")).Equals(CONST_FURIKAETANNIKBN_1) AndAlso _
                   NullReplace.NBool(dt.Item("GensenFuyosuKbn")) = False Then

                    .NFuyosuChoseiNeedKbn = True
                Else
                    .NFuyosuChoseiNeedKbn = False
                End If

                .NShahoKei = 0D
                .NKojoGokei = 0D
                .NChosei = 0D
                .NKojoSokei = 0D
                .NSashihikiShikyu = 0D
                .NNenTotalShikyu = 0D
                .NKinsenShiharai = 0D
                .NGenbutsuShiharai = 0D
                .NKoteikyuHendouKbn = CONST_KOTEIKYUHENDOUKBN_0
                ' ShoteiRoudou hours and days and the three Warimashi rates come straight from the
                ' initialization row, while JikanTanka starts at 0.
                .NShoteiRoudouJikan = dt.Item("NichiShoteiRoudouJikan")
                .NShoteiRoudouNissu = dt.Item("ShoteiRoudouNissu")
                .NTsukiShoteiRoudouJikan = dt.Item("TsukiShoteiRoudouJikan")
                .NTsukiShoteiRoudouNissu = dt.Item("TsukiShoteiRoudouNissu")
                .NJikanTanka = 0D
                .NZenZenWarimashiRitsu = dt.Item("ZenZenWarimashiRitsu")
                .NZenWarimashiRitsu1 = dt.Item("ZenWarimashiRitsu1")
                .NWarimashiRitsu = dt.Item("WarimashiRitsu")
                .NJikanKbn = dt.Item("JikanKbn")
                '--------- 20110725 START 明細項目が取得されない不具合対応 契約タイプが旧タイプの場合は、逆にしておく ----------
                If "0".Equals(NullReplace.NStr(dt.Item("YuukyuFurikaeTanniKbn"))) Then

                    ' The stored value is the inverse of the source: a YuukyuFurikaeTanniKbn of
                    ' "0" becomes "1", and every other value becomes "0".
                    .NFurikaeTanniKbn = CONST_FURIKAETANNIKBN_1
                Else

                    .NFurikaeTanniKbn = CONST_FURIKAETANNIKBN_0
                End If
                '--------- 20110725 END 明細項目が取得されない不具合対応 契約タイプが旧タイプの場合は、逆にしておく ----------
                .NZenYuukyuFurikaeZanJikan = 0D
                .NYuukyuFurikaeZanJikan = 0D
                .NJidoTaishogaiFlg = False
                .NLockFlg = False
                .NMeisaiMakingKbn = True    '手動で
                .NKaniYoshikiKbn = dt.Item("KaniYoshikiKbn")
                .NKyuyoMeisaiYobiFieldBit = False
                .NKyuyoMeisaiYobiFieldChar = CONST_YOBIKBN_0
                .NLastUpdateUserID = userContextData.User.UserID
                .NGetsujiGenzeimaeRuikei = 0D
                .NGetsujiGenzeimaeKojoZan = 0D
                .NGetsujiGenzeimaeShotokuzei = 0D
                .NGetsujiGenzeiGaku = 0D
                .NGetsujiGenzeiZan = 0D
            End With

            MeisaiDt.T_NkyKyuyoMeisai.AddT_NkyKyuyoMeisaiRow(Row)

            ''------------------------ NkyKyuyoMeisaiKintai 前月分データ取得 -----------------------------

            ds = NkyKyuyoMeisaiInputDac.SelectKintaiData(userContextData.JimushoID, _
                                                         userContextData.Komonsaki.NaibuID, _
                                                         shikyubi, _
                                                         koyouKbnID, _
                                                         con, _
                                                         trans, 0)

            '----------------------------------
            '前処理
            '----------------------------------

            For Each krow As DataRow In ds.Tables(0).Rows

                ' The first attendance query is keyed by payment date and employment category, not
                ' by staff. Every staff member in the same category therefore gets the same set of
                ' items, each stamped with that person's kanriID.
                Row = KintaiDt.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow

                With CType(Row, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID
                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    ' The rules below look at the attribute code alone, not at KoumokuKbn.
                    koumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))

                    '------マスタの値を設定--------
                    If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(koumokuZokuseiCode) OrElse _
                       CONST_1_KOUMOKUSETTEICHIKBN_010.Equals(koumokuZokuseiCode) Then

                        ' Codes "001" and "010" start at the staff member's ShoteiRoudouNissu and
                        ' every other code at 0; e.g. with ShoteiRoudouNissu 20, a "001" item
                        ' starts at 20.
                        .NKoumokuSetteichi = NullReplace.NDec(dt.Item("ShoteiRoudouNissu"))
                    Else
                        .NKoumokuSetteichi = 0D
                    End If

                    If CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(koumokuZokuseiCode) OrElse _
                      CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(koumokuZokuseiCode) Then

                        ' Only codes "001" and "007" start with KoumokuSetteichiKbn False. So
                        ' "010" gets a value from the master but still starts with the flag True.
                        .NKoumokuSetteichiKbn = False
                    Else
                        .NKoumokuSetteichiKbn = True
                    End If

                    .NKoumokuZokuseiCode = koumokuZokuseiCode
                    .NKintaiInputKbn = NullReplace.NStr(krow.Item("KintaiInputKbn"))
                    .NKagenKbn = NullReplace.NStr(krow.Item("KagenKbn"))
                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))
                    .NLastUpdateUserID = userContextData.User.UserID

                End With

                KintaiDt.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(Row)

            Next

            '--------------- NkyKyuyoMeisaiKintai 有休項目データ 前年度分遡り発生してる場合 前年度分取得 --------------------
            zennenKanriID = NullReplace.NInt(dt.Item("ZennenKanriID"))

            ' A second attendance query supplies the leave items. It also receives zennenKanriID
            ' and userContextData.ZennenNaibuID, and its rows go into the same Kintai table.
            ds = NkyKyuyoMeisaiInputDac.SelectKintaiYuukyuData(userContextData.JimushoID, _
                                                               userContextData.Komonsaki.NaibuID, _
                                                               tsuki, _
                                                               shikyubi, _
                                                               kanriID, _
                                                               zennenKanriID, _
                                                               userContextData.ZennenNaibuID, _
                                                               koyouKbnID, _
                                                               con, _
                                                               trans, 0, False)

            For Each krow As DataRow In ds.Tables(0).Rows

                Row = KintaiDt.T_NkyKyuyoMeisaiKintai.NewT_NkyKyuyoMeisaiKintaiRow

                With CType(Row, NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID
                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    koumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))

                    ' Default value by attribute code: "001" and "005" read AKoumokuSetteichi,
                    ' "002" and "006" read BKoumokuSetteichi, "007" and "008" read the two
                    ' FurikaeZanJikan columns, and any other code gets 0.
                    Select Case koumokuZokuseiCode
                        Case CONST_6_KOUMOKUSETTEICHIKBN_001, CONST_6_KOUMOKUSETTEICHIKBN_005

                            ' When YuukyuFuyoKbn is false the value is 0. When it is true and
                            ' tsuki differs from YuukyuKoushinTsuki, the query's A value is used.
                            ' When tsuki equals YuukyuKoushinTsuki, neither branch assigns, so the
                            ' value stays as the new row holds it. E.g. with YuukyuKoushinTsuki 4,
                            ' month 5 takes the A value and month 4 assigns nothing.
                            If NullReplace.NBool(dt.Item("YuukyuFuyoKbn")) = False Then '-- 前年度分付与なし
                                .NKoumokuSetteichi = 0D
                            ElseIf tsuki <> NullReplace.NInt(dt.Item("YuukyuKoushinTsuki")) Then

                                .NKoumokuSetteichi = NullReplace.NDec(krow.Item("AKoumokuSetteichi"))
                            End If

                        ' Same three-way rule as above, reading BKoumokuSetteichi instead.
                        Case CONST_6_KOUMOKUSETTEICHIKBN_002, CONST_6_KOUMOKUSETTEICHIKBN_006

                            If NullReplace.NBool(dt.Item("YuukyuFuyoKbn")) = False Then '-- 前年度分付与なし
                                .NKoumokuSetteichi = 0D
                            ElseIf tsuki <> NullReplace.NInt(dt.Item("YuukyuKoushinTsuki")) Then

                                .NKoumokuSetteichi = NullReplace.NDec(krow.Item("BKoumokuSetteichi"))
                            End If

                        ' Codes "007" and "008" read their columns regardless of YuukyuFuyoKbn or
                        ' the update month.
                        Case CONST_6_KOUMOKUSETTEICHIKBN_007

                            .NKoumokuSetteichi = NullReplace.NDec(krow.Item("ZenYuukyuFurikaeZanJikan"))

                        Case CONST_6_KOUMOKUSETTEICHIKBN_008

                            .NKoumokuSetteichi = NullReplace.NDec(krow.Item("YuukyuFurikaeZanJikan"))
                        Case Else

                            .NKoumokuSetteichi = 0D
                    End Select

                    '------マスタの値を設定--------
                    If CONST_6_KOUMOKUSETTEICHIKBN_001.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_002.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_005.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_006.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_007.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_008.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_010.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_011.Equals(koumokuZokuseiCode) OrElse _
                       CONST_6_KOUMOKUSETTEICHIKBN_012.Equals(koumokuZokuseiCode) Then

                        ' Every leave code named by this class ("001", "002", "005" to "008",
                        ' "010" to "012") starts with KoumokuSetteichiKbn False, and codes outside
                        ' that list start True. SetOldValue and SetOverWrite may change the flag
                        ' afterwards.
                        .NKoumokuSetteichiKbn = False
                    Else
                        .NKoumokuSetteichiKbn = True
                    End If

                    .NKoumokuZokuseiCode = koumokuZokuseiCode
                    ' Filled from the query's YuukyuInputKbn column, unlike the first attendance
                    ' query, which supplies KintaiInputKbn directly.
                    .NKintaiInputKbn = NullReplace.NStr(krow.Item("YuukyuInputKbn"))
                    .NKagenKbn = NullReplace.NStr(krow.Item("KagenKbn"))
                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))
                    .NLastUpdateUserID = userContextData.User.UserID

                End With

                KintaiDt.T_NkyKyuyoMeisaiKintai.AddT_NkyKyuyoMeisaiKintaiRow(Row)

            Next

            ''------------------------ NkyKyuyoMeisaiTanka データ -----------------------------

            ds = NkyKyuyoMeisaiInputDac.SelectTankaData(userContextData.JimushoID, _
                                                         userContextData.Komonsaki.NaibuID, _
                                                         tsuki, _
                                                         shikyubi, _
                                                         kanriID, koyouKbnID, con, trans, 0)


            ' Tanka rows start with value 0 and flag False. TankaHasuShoriTanni,
            ' TankaHasuShoriKbn, KoumokuKeisanKbn and Hikazei come from the query row.
            For Each krow As DataRow In ds.Tables(0).Rows

                'データ構造用
                Row = TankaDt.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow

                'データ格納
                With CType(Row, NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID
                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D
                    .NKoumokuSetteichiKbn = False
                    .NKoumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))
                    .NKoumokuKeisanKbn = NullReplace.NStr(krow.Item("KoumokuKeisanKbn"))
                    .NTankaHasuShoriTanni = NullReplace.NStr(krow.Item("TankaHasuShoriTanni"))
                    .NTankaHasuShoriKbn = NullReplace.NStr(krow.Item("TankaHasuShoriKbn"))
                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))
                    .NHikazei = NullReplace.NDec(krow.Item("Hikazei"))
                    .NLastUpdateUserID = userContextData.User.UserID

                    'データセットに追加
                End With

                TankaDt.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(Row)
            Next

            ''------------------------ NkyKyuyoMeisaiShikyu データ -----------------------------

            ds = NkyKyuyoMeisaiInputDac.SelectShikyuData(userContextData.JimushoID, _
                                                         userContextData.Komonsaki.NaibuID, _
                                                         tsuki, _
                                                         shikyubi, _
                                                         kanriID, koyouKbnID, con, trans, 0)

            ' Shikyu rows start with value 0, flag False and zeroed KazeiTaisho and HikazeiTaisho.
            ' SetOverWrite later sets the flag True for rows whose KoumokuKeisanKbn is "0".
            For Each krow As DataRow In ds.Tables(0).Rows
                'データ構造用
                Row = ShikyuDt.T_NkyKyuyoMeisaiShikyu.NewT_NkyKyuyoMeisaiShikyuRow

                With CType(Row, NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)

                    '-------- 新規 -> 無条件で↓↓---------
                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID
                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D
                    .NKoumokuSetteichiKbn = False
                    .NKoumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))
                    .NKoumokuKeisanKbn = NullReplace.NStr(krow.Item("KoumokuKeisanKbn"))
                    .NShikyuHasuShori = NullReplace.NStr(krow.Item("ShikyuHasuShori"))
                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))
                    .NKazeiTaisho = 0D
                    .NHikazeiTaisho = 0D
                    .NChinginShukeiKbn = NullReplace.NStr(krow.Item("ChinginShukeiKbn"))
                    .NHoushuShukeiKbn = NullReplace.NStr(krow.Item("HoushuShukeiKbn"))
                    .NLastUpdateUserID = userContextData.User.UserID

                End With

                ShikyuDt.T_NkyKyuyoMeisaiShikyu.AddT_NkyKyuyoMeisaiShikyuRow(Row)
            Next

            ''------------------------ NkyKyuyoMeisaiKojo データ -----------------------------

            ds = NkyKyuyoMeisaiInputDac.SelectKojoData(userContextData.JimushoID, _
                                                       userContextData.Komonsaki.NaibuID, _
                                                       tsuki, _
                                                       shikyubi, _
                                                       kanriID, koyouKbnID, con, trans, 0)


            '----------------------------------
            '前処理
            '----------------------------------

            For Each krow As DataRow In ds.Tables(0).Rows
                'データ構造用
                Row = KojoDt.T_NkyKyuyoMeisaiKojo.NewT_NkyKyuyoMeisaiKojoRow

                'データ格納
                With CType(Row, NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow)

                    '-------- 新規 -> 無条件で↓↓---------
                    .NJimushoID = userContextData.JimushoID
                    ' Kojo rows follow the Shikyu pattern. Here too SetOverWrite later sets the
                    ' flag True for KoumokuKeisanKbn "0".
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID
                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D
                    .NKoumokuSetteichiKbn = False
                    .NKoumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))
                    .NKoumokuKeisanKbn = NullReplace.NStr(krow.Item("KoumokuKeisanKbn"))
                    .NKojoHasuShori = NullReplace.NStr(krow.Item("KojoHasuShori"))
                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))
                    .NLastUpdateUserID = userContextData.User.UserID

                End With

                KojoDt.T_NkyKyuyoMeisaiKojo.AddT_NkyKyuyoMeisaiKojoRow(Row)
            Next

            ''------------------------ NkyKyuyoMeisaiSonota データ -----------------------------

            ds = NkyKyuyoMeisaiInputDac.SelectSonotaData(userContextData.JimushoID, _
                                                         userContextData.Komonsaki.NaibuID, _
                                                         shikyubi, _
                                                         koyouKbnID, con, trans, 0)

            ' Sonota rows come from a query keyed only by payment date and employment category,
            ' and they are the only detail rows that start with KoumokuSetteichiKbn True.
            For Each krow As DataRow In ds.Tables(0).Rows
                'データ構造用
                Row = SonotaDt.T_NkyKyuyoMeisaiSonota.NewT_NkyKyuyoMeisaiSonotaRow

                'データ格納
                With CType(Row, NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow)

                    '-------- 新規 -> 無条件で↓↓---------
                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = tsuki
                    .NKai = CONST_MEISAI_KAI_1
                    .NKanriID = kanriID

                    .NKoyouKbnID = dt.Item("KoyouKbnID")

                    .NKoumokuLayoutID = NullReplace.NInt(krow.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NullReplace.NStr(krow.Item("KoumokuKbn"))
                    .NKoumokuID = NullReplace.NInt(krow.Item("KoumokuID"))
                    .NKoumokuDisplayName = NullReplace.NStr(krow.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D
                    .NKoumokuSetteichiKbn = True
                    .NKoumokuZokuseiCode = NullReplace.NStr(krow.Item("KoumokuZokuseiCode"))

                    .NTitlePrintKbn = NullReplace.NStr(krow.Item("TitlePrintKbn"))

                    .NLastUpdateUserID = userContextData.User.UserID

                End With

                SonotaDt.T_NkyKyuyoMeisaiSonota.AddT_NkyKyuyoMeisaiSonotaRow(Row)

            Next

        Next

        ''------------------ 料率マスタデータの取得------------------
        RyoritsuDt = NkyRyoritsuDac.SelectInfo(userContextData.JimushoID, _
                                               userContextData.Komonsaki.NaibuID, _
                                               Nothing, Nothing, 0)

        ' 返却値に各データセットのコピーを追加.

        meisaiDs.Tables.Add(MeisaiDt.T_NkyKyuyoMeisai.Copy)
        ' The rate master was read once after the staff loop, and that call takes no connection or
        ' transaction. Copy is needed because each table still belongs to its typed DataSet;
        ' M_NkyRyoritsu is the table AllReCalc merges into RyoritsuData.
        meisaiDs.Tables.Add(KintaiDt.T_NkyKyuyoMeisaiKintai.Copy)
        meisaiDs.Tables.Add(TankaDt.T_NkyKyuyoMeisaiTanka.Copy)
        meisaiDs.Tables.Add(ShikyuDt.T_NkyKyuyoMeisaiShikyu.Copy)
        meisaiDs.Tables.Add(KojoDt.T_NkyKyuyoMeisaiKojo.Copy)
        meisaiDs.Tables.Add(SonotaDt.T_NkyKyuyoMeisaiSonota.Copy)
        meisaiDs.Tables.Add(RyoritsuDt.M_NkyRyoritsu.Copy)

        ' An empty shainList gives six empty detail tables plus the rate table.
        Return meisaiDs

    End Function
    ''' <summary>
    ''' 保存済みのデータの内容をコピー、追加、上書き対象等では上書きせずに採用して
    ''' クライアントに送り返すデータセットを取得する
    ''' </summary>
    ''' <param name="userContextData">UserContextData</param>
    ''' <param name="newDs">新しく作成した明細のdataset</param>
    ''' <param name="oldDs">過去に保存している項目だけがついているdataset</param>
    ''' <param name="shainList">対象者一覧</param>
    ''' <param name="saveOverWrite">上書き設定</param>
    ''' <returns></returns>
    ''' <remarks>繰り返し計算をしない</remarks>
    Private Function SetOldValue(ByVal userContextData As NkyUserContextData, _
                                ByVal newDs As DataSet, _
                                ByVal oldDs As DataSet, _
                                ByVal shainList As DataSet, _
                                ByVal saveOverWrite As Boolean) As DataSet


        ' Copies saved entries from oldDs onto the freshly built rows of newDs and returns newDs
        ' itself. Item rows are matched on KanriID, KoumokuKbn and KoumokuID, and header rows on
        ' KanriID alone. Only the first match is used, and rows with no saved counterpart keep
        ' their defaults. Flags are copied only when saveOverWrite is True, apart from the forced
        ' Shikyu rule below.
        Dim KintaiRows As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow()
        Dim TankaRows As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow()
        Dim ShikyuRows As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow()
        Dim KojoRows As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow()
        Dim SonotaRows As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow()

        Dim MeisaiRows As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow()
        Dim whereString As String


        '勤怠は比較できる仕組みに変更になった-----------------
        For Each kintaiRow As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In newDs.Tables("T_NkyKyuyoMeisaiKintai").Rows

            ' KoumokuKbn is quoted as text in the filter while KanriID and KoumokuID are numeric,
            ' e.g. KanriID = 101 AND KoumokuKbn = '6' AND KoumokuID = 12.
            whereString = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", kintaiRow.KanriID, kintaiRow.KoumokuKbn, kintaiRow.KoumokuID)
            KintaiRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisaiKintai").Select(whereString), NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow())
            If KintaiRows.Length > 0 Then
                '自動の 有給項目分計算して内容を変えている項目を上書きしないようにする
                If CONST_KOUMOKUKBN_6.Equals(kintaiRow.KoumokuKbn) Then
                    ' For category "6" codes "001" and "002", the saved value is taken only when
                    ' saveOverWrite is True and the saved flag is True; otherwise the built value
                    ' stays. E.g. built 10, saved 8 with flag True: overwrite on gives 8,
                    ' overwrite off keeps 10. Every other matched attendance item always takes the
                    ' saved value.
                    If CONST_6_KOUMOKUSETTEICHIKBN_001.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                        CONST_6_KOUMOKUSETTEICHIKBN_002.Equals(kintaiRow.KoumokuZokuseiCode) Then
                        If saveOverWrite AndAlso KintaiRows(0).KoumokuSetteichiKbn Then
                            kintaiRow.NKoumokuSetteichi = KintaiRows(0).NKoumokuSetteichi
                        End If
                    Else
                        kintaiRow.NKoumokuSetteichi = KintaiRows(0).NKoumokuSetteichi
                    End If
                Else
                    kintaiRow.NKoumokuSetteichi = KintaiRows(0).NKoumokuSetteichi
                End If


                ' With saveOverWrite, the saved flag replaces the new one for these items:
                ' category "1" code "001"; category "6" codes "001", "002", "007" and "008"; and,
                ' in the separate check below, category "1" code "007". Every other attendance
                ' flag keeps its built value.
                If saveOverWrite Then
                    '自動設定不可の項目を保存する処理、上書き設定をしている場合
                    If (CONST_KOUMOKUKBN_1.Equals(kintaiRow.KoumokuKbn) AndAlso _
                        CONST_1_KOUMOKUSETTEICHIKBN_001.Equals(kintaiRow.KoumokuZokuseiCode)) OrElse _
                       (CONST_KOUMOKUKBN_6.Equals(kintaiRow.KoumokuKbn) AndAlso _
                        (CONST_6_KOUMOKUSETTEICHIKBN_001.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                         CONST_6_KOUMOKUSETTEICHIKBN_002.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                         CONST_6_KOUMOKUSETTEICHIKBN_007.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                         CONST_6_KOUMOKUSETTEICHIKBN_008.Equals(kintaiRow.KoumokuZokuseiCode))) Then
                        kintaiRow.NKoumokuSetteichiKbn = KintaiRows(0).NKoumokuSetteichiKbn
                    End If

                    'その上で特別区分チェック
                    If CONST_KOUMOKUKBN_1.Equals(kintaiRow.KoumokuKbn) AndAlso _
                        CONST_1_KOUMOKUSETTEICHIKBN_007.Equals(kintaiRow.KoumokuZokuseiCode) Then
                            kintaiRow.NKoumokuSetteichiKbn = KintaiRows(0).NKoumokuSetteichiKbn
                    End If

                End If

            End If
        Next

        ' Tanka rows always take the saved value, and take the saved flag only under
        ' saveOverWrite.
        For Each TankaRow As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow In newDs.Tables("T_NkyKyuyoMeisaiTanka").Rows

            whereString = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", TankaRow.KanriID, TankaRow.KoumokuKbn, TankaRow.KoumokuID)
            TankaRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisaiTanka").Select(whereString), NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow())
            If TankaRows.Length > 0 Then
                TankaRow.NKoumokuSetteichi = TankaRows(0).NKoumokuSetteichi
                If saveOverWrite Then
                     TankaRow.NKoumokuSetteichiKbn = TankaRows(0).NKoumokuSetteichiKbn
                End If
            End If
        Next


        ' Shikyu rows follow the Tanka rule, plus the forced flag below.
        For Each ShikyuRow As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow In newDs.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            whereString = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", ShikyuRow.KanriID, ShikyuRow.KoumokuKbn, ShikyuRow.KoumokuID)
            ShikyuRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisaiShikyu").Select(whereString), NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow())
            If ShikyuRows.Length > 0 Then
                ShikyuRow.NKoumokuSetteichi = ShikyuRows(0).NKoumokuSetteichi
                If saveOverWrite Then
                    ShikyuRow.NKoumokuSetteichiKbn = ShikyuRows(0).NKoumokuSetteichiKbn
                End If

                ' Forces the flag True, whatever saveOverWrite says, for attribute code "002" when
                ' this staff member's T_Data row has HendoTsukinhiInputKbn set. The check uses the
                ' code alone and applies only when a saved row was matched.
                If ShikyuRow.KoumokuZokuseiCode.Equals(CONST_3_KOUMOKUSETTEICHIKBN_002) _
                  AndAlso shainList.Tables("T_Data").AsEnumerable().Any(Function(r As DataRow) NullReplace.NInt(r("KanriID")) = ShikyuRow.KanriID AndAlso _
                                                            NullReplace.NBool(r("HendoTsukinhiInputKbn"))) Then
                    ShikyuRow.NKoumokuSetteichiKbn = True
                End If
            End If
        Next

        ' Kojo rows follow the same rule as Tanka.
        For Each KojoRow As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow In newDs.Tables("T_NkyKyuyoMeisaiKojo").Rows
            whereString = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", KojoRow.KanriID, KojoRow.KoumokuKbn, KojoRow.KoumokuID)
            KojoRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisaiKojo").Select(whereString), NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow())
            If KojoRows.Length > 0 Then
                KojoRow.NKoumokuSetteichi = KojoRows(0).NKoumokuSetteichi
                If saveOverWrite Then
                    KojoRow.NKoumokuSetteichiKbn = KojoRows(0).NKoumokuSetteichiKbn
                End If
            End If
        Next

        ' Sonota rows take only the saved value; their flag stays True as built.
        For Each SonotaRow As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow In newDs.Tables("T_NkyKyuyoMeisaiSonota").Rows
            whereString = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", SonotaRow.KanriID, SonotaRow.KoumokuKbn, SonotaRow.KoumokuID)
            SonotaRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisaiSonota").Select(whereString), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow())
            If SonotaRows.Length > 0 Then
                SonotaRow.NKoumokuSetteichi = SonotaRows(0).NKoumokuSetteichi
            End If
        Next

        ' Header rows take five saved columns, and every total stays at zero as built.
        For Each MeisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In newDs.Tables("T_NkyKyuyoMeisai").Rows
            MeisaiRows = DirectCast(oldDs.Tables("T_NkyKyuyoMeisai").Select(String.Format("KanriID = {0}", MeisaiRow.KanriID)), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow())
            If MeisaiRows.Length > 0 Then
                MeisaiRow.NComment = MeisaiRows(0).NComment
                MeisaiRow.NJidoTaishogaiFlg = MeisaiRows(0).NJidoTaishogaiFlg
                MeisaiRow.NChosei = MeisaiRows(0).NChosei
                MeisaiRow.NJikanTanka = MeisaiRows(0).NJikanTanka
                MeisaiRow.NTsukinIkkatsuShikyu = MeisaiRows(0).NTsukinIkkatsuShikyu
            End If
        Next


        ' Returns the same object it was given, so the caller holds one DataSet under two names.
        Return newDs

    End Function


    ''' <summary>
    ''' Adjusts KoumokuSetteichiKbn on the calculated rows just before they are saved, changing and
    ''' returning ds itself. In the attendance table, three kinds of row get the flag False and any
    ''' KoumokuKeisanShiki cleared. These are the category "1" row whose display name equals the
    ''' literal below, rows carrying a KoumokuKeisanShiki, and category "6" rows with codes "005",
    ''' "006", "010", "011" or "012". Every other attendance row is left untouched.
    ''' </summary>
    Private Function SetOverWrite(ByVal userContextData As NkyUserContextData, ByVal ds As DataSet) As DataSet

        For Each kintaiRow As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In ds.Tables("T_NkyKyuyoMeisaiKintai").Rows
            ' The first two branches hold no statements, so a matching row falls through to the
            ' reset after End If; only the Else branch can skip a row.
            If CONST_KOUMOKUKBN_1.Equals(kintaiRow.KoumokuKbn) AndAlso _
              "45超残業".Equals(kintaiRow.KoumokuDisplayName) Then
                '45超残業は上書きできない
            ElseIf Not kintaiRow.IsKoumokuKeisanShikiNull() Then
                '例外的な項目を省いた「自動上書き可」の設定にする
            Else
                ' Skips the row unless it is category "6" with one of the five codes. E.g.
                ' category "6" code "007", or category "1" code "001" without a formula, is
                ' skipped, while category "6" code "010" reaches the reset.
                If Not CONST_KOUMOKUKBN_6.Equals(kintaiRow.KoumokuKbn) OrElse _
                    Not (
                CONST_6_KOUMOKUSETTEICHIKBN_005.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                  CONST_6_KOUMOKUSETTEICHIKBN_006.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                CONST_6_KOUMOKUSETTEICHIKBN_010.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                CONST_6_KOUMOKUSETTEICHIKBN_011.Equals(kintaiRow.KoumokuZokuseiCode) OrElse _
                CONST_6_KOUMOKUSETTEICHIKBN_012.Equals(kintaiRow.KoumokuZokuseiCode) _
                ) Then
                    Continue For '次のロウへ
                End If
            End If

            kintaiRow.KoumokuSetteichiKbn = False
            ' For a row that had a KoumokuKeisanShiki, clearing it here means the saved row
            ' carries no formula.
            If Not kintaiRow.IsKoumokuKeisanShikiNull Then
                kintaiRow.SetKoumokuKeisanShikiNull()
            End If
        Next

        '------------------------ NkyKyuyoMeisaiShikyu データ 既存データが存在した場合上書き -----------------------------
        For Each ShikyuRow As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow In ds.Tables("T_NkyKyuyoMeisaiShikyu").Rows
            ' Shikyu and Kojo rows with KoumokuKeisanKbn "0" get the flag True. Rows with any
            ' other value keep the flag as CalcKyuyo and SetOldValue left it.
            If CONST_KOUMOKUKEISANKBN_0.Equals(ShikyuRow.KoumokuKeisanKbn) Then
                ShikyuRow.KoumokuSetteichiKbn = True
            End If
        Next

        '------------------------ NkyKyuyoMeisaiKojo データ 既存データが存在した場合上書き -----------------------------
        For Each KojoRow As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow In ds.Tables("T_NkyKyuyoMeisaiKojo").Rows
            If CONST_KOUMOKUKEISANKBN_0.Equals(KojoRow.KoumokuKeisanKbn) Then
                KojoRow.KoumokuSetteichiKbn = True
            End If
        Next

        Return ds

    End Function
End Class
