' Each function migrates a loaded DataSet in place to a newer data layout and returns the same
' DataSet. Each one writes a version string into the first row of M_NkyBasicInfo, rewrites the
' affected rows, and adds the name of every table it touched to ConvertedTable. They assume the
' named tables exist and that M_NkyBasicInfo has at least one row. Convert20240513 and
' Convert20240517 compute the same per-employee special deduction. Convert20240517 runs that
' computation only when rows carry TargetKbn, and it uses the TeigakuGenzeiKbn and
' HaiDoitsuSeikeiKbn values already stored instead of deriving them again.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyConvertBusinessLogic
    Inherits BusinessLogicBase

#Region "各年度の変換（ver1.5.6～）"
    '20240513 説明
    ' ①2024年の月次税額特例の対応 
    '・法改正対応 (control_from:20240513 control_to:20240813)
    '　当年の場合は、すべての社員の対象区分をTrue
    '　当年以外の場合は、すべての社員の対象区分をFalse

    '② 特別所得者の控除年調未調整額
    '・表示名を変更
    '　修正前：年末調整所得金額調整額
    '　修正後：年間所得額調整額
    '・摘要欄を変更してください。
    '　修正前：「年末調整項目」表（P28）の調整額を加算してください。
    '　修正後：「年末調整項目」表（P28）の該当する「年間所得額調整額」を加算してください

    '②特別所得者の特別偶数者控除の控除額を拡充
    '　ただし、①の特例対象者でかつ入退社があった者は、条件を満たすときのみ適応とする。
    '・減額法改正対応  (control_from:20240513 control_to:20240813)
    Private Function Convert20240513(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet


        ' Collects the names of the tables this conversion changed; the loop at the end copies
        ' them into ConvertedTable.
        Dim TableList As New List(Of String)

        '----------------------------------------------------------------------------
        '処理区分：Nky
        'テーブル更新：
        '　M_NkyBasicInfo                 - アップデートバージョンのみ更新
        '----------------------------------------------------------------------------
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20240513"

        '3.15　令和6年（2024年）分月次特例減税額について
        If userContext.Komonsaki.FromJigyoNendo.Year = 2024 Then
            ' The flag is True only when the client's starting fiscal year equals the year in the
            ' check, and every other year clears it. The employee loop below reads this stored
            ' flag back, so it must be set first.
            ds.Tables("M_NkyBasicInfo").Rows(0)("TeigakuGenzeiKbn") = True
        Else
            ds.Tables("M_NkyBasicInfo").Rows(0)("TeigakuGenzeiKbn") = False
        End If
        ds.Tables("M_NkyBasicInfo").Rows(0)("TeigakuGenzeiOutputName") = "月次減税額"

        TableList.Add("M_NkyBasicInfo")

        '----------------------------------------------------------------------------
        '処理区分：Nky
        'テーブル更新：
        '　部内（M_NkyShainHaigusha）
        '----------------------------------------------------------------------------
        For Each dr As DataRow In ds.Tables("M_NkyShainHaigusha").Rows
            ' Stores True exactly when HaiKojoKbn reads as the string "1". This loop must run
            ' before the employee loop, because the spouse test there reads HaiDoitsuSeikeiKbn.
            dr("HaiDoitsuSeikeiKbn") = (NStr(dr("HaiKojoKbn")) = "1")
        Next

        TableList.Add("M_NkyShainHaigusha")

        '----------------------------------------------------------------------------
        '処理区分：Nky
        'テーブル更新：
        '　部内（M_NkyShainInfo）
        '----------------------------------------------------------------------------
        For Each dr_info As DataRow In ds.Tables("M_NkyShainInfo").Rows
            ' Clears the target flag for every employee before the deduction is recalculated.
            dr_info("SpecialKojoTaishoKbn") = False

            ' An employee qualifies only if the basic-info flag is set, ZeigakuhyoKbn is "1", the
            ' hire date is not on or after the hire cutoff, and the retirement date is not on or
            ' before the retirement cutoff. A null hire or retirement date never excludes anyone.
            If NBool(ds.Tables("M_NkyBasicInfo").Rows(0)("TeigakuGenzeiKbn")) _
            AndAlso Not (NStr(dr_info("ZeigakuhyoKbn")) <> "1" _
                         OrElse (Not IsDBNull(dr_info("NyushaYmd")) AndAlso DateValue("2024/06/02") <= CDate(dr_info("NyushaYmd"))) _
                         OrElse (Not IsDBNull(dr_info("TaishokuYmd")) AndAlso CDate(dr_info("TaishokuYmd")) <= DateValue("2024/05/31"))) Then

                ' The count starts at 1 for the employee.
                Dim FuyoNinzu = 1

                ' Only the first matching spouse row and the first matching summary-count row are
                ' used for each employee.
                Dim row_haigusha = ds.Tables("M_NkyShainHaigusha").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).FirstOrDefault()
                Dim row_fuyoNinzu = ds.Tables("M_NkyShainFuyoNinzu").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).FirstOrDefault()

                ' The spouse adds one only when HaiKbn and HaiDoitsuSeikeiKbn are both True and
                ' HaiKokugaiFuyoKbn is False.
                If Not row_haigusha Is Nothing _
                AndAlso (NBool(row_haigusha("HaiKbn")) = True _
                         AndAlso NBool(row_haigusha("HaiDoitsuSeikeiKbn")) = True _
                         AndAlso NBool(row_haigusha("HaiKokugaiFuyoKbn")) = False) Then

                    FuyoNinzu += 1

                End If

                ' When FuyoTotalKbn is set, the summary counts FuyoTotal plus Nenshosu are used.
                ' Otherwise the dependent rows for this ShainID are counted one by one.
                If Not row_fuyoNinzu Is Nothing AndAlso NBool(row_fuyoNinzu("FuyoTotalKbn")) Then
                    FuyoNinzu += NInt(row_fuyoNinzu("FuyoTotal")) + NInt(row_fuyoNinzu("Nenshosu"))
                ElseIf Not ds.Tables("M_NkyShainFuyosha") Is Nothing Then
                    FuyoNinzu += ds.Tables("M_NkyShainFuyosha").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).Count()
                Else
                    ' Reached only when there is no usable summary row and no M_NkyShainFuyosha
                    ' table. The employee is then skipped, and SpecialKojoGaku, SpecialKojoZan and
                    ' SpecialKojoGakuKbn keep their previous values.
                    Continue For
                End If

                ' Example: the employee, a qualifying spouse and two dependent rows give FuyoNinzu
                ' = 1 + 1 + 2 = 4, so the amount is 30000 × 4 = 120000.
                dr_info("SpecialKojoGaku") = 30000D * NDec(FuyoNinzu)
            Else
                dr_info("SpecialKojoGaku") = 0D
            End If

            ' The remaining balance is reset to the full amount, whether that is the computed
            ' figure or 0.
            dr_info("SpecialKojoZan") = dr_info("SpecialKojoGaku")
            dr_info("SpecialKojoGakuKbn") = False

        Next
        TableList.Add("M_NkyShainInfo")

        '----------------------------------------------------------------------------
        '処理区分：Nky
        'テーブル更新：
        '　部内（M_ShainJyuminzei）
        '----------------------------------------------------------------------------
        For Each dr As DataRow In ds.Tables("M_NkyShainJyuminzei").Rows
            ' Jyuminzei8Kbn is only ever set to True, and only for the year in the check. Rows in
            ' other years keep their existing value.
            If userContext.Komonsaki.FromJigyoNendo.Year = 2024 Then
                dr("Jyuminzei8Kbn") = True
            End If
        Next
        TableList.Add("M_NkyShainJyuminzei")

        '----------------------------------------------------------------------------
        '処理区分：Nky
        'テーブル更新：
        ' ConvertedTableに一覧保持
        '----------------------------------------------------------------------------
        For Each tableName As String In TableList
            ' Adds each name as a key with no value. Names that are already present are left
            ' alone, so repeated conversions don't fail on duplicate keys.
            If Not ConvertedTable.ContainsKey(tableName) Then ConvertedTable(tableName) = Nothing
        Next
        TableList = Nothing

        Return ds

    End Function

    '2024_05_17_起動時更新
    ' 16　特別所得者の控除年調未調整額は 「年末調整項目」表（P28）と比較し、2行目と5行目の名称に誤りがありました。
    ' この名称を 「年末調整項目」表（P28）と同じ名称に修正してください。
    Private Function Convert20240517(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        '参照用リスト
        Dim NkyTableList As New List(Of String)

        ' A:M_NkyBasicInfo
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20240513"
        NkyTableList.Add("M_NkyBasicInfo")

        ' Becomes True if any row in M_NkyShainInfo, M_NkyShainHaigusha or M_NkyShainFuyosha has
        ' TargetKbn set.
        Dim resultFlg As Boolean = False

        ' B:M_NkyShainInfo
        If ds.Tables("M_NkyShainInfo").AsEnumerable().Where(Function(r) NBool(r("TargetKbn"))).Any Then resultFlg = True

        ' C:M_NkyShainHaigusha
        If ds.Tables("M_NkyShainHaigusha").AsEnumerable().Where(Function(r) NBool(r("TargetKbn"))).Any Then resultFlg = True

        ' D:M_NkyShainFuyosha
        If ds.Tables("M_NkyShainFuyosha").AsEnumerable().Where(Function(r) NBool(r("TargetKbn"))).Any Then resultFlg = True

        ' With nothing flagged, only M_NkyBasicInfo is recorded and the employee rows are returned
        ' unchanged.
        If Not resultFlg Then
            For Each tableName As String In NkyTableList
                If Not ConvertedTable.ContainsKey(tableName) Then ConvertedTable(tableName) = Nothing
            Next
            NkyTableList = Nothing
            Return ds
        End If

        ' Same deduction calculation as in Convert20240513. Here TeigakuGenzeiKbn and the spouse's
        ' HaiDoitsuSeikeiKbn are read as stored, so their values come from an earlier conversion.
        ' Changing one copy of this loop without the other makes the two results differ.
        For Each dr_info As DataRow In ds.Tables("M_NkyShainInfo").Rows
            dr_info("SpecialKojoTaishoKbn") = False

            If NBool(ds.Tables("M_NkyBasicInfo").Rows(0)("TeigakuGenzeiKbn")) _
            AndAlso Not (NStr(dr_info("ZeigakuhyoKbn")) <> "1" _
                         OrElse (Not IsDBNull(dr_info("NyushaYmd")) AndAlso DateValue("2024/06/02") <= CDate(dr_info("NyushaYmd"))) _
                         OrElse (Not IsDBNull(dr_info("TaishokuYmd")) AndAlso CDate(dr_info("TaishokuYmd")) <= DateValue("2024/05/31"))) Then

                Dim FuyoNinzu = 1

                Dim row_haigusha = ds.Tables("M_NkyShainHaigusha").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).FirstOrDefault()
                Dim row_fuyoNinzu = ds.Tables("M_NkyShainFuyoNinzu").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).FirstOrDefault()

                If Not row_haigusha Is Nothing _
                AndAlso (NBool(row_haigusha("HaiKbn")) = True _
                         AndAlso NBool(row_haigusha("HaiDoitsuSeikeiKbn")) = True _
                         AndAlso NBool(row_haigusha("HaiKokugaiFuyoKbn")) = False) Then

                    FuyoNinzu += 1

                End If

                If Not row_fuyoNinzu Is Nothing AndAlso NBool(row_fuyoNinzu("FuyoTotalKbn")) Then
                    FuyoNinzu += NInt(row_fuyoNinzu("FuyoTotal")) + NInt(row_fuyoNinzu("Nenshosu"))
                ElseIf Not ds.Tables("M_NkyShainFuyosha") Is Nothing Then
                    FuyoNinzu += ds.Tables("M_NkyShainFuyosha").AsEnumerable().Where(Function(r) r("ShainID") = dr_info("ShainID")).Count()
                Else
                    Continue For
                End If

                dr_info("SpecialKojoGaku") = 30000D * NDec(FuyoNinzu)
            Else
                dr_info("SpecialKojoGaku") = 0D
            End If

            dr_info("SpecialKojoZan") = dr_info("SpecialKojoGaku")
            dr_info("SpecialKojoGakuKbn") = False

        Next
        NkyTableList.Add("M_NkyShainInfo")

        For Each tableName As String In NkyTableList
            If Not ConvertedTable.ContainsKey(tableName) Then ConvertedTable(tableName) = Nothing
        Next
        NkyTableList = Nothing

        Return ds

    End Function

    '2024_12_19
    '共通バージョンアップ
    '控除額計算で(S)社保健康保険
    '社保生命保険　≧　社保健康保険を入力している場合に、超えた額で計算
    '社保生命保険　＜　社保健康保険を入力している場合、0で計算
    '上記不具合に伴う機能改善（割り切り）
    '社保健康保険に生命保険を記載、新生命保険の控除額が生命保険料分変動しない不具合を解消
    Private Function Convert20241219(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        Dim TableList As New List(Of String)

        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20241219"
        TableList.Add("M_NkyBasicInfo")

        ' Moves the amount in SoshitsuKaishuMesshitsu into SoshitsuShakaiHosho, writing 0 when the
        ' source is null. The source is zeroed only after the copy, so the order of these steps
        ' matters.
        For Each dr As DataRow In ds.Tables("M_NkyShainHoken").Rows
            If IsDBNull(dr("SoshitsuKaishuMesshitsu")) Then
                dr("SoshitsuShakaiHosho") = 0
            Else
                dr("SoshitsuShakaiHosho") = dr("SoshitsuKaishuMesshitsu")
            End If
            dr("SoshitsuKaishuMesshitsu") = 0
        Next
        TableList.Add("M_NkyShainHoken")


        For Each tableName As String In TableList
            If Not ConvertedTable.ContainsKey(tableName) Then ConvertedTable(tableName) = Nothing
        Next
        TableList = Nothing

        Return ds

    End Function

    '扶寡婦控除区分コード追加
    Private Function Convert20251219(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        Dim TableList As New List(Of String)

        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20251219"
        TableList.Add("M_NkyBasicInfo")

        For Each dr As DataRow In ds.Tables("M_NkyShainInfo").Rows
            ' Every employee's BirthdayInputKbn is reset to False.
            dr("BirthdayInputKbn") = False
        Next
        TableList.Add("M_NkyShainInfo")

        ' The special-deduction fields on every dependent row are cleared first.
        ' FuyoTokuteiSpecialKojoKbn is set to False and the three amount and range columns are set
        ' to DBNull.
        For Each dr As DataRow In ds.Tables("M_NkyShainFuyosha").Rows
            dr("FuyoTokuteiSpecialKojoKbn") = False
            dr("FuyoShotokuGaku") = System.DBNull.Value
            dr("FuyoShotokuGakuRange") = System.DBNull.Value
            dr("FuyoTokuteiSpecialKojoGaku") = System.DBNull.Value

            ' Age is computed only for fiscal years at or after the threshold year in the check,
            ' and only for dependents with a birthday. It is the starting fiscal year minus the
            ' birth year.
            If 2023 <= userContext.Komonsaki.FromJigyoNendo.Year AndAlso IsDBNull(dr("FuyoBirthday")) = False Then
                Dim FuyoBirthdayDate As DateTime = CDate(dr("FuyoBirthday"))
                Dim FuyoAge As Integer = userContext.Komonsaki.FromJigyoNendo.Year - FuyoBirthdayDate.Year
                ' A birthday whose month and day format as "0101" counts one year older. Example:
                ' a difference of 29 becomes 30, which brings the dependent into the 30–69 range
                ' below.
                If "0101".Equals(FuyoBirthdayDate.ToString("MMdd")) Then
                    FuyoAge += 1
                End If
                ' A birth year later than the fiscal year would give a negative age, so the age is
                ' held at 0.
                If 0 > FuyoAge Then
                    FuyoAge = 0
                End If

                '30歳以上70歳未満で国外扶養区分が「1」かつ障害区分が「0」の場合、国外扶養区分を「3」に変換
                If FuyoAge < 70 AndAlso FuyoAge > 29 AndAlso NStr(dr("FuyoKokugaiFuyoKbn")) = "1" AndAlso NStr(dr("FuyoShogaiKbn")) = "0" Then
                    dr("FuyoKokugaiFuyoKbn") = "3"
                End If
            End If

        Next
        TableList.Add("M_NkyShainFuyosha")

        '更新前
        Dim KojoTokuteiFilter As String = "DataKoumokuKbn = '{0}' AND DataKoumokuID = {1} AND DataSubKoumokuID = {2}"
        ' Each Select must match at least one row. Indexing (0) on an empty result throws, so both
        ' items must already exist in M_NkyDataKoumoku.
        Dim KojoColumnSelectedRow = ds.Tables("M_NkyDataKoumoku").Select(String.Format(KojoTokuteiFilter, "02", 5, 0))
        Dim KojoUnchiSelectedRow = ds.Tables("M_NkyDataKoumoku").Select(String.Format(KojoTokuteiFilter, "02", 6, 0))

        '更新分
        KojoColumnSelectedRow(0)("DataKoumokuName") = "寡婦・ひとり親区分コード"
        KojoUnchiSelectedRow(0)("DataKoumokuName") = "寡婦・ひとり親区分"
        TableList.Add("M_NkyDataKoumoku")


        Dim datakoumoki_dt As NkyDataKoumokuData.M_NkyDataKoumokuDataTable = ds.Tables("M_NkyDataKoumoku")
        Dim _datakoumoku_dr As NkyDataKoumokuData.M_NkyDataKoumokuRow = Nothing
        Dim updatelist As List(Of Object())
        ' Ten column names, listed in the same order as the ten values in each updatelist entry,
        ' so position i of an entry goes to column i.
        Dim columnlist(9) As String
        columnlist(0) = "DataKoumokuKbn"
        columnlist(1) = "DataKoumokuID"
        columnlist(2) = "DataSubKoumokuID"
        columnlist(3) = "StartYmd"
        columnlist(4) = "EndYmd"
        columnlist(5) = "DataKoumokuName"
        columnlist(6) = "DataKoumokuTable"
        columnlist(7) = "DataKoumokuColumn"
        columnlist(8) = "DataKoumokuUpdateFlg"
        columnlist(9) = "HyojiJunjo"
        updatelist = New List(Of Object())

        ' Ten new item rows, one for each dependent slot 1–10, share Kbn "02" and ID 40. Each is
        ' keyed by its sub-ID and bound to FuyoTokuteiSpecialKojoKbn.
        updatelist.Add(New Object() {"02", 40, 1, "00000000", "99999999", "扶養者１特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "139"})
        updatelist.Add(New Object() {"02", 40, 2, "00000000", "99999999", "扶養者２特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "140"})
        updatelist.Add(New Object() {"02", 40, 3, "00000000", "99999999", "扶養者３特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "141"})
        updatelist.Add(New Object() {"02", 40, 4, "00000000", "99999999", "扶養者４特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "142"})
        updatelist.Add(New Object() {"02", 40, 5, "00000000", "99999999", "扶養者５特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "143"})
        updatelist.Add(New Object() {"02", 40, 6, "00000000", "99999999", "扶養者６特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "144"})
        updatelist.Add(New Object() {"02", 40, 7, "00000000", "99999999", "扶養者７特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "145"})
        updatelist.Add(New Object() {"02", 40, 8, "00000000", "99999999", "扶養者８特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "146"})
        updatelist.Add(New Object() {"02", 40, 9, "00000000", "99999999", "扶養者９特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "147"})
        updatelist.Add(New Object() {"02", 40, 10, "00000000", "99999999", "扶養者１０特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "148"})

        Dim koumokuKbn As String = String.Empty
        Dim koumokuID As Integer = 0
        Dim subKoumokuID As Integer = 0

        For Each upddate As Object() In updatelist
            koumokuKbn = CStr(upddate(0))
            koumokuID = CInt(upddate(1))
            subKoumokuID = CInt(upddate(2))

            ' A row is added only when no row already has the same Kbn, ID and sub-ID, so running
            ' this again adds no duplicates. JimushoID and NaibuID come from the user context; the
            ' other columns are filled from the entry.
            If Not datakoumoki_dt.AsEnumerable().Any(Function(r) r.DataKoumokuKbn = koumokuKbn And r.DataKoumokuID = koumokuID And r.DataSubKoumokuID = subKoumokuID) Then
                _datakoumoku_dr = datakoumoki_dt.NewM_NkyDataKoumokuRow()
                _datakoumoku_dr.JimushoID = userContext.JimushoID
                _datakoumoku_dr.NaibuID = userContext.Komonsaki.NaibuID
                For i = 0 To columnlist.Count - 1
                    _datakoumoku_dr(columnlist(i)) = upddate(i)
                Next
                datakoumoki_dt.AddM_NkyDataKoumokuRow(_datakoumoku_dr)
            End If
        Next

        TableList.Add("M_NkyDataKoumoku")

        ' Exactly one rate row is expected for HokenShubetsu 9 and ShahoToukyu 0. If nothing
        ' matches, indexing (0) throws.
        Dim row_Basic() = ds.Tables("M_NkyRyoritsu").Select("HokenShubetsu = 9 AND ShahoToukyu = 0")

        row_Basic(0)("ZentaiRyoritsu") = 0.02D


        TableList.Add("M_NkyRyoritsu")


        ' M_NkyDataKoumoku was added to TableList twice above, but ContainsKey makes the second
        ' add harmless here.
        For Each tableName As String In TableList
            If Not ConvertedTable.ContainsKey(tableName) Then ConvertedTable(tableName) = Nothing
        Next
        TableList = Nothing

        Return ds

    End Function

#End Region

End Class
