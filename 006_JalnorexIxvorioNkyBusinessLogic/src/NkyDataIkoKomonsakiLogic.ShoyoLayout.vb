' Builds the new client's bonus, output, denomination and data-item datasets, and converts one
' migrated employee into a new employee dataset. Each master builder selects the basic-info rows
' in komonsakiDs that match the user's office ID and internal ID. For each match it has
' NkyCreateKomonsakiLogic fill a fresh dataset with default rows, adjusts some of those rows, and
' imports them into the dataset it returns. The builders share state through instance fields:
' CreateShoyoSonota rebuilds ShoyoSonotaZokuseiCode, and CreateOutputStyle reads KaishaRow, which
' must be filled before it runs. DataIkoShain loads the employee's source rows into fields first
' and then calls one builder per employee table, passing the shared shainDs.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region " Private Member "
    '旧顧問先情報
    '会社情報テーブル
    '社員マスターテーブル
    '給与マスターテーブル
    '給与明細テーブル
    '賞与明細テーブル
    '算定社員テーブル
    '新給与支給日マスタ
    '新賞与支給日マスタ
    '賞与その他項目属性コード

#End Region

#Region "賞与その他"

    ''' <summary>賞与その他を作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>賞与その他データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShoyoSonota(ByVal usercontext As UserContextData, _
                                            ByVal logic As NkyCreateKomonsakiLogic, _
                                                            ByVal ds As NkyDataIkoSelectData, _
                                                            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoSonotaData

        ' newDs collects copies of the rows from every round of the loop below, so with no
        ' matching basic-info row the result is an empty dataset.
        Dim newDs As New NkyShoyoSonotaData
        Dim where As String
        ' The shared table is replaced on each call, so codes kept from an earlier call are lost.
        ' Afterwards it maps each KoumokuID to its KoumokuZokuseiCode and stays on the instance
        ' once this function returns.
        ShoyoSonotaZokuseiCode = New System.Collections.Hashtable

        ' The office ID is quoted as text and the internal ID is left unquoted as a number,
        ' matching the DataTable.Select expression syntax for those columns. The values are
        ' formatted straight into the expression.
        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                              usercontext.JimushoID, _
                              usercontext.Komonsaki.NaibuID)

        ' Each matching row starts one full round of default generation, so if two basic-info rows
        ' match, every default item is imported twice.
        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyShoyoSonotaData
        Dim tempDr As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        Dim newKoumoku As String

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1
            dr = drs(ic)
            ' The logic class fills a new, empty dataset with the default bonus "other" items for
            ' this user context. The loop then edits those rows in place before copying them.
            tempDs = logic.CreateShoyoSonota(usercontext, New NkyShoyoSonotaData)
            For Each tempDr In tempDs.M_NkyShoyoSonota.Select()

                ' Only the item at display order 1 is renamed to 端数預金 and switched on. For
                ' example, HyojiJunjo = 1 sets the name and KoumokuUseFlg = True, while HyojiJunjo
                ' = 2 yields an empty string and the row keeps its default name and flag.
                Select Case tempDr.HyojiJunjo
                    Case 1
                        newKoumoku = "端数預金"
                    Case Else
                        newKoumoku = ""
                End Select
                ' The empty-string check lets the Case Else rows pass through unchanged instead of
                ' being blanked.
                If Not newKoumoku.Trim = "" Then
                    tempDr.KoumokuName = newKoumoku
                    tempDr.KoumokuUseFlg = True
                End If

                ' Hashtable.Add throws on a duplicate key, so the check keeps repeated item IDs
                ' from failing. When rounds repeat, the first attribute code seen for an ID is the
                ' one kept.
                If Not ShoyoSonotaZokuseiCode.Contains(tempDr.KoumokuID) Then
                    ShoyoSonotaZokuseiCode.Add(tempDr.KoumokuID, tempDr.KoumokuZokuseiCode)
                End If

                ' tempDr belongs to another table, so ImportRow copies its values and row state
                ' into newDs rather than moving the row itself.
                newDs.M_NkyShoyoSonota.ImportRow(tempDr)
            Next
        Next

        Return newDs

    End Function

#End Region

#Region "賞与項目属性"

    ''' <summary>賞与項目属性を作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>賞与項目属性データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShoyoKoumokuZokusei(ByVal usercontext As UserContextData, _
                                                ByVal logic As NkyCreateKomonsakiLogic, _
                                                            ByVal ds As NkyDataIkoSelectData, _
                                                            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoKoumokuZokuseiData

        ' Item attributes are copied from the defaults with no changes. The result has one full
        ' set per matching basic-info row.
        Dim newDs As New NkyShoyoKoumokuZokuseiData
        Dim where As String

        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                              usercontext.JimushoID, _
                              usercontext.Komonsaki.NaibuID)

        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyShoyoKoumokuZokuseiData
        Dim tempDr As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1
            dr = drs(ic)
            ' Each round fills a brand-new dataset, so rows from different rounds never share a
            ' table before import.
            tempDs = logic.CreateShoyoKoumokuZokusei(usercontext, New NkyShoyoKoumokuZokuseiData)
            For Each tempDr In tempDs.M_NkyShoyoKoumokuZokusei.Select()
                newDs.M_NkyShoyoKoumokuZokusei.ImportRow(tempDr)
            Next
        Next

        Return newDs

    End Function

#End Region

#Region "賞与レイアウト"

    ''' <summary>賞与レイアウトを作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>賞与レイアウトデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShoyoLayout(ByVal usercontext As UserContextData, _
                                            ByVal logic As NkyCreateKomonsakiLogic, _
                                                            ByVal ds As NkyDataIkoSelectData, _
                                                            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoLayoutData

        ' Builds the bonus layout from the defaults and relabels certain layout slots with the
        ' item names already created in komonsakiDs. Those bonus payment, deduction and other
        ' tables must therefore be filled before this runs.
        Dim newDs As New NkyShoyoLayoutData
        Dim where As String
        ' Kbn holds the item ID that a layout ID maps to, and KoumokuKbn holds the item category
        ' as text, for the three ranges below.
        Dim Kbn As Integer
        Dim KoumokuKbn As String

        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                              usercontext.JimushoID, _
                              usercontext.Komonsaki.NaibuID)

        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyShoyoLayoutData
        Dim tempDr As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

        Dim shoyoSyukyuDrs() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        Dim shoyoKojoDrs() As NkyShoyoKojoData.M_NkyShoyoKojoRow
        Dim shoyoSonotaDrs() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1
            dr = drs(ic)
            tempDs = logic.CreateShoyoLayout(usercontext, New NkyShoyoLayoutData)
            For Each tempDr In tempDs.M_NkyShoyoLayout.Select()
                ' Only layout rows for employment categories 1 to 3 are relabeled. Rows for any
                ' other category are imported with their default values.
                If tempDr.KoyouKbnID >= 1 AndAlso tempDr.KoyouKbnID <= 3 Then

                    ' Layout IDs 201 to 205 map to bonus payment items in category 3 with IDs 1 to
                    ' 5. For example, layout 203 gives Kbn = 203 - 200 = 3.
                    If tempDr.KoumokuLayoutID >= 201 And tempDr.KoumokuLayoutID <= 205 Then
                        KoumokuKbn = "3"
                        Kbn = tempDr.KoumokuLayoutID - 200
                        ' The where variable is reused here, and this filter takes the office and
                        ' internal IDs from the current basic-info row instead of the user
                        ' context.
                        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                                        dr.JimushoID, _
                                                    dr.NaibuID, _
                                                    KoumokuKbn, _
                                                    Kbn)
                        ' Only the first matching payment item is used for the name.
                        shoyoSyukyuDrs = komonsakiDs.NkyShoyoShikyuData.M_NkyShoyoShikyu.Select(where)
                        ' If no item matches or its name is empty, the layout row keeps its
                        ' default display name, category and item ID. All three fields are changed
                        ' together or not at all.
                        If shoyoSyukyuDrs.Length > 0 Then
                            If shoyoSyukyuDrs(0).KoumokuName <> "" Then
                                tempDr.KoumokuDisplayName = shoyoSyukyuDrs(0).KoumokuName
                                tempDr.KoumokuKbn = KoumokuKbn
                                tempDr.KoumokuID = Kbn
                            End If
                        End If
                    ElseIf tempDr.KoumokuLayoutID >= 309 And tempDr.KoumokuLayoutID <= 314 Then
                        ' Layout IDs 309 to 314 map to deduction items in category 4, shifted by
                        ' seven. For example, 309 gives 309 - 308 + 7 = 8, and 314 gives 13.
                        KoumokuKbn = "4"
                        Kbn = tempDr.KoumokuLayoutID - 308 + 7
                        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                            dr.JimushoID, _
                        dr.NaibuID, _
                        KoumokuKbn, _
                        Kbn)
                        ' The lookup uses the same office, internal ID, category and item ID
                        ' filter as the payment branch, but against the bonus deduction table.
                        shoyoKojoDrs = komonsakiDs.NkyShoyoKojoData.M_NkyShoyoKojo.Select(where)
                        If shoyoKojoDrs.Length > 0 Then
                            If shoyoKojoDrs(0).KoumokuName <> "" Then
                                tempDr.KoumokuDisplayName = shoyoKojoDrs(0).KoumokuName
                                tempDr.KoumokuKbn = KoumokuKbn
                                tempDr.KoumokuID = Kbn
                            End If
                        End If
                    ElseIf tempDr.KoumokuLayoutID >= 401 And tempDr.KoumokuLayoutID <= 402 Then
                        ' Layout IDs 401 and 402 map to "other" items in category 5 with IDs 1 and
                        ' 2. This reads the rows built by CreateShoyoSonota, including the renamed
                        ' 端数預金 item if it sits at ID 1.
                        KoumokuKbn = "5"
                        Kbn = tempDr.KoumokuLayoutID - 400
                        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                            dr.JimushoID, _
                        dr.NaibuID, _
                        KoumokuKbn, _
                        Kbn)
                        shoyoSonotaDrs = komonsakiDs.NkyShoyoSonotaData.M_NkyShoyoSonota.Select(where)
                        If shoyoSonotaDrs.Length > 0 Then
                            If shoyoSonotaDrs(0).KoumokuName <> "" Then
                                tempDr.KoumokuDisplayName = shoyoSonotaDrs(0).KoumokuName
                                tempDr.KoumokuKbn = KoumokuKbn
                                tempDr.KoumokuID = Kbn
                            End If
                        End If

                    End If

                End If

                ' Every layout row is imported whether or not it was relabeled, so the output row
                ' count equals the default count per round.
                newDs.M_NkyShoyoLayout.ImportRow(tempDr)
            Next
        Next

        Return newDs

    End Function

#End Region

#Region "出力スタイル"

    ''' <summary>出力スタイルを作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>出力スタイルデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateOutputStyle(ByVal usercontext As UserContextData, _
                                                ByVal logic As NkyCreateKomonsakiLogic, _
                                                            ByVal ds As NkyDataIkoSelectData, _
                                                            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyOutputStyleData
        ' Builds output styles from the defaults. For two specific style codes, it replaces the
        ' value with the company's five comment lines.
        Dim newDs As New NkyOutputStyleData
        Dim where As String

        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                                                     usercontext.JimushoID, _
                                                 usercontext.Komonsaki.NaibuID)

        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyOutputStyleData
        Dim tempDr As NkyOutputStyleData.M_NkyOutputStyleRow

        Dim strValueParts As StringBuilder
        Dim outputStyleValue As String

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1

            dr = drs(ic)

            tempDs = logic.CreateOutputStyle(usercontext, New NkyOutputStyleData)
            For Each tempDr In tempDs.M_NkyOutputStyle.Select()

                ' KaishaRow is an instance field. If it is empty, no style value is replaced, and
                ' only rows with style type "1" and code 005 or 006 get the comment text.
                If KaishaRow.Length > 0 AndAlso tempDr.OutputStyleType = "1" Then
                    If tempDr.OutputStyleCode = "005" OrElse tempDr.OutputStyleCode = "006" Then
                        ' 値の中に改行コードが含まれている場合は、その部分を "¥n" という文字に中に改行コードを入れないと意識的に改行指定することができない
                        strValueParts = New StringBuilder
                        ' In VB, "\n" is a literal backslash followed by n, not a line break. The
                        ' five comments are joined with that two-character marker so that trimming
                        ' and cutting work on a single line, and real breaks are added only
                        ' afterwards.
                        strValueParts.Append(KaishaRow(0).COMMENT1.TrimEnd() & "\n")
                        strValueParts.Append(KaishaRow(0).COMMENT2.TrimEnd() & "\n")
                        strValueParts.Append(KaishaRow(0).COMMENT3.TrimEnd() & "\n")
                        strValueParts.Append(KaishaRow(0).COMMENT4.TrimEnd() & "\n")
                        ' The last comment gets no marker, but blank earlier comments still leave
                        ' their markers in place.
                        strValueParts.Append(KaishaRow(0).COMMENT5.TrimEnd())
                        ' TrimEnd removes only whitespace, not the markers. For example, COMMENT1
                        ' = "A" with the other four blank gives "A\n\n\n\n", which becomes "A"
                        ' followed by four CR LF pairs. The text is cut with Strings.MidB2 from
                        ' position 1 with length 256 before the markers are replaced.
                        outputStyleValue = Strings.MidB2(strValueParts.ToString.TrimEnd(), 1, 256).Value.Replace("\n", vbCrLf)
                        tempDr.OutputStyleValue = outputStyleValue
                    End If
                End If

                ' Style rows are imported even when the value was not replaced.
                newDs.M_NkyOutputStyle.ImportRow(tempDr)
            Next
        Next

        Return newDs

    End Function

#End Region

#Region "金種"

    ''' <summary>金種を作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>金種データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateKinshu(ByVal usercontext As UserContextData, _
                                            ByVal logic As NkyCreateKomonsakiLogic, _
                                                ByVal ds As NkyDataIkoSelectData, _
                                                ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKinshuData
        ' Denominations are copied unchanged from the defaults, one full set per matching
        ' basic-info row.
        Dim newDs As New NkyKinshuData
        Dim where As String

        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                          usercontext.JimushoID, _
                          usercontext.Komonsaki.NaibuID)

        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyKinshuData
        Dim tempDr As NkyKinshuData.M_NkyKinshuRow

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1
            dr = drs(ic)
            ' A new empty dataset is passed each round, so the logic class never appends to rows
            ' from an earlier round.
            tempDs = logic.CreateKinshu(usercontext, New NkyKinshuData)
            For Each tempDr In tempDs.M_NkyKinshu.Select()
                newDs.M_NkyKinshu.ImportRow(tempDr)
            Next
        Next

        Return newDs
    End Function

#End Region

#Region "データ項目"

    ''' <summary>データ項目名称を作成します</summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">直通ロジッククラス</param>
    ''' <param name="ds">旧顧問先情報</param>
    ''' <param name="komonsakiDs">新顧問先情報</param>
    ''' <returns>データ項目名称データセット</returns>
    ''' <remarks></remarks>
    Private Function CreateDataKoumoku(ByVal usercontext As UserContextData, _
                                        ByVal logic As NkyCreateKomonsakiLogic, _
                                                            ByVal ds As NkyDataIkoSelectData, _
                                                            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyDataKoumokuData

        ' Data item names are copied unchanged from the defaults, one full set per matching
        ' basic-info row.
        Dim newDs As New NkyDataKoumokuData
        Dim where As String

        where = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                              usercontext.JimushoID, _
                              usercontext.Komonsaki.NaibuID)

        Dim drs() As NkyBasicInfoData.M_NkyBasicInfoRow = _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where)

        Dim tempDs As NkyDataKoumokuData
        Dim tempDr As NkyDataKoumokuData.M_NkyDataKoumokuRow

        Dim dr As NkyBasicInfoData.M_NkyBasicInfoRow
        For ic As Integer = 0 To drs.Length - 1
            dr = drs(ic)
            ' As in the other builders, the logic class fills the fresh dataset and this loop only
            ' copies its rows.
            tempDs = logic.CreateDataKoumoku(usercontext, New NkyDataKoumokuData)
            For Each tempDr In tempDs.M_NkyDataKoumoku.Select()
                newDs.M_NkyDataKoumoku.ImportRow(tempDr)
            Next
        Next

        Return newDs

    End Function

#End Region

#Region "社員情報インポート"

    ''' <summary>
    ''' 社員情報インポート
    ''' </summary>
    ''' <param name="usercontext">ユーザ情報</param>
    ''' <param name="ds">Selectデータセット</param>
    ''' <param name="shainCode">社員コード</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先決定データセット</param>
    ''' <returns>社員作成データセット</returns>
    ''' <remarks>社員個別データを新社員データに変換する</remarks>
    Private Function DataIkoShain(ByVal usercontext As NkyUserContextData, _
                    ByVal ds As NkyDataIkoSelectData, ByVal shainCode As String, _
                    ByVal kanriID As Integer, _
                    ByVal komonsakiDs As NkyCreateKomonsakiData, _
                    ByVal zeiristuDs As NkyZeiritsuInfoResultData _
                    ) As NkyCreateShainData

        ' A new NkyCreateShainLogic is created per employee and passed to every builder below.
        Dim where As String
        Dim shainLogic As New NkyCreateShainLogic()

        '社員データセット
        Dim shainDs As New NkyCreateShainData()

        ' One filter by office, internal ID and employee code (SNO) selects the source employee
        ' master, salary master, salary detail and bonus detail rows. These are stored in instance
        ' fields that the builders below read.
        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SNO = '{2}'", _
                                                usercontext.JimushoID, usercontext.Komonsaki.NaibuID, shainCode)

        '社員マスタ
        ShainRow = ds.NkyDataIkoESSYMAST2Data.ESSYMAST2.Select(where)
        '給与マスタ
        KyuyoRow = ds.NkyDataIkoESKYMAST2Data.ESKYMAST2.Select(where)
        '給与明細
        KyuyoMeisaiRow = ds.NkyDataIkoESKYUYO2Data.ESKYUYO2.Select(where)
        '賞与明細
        ShoyoMeisaiRow = ds.NkyDataIkoESSYOYO2Data.ESSYOYO2.Select(where)

        '給与支給日
        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND ShikyuKbnID = {2} AND Kai = {3}", _
                        usercontext.JimushoID, usercontext.Komonsaki.NaibuID, 0, 1)
        ' Keeps the new client's salary pay-day rows for ShikyuKbnID 0 and Kai 1 in a field for
        ' the employee pay-day builders.
        KyuyoShikyubiRow = komonsakiDs.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(where)

        '賞与支給日
        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND ShikyuKbnID = {2} AND Tsuki = {3}", _
                      usercontext.JimushoID, usercontext.Komonsaki.NaibuID, 0, 0)
        ' Keeps the bonus pay-day rows for ShikyuKbnID 0 and Tsuki 0 in a field in the same way.
        ShoyoShikyubiRow = komonsakiDs.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(where)

        '算定社員
        where = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SYAINCODE = '{2}'", _
                                                usercontext.JimushoID, usercontext.Komonsaki.NaibuID, shainCode)
        ' The social insurance calculation table is filtered on SYAINCODE instead of SNO, so the
        ' same employee code is matched against a differently named column.
        SanteiRow = ds.NkyDataIkoSANTEI2Data.SANTEI2.Select(where)

        ' サマリー系
        GetKyuyoWinShainInfo(usercontext, ds, shainCode)

        ' 明細系
        GetKyuyoWinMeisaiInfo(usercontext, ds, shainCode)

        '社員マスター・給与マスターがない場合は処理をスキップ
        If ShainRow.Length > 0 And KyuyoRow.Length > 0 Then
            '社員
            shainDs.NkyShainInfoData = CreateShainInfo(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員フリー項目
            shainDs.NkyShainFreeKoumokuData = CreateShainFreeKoumoku(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員支給日
            shainDs.NkyShainKyuyoShikyubiData = CreateShainKyuyoShikyubi(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)
            ' Each builder gets shainDs after all earlier assignments have been made to it. The
            ' order of these steps therefore decides which results a later builder can see.
            shainDs.NkyShainShoyoShikyubiData = CreateShainShoyoShikyubi(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員配偶者
            shainDs.NkyShainHaigushaData = CreateShainHaigusha(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員扶養者
            shainDs.NkyShainFuyoshaData = CreateShainFuyosha(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員扶養人数
            shainDs.NkyShainFuyoNinzuData = CreateShainFuyoNinzu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員給与単価
            shainDs.NkyShainKyuyoTankaData = CreateShainKyuyoTanka(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員給与支給
            shainDs.NkyShainKyuyoShikyuData = CreateShainKyuyoShikyu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員給与控除
            shainDs.NkyShainKyuyoKojoData = CreateShainKyuyoKojo(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員賞与支給
            shainDs.NkyShainShoyoShikyuData = CreateShainShoyoShikyu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員賞与控除
            shainDs.NkyShainShoyoKojoData = CreateShainShoyoKojo(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員保険
            shainDs.NkyShainHokenData = CreateShainHoken(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員等級履歴
            shainDs.NkyShainToukyuRirekiData = CreateShainToukyuRireki(usercontext, shainLogic, ds, kanriID, komonsakiDs, zeiristuDs, shainDs)

            '社員加入履歴
            shainDs.NkyShainKanyuRirekiData = CreateShainKanyuRireki(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員料率
            shainDs.NkyShainRyoritsuData = CreateShainRyoritsu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社員住民税
            shainDs.NkyShainJyuminzeiData = CreateShainJyuminzei(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '通勤定期
            shainDs.NkyShainTsukinTeikiData = CreateShainTsukinTeiki(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '振込口座
            shainDs.NkyShainFurikomiKozaData = CreateShainFurikomiKoza(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細
            shainDs.NkyKyuyoMeisaiData = CreateKyuyoMeisai(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細勤怠
            shainDs.NkyKyuyoMeisaiKintaiData = CreateKyuyoMeisaiKintai(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細単価
            shainDs.NkyKyuyoMeisaiTankaData = CreateKyuyoMeisaiTanka(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細支給
            shainDs.NkyKyuyoMeisaiShikyuData = CreateKyuyoMeisaiShikyu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細控除
            shainDs.NkyKyuyoMeisaiKojoData = CreateKyuyoMeisaiKojo(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '給与明細その他
            shainDs.NkyKyuyoMeisaiSonotaData = CreateKyuyoMeisaiSonota(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '賞与明細
            shainDs.NkyShoyoMeisaiData = CreateShoyoMeisai(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '賞与明細支給
            shainDs.NkyShoyoMeisaiShikyuData = CreateShoyoMeisaiShikyu(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '賞与明細控除
            shainDs.NkyShoyoMeisaiKojoData = CreateShoyoMeisaiKojo(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '賞与明細その他
            shainDs.NkyShoyoMeisaiSonotaData = CreateShoyoMeisaiSonota(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)

            '社保算定
            shainDs.NkyShahoSanteiData = CreateShahoSantei(usercontext, shainLogic, ds, kanriID, komonsakiDs, shainDs)
        End If

        ' When the source has no employee master or no salary master row, the builders are skipped
        ' and an empty dataset is returned, not Nothing.
        Return shainDs

    End Function

#End Region

End Class
