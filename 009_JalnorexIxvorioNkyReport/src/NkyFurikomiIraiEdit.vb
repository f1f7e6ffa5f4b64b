' Prints transfer request forms from the FurikomiIraiOutputTbl table. OutputEdit copies that table
' into the printData field and splits its rows into groups that share transfer bank ID and payday.
' Each group prints as its own run of pages with 15 detail lines each, a page subtotal, the group
' total and page x of y; page numbers and totals restart per group. The header holds bank and
' branch, client name and furigana, the phone number from the custom info, and the payday in
' Japanese era form. A Finally block disposes printData and closes a form left open by a failure.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
'''  <para>タイトル: 振込依頼データ出力クラス</para>
'''  <para>説    明: 振込依頼データ出力クラス</para>
'''  <para>著    作: </para>
'''  <para>変更日付: 12/01/13</para>
'''  <history>2012/03/21：修正</history>
''' </summary>
<ClassVersion("1.0.33")> _
Public Class NkyFurikomiIraiEdit
    Inherits EditBase

#Region "定数定義"
    'CRFファイル名
    Private Const FORM_NAME As String = "NkyFurikomiIrai"

    '口座種別
    Private Const KOZA_SHUBETSU_1 As String = "1"
    ''' <summary>
    ''' Account kind codes and their printed labels; a code other than 1, 2 or 4 prints nothing in
    ''' the kind field.
    ''' </summary>
    Private Const KOZA_SHUBETSU_JP_1 As String = "普通"
    Private Const KOZA_SHUBETSU_2 As String = "2"
    Private Const KOZA_SHUBETSU_JP_2 As String = "当座"
    Private Const KOZA_SHUBETSU_4 As String = "4"
    Private Const KOZA_SHUBETSU_JP_4 As String = "貯蓄"

    Private Const MARO As String = "○"
    Private Const STR_CONMA As String = ","

    '給与処理フラグ
    Private Const STR_KYUYOSHOYOFLG As String = "2"

#End Region

#Region "変数定義"
    '出力対象データ(加工用)
    Private printData As DataSet = New DataSet

    'カスタマイズ情報
    Private custInfo As NkyFurikomiIraiOutputCustomInfo
#End Region

#Region "出力用成型"
    ''' <summary>
    ''' 出力用成型
    ''' </summary>
    ''' <param name="Report">帳票オブジェクト</param>
    ''' <param name="info">出力情報アイテム</param>
    ''' <remarks></remarks>
    ''' <history>2011/02/01 　新規作成</history>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        ' The table is merged into printData, so everything below reads printData.Tables(0).
        ' Customize must hold a NkyFurikomiIraiOutputCustomInfo, or the CType throws.
        Me.printData.Merge(info.Data.Tables("FurikomiIraiOutputTbl"))
        custInfo = CType(info.Customize, NkyFurikomiIraiOutputCustomInfo)

        Dim bankList As ArrayList = New ArrayList
        Dim groupList As ArrayList
        Dim groupTargetList As ArrayList = New ArrayList
        ' reportFlg marks that a form has been opened, so the Finally block knows to close it if
        ' printing stops part way.
        Dim reportFlg As Boolean = False
        ' set defalut value
        reportFlg = False

        Try

            ' Rows(0) is read before any count check, so the table needs at least one row;
            ' otherwise the exception escapes after the Finally block runs.
            Dim bankCode As String = NullReplace.NStr(printData.Tables(0).Rows(0)("FurikomiBankIDKA"))
            Dim shikyubi As String = NullReplace.NStr(printData.Tables(0).Rows(0)("ShikyubiA"))

            ' Collects one representative row per key: the first row, then each row whose bank ID
            ' or payday differs from the row just before it. Only changes between adjacent rows
            ' are seen, so each key yields exactly one group only when its rows are contiguous.
            bankList.Add(printData.Tables(0).Rows(0))
            For i As Integer = 0 To printData.Tables(0).Rows.Count - 1
                Dim bankCodeTmp As String = NullReplace.NStr(printData.Tables(0).Rows(i)("FurikomiBankIDKA"))
                Dim shikyubiTmp As String = NullReplace.NStr(printData.Tables(0).Rows(i)("ShikyubiA"))

                If Not bankCode.Equals(bankCodeTmp) OrElse Not shikyubi.Equals(shikyubiTmp) Then
                    bankCode = NullReplace.NStr(printData.Tables(0).Rows(i)("FurikomiBankIDKA"))
                    shikyubi = NullReplace.NStr(printData.Tables(0).Rows(i)("ShikyubiA"))
                    bankList.Add(printData.Tables(0).Rows(i))
                End If
            Next

            ' For each representative, every row in the table with the same bank ID and payday is
            ' gathered, in table order, into one group.
            For i As Integer = 0 To bankList.Count - 1
                Dim bankData As DataRow = CType(bankList(i), DataRow)
                Dim bankCodeKA As String = NullReplace.NStr(bankData("FurikomiBankIDKA"))
                Dim shikyubiKA As String = NullReplace.NStr(bankData("ShikyubiA"))

                groupList = New ArrayList

                For j As Integer = 0 To printData.Tables(0).Rows.Count - 1
                    If bankCodeKA.Equals(NullReplace.NStr(printData.Tables(0).Rows(j)("FurikomiBankIDKA"))) AndAlso _
                       shikyubiKA.Equals(NullReplace.NStr(printData.Tables(0).Rows(j)("ShikyubiA"))) Then
                        groupList.Add(printData.Tables(0).Rows(j))
                    End If
                Next

                groupTargetList.Add(groupList)
            Next

            For i As Integer = 0 To groupTargetList.Count - 1

                ' pageNo restarts at 1 for every group, so each bank and payday pair is numbered
                ' separately.
                Dim pageNo As Integer = 1
                ' one group
                Report.FormOpen(FORM_NAME, True)
                reportFlg = True
                ' Flag value "2" selects the label layer LABELSHOYO and anything else selects
                ' LABELKYUYO. The same choice is repeated whenever a new page is opened below.
                If Me.STR_KYUYOSHOYOFLG.Equals(custInfo.Kyuyoshoyoflg) Then
                    Report.LayerSet("WAKU,LABELSHOYO,DATA")
                Else
                    Report.LayerSet("WAKU,LABELKYUYO,DATA")
                End If


                '出力位置の微調整
                PositionSetting(Report, info)

                Dim no As Integer = 0
                Dim totalKingaku As Decimal = 0
                Dim groupListData As ArrayList = CType(groupTargetList(i), ArrayList)
                Dim totalCnt As Integer = groupListData.Count()
                Dim allPageNo As Integer = 0
                ' This group's page count, rounded up to pages of 15, so 31 rows give 3 pages.
                If totalCnt Mod 15 = 0 Then
                    allPageNo = totalCnt \ 15
                Else
                    allPageNo = totalCnt \ 15 + 1
                End If
                ' ページ数
                For m As Integer = 0 To groupListData.Count - 1
                    no += 1
                    Dim drTmp As DataRow = CType(groupListData(m), DataRow)
                    ' The header fields are written again for every detail row, each time with
                    ' that row's values.
                    Dim bankName As String = Trim(NullReplace.NStr(drTmp("BankNameKA")))
                    Dim shitenName As String = Trim(NullReplace.NStr(drTmp("ShitenNameKA")))

                    ' print item for header
                    Report.Text("BankShitenName", bankName & " " & shitenName)
                    Report.Text("BankNameFurigana", NkyEditUtil.ChangeYouon(NullReplace.NStr(drTmp("KomonsakiNameFuriganaBA")).TrimEnd))
                    Report.Text("KomonsakiName", NullReplace.NStr(drTmp("KomonsakiNameBA")).TrimEnd)
                    Report.Text("Tel1", custInfo.KomonsakiTel1)
                    Report.Text("Shikyubi", NullReplace.NStr(EditShikyuuYMD(drTmp("ShikyubiA"))))

                    ' print item for detail
                    Report.Text("BankName-" & no.ToString.PadLeft(2, "0"c), NullReplace.NStr(drTmp("BankNameKC")).TrimEnd)
                    Report.Text("ShitenName-" & no.ToString.PadLeft(2, "0"c), NullReplace.NStr(drTmp("ShitenNameKC")).TrimEnd)

                    Dim kozaShubetsuKC As String = NullReplace.NStr(drTmp("KozaShubetsuKC")).TrimEnd
                    ' At most one of the three checks can match, and an unknown code leaves the
                    ' kind field unset.
                    If KOZA_SHUBETSU_1.Equals(kozaShubetsuKC) Then ' KozaShubetsuKC=1
                        Report.Text("KozaShubetsu-" & no.ToString.PadLeft(2, "0"c), KOZA_SHUBETSU_JP_1)
                    End If
                    If KOZA_SHUBETSU_2.Equals(kozaShubetsuKC) Then ' KozaShubetsuKC=2
                        Report.Text("KozaShubetsu-" & no.ToString.PadLeft(2, "0"c), KOZA_SHUBETSU_JP_2)
                    End If
                    If KOZA_SHUBETSU_4.Equals(kozaShubetsuKC) Then ' KozaShubetsuKC=4
                        Report.Text("KozaShubetsu-" & no.ToString.PadLeft(2, "0"c), KOZA_SHUBETSU_JP_4)
                    End If

                    Report.Text("KozaCode-" & no.ToString.PadLeft(2, "0"c), NullReplace.NStr(drTmp("KozaCodeKC")).TrimEnd)
                    Report.Text("KozaNameFurigana-" & no.ToString.PadLeft(2, "0"c), NkyEditUtil.ChangeYouon(NullReplace.NStr(drTmp("KozaNameFuriganaKC")).TrimEnd))
                    Report.Text("KozaName-" & no.ToString.PadLeft(2, "0"c), NullReplace.NStr(drTmp("KozaNameKC")).TrimEnd)
                    ' The amount is converted to a decimal, back to a string, then formatted by
                    ' editMoney. totalKingaku adds the same value for the page subtotal.
                    Report.Text("SashihikiShikyu-" & no.ToString.PadLeft(2, "0"c), editMoney(NullReplace.NStr(NullReplace.NDec(drTmp("KozaFurikomi")))))
                    totalKingaku = totalKingaku + NullReplace.NDec(drTmp("KozaFurikomi"))
                    ' A full page writes its footer with count subtotal 15 and the group's grand
                    ' total. A new form is opened only if more pages remain, so a group that is an
                    ' exact multiple of 15 keeps its last page open. The footer after the loop
                    ' then rewrites the same values: 15 rows print page 1 of 1 with subtotal 15.
                    If no = 15 Then
                        Report.Text("FurikomiKensuSyoukei", 15)
                        Report.Text("FurikomiKensuGokei", groupListData.Count)
                        Report.Text("FurikomiKingakuSyoukei", editMoney(NullReplace.NStr(totalKingaku)))
                        Report.Text("FurikomiKingakuGokei", editMoney(NullReplace.NStr(GetTotalKozaFurikomi(groupListData))))
                        Report.Text("PageNo", pageNo)
                        Report.Text("AllPageNo", allPageNo)
                        ' The line counter and page subtotal are reset, so the next page's
                        ' subtotal covers only its own rows.
                        If pageNo < allPageNo Then
                            no = 0
                            totalKingaku = 0
                            pageNo += 1
                            Report.FormClose()
                            Report.FormOpen(FORM_NAME, True)
                            If Me.STR_KYUYOSHOYOFLG.Equals(custInfo.Kyuyoshoyoflg) Then
                                Report.LayerSet("WAKU,LABELSHOYO,DATA")
                            Else
                                Report.LayerSet("WAKU,LABELKYUYO,DATA")
                            End If
                            '出力位置の微調整
                            PositionSetting(Report, info)

                        End If
                    End If

                Next

                ' Footer for the group's last page, where no holds the lines on that page. So 20
                ' rows end with page 2 of 2 and a count subtotal of 5, while the count total stays
                ' 20.
                Report.Text("FurikomiKensuSyoukei", no)
                Report.Text("FurikomiKensuGokei", groupListData.Count)
                Report.Text("FurikomiKingakuSyoukei", editMoney(NullReplace.NStr(totalKingaku)))
                Report.Text("FurikomiKingakuGokei", editMoney(NullReplace.NStr(GetTotalKozaFurikomi(groupListData))))
                Report.Text("PageNo", pageNo)
                Report.Text("AllPageNo", allPageNo)
                Report.FormClose()
            Next
            ' Cleared only after every group has closed its form, so the Finally block calls
            ' FormClose only when an exception cut printing short.
            reportFlg = False

        Finally
            ' printData is disposed on every exit, whether or not printing succeeded.
            printData.Dispose()
            If reportFlg Then
                Report.FormClose()
            End If
        End Try

    End Sub
#End Region

    Private Function EditShikyuuYMD(ByVal shikyuuYMD As Object) As Object
        ' DBNull gives Nothing, which the caller passes through NStr; any other value must be a
        ' Date, or the CType throws.
        If shikyuuYMD Is DBNull.Value Then
            Return Nothing
        End If

        Dim util As New DateUtil
        Dim jyear As JapaneseEra = util.ToJapaneseEra(CType(shikyuuYMD, Date))
        Dim era As String = String.Empty
        ' Year 1 of an era prints as 元. Other years, and the month and day, are right-aligned to
        ' width 2, so year 5, April 1 gives the era text followed by " 5年 4月 1日".
        Dim strJyear As String = String.Empty

        ' 1f JYYYY/M/D
        If jyear.Year = 1 Then
            strJyear = "元"
        Else
            ' 2f YYYY/M/D
            strJyear = String.Format("{0,2}", jyear.Year)
        End If

        ' result
        era = String.Format("{0}{1}年{2,2}月{3,2}日", jyear.Era, strJyear, jyear.Month, jyear.Day)
        Return era
    End Function

#Region "口座振込合計を求める"
    ''' <summary>口座振込合計を求める</summary>
    ''' <param name="groupList">振込データ一覧</param>
    ''' <returns>振込額の合計</returns>
    Private Function GetTotalKozaFurikomi(ByVal groupList As ArrayList) As Decimal
        ' Sums KozaFurikomi over the whole group for the grand total. It is computed again each
        ' time a footer is written.
        Dim total As Decimal = 0
        For i As Integer = 0 To groupList.Count - 1
            Dim drTmp As DataRow = CType(groupList(i), DataRow)
            total = total + NullReplace.NDec(drTmp("KozaFurikomi"))
        Next

        Return total
    End Function
#End Region

#Region "allpage"
    ''' <summary>全ページ数を求める</summary>
    ''' <param name="totalList">振込データ一覧のリスト</param>
    ''' <returns>全ページ数</returns>
    Private Function GetAllPageNo(ByVal totalList As ArrayList) As Decimal
        ' Adds up each list's page count at 15 rows a page: 31 rows give 31 \ 15 = 2, plus 1 for
        ' the remainder, so 3.
        Dim total As Decimal = 0
        For i As Integer = 0 To totalList.Count - 1
            Dim drTmp As ArrayList = CType(totalList(i), ArrayList)
            total = total + CType(drTmp.Count \ 15, Decimal)
            If Not drTmp.Count Mod 15 = 0 Then
                total = total + 1
            End If
        Next

        Return total
    End Function
#End Region

    ''' <summary>
    ''' フォーマット整形
    ''' </summary>
    ''' <param name="money">支払額</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editMoney(ByVal money As String) As String

        ' Nothing gives an empty string. Otherwise the value is formatted with thousands
        ' separators and no decimals, so 1234567 becomes 1,234,567 and 0 stays 0.
        If money Is Nothing Then
            Return String.Empty
        End If

        Return Format(NullReplace.NDec(money), "##,###,##0")
    End Function

End Class
