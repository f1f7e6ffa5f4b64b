' Handles the per-employee remuneration grid of the shaho revision form, where each employee
' occupies a block of three grid rows, one per base month. Edits are copied back into the matching
' T_NkyShahoSantei row, found by the KanriID in column 18 of the block's first row. ValueChanged
' routes edits by column either to recalculation through calcHoushu or calcToukyu, or to
' setOtherData. F6 switches on the fixed-wage-change mode and F7 cycles it per employee. Closing
' the form saves through NkyShahoRevisionBusinessLogicGW. Every lookup takes the first matching
' dataset row, so each grid block needs a row with its KanriID.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmShahoRevision
    Inherits frmNkyBase

#Region "担当者別集計"
#End Region
#Region "入力値"
    '社員健康保険加入履歴
    '社保算定マスタ
    '算定開始年月
#End Region


    'データ読込フラグ

    '印刷ボタン押下フラグ

    '特例除外有かどうか判別するフラグ

    '固定給変動セット済み取か

    '暦日
    '算定基礎日数/短時間就労
    '短時間労 0323部長依頼

    '固定給変動1列目値



    ''' <summary>
    ''' エレメント名、テーブル値を設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Private Sub setOtherData(ByVal index As Integer)
        ' Rows come in threes per employee, so index*3 is the block's first row and its column 18
        ' supplies the KanriID; a block with no matching dataset row raises an error on the next
        ' line.
        Dim SHahoSantei As DataRow() = t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & dgdHokenSantei.Item(18, index * 3).Text)
        Dim shahoSanteicheck As NkyShahoSanteiData.T_NkyShahoSanteiRow = SHahoSantei(0)

        ' Column 16 holds three values per block: retroactive payment on the first row, the
        ' raise/cut label on the second and its date on the third. An empty payment is stored as
        ' DBNull rather than zero.
        If Not dgdHokenSantei.Item(16, index * 3).Text.Equals(String.Empty) Then
            shahoSanteicheck.SokyuShiharai = CDec(dgdHokenSantei.Item(16, index * 3).Text)
        Else
            shahoSanteicheck.NSokyuShiharai = DBNull.Value
        End If

        '昇降給区分
        Dim koukyuKbn As String
        ' Defaults to "0", so any label other than the two recognised ones, including an empty
        ' cell, is saved as no change; "降給" for example becomes "2".
        Dim koukyuTexut As String = "0"
        koukyuKbn = dgdHokenSantei.Item(16, index * 3 + 1).Text
        If "昇給".Equals(koukyuKbn) Then
            koukyuTexut = "1"
        ElseIf "降給".Equals(koukyuKbn) Then
            koukyuTexut = "2"
        End If

        shahoSanteicheck.ShokoukyuKbn = koukyuTexut

        ' The date cell is checked for both DBNull and Nothing because either can mean empty; a
        ' set date is stored as six-digit year and month text.
        If Not IsDBNull(dgdHokenSantei.Item(16, index * 3 + 2).Value) AndAlso Not dgdHokenSantei.Item(16, index * 3 + 2).Value Is Nothing Then
            Dim shokoukyuDate As Date = dgdHokenSantei.Item(16, index * 3 + 2).Value
            shahoSanteicheck.ShokoukyuYm = shokoukyuDate.ToString("yyyyMM")
        Else
            shahoSanteicheck.NShokoukyuYm = DBNull.Value
        End If
        '理由
        If Not dgdHokenSantei.Item(KISAN_NISSU, index * 3 + 1).Text.Equals(String.Empty) Then
            shahoSanteicheck.Riyu = dgdHokenSantei.Item(KISAN_NISSU, index * 3 + 1).Text
        Else
            shahoSanteicheck.NRiyu = DBNull.Value
        End If
        '従前改定月
        If Not IsDBNull(dgdHokenSantei.Item(KISAN_NISSU, index * 3 + 2).Value) AndAlso Not dgdHokenSantei.Item(KISAN_NISSU, index * 3 + 2).Value Is Nothing Then
            Dim kaiteiDate As Date = dgdHokenSantei.Item(KISAN_NISSU, index * 3 + 2).Value
            shahoSanteicheck.JyuzenKaiteiTsuki = kaiteiDate.ToString("yyyyMM")
        Else
            ' Unlike the other optional fields, an empty previous revision month is saved as the
            ' literal "000000" instead of DBNull.
            shahoSanteicheck.JyuzenKaiteiTsuki = "000000"
        End If
    End Sub

    ''' <summary>
    ''' Derives the category from gender, the shain_KounaiinKbn flag and whether a qualifying
    ''' enrolment covers the work month, then writes the label to the grid and the code to the
    ''' dataset row. The t_NkyRevision row is taken at the same index as the grid block, so both
    ''' must be in the same order.
    ''' </summary>
    Private Sub calcShahoSyubetu(ByVal index As Integer)
        Dim SHahoSantei As DataRow() = t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & dgdHokenSantei.Item(18, index * 3).Text)
        Dim shahoSanteicheck As NkyShahoSanteiData.T_NkyShahoSanteiRow = SHahoSantei(0)

        Dim shahoSyubetu, shahoSyubetuValue As String
        Dim sql As String
        Dim row() As DataRow

        ' Gender "0" is handled as male and "1" as female; koukanini stays Nothing when the source
        ' is DBNull, and then no branch below assigns a category.
        Dim syushi As String = CStr(t_NkyRevision.Tables(0).Rows(index).Item("shain_Seibetsu"))
        Dim koukanini As String
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(index).Item("shain_KounaiinKbn")) Then
            koukanini = CStr(t_NkyRevision.Tables(0).Rows(index).Item("shain_KounaiinKbn"))
        End If

        ' An enrolment counts when it is insurance kind 4, the insured flag is true, the first day
        ' of workYm lies within StartYmd to EndYmd (compared as yyyyMMdd text), and
        ' ShikakuShutokuKbn is '1'.
        sql = "KanriID = " & dgdHokenSantei.Item(18, index * 3).Text & " AND HokenShubetsu = 4 and hihokenshakbn = true AND StartYmd <= '" & workYm & "01' AND EndYmd >= '" & workYm & "01' AND ShikakuShutokuKbn = '1'"
        row = m_NkyShainHokenKanyu.M_NkyShainKanyuRireki.Select(sql)
        ' With a qualifying enrolment the category is 5 for male, 6 for female or 7 when the flag
        ' is true; without one it is 1, 2 or 3 in the same pattern. Category 4 is never produced
        ' here.
        If row.Length > 0 Then
            If "0".Equals(syushi) Then '男
                ' The flag comes through as "True"/"False" text, so Bit2Bool turns "0" and "1"
                ' into those strings for the comparison.
                If Bit2Bool("0").Equals(koukanini) Then  '非交替
                    shahoSyubetu = "第５種"
                    shahoSyubetuValue = "5"
                ElseIf Bit2Bool("1").Equals(koukanini) Then '交替
                    shahoSyubetu = "第７種"
                    shahoSyubetuValue = "7"
                End If

            ElseIf "1".Equals(syushi) Then '女
                If Bit2Bool("0").Equals(koukanini) Then  '非交替
                    shahoSyubetu = "第６種"
                    shahoSyubetuValue = "6"
                ElseIf Bit2Bool("1").Equals(koukanini) Then '交替
                    shahoSyubetu = "第７種"
                    shahoSyubetuValue = "7"
                End If
            End If
        Else
            If "0".Equals(syushi) Then '男
                If Bit2Bool("0").Equals(koukanini) Then  '非交替
                    shahoSyubetu = "第１種"
                    shahoSyubetuValue = "1"
                ElseIf Bit2Bool("1").Equals(koukanini) Then '交替
                    shahoSyubetu = "第３種"
                    shahoSyubetuValue = "3"
                End If

            ElseIf "1".Equals(syushi) Then '女
                If Bit2Bool("0").Equals(koukanini) Then  '非交替
                    shahoSyubetu = "第２種"
                    shahoSyubetuValue = "2"
                ElseIf Bit2Bool("1").Equals(koukanini) Then '交替
                    shahoSyubetu = "第３種"
                    shahoSyubetuValue = "3"
                End If
            End If
        End If
        ' The label goes to the PART_NISSU column on the block's middle row, while the numeric
        ' code is what gets saved.
        dgdHokenSantei.Item(PART_NISSU, index * 3 + 1).Text = shahoSyubetu

        shahoSanteicheck.ShahoShubetsu = shahoSyubetuValue
    End Sub

    ''' <summary>
    ''' Turns a stored category code "1" to "7" into its display label; any other code matches no
    ''' Case and the function returns Nothing.
    ''' </summary>
    Private Function getShahoSyubetu(ByVal code As String) As String

        Select Case code

            Case "1"
                Return "第１種"

            Case "2"
                Return "第２種"

            Case "3"
                Return "第３種"

            Case "4"
                Return "第４種"

            Case "5"
                Return "第５種"

            Case "6"
                Return "第６種"
            Case "7"
                Return "第７種"
        End Select

    End Function

    ''' <summary>
    ''' コードからBoolへ
    ''' </summary>
    ''' <param name="bit">コード値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Bit2Bool(ByVal bit As String) As String

        ' Only "0" and "1" are mapped; any other text, including Nothing, yields Nothing.
        If "0".Equals(bit) Then
            Return "False"
        ElseIf "1".Equals(bit) Then
            Return "True"
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Boolからコードへ
    ''' </summary>
    ''' <param name="Bool">Bool値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Bool2Bit(ByVal Bool As String) As String

        ' Inverse of Bit2Bool: "True" gives "1", "False" gives "0" and any other text gives
        ' Nothing; the match is case-sensitive.
        If "True".Equals(Bool) Then
            Return "1"
        ElseIf "False".Equals(Bool) Then
            Return "0"
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' 閉じる確認　閉じるする時、保存更新
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmShahoRevision_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' e.Cancel is never set, so the form closes whether or not the save succeeds; a failure is
        ' only reported through ShowExceptionMessage.
        Try
            ' 倹約待機ダイアログの生成
            Dim dialog As JalnorexProgressDialog = New JalnorexProgressDialog()

            ' 倹約待機ダイアログの設定
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            ' 倹約待機ダイアログの表示開始
            dialog.Show(Me)

            ' Focus moves from the grid to the confirm button before FormSave reads the dataset
            ' the grid edits feed.
            btnAffirmation.Focus()
            FormSave()

            ' 倹約待機ダイアログの表示終了
            dialog.Close()
            dialog.Dispose()

        Catch ex As Exception
            ' ExceptionShow処理
            NkyCommon.ShowExceptionMessage(ex)

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 閉じる時のデータ保存処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormSave()

        ' shahoTemp is assigned only when both isTokureiYokugetsu and printBtnFlg are true, and
        ' read back only under the same two conditions after saving.
        Dim shahoTemp As NkyShahoSanteiData
        ' 特隠有月を選択した場合1加算
        If Me.isTokureiYokugetsu = True Then

            ' After printing, an unshifted copy is kept so the in-memory data can be restored once
            ' the shifted months have been saved.
            If Me.printBtnFlg Then
                shahoTemp = CType(Me.t_NkyShahoSantei.Copy, NkyShahoSanteiData)
            End If

            ' Each non-null ShiharaiKisoTsuki1 to 3 moves forward one month and wraps at twelve: 4
            ' becomes 5, while 12 or more becomes 1. This changes the live dataset, which is why
            ' the copy above is needed to undo it.
            For Each shahoData As NkyShahoSanteiData.T_NkyShahoSanteiRow In t_NkyShahoSantei.T_NkyShahoSantei.Rows
                For i As Integer = 1 To 3
                    If Not shahoData.Item(String.Format("ShiharaiKisoTsuki{0}", i)) Is DBNull.Value Then
                        If 12 <= CInt(shahoData.Item(String.Format("ShiharaiKisoTsuki{0}", i))) Then
                            shahoData.Item(String.Format("ShiharaiKisoTsuki{0}", i)) = 1
                        Else
                            shahoData.Item(String.Format("ShiharaiKisoTsuki{0}", i)) = CInt(shahoData.Item(String.Format("ShiharaiKisoTsuki{0}", i))) + 1
                        End If
                    End If
                Next
            Next


        End If

        ' SetData receives the shifted dataset with the calculation start month and the print
        ' flag; it runs before the swap below so the shifted months are what gets saved.
        Dim svClass As NkyShahoRevisionBusinessLogicGW = New NkyShahoRevisionBusinessLogicGW()
        svClass.SetData(UserContext, t_NkyShahoSantei, m_SanteiKaishiYm, printBtnFlg)


        ' 印刷を行った場合は特隠有無のデータを再度読み込む
        If Me.isTokureiYokugetsu = True Then
            If Me.printBtnFlg Then
                ' The shifted dataset is disposed and replaced by the copy taken before shifting,
                ' so later use of t_NkyShahoSantei sees the original months.
                Me.t_NkyShahoSantei.Dispose()
                Me.t_NkyShahoSantei = Nothing
                Me.t_NkyShahoSantei = shahoTemp
            End If
        End If

    End Sub

    ''' <summary>
    ''' セル内容変更後の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgdHokenSantei_ValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.ValueChangedEventArgs) Handles dgdHokenSantei.ValueChanged
        ' Edits are ignored until loadFlg is 1, so filling the grid during load triggers no
        ' recalculation.
        If Me.loadFlg = 1 Then
            Dim beforeEdi As String
            Dim rowIndex As Integer
            ' TopRow \ 3 * 3 finds the block's first row; an edit on row 7 gives block 2, rows 6
            ' to 8. Column 14 on the block's third row is the corrected average, read after the
            ' change is applied.
            beforeEdi = dgdHokenSantei.Item(14, e.Range.TopRow \ 3 * 3 + 2).Text
            ' Columns 10 to 12 carry the day count, the cash amount (the SANTEI_KISONISSU_TANJIKAN
            ' column) and the in-kind amount for each of the three months.
            If e.Range.LeftColumn >= 10 And e.Range.LeftColumn <= 12 Then
                rowIndex = e.Range.TopRow \ 3
                Dim SHahoSantei As DataRow() = t_NkyShahoSantei.T_NkyShahoSantei.Select("KanriID = " & dgdHokenSantei.Item(18, rowIndex * 3).Text)
                Dim shahoSanteicheck As NkyShahoSanteiData.T_NkyShahoSanteiRow = SHahoSantei(0)

                ' Without a corrected average, the day counts are copied into the row, empty as 0,
                ' and calcHoushu recomputes the block; Integer.Parse throws on non-numeric day
                ' text.
                If beforeEdi.Equals(String.Empty) Then
                    '月額変更なかれば　基礎対象月数　変動した時　再計算
                    If dgdHokenSantei.Item(10, rowIndex * 3).Text.Equals(String.Empty) Then
                        shahoSanteicheck.ShiharaiKisoNissu1 = 0
                    Else
                        shahoSanteicheck.ShiharaiKisoNissu1 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3).Text)
                    End If

                    If dgdHokenSantei.Item(10, rowIndex * 3 + 1).Text.Equals(String.Empty) Then
                        shahoSanteicheck.ShiharaiKisoNissu2 = 0
                    Else
                        shahoSanteicheck.ShiharaiKisoNissu2 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3 + 1).Text)
                    End If

                    If dgdHokenSantei.Item(10, rowIndex * 3 + 2).Text.Equals(String.Empty) Then
                        shahoSanteicheck.ShiharaiKisoNissu3 = 0
                    Else
                        shahoSanteicheck.ShiharaiKisoNissu3 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3 + 2).Text)
                    End If

                    calcHoushu(e.Range.TopRow \ 3)
                Else
                    ' With a corrected average present, a pay edit is recomputed here so that the
                    ' corrected value, not the new average, is passed to calcToukyu.
                    If e.Range.LeftColumn = SANTEI_KISONISSU_TANJIKAN Or e.Range.LeftColumn = 12 Then
                        ' 金銭

                        Dim kinsen1 As Int64 = 0
                        Dim kinsen2 As Int64 = 0
                        Dim kinsen3 As Int64 = 0

                        Dim genbutu1 As Int64 = 0
                        Dim genbutu2 As Int64 = 0
                        Dim genbutu3 As Int64 = 0

                        '自動計算設定時間を取得
                        Dim timeFlg As Boolean = NullReplace.NBool(t_NkyRevision.Tables(0).Select(String.Format("shain_KanriID = {0}", dgdHokenSantei.Item(18, rowIndex * 3).Text))(0)("shain_ShortTimeWorkKbn"))

                        '自動計算設定時間で分岐
                        Dim NissuNum1 As Integer = If(timeFlg, SANTEI_KISONISSU_TANJIKAN, KISAN_NISSU)


                        ' Empty cash or in-kind cells count as 0; Convert.ToInt64 throws on other
                        ' non-numeric text.
                        If Not dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3).Text.Equals(String.Empty) Then
                            kinsen1 = Convert.ToInt64(dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3).Text)
                        End If

                        If Not dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3 + 1).Text.Equals(String.Empty) Then
                            kinsen2 = Convert.ToInt64(dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3 + 1).Text)
                        End If
                        If Not dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3 + 2).Text.Equals(String.Empty) Then
                            kinsen3 = Convert.ToInt64(dgdHokenSantei.Item(SANTEI_KISONISSU_TANJIKAN, rowIndex * 3 + 2).Text)
                        End If

                        If Not dgdHokenSantei.Item(12, rowIndex * 3).Text.Equals(String.Empty) Then
                            genbutu1 = Convert.ToInt64(dgdHokenSantei.Item(12, rowIndex * 3).Text)
                        End If

                        If Not dgdHokenSantei.Item(12, rowIndex * 3 + 1).Text.Equals(String.Empty) Then
                            genbutu2 = Convert.ToInt64(dgdHokenSantei.Item(12, rowIndex * 3 + 1).Text)
                        End If
                        If Not dgdHokenSantei.Item(12, rowIndex * 3 + 2).Text.Equals(String.Empty) Then
                            genbutu3 = Convert.ToInt64(dgdHokenSantei.Item(12, rowIndex * 3 + 2).Text)
                        End If

                        shahoSanteicheck.KinsenShiharai1 = kinsen1
                        shahoSanteicheck.KinsenShiharai2 = kinsen2
                        shahoSanteicheck.KinsenShiharai3 = kinsen3

                        shahoSanteicheck.GenbutsuShiharai1 = genbutu1
                        shahoSanteicheck.GenbutsuShiharai2 = genbutu2
                        shahoSanteicheck.GenbutsuShiharai3 = genbutu3


                        Dim gokeigaku1 As Int64
                        Dim gokeigaku2 As Int64
                        Dim gokeigaku3 As Int64

                        ' Each monthly total is cash plus in-kind; it is shown in column 13 and
                        ' stored for every month whatever its day count.
                        gokeigaku1 = kinsen1 + genbutu1
                        gokeigaku2 = kinsen2 + genbutu2
                        gokeigaku3 = kinsen3 + genbutu3

                        dgdHokenSantei.Item(13, rowIndex * 3).Text = gokeigaku1
                        dgdHokenSantei.Item(13, rowIndex * 3 + 1).Text = gokeigaku2
                        dgdHokenSantei.Item(13, rowIndex * 3 + 2).Text = gokeigaku3

                        shahoSanteicheck.ShiharaiGakuKei1 = gokeigaku1
                        shahoSanteicheck.ShiharaiGakuKei2 = gokeigaku2
                        shahoSanteicheck.ShiharaiGakuKei3 = gokeigaku3


                        ' Only months meeting the day threshold enter the sum: totals of 300000,
                        ' 280000 and 310000 with the second month below threshold give 610000.
                        Dim zentaiGokei As Int64 = 0
                        If Convert.ToInt32(dgdHokenSantei.Item(10, rowIndex * 3).Value) >= NissuNum1 Then
                            zentaiGokei += gokeigaku1
                        End If
                        If Convert.ToInt32(dgdHokenSantei.Item(10, rowIndex * 3 + 1).Value) >= NissuNum1 Then
                            zentaiGokei += gokeigaku2
                        End If
                        If Convert.ToInt32(dgdHokenSantei.Item(10, rowIndex * 3 + 2).Value) >= NissuNum1 Then
                            zentaiGokei += gokeigaku3
                        End If

                        dgdHokenSantei.Item(14, rowIndex * 3).Text = zentaiGokei
                        shahoSanteicheck.ShikyuGoukei = zentaiGokei

                        '支給平均を計算
                        Dim total As Integer = 0
                        ' Counts the qualifying months as the divisor; in the example total is 2
                        ' and the average is 610000 \ 2 = 305000, with integer division dropping
                        ' any remainder.
                        For rowOffset As Integer = 0 To 3 - 1
                            If Convert.ToInt32(dgdHokenSantei.Item(10, rowIndex * 3 + rowOffset).Value) >= NissuNum1 Then
                                total += 1
                            End If
                        Next

                        Dim zentaiHeikin As Int64 = 0

                        ' With no qualifying month the average cell is blanked, but ShikyuHeikin
                        ' is stored as 0 and 0 goes on to calcToukyu.
                        If total > 0 Then
                            zentaiHeikin = zentaiGokei \ total
                            dgdHokenSantei.Item(14, rowIndex * 3 + 1).Text = zentaiHeikin
                            shahoSanteicheck.ShikyuHeikin = zentaiHeikin
                        Else
                            dgdHokenSantei.Item(14, rowIndex * 3 + 1).Text = String.Empty
                            shahoSanteicheck.ShikyuHeikin = zentaiHeikin
                        End If

                        ' A blank corrected-average cell clears ShuseiHeikin and the computed
                        ' average is used; otherwise the corrected value is saved and passed to
                        ' calcToukyu instead.
                        If dgdHokenSantei.Item(14, rowIndex * 3 + 2).Text.Equals(String.Empty) Then
                            shahoSanteicheck.NShuseiHeikin = DBNull.Value
                            calcToukyu(rowIndex, zentaiHeikin)
                        Else
                            shahoSanteicheck.ShuseiHeikin = NullReplace.NDec(dgdHokenSantei.Item(14, rowIndex * 3 + 2).Text)
                            calcToukyu(rowIndex, Int64.Parse(shahoSanteicheck.ShuseiHeikin.ToString))
                        End If

                    Else
                        ' A day-count edit with a corrected average present is handled like the
                        ' blank case: copy the counts and let calcHoushu recompute.
                        If dgdHokenSantei.Item(10, rowIndex * 3).Text.Equals(String.Empty) Then
                            shahoSanteicheck.ShiharaiKisoNissu1 = 0
                        Else
                            shahoSanteicheck.ShiharaiKisoNissu1 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3).Text)
                        End If

                        If dgdHokenSantei.Item(10, rowIndex * 3 + 1).Text.Equals(String.Empty) Then
                            shahoSanteicheck.ShiharaiKisoNissu2 = 0
                        Else
                            shahoSanteicheck.ShiharaiKisoNissu2 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3 + 1).Text)
                        End If

                        If dgdHokenSantei.Item(10, rowIndex * 3 + 2).Text.Equals(String.Empty) Then
                            shahoSanteicheck.ShiharaiKisoNissu3 = 0
                        Else
                            shahoSanteicheck.ShiharaiKisoNissu3 = Integer.Parse(dgdHokenSantei.Item(10, rowIndex * 3 + 2).Text)
                        End If

                        calcHoushu(e.Range.TopRow \ 3)
                    End If
                End If

            ElseIf e.Range.LeftColumn = 14 And e.Range.TopRow Mod 3 = 2 Then
                ' Editing the corrected-average cell itself recomputes from the value entered, or
                ' from scratch through calcHoushu when the cell was cleared.
                If Not beforeEdi.Equals(String.Empty) Then
                    calcToukyu(e.Range.TopRow \ 3, Int64.Parse(beforeEdi))
                Else
                    calcHoushu(e.Range.TopRow \ 3)
                End If
            ElseIf e.Range.LeftColumn >= 16 Then
                ' Any edit in column 16 or later writes the block's supplementary fields back
                ' through setOtherData.
                setOtherData(e.Range.TopRow \ 3)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 特隠有月設定トグル
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmShahoRevision_F6KeyDown() Handles Me.F6KeyDown

        ' F6 works once: it disables itself and enables F7, so the fixed-wage-change mode cannot
        ' be switched off from here.
        If Not uclBaseFunction.F6Enabled Then
            Return
        End If

        Dim flag As Boolean = False
        ' When the grid has focus an Enter key action is sent to it and focus moves to the confirm
        ' button before SaiHyoji redraws; focus is given back to the grid afterwards.
        If Me.ActiveControl.Name = dgdHokenSantei.Name Then
            'EnterKey
            dgdHokenSantei.KeyAction(KeyAction.EnterCell)
            btnAffirmation.Select()
            flag = True
        End If

        ' Sets the mode flag, swaps the function key labels and renames the first column header
        ' before SaiHyoji refreshes the grid.
        Me.koteikyuHendouSetFlg = True

        uclBaseFunction.F6KeyText = ""
        uclBaseFunction.F6Enabled = False
        uclBaseFunction.F7KeyText = "固定賃金変動切替"
        uclBaseFunction.F7Enabled = True
        dgdHokenSantei.ColumnHeaders(0, 1).Caption = "固定賃金変動"

        Me.SaiHyoji()

        If flag Then
            dgdHokenSantei.Select()
        End If


    End Sub

    ''' <summary>
    ''' 固定賃金変動切替
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmShahoRevision_F7KeyDown() Handles Me.F7KeyDown

        If Not uclBaseFunction.F7Enabled Then
            Return
        End If
        ' With no rows there is no block to toggle.
        If dgdHokenSantei.MaxRows = 0 Then
            Return
        End If

        Dim strKotei As String

        Dim pos As Position = dgdHokenSantei.ActivePosition
        ' The active row selects the employee block, so row 5 gives block 1 (rows 3 to 5); the
        ' corrected average is read before anything is changed.
        Dim rowIndex As Integer = pos.Row \ 3
        Dim countInt As String = NullReplace.NStr(dgdHokenSantei.GetDBValue(New Position(14, rowIndex * 3 + 2)))
        Dim SHahoSantei As DataRow() = t_NkyShahoSantei.T_NkyShahoSantei.Select(String.Format("KanriID = {0}", dgdHokenSantei.GetDBValue(New Position(18, rowIndex * 3))))
        Dim shahoSanteicheck As NkyShahoSanteiData.T_NkyShahoSanteiRow = SHahoSantei(0)

        ' Nothing changes unless the user answers Yes to a confirmation naming the employee by
        ' code and name.
        If UIUtil.ShowMessage(UserContext, "Nky_Con_KoteikyuHendo", _
                                            "ShainCode", shahoSanteicheck.ShainCode, _
                                            "ShainName", shahoSanteicheck.ShainName, _
                                            "", "") = DialogResult.Yes Then
            ' Cycles null or "0" to "1" (KOTEIKYUHENDOU_UP), "1" to "2" (KOTEIKYUHENDOU_DOWN) and
            ' "2" back to "0" (KOTEIKYUHENDOU_STAY); the label is shown in column 0 on the block's
            ' middle row.
            If shahoSanteicheck.IsKoteikyuHendouKbnNull OrElse shahoSanteicheck.KoteikyuHendouKbn.Equals("0") Then
                shahoSanteicheck.KoteikyuHendouKbn = "1"
                strKotei = KOTEIKYUHENDOU_UP
            ElseIf shahoSanteicheck.KoteikyuHendouKbn.Equals("1") Then
                shahoSanteicheck.KoteikyuHendouKbn = "2"
                strKotei = KOTEIKYUHENDOU_DOWN
            ElseIf shahoSanteicheck.KoteikyuHendouKbn.Equals("2") Then
                shahoSanteicheck.KoteikyuHendouKbn = "0"
                strKotei = KOTEIKYUHENDOU_STAY
            End If

            dgdHokenSantei.SetDBValue(New Position(0, rowIndex * 3 + 1), strKotei, False, False, "オーバーフローが発生しました。")

            ' The first toggle of a row marks it as changed and tints the cell; later toggles
            ' leave the mark and colour in place, even when the cycle returns to "0".
            If Not shahoSanteicheck.KoteikyuHendouKbnChangeKbn Then
                shahoSanteicheck.KoteikyuHendouKbnChangeKbn = True
                dgdHokenSantei.Controller.SetCellBackColor(New Position(0, rowIndex * 3 + 1), Color.FromArgb(216, 228, 187))
            End If
            ' Recalculation mirrors a corrected-average edit: a corrected average that is present
            ' feeds calcToukyu, otherwise calcHoushu recomputes the block.
            If Not countInt.Equals(String.Empty) Then
                calcToukyu(rowIndex, Int64.Parse(countInt))
            Else
                calcHoushu(rowIndex)
            End If
        End If
    End Sub

End Class
