' Upgrades a loaded payroll dataset in two steps, Convert20150501 and Convert20151215, each
' changing the passed DataSet in place and returning that same instance. Each step first adds
' master rows that are missing, checking with DataTable.Select on the key columns so that a rerun
' adds no duplicates. It then recalculates or resets dependent columns, and finally writes its
' version string into UpdateVersion on the first M_NkyBasicInfo row. Every table a step touched is
' recorded by name as a key in the shared ConvertedTable member, and each write is guarded by
' ContainsKey so an entry already there is kept. Convert20150501 looks up M_NkyShainKanyuRireki,
' M_NkyShainHoken and M_NkyYakushoku by the payment date of each pay and bonus detail row and
' fills that row's insurance classifications from them.
Partial Public Class NkyConvertBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region " テーブル単位管理用変数 "
#End Region

#Region " バージョン 20150501 への変換処理 "
    ' ******************************************************************************
    ' <summary>
    ' バージョン 20150501 への変換処理を行います。
    ' </summary>
    ' <param name="ds">対象のデータセット</param>
    ' <returns>変換済みのデータセット</returns>
    ' ******************************************************************************
    Private Function Convert20150501(ByVal userContext As Framework.Data.UserContextData, _
        ByVal ds As DataSet) As DataSet

        ' Filter for one data-item row by its three key columns; for example ("03", 50, 0) gives
        ' "DataKoumokuKbn = '03' AND DataKoumokuID = 50 AND DataSubKoumokuID = 0". The class is
        ' quoted because it is a string code, while both IDs are compared as numbers.
        Const Expression1 As String = "DataKoumokuKbn = '{0}' AND DataKoumokuID = {1} AND DataSubKoumokuID = {2}"

        ' One scratch row variable serves every insert; each block reassigns it with NewRow before
        ' filling it, so no block writes into the previous block's row.
        Dim row As DataRow
        ' Each block inserts only when no row with its key exists. Rerunning the step on an
        ' already converted dataset therefore adds nothing, and it leaves existing names or flags
        ' as they are.
        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "03", 50, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            ' Ownership columns come from the current user context, so seeded rows belong to the
            ' office and client the conversion runs under.
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "03"
            row("DataKoumokuID") = 50
            row("DataSubKoumokuID") = 0
            ' These bounds bracket every eight-digit yyyyMMdd value, so a seeded definition is
            ' effective on any date compared as a string.
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分コード"
            row("DataKoumokuTable") = "M_NkyShainHoken"
            row("DataKoumokuColumn") = "YakushokuKbn"
            ' Items are seeded in pairs on the same table and column. The entry whose name ends in
            ' コード (ID 50) gets the update flag True, and its partner (ID 51) gets False. The same
            ' pattern repeats for IDs 3/4, 5/6 and 7/8 below.
            row("DataKoumokuUpdateFlg") = True
            ' Display order equals the DataKoumokuID in every row this step seeds.
            row("HyojiJunjo") = 50
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        ' Second half of the class 03 pair; it points at the same M_NkyShainHoken column as ID 50
        ' but is not flagged for update.
        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "03", 51, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "03"
            row("DataKoumokuID") = 51
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分"
            row("DataKoumokuTable") = "M_NkyShainHoken"
            row("DataKoumokuColumn") = "YakushokuKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 51
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 3, 0)).Length = 0 Then
            ' Class "30" rows describe columns of T_NkyKyuyoMeisai, the same three columns the
            ' first loop below recalculates.
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 3
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "雇用保険被保険者区分コード"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "KoyoHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 3
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 4, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 4
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "雇用保険被保険者区分"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "KoyoHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 4
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 5, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 5
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分コード"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "RodoHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 5
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 6, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 6
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "RodoHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 6
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 7, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 7
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労災保険対象者区分コード"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "RosaiHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 7
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "30", 8, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "30"
            row("DataKoumokuID") = 8
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労災保険対象者区分"
            row("DataKoumokuTable") = "T_NkyKyuyoMeisai"
            row("DataKoumokuColumn") = "RosaiHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 8
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 3, 0)).Length = 0 Then
            ' Class "40" repeats IDs 3 through 8 of class 30 with only the table changed to
            ' T_NkyShoyoMeisai, so the two sets stay aligned with the two loops below.
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 3
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "雇用保険被保険者区分コード"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "KoyoHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 3
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 4, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 4
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "雇用保険被保険者区分"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "KoyoHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 4
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 5, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 5
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分コード"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "RodoHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 5
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 6, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 6
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労働保険区分"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "RodoHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 6
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If
        '---

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 7, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 7
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労災保険対象者区分コード"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "RosaiHokenKbn"
            row("DataKoumokuUpdateFlg") = True
            row("HyojiJunjo") = 7
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        If ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression1, "40", 8, 0)).Length = 0 Then
            row = ds.Tables("M_NkyDataKoumoku").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("DataKoumokuKbn") = "40"
            row("DataKoumokuID") = 8
            row("DataSubKoumokuID") = 0
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("DataKoumokuName") = "労災保険対象者区分"
            row("DataKoumokuTable") = "T_NkyShoyoMeisai"
            row("DataKoumokuColumn") = "RosaiHokenKbn"
            row("DataKoumokuUpdateFlg") = False
            row("HyojiJunjo") = 8
            ds.Tables("M_NkyDataKoumoku").Rows.Add(row)
        End If

        ' 給与・賞与明細を更新（雇用保険被保険者区分・労働保険区分）
        Const Expression2 As String = "KanriID = {0} AND HokenShubetsu = 5 AND StartYmd <= '{1}' AND '{1}' <=  EndYmd"
        ' Expression2 and this filter select rows effective on the payment date. With KanriID 12
        ' and date 20150610, Expression2 reads "KanriID = 12 AND HokenShubetsu = 5 AND StartYmd <=
        ' '20150610' AND '20150610' <= EndYmd". String comparison works because fixed-width
        ' yyyyMMdd values sort like dates. This filter drops the HokenShubetsu condition.
        Const Expression3 As String = "KanriID = {0} AND StartYmd <= '{1}' AND '{1}' <=  EndYmd"
        ' The position lookup is keyed by the detail row's YakushokuID rather than the employee,
        ' with the same date window.
        Const Expression5 As String = "YakushokuID = {0} AND StartYmd <= '{1}' AND '{1}' <=  EndYmd"

        ' Reassigned for each detail row; nothing carries over from one row's lookups to the next.
        Dim rowsHeki As DataRow(), rowsHoken As DataRow(), rowsYaku As DataRow()
        Dim tekiyou As DateTime
        Dim tekiyoubi As String

        ' CType requires the table in the dataset to be the typed T_NkyKyuyoMeisaiDataTable. Every
        ' pay detail row is overwritten, not only rows whose classifications are empty.
        For Each DtKyuyo As Nky.Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In _
            CType(ds.Tables("T_NkyKyuyoMeisai"), Nky.Data.NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable)

            ' The payment date decides which history, insurance and position rows apply. The code
            ' reads the first element of the enrollment and insurance results without a length
            ' check, so each employee needs at least one effective row of each on that date; an
            ' empty result throws and stops the conversion. When several rows match, the first one
            ' Select returns is used.
            tekiyou = CType(DtKyuyo("shikyubi"), DateTime)
            ' Formatted as yyyyMMdd so it can be compared with the string StartYmd and EndYmd
            ' columns.
            tekiyoubi = tekiyou.ToString("yyyyMMdd")

            ' 有効な「加入履歴」を取得
            rowsHeki = ds.Tables("M_NkyShainKanyuRireki").Select( _
                String.Format(Expression2, Framework.Library.NullReplace.NInt(DtKyuyo("KanriID")), tekiyoubi))

            ' 有効な「社員保険」を取得
            rowsHoken = ds.Tables("M_NkyShainHoken").Select( _
                String.Format(Expression3, Framework.Library.NullReplace.NInt(DtKyuyo("KanriID")), tekiyoubi))

            ' 有効な「役職」を取得
            rowsYaku = ds.Tables("M_NkyYakushoku").Select( _
                String.Format(Expression5, Framework.Library.NullReplace.NInt(DtKyuyo("YakushokuID")), tekiyoubi))

            ' 雇用保険被保険者区分(1:被保険者 2.高年齢者被保険者 0:対象外)
            DtKyuyo("KoyoHokenKbn") = rowsHeki(0)("HihokenshaKbn")

            ' 労働保険区分(0:一般(初期値)※１新規 1.建設業 2.それ以外(初期値)※１新規)
            If IsDBNull(rowsHoken(0)("YakushokuKbn")) Then
                ' NULLの場合は「2:それ以外」に初期化
                DtKyuyo("RodoHokenKbn") = "2"
            Else
                ' This branch runs only when the insurance record's YakushokuKbn is not null. In
                ' the null branch above, the code writes "2" into this detail's RodoHokenKbn and
                ' leaves the M_NkyShainHoken row as it was.
                If Framework.Library.NullReplace.NStr(rowsHoken(0)("YakushokuKbn")) = "0" Then
                    ' Reached only when the insurance value is "0". The effective position's
                    ' classification then decides, falling back to "2" when no position is
                    ' effective on the date or its value is null. OrElse stops before rowsYaku(0)
                    ' is read from an empty array.
                    If rowsYaku.Length = 0 OrElse IsDBNull(rowsYaku(0)("YakushokuKbn")) Then
                        DtKyuyo("RodoHokenKbn") = "2"
                    Else
                        DtKyuyo("RodoHokenKbn") = rowsYaku(0)("YakushokuKbn")
                    End If
                Else
                    ' Any non-null value other than "0" is copied unchanged. For example,
                    ' insurance "1" gives "1", and insurance "0" with a position value of "1" also
                    ' gives "1".
                    DtKyuyo("RodoHokenKbn") = rowsHoken(0)("YakushokuKbn")
                End If
            End If

            '労災保険対象区分
            DtKyuyo("RosaiHokenKbn") = rowsHoken(0)("RousaiTaishoshaKbn")

        Next

        ' 賞与明細を更新（雇用保険被保険者区分・労働保険区分）
        For Each DtShoyo As Nky.Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In _
            CType(ds.Tables("T_NkyShoyoMeisai"), Nky.Data.NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable)

            ' Bonus details follow the same rules as the pay loop, keyed by the bonus row's own
            ' payment date, KanriID and YakushokuID, and with the same need for an effective
            ' enrollment row and insurance row.
            tekiyou = CType(DtShoyo("shikyubi"), DateTime)
            tekiyoubi = tekiyou.ToString("yyyyMMdd")

            ' 有効な「加入履歴」を取得
            rowsHeki = ds.Tables("M_NkyShainKanyuRireki").Select( _
                String.Format(Expression2, Framework.Library.NullReplace.NInt(DtShoyo("KanriID")), tekiyoubi))

            ' 有効な「社員保険」を取得
            rowsHoken = ds.Tables("M_NkyShainHoken").Select( _
                String.Format(Expression3, Framework.Library.NullReplace.NInt(DtShoyo("KanriID")), tekiyoubi))

            ' 有効な「役職」を取得
            rowsYaku = ds.Tables("M_NkyYakushoku").Select( _
                String.Format(Expression5, Framework.Library.NullReplace.NInt(DtShoyo("YakushokuID")), tekiyoubi))

            ' 雇用保険被保険者区分(1:被保険者 2.高年齢者被保険者 0:対象外)
            DtShoyo("KoyoHokenKbn") = rowsHeki(0)("HihokenshaKbn")

            ' 労働保険区分(0:一般(初期値)※１新規 1.建設業 2.それ以外(初期値)※１新規)
            If IsDBNull(rowsHoken(0)("YakushokuKbn")) Then
                ' NULLの場合は「2:それ以外」に初期化
                DtShoyo("RodoHokenKbn") = "2"
            Else
                ' Same three-way choice as in the pay loop: null gives "2", "0" defers to the
                ' position row or "2", and anything else is copied.
                If Framework.Library.NullReplace.NStr(rowsHoken(0)("YakushokuKbn")) = "0" Then
                    If rowsYaku.Length = 0 OrElse IsDBNull(rowsYaku(0)("YakushokuKbn")) Then
                        DtShoyo("RodoHokenKbn") = "2"
                    Else
                        DtShoyo("RodoHokenKbn") = rowsYaku(0)("YakushokuKbn")
                    End If
                Else
                    DtShoyo("RodoHokenKbn") = rowsHoken(0)("YakushokuKbn")
                End If
            End If

            '労災保険対象区分
            DtShoyo("RosaiHokenKbn") = rowsHoken(0)("RousaiTaishoshaKbn")

        Next

        ' Rows(0) requires at least one basic-info row; only that first row receives the version
        ' stamp 20150501.
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20150501"

        ' Each touched table is registered by name with a Nothing value. The ContainsKey check
        ' keeps any value already stored under that name.
        If Not Me.ConvertedTable.ContainsKey("M_NkyDataKoumoku") Then Me.ConvertedTable("M_NkyDataKoumoku") = Nothing
        If Not Me.ConvertedTable.ContainsKey("T_NkyKyuyoMeisai") Then Me.ConvertedTable("T_NkyKyuyoMeisai") = Nothing
        If Not Me.ConvertedTable.ContainsKey("T_NkyShoyoMeisai") Then Me.ConvertedTable("T_NkyShoyoMeisai") = Nothing
        If Not Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") Then Me.ConvertedTable("M_NkyBasicInfo") = Nothing

        ' The DataSet that came in is returned, now modified.
        Return ds

    End Function
#End Region

#Region " バージョン 20151215 への変換処理 "
    ' ******************************************************************************
    ' <summary>
    ' バージョン 20151215 への変換処理を行います。
    ' </summary>
    ' <param name="ds">対象のデータセット</param>
    ' <returns>変換済みのデータセット</returns>
    ' ******************************************************************************
    Private Function Convert20151215(ByVal userContext As Framework.Data.UserContextData, _
        ByVal ds As DataSet) As DataSet

        '
        ' 社員マスタ（扶養人数マスタ）の控除対象外区分の初期化
        '

        Const Expression2 As String = "OutputStyleType = '{0}' AND OutputStyleCode = '{1}'"
        ' Same key filter as Expression1 in Convert20150501.
        Const Expression3 As String = "DataKoumokuKbn = '{0}' AND DataKoumokuID = {1} AND DataSubKoumokuID = {2}"

        ' Every dependent-count row is set to False without a condition, unlike the guarded
        ' inserts. A rerun therefore also overwrites values set after the first run.
        For Each rowFuyoN As DataRow In ds.Tables("M_NkyShainFuyoNinzu").Rows
            rowFuyoN("KojoTaishogaiKbn") = False
        Next

        Dim row As DataRow
        ' Output-style rows are keyed by type and code, both compared as quoted strings. Each row
        ' is added only if missing, always with OutputStyleKbn "0".
        If ds.Tables("M_NkyOutputStyle").Select(String.Format(Expression2, "2", "021")).Length = 0 Then
            row = ds.Tables("M_NkyOutputStyle").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("OutputStyleType") = "2"
            row("OutputStyleCode") = "021"
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("OutputStyleName") = "決定後の標準報酬月額を出力する"
            row("OutputStyleKbn") = "0"
            ds.Tables("M_NkyOutputStyle").Rows.Add(row)
        End If

        ' 賞与支給の無い社員を出力する
        If ds.Tables("M_NkyOutputStyle").Select(String.Format(Expression2, "2", "022")).Length = 0 Then
            ' Same type "2" as the row above, told apart only by code "022".
            row = ds.Tables("M_NkyOutputStyle").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("OutputStyleType") = "2"
            row("OutputStyleCode") = "022"
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("OutputStyleName") = "支給の無い社員も含める"
            row("OutputStyleKbn") = "0"
            ds.Tables("M_NkyOutputStyle").Rows.Add(row)
        End If

        ' 賞与支給回・名称を出力する
        If ds.Tables("M_NkyOutputStyle").Select(String.Format(Expression2, "1", "023")).Length = 0 Then
            ' This row uses type "1" while the two before use "2"; the existence check matches
            ' type and code together.
            row = ds.Tables("M_NkyOutputStyle").NewRow
            row("JimushoID") = userContext.JimushoID
            row("NaibuID") = userContext.Komonsaki.NaibuID
            row("OutputStyleType") = "1"
            row("OutputStyleCode") = "023"
            row("StartYmd") = "00000000"
            row("EndYmd") = "99999999"
            row("OutputStyleName") = "賞与支給回・名称の出力"
            row("OutputStyleKbn") = "0"
            ds.Tables("M_NkyOutputStyle").Rows.Add(row)
        End If

        ' データ項目マスタのデータ更新項目に対し、変更初期値を変換する
        Dim rows As DataRow()

        ' Unlike the inserts above, these updates only change rows that already exist. If no row
        ' with class "01" and ID 6 exists, nothing is created, and only the first match is
        ' changed.
        rows = ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression3, "01", 6, 0))
        If 0 < rows.Length Then
            rows(0)("DataKoumokuUpdateFlg") = False
        End If

        ' ID 7 is set the opposite way, to True, under the same rule of changing only the first
        ' existing match.
        rows = ds.Tables("M_NkyDataKoumoku").Select(String.Format(Expression3, "01", 7, 0))
        If 0 < rows.Length Then
            rows(0)("DataKoumokuUpdateFlg") = True
        End If

        ' Both flags are written on the first basic-info row together with the version stamp; as
        ' in the other step, that row must exist.
        ds.Tables("M_NkyBasicInfo").Rows(0)("MyNumberResetFlg") = False
        ds.Tables("M_NkyBasicInfo").Rows(0)("MyNumberRecalcFlg") = True
        ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20151215"

        ' Registration follows the same pattern as the other step. If both steps run on one
        ' instance, M_NkyDataKoumoku and M_NkyBasicInfo are already present and their entries stay
        ' as they are.
        If Not Me.ConvertedTable.ContainsKey("M_NkyShainFuyoNinzu") Then Me.ConvertedTable("M_NkyShainFuyoNinzu") = Nothing
        If Not Me.ConvertedTable.ContainsKey("M_NkyOutputStyle") Then Me.ConvertedTable("M_NkyOutputStyle") = Nothing
        If Not Me.ConvertedTable.ContainsKey("M_NkyDataKoumoku") Then Me.ConvertedTable("M_NkyDataKoumoku") = Nothing
        If Not Me.ConvertedTable.ContainsKey("M_NkyBasicInfo") Then Me.ConvertedTable("M_NkyBasicInfo") = Nothing

        ' The DataSet that came in is returned with its changes applied.
        Return ds

    End Function
#End Region

End Class
