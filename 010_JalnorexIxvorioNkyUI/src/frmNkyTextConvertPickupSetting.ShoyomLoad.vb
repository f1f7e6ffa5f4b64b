' Builds the bonus rows of the ShoyoM "info" table from the payroll master tables and, when a
' combo box selection changes, refills one of four sheets from the matching "info" table.
' shoyom_Load adds bonus detail, payment, deduction and adjustment rows. Each row gets a display
' name, a running order Kjun, a category KKbn, IDs and a code KCode. The JalnorexComboEditor
' handlers filter an "info" table (ShainI, KyuyoI, KyuyoM or ShoyoM) by the KKbn in the selected
' item's Description, sort by Kjun, and copy the first seven columns into their sheet. ShoyoM must
' be filled before JalnorexComboEditor4 can show anything. The F5 and F7 handlers wrap the shared
' sheet actions.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region "単位シート名の変数"
#End Region


#Region "マスタを読み込み"


#Region "賞与データセットをロード (プロトコルの作成)"

    ''' <summary>
    ''' 賞与明細~賞与調整のプロトコルを作成する
    ''' </summary>
    ''' <remarks>賞与明細~賞与調整のプロトコルを作成する</remarks>
    Private Sub shoyom_Load()

        ' Counter for the deduction section, reset to 1 before use; dr4 is likewise reused,
        ' getting a fresh NewRow on every deduction iteration.
        Dim kojoK As Integer
        Dim dr4 As DataRow
        ' Bonus detail items are the data-item rows with DataKoumokuKbn '40' in display order.
        ' Each one is added unconditionally with KCode "④賞与" plus a running number from 1. For
        ' example, three such rows give Kjun 1, 2, 3 and KCodes ④賞与1 to ④賞与3.
        Dim refKojo() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuKbn='40'", "HyojiJunjo ASC ")
        '計算データポイント
        Dim kM As Integer = 1
        For Each dr1 As DataRow In refKojo
            Dim dr As DataRow
            dr = ShoyoM.Tables("info").NewRow()
            dr("KName") = "賞与明細 " & dr1("DataKoumokuName")
            dr("Kjun") = kM
            dr("KKbn") = dr1("DataKoumokuKbn")
            dr("KID") = dr1("DataKoumokuID")
            dr("SubKID") = dr1("DataSubKoumokuID")
            dr("KCode") = "④賞与" & kM
            kM = kM + 1
            dr("KFlg") = "0"
            ShoyoM.Tables("info").Rows.Add(dr)
        Next
        ' Payment items come in two passes: masters with an attribute code, sorted by that code,
        ' then masters without one, sorted by display order. kSHIKYU is not reset between the two
        ' passes or before the ID >= 90 pass, so all payment rows share one gap-free Kjun/KCode
        ' sequence.
        Dim refShikyu() As DataRow = NkyTextConvertResultData.NkyShoyoShikyuData.M_NkyShoyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        '賞与支給
        Dim refShikyuT As DataRow() = NkyTextConvertResultData.NkyShoyoShikyuData.M_NkyShoyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        Dim kSHIKYU As Integer = 1
        For Each dr1 As NkyShoyoShikyuData.M_NkyShoyoShikyuRow In refShikyu
            ' The master row is only added when a data item with the same ID, DataKoumokuKbn '43'
            ' and DataSubKoumokuID '0' exists. Otherwise the new row is discarded and the counter
            ' does not advance. With three masters where the second has no match, the KCodes are
            ' ④賞支1 and ④賞支2.
            Dim dr2() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='43' and DataSubKoumokuID='0'")
            Dim dr As DataRow
            dr = ShoyoM.Tables("info").NewRow()
            If (dr2.Length > 0) Then
                ' With the use flag on, the master's own name is shown. With it off, a placeholder
                ' name is built from the display order padded to two digits, so HyojiJunjo 5 gives
                ' "賞与支給05".
                If dr1.KoumokuUseFlg = True Then
                    dr("KName") = "賞与支給 " & dr1.KoumokuName
                Else
                    dr("KName") = "賞与支給" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr("Kjun") = kSHIKYU
                ' Only the first matching data item is used for the category and IDs; any further
                ' matches are ignored.
                dr("KKbn") = dr2(0)("DataKoumokuKbn")
                dr("KID") = dr2(0)("DataKoumokuID")
                dr("SubKID") = dr2(0)("DataSubKoumokuID")
                dr("KCode") = "④賞支" & kSHIKYU
                kSHIKYU = kSHIKYU + 1
                dr("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr)
            End If
        Next
        For Each dr1 As NkyShoyoShikyuData.M_NkyShoyoShikyuRow In refShikyuT
            Dim dr2() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='43' and DataSubKoumokuID='0'")
            Dim dr As DataRow
            dr = ShoyoM.Tables("info").NewRow()
            If (dr2.Length > 0) Then
                If dr1.KoumokuUseFlg = True Then
                    ' Masters without an attribute code always carry the padded display order,
                    ' with the name appended after a space when the flag is on, e.g. "賞与支給07 "
                    ' followed by the name.
                    dr("KName") = "賞与支給" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & dr1.KoumokuName
                Else
                    dr("KName") = "賞与支給" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr("Kjun") = kSHIKYU
                dr("KKbn") = dr2(0)("DataKoumokuKbn")
                dr("KID") = dr2(0)("DataKoumokuID")
                dr("SubKID") = dr2(0)("DataSubKoumokuID")
                dr("KCode") = "④賞支" & kSHIKYU
                kSHIKYU = kSHIKYU + 1
                dr("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr)
            End If
        Next
        ' Payment data items with ID 90 or above are appended straight from the data-item table,
        ' with no master lookup. They continue the payment numbering after the two master passes.
        Dim dr30() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DatakoumokuKbn='43' and DataKoumokuID >=90 and DataSubKoumokuID='0'", "HyojiJunjo ASC ")
        For Each dr As DataRow In dr30
            Dim newR As DataRow
            newR = ShoyoM.Tables("info").NewRow()
            newR("KName") = "賞与支給 " & dr("DataKoumokuName")
            newR("Kjun") = kSHIKYU
            newR("KKbn") = dr("DataKoumokuKbn")
            newR("KID") = dr("DataKoumokuID")
            newR("SubKID") = dr("DataSubKoumokuID")
            newR("KCode") = "④賞支" & kSHIKYU
            kSHIKYU = kSHIKYU + 1
            newR("KFlg") = "0"
            ShoyoM.Tables("info").Rows.Add(newR)
        Next
        ' Deductions repeat the payment pattern with master KoumokuKbn '4', data category '44' and
        ' code prefix "④賞控". kojoK starts again at 1, so deduction numbering is independent of
        ' payments.
        Dim refKojoA() As DataRow = NkyTextConvertResultData.NkyShoyoKojoData.M_NkyShoyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim refKojoT As DataRow() = NkyTextConvertResultData.NkyShoyoKojoData.M_NkyShoyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        kojoK = 1
        '計算データポイント
        For Each dr1 As NkyShoyoKojoData.M_NkyShoyoKojoRow In refKojoA
            ' Same existence check as for payments, here against category '44'; unmatched masters
            ' are skipped without consuming a number.
            Dim ddr1() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='44' and DataSubKoumokuID='0'")
            dr4 = ShoyoM.Tables("info").NewRow
            If (ddr1.Length > 0) Then
                If dr1.KoumokuUseFlg = True Then
                    dr4("KName") = "賞与控除 " & dr1.KoumokuName
                Else
                    dr4("KName") = "賞与控除" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr4("Kjun") = kojoK
                dr4("KKbn") = ddr1(0)("DataKoumokuKbn")
                dr4("KID") = ddr1(0)("DataKoumokuID")
                dr4("SubKID") = ddr1(0)("DataSubKoumokuID")
                dr4("KCode") = "④賞控" & kojoK
                kojoK = kojoK + 1
                dr4("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr4)
            End If
        Next
        For Each dr1 As NkyShoyoKojoData.M_NkyShoyoKojoRow In refKojoT
            Dim ddr1() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='44' and DataSubKoumokuID='0'")
            dr4 = ShoyoM.Tables("info").NewRow
            If (ddr1.Length > 0) Then
                If dr1.KoumokuUseFlg = True Then
                    ' Masters without an attribute code use the padded display order as a prefix,
                    ' as in the payment section.
                    dr4("KName") = "賞与控除" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & dr1.KoumokuName
                Else
                    dr4("KName") = "賞与控除" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr4("Kjun") = kojoK
                dr4("KKbn") = ddr1(0)("DataKoumokuKbn")
                dr4("KID") = ddr1(0)("DataKoumokuID")
                dr4("SubKID") = ddr1(0)("DataSubKoumokuID")
                dr4("KCode") = "④賞控" & kojoK
                kojoK = kojoK + 1
                dr4("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr4)
            End If
        Next
        ' Deduction data items with ID 90 or above follow the master-based deductions and continue
        ' kojoK.
        Dim dr31() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DatakoumokuKbn='44' and DataKoumokuID >=90 and DataSubKoumokuID='0'", "HyojiJunjo ASC ")
        For Each dr As DataRow In dr31
            Dim newR As DataRow
            newR = ShoyoM.Tables("info").NewRow()
            newR("KName") = "賞与控除 " & dr("DataKoumokuName")
            newR("Kjun") = kojoK
            newR("KKbn") = dr("DataKoumokuKbn")
            newR("KID") = dr("DataKoumokuID")
            newR("SubKID") = dr("DataSubKoumokuID")
            newR("KCode") = "④賞控" & kojoK
            kojoK = kojoK + 1
            newR("KFlg") = "0"
            ShoyoM.Tables("info").Rows.Add(newR)
        Next

        ' Adjustments use master KoumokuKbn '5', data category '45' and prefix "④賞調", with their
        ' own counter saehinK starting at 1. Unlike payments and deductions, no ID 90 or above
        ' pass follows them.
        Dim refSonotaA() As DataRow = NkyTextConvertResultData.NkyShoyoSonotaData.M_NkyShoyoSonota.Select("KoumokuKbn='5' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim refSonotaT As DataRow() = NkyTextConvertResultData.NkyShoyoSonotaData.M_NkyShoyoSonota.Select("KoumokuKbn='5' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")

        Dim saehinK As Integer = 1
        '計算データポイント
        For Each dr1 As NkyShoyoSonotaData.M_NkyShoyoSonotaRow In refSonotaA
            ' Adjustment masters without a category '45' data item are skipped, and saehinK does
            ' not advance.
            Dim ddr1() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='45' and DataSubKoumokuID='0'")
            Dim dr5 As DataRow = ShoyoM.Tables("info").NewRow
            If (ddr1.Length > 0) Then
                If dr1.KoumokuUseFlg = True Then
                    dr5("KName") = "賞与調整 " & dr1.KoumokuName
                Else
                    dr5("KName") = "賞与調整" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr5("Kjun") = saehinK
                dr5("KKbn") = ddr1(0)("DataKoumokuKbn")
                dr5("KID") = ddr1(0)("DataKoumokuID")
                dr5("SubKID") = ddr1(0)("DataSubKoumokuID")
                dr5("KCode") = "④賞調" & saehinK
                saehinK = saehinK + 1
                dr5("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr5)
            End If
        Next
        For Each dr1 As NkyShoyoSonotaData.M_NkyShoyoSonotaRow In refSonotaT
            Dim ddr1() As DataRow = NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & dr1.KoumokuID & "' and DataKoumokuKbn='45' and DataSubKoumokuID='0'")
            Dim dr5 As DataRow = ShoyoM.Tables("info").NewRow
            If (ddr1.Length > 0) Then
                If dr1.KoumokuUseFlg = True Then
                    ' Masters without an attribute code again get the padded display order as a
                    ' prefix before the name.
                    dr5("KName") = "賞与調整" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & dr1.KoumokuName
                Else
                    dr5("KName") = "賞与調整" & dr1.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr5("Kjun") = saehinK
                dr5("KKbn") = ddr1(0)("DataKoumokuKbn")
                dr5("KID") = ddr1(0)("DataKoumokuID")
                dr5("SubKID") = ddr1(0)("DataSubKoumokuID")
                dr5("KCode") = "④賞調" & saehinK
                saehinK = saehinK + 1
                dr5("KFlg") = "0"
                ShoyoM.Tables("info").Rows.Add(dr5)
            End If
        Next
    End Sub

#End Region
#End Region

#Region "ComboEditorの選択項目の時、コピーシートから該当のデータをセレクトして、対象のシートに出力する"
    ''' <summary>
    ''' Records the combo box's selected index in delListID on every mouse-up over the list.
    ''' </summary>
    Private Sub cboDataList_CellClick(sender As Object, e As MouseEventArgs) Handles cboDataList.MouseUp
        delListID = cboDataList.SelectedIndex
    End Sub

    ''' <summary>
    ''' Resets SelectedShtName to a single space before refilling the sheet. The filter compares
    ''' KKbn as a string with the selected item's Description. If nothing matches, MaxRows becomes 0
    ''' and the sheet is left empty.
    ''' </summary>
    Private Sub JalnorexComboEditor1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JalnorexComboEditor1.SelectedIndexChanged
        SelectedShtName = " "
        Try
            ' Drawing stays off while the rows are cleared and filled again, and is turned back on
            ' in Finally once the handler ends.
            shtShainMst.Redraw = False
            shtShainMst.Controller.ClearRowsData()
            ' Rows come back in Kjun order, so they appear in the numbering order assigned when
            ' the "info" table was built.
            Dim keySort() As DataRow = ShainI.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor1.SelectedItem.Description) & "'", "Kjun ASC")
            ' MaxRows is set to the match count before InitSheet, so the sheet is initialised with
            ' exactly one row per selected record.
            shtShainMst.MaxRows = keySort.Length
            'シートの初期化
            shtShainMst.Controller.InitSheet()
            For i As Integer = 0 To keySort.Length - 1
                ' Copies columns 0 to 6 of each row by position into sheet column j, row i. This
                ' relies on the "info" table's first seven columns being in the sheet's column
                ' order. Four matching rows mean 28 SetDBValue calls.
                For j As Integer = 0 To 6
                    shtShainMst.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(j, i), keySort(i)(j))
                Next
                shtShainMst.Rows(i).Height = 20
            Next
            ' Colouring is reapplied after every refill because ClearRowsData and InitSheet
            ' rebuild the rows.
            AdditionColor()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShainMst.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' Same refill procedure for shtKyuyoMst, reading KyuyoI's "info" table with
    ''' JalnorexComboEditor2's Description as the KKbn filter.
    ''' </summary>
    Private Sub JalnorexComboEditor2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JalnorexComboEditor2.SelectedIndexChanged
        SelectedShtName = " "
        Try
            shtKyuyoMst.Redraw = False
            shtKyuyoMst.Controller.ClearRowsData()
            Dim keySort() As DataRow = KyuyoI.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor2.SelectedItem.Description) & "'", "Kjun ASC")
            shtKyuyoMst.MaxRows = keySort.Length
            'シートの初期化
            shtKyuyoMst.Controller.InitSheet()
            For i As Integer = 0 To keySort.Length - 1
                For j As Integer = 0 To 6
                    shtKyuyoMst.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(j, i), keySort(i)(j))
                Next
                shtKyuyoMst.Rows(i).Height = 20
            Next
            AdditionColor()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtKyuyoMst.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' Same refill procedure for shtKyuyoData, reading KyuyoM's "info" table with
    ''' JalnorexComboEditor3's Description.
    ''' </summary>
    Private Sub JalnorexComboEditor3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JalnorexComboEditor3.SelectedIndexChanged
        SelectedShtName = " "
        Try
            shtKyuyoData.Redraw = False
            shtKyuyoData.Controller.ClearRowsData()
            Dim keySort() As DataRow = KyuyoM.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor3.SelectedItem.Description) & "'", "Kjun ASC")
            shtKyuyoData.MaxRows = keySort.Length
            'シートの初期化
            shtKyuyoData.Controller.InitSheet()
            For i As Integer = 0 To keySort.Length - 1
                For j As Integer = 0 To 6
                    shtKyuyoData.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(j, i), keySort(i)(j))
                Next
                shtKyuyoData.Rows(i).Height = 20
            Next
            AdditionColor()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtKyuyoData.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' Refills shtShoyoData from the ShoyoM rows made by shoyom_Load. Only a Description equal to
    ''' one of the categories stored there ('40', '43', '44', '45') produces rows.
    ''' </summary>
    Private Sub JalnorexComboEditor4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JalnorexComboEditor4.SelectedIndexChanged
        SelectedShtName = " "
        Try
            shtShoyoData.Redraw = False
            shtShoyoData.Controller.ClearRowsData()
            Dim keySort() As DataRow = ShoyoM.Tables("info").Select("KKbn = '" & CStr(JalnorexComboEditor4.SelectedItem.Description) & "'", "Kjun ASC")
            shtShoyoData.MaxRows = keySort.Length
            'シートの初期化
            shtShoyoData.Controller.InitSheet()
            For i As Integer = 0 To keySort.Length - 1
                For j As Integer = 0 To 6
                    shtShoyoData.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(j, i), keySort(i)(j))
                Next
                shtShoyoData.Rows(i).Height = 20
            Next
            AdditionColor()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShoyoData.Redraw = True
        End Try
    End Sub

#End Region

#Region "ComboEditorに選択項目が変わった時、"
    ''' <summary>
    ''' List runs first with the selected text. deleteItem and InsertItem then receive ListID as it
    ''' was before this change. Only afterwards is ListID replaced by atoListID, as read after List
    ''' has run, and gamen is called with that new value.
    ''' </summary>
    Private Sub cboDataList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDataList.SelectedIndexChanged
        SelectedShtName = " "
        Try
            List(NStr(cboDataList.Text))
            deleteItem(ListID)
            InsertItem(ListID)
            ListID = atoListID
            ListName = cboDataList.Text

            ' gamen gets the updated ListID, after ListName has also been set to the new text.
            gamen(ListID)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "F5キー イベント"
    ''' <summary>
    ''' F5キー押されたとき、発生するイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyTextConvertPickupSetting_F5KeyDown() Handles Me.F5KeyDown
        ' Edit mode is started on all four sheets before the calculation items are added. Any
        ' exception is reported and not rethrown.
        Try
            'シートの編集開始
            NkyCommon.SheetEditStrat(Nothing, shtShainMst)
            NkyCommon.SheetEditStrat(Nothing, shtKyuyoMst)
            NkyCommon.SheetEditStrat(Nothing, shtKyuyoData)
            NkyCommon.SheetEditStrat(Nothing, shtShoyoData)

            ' F5キー押されたとき、利用可能な計算項目を追加する
            AddDataNkyDataKoumoku()

            ' 追加色を設定する
            AdditionColor()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Runs even after an exception, so every sheet leaves edit mode, here with False
            ' passed as the second argument.
            NkyCommon.SheetEditEnd(shtShainMst, False)
            NkyCommon.SheetEditEnd(shtKyuyoMst, False)
            NkyCommon.SheetEditEnd(shtKyuyoData, False)
            NkyCommon.SheetEditEnd(shtShoyoData, False)
        End Try
    End Sub
#End Region

#Region "F7キー イベント"
    ''' <summary>
    ''' F7キー押されたとき、発生するイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyTextConvertPickupSetting_F7KeyDown() Handles Me.F7KeyDown
        '削除ボタン押下処理
        btnDelete_Click(Nothing, Nothing)
    End Sub
#End Region

End Class
