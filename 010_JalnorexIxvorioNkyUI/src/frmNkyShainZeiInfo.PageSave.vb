' Copies the values entered on this resident-tax page into the employee-info row and resident-tax
' row that the save will use. It first looks for rows matching the current jimushoID, naibuID and
' kanriID in the data sets held by the parent frmNkyShainInfoInput. If no resident-tax row matches
' there, it writes to the first rows of this page's own tables, dtShainInfoData and
' dtShainJyuminZeiShainData, instead. Blank text boxes clear their columns to DBNull, option
' buttons and combo boxes become code strings, and the per-item Kbn members become Booleans. It
' then compares the parent's tables with the m_Initial tables and sets NenchoRendoTaishoKbn when
' they differ.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.NkyCommon
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "コーディング領域"
    ''' <summary>
    ''' ページ保存
    ''' </summary>
    ''' <returns>チェックOKなら真 NGなら偽</returns>
    ''' <remarks>コーディング要</remarks>
    Protected Overrides Function PageSave() As Boolean
        ' Stays Nothing when no employee-info row matches and the resident-tax row does match, so
        ' the linkage-flag checks at the end are skipped in that case.
        Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow
        Dim Result As Boolean = False
        Dim selectedShainInfoRows As DataRow()
        Dim selectedShainJyuminzeiRows As DataRow()
        Dim shainJyuminzeiRow As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        Try

            '社員情報入力画面の所有者を取得
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' The cast throws if this page sits on any other form type; the Catch below then shows
            ' the error and the method returns False.
            Dim shainInfoData As NkyShainInfoData = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData

            ' Each key is wrapped in single quotes as a string literal in the DataTable filter
            ' expression. All three keys must match. If several rows match, only the first is
            ' updated.
            selectedShainInfoRows = shainInfoData.Tables(0).Select("JimushoID = '" & jimushoID & "' AND NaibuID = '" & naibuID & "' AND KanriID = '" & kanriID & "'")

            If selectedShainInfoRows.Length > 0 Then
                'データ存在時
                '社員情報更新
                shainInfoRow = CType(selectedShainInfoRows(0), NkyShainInfoData.M_NkyShainInfoRow)
                '地方税課税標準額
                shainInfoRow.NZeigakuhyoKbn = NStr(cboZeigakuhyoKbn.SelectedItem.Value).TrimEnd()
                '季節日雇い区分
                If cboKisetsuHiyatoiKbn.SelectedItem Is Nothing Then
                    ' If no seasonal/day-labour item is selected, the code "0" is stored instead
                    ' of leaving the column unchanged.
                    shainInfoRow.NKisetsuHiyatoiKbn = "0"
                Else
                    ' Unlike the item in the previous step, this value is stored without NStr or
                    ' TrimEnd.
                    shainInfoRow.NKisetsuHiyatoiKbn = cboKisetsuHiyatoiKbn.SelectedItem.Value
                End If

            End If


            ' This second lookup decides which branch runs. The branch depends on whether a
            ' resident-tax row exists, not on whether an employee-info row was found above.
            Dim shainJyuminzeiData As NkyShainJyuminzeiData = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainJyuminzeiData
            ' Uses the same three-key filter as the employee-info lookup, so both rows belong to
            ' the same employee.
            selectedShainJyuminzeiRows = shainJyuminzeiData.Tables(0).Select("JimushoID = '" & jimushoID & "' AND NaibuID = '" & naibuID & "' AND KanriID = '" & kanriID & "'")

            ' Path for an existing resident-tax row in the parent's data set. Every field below is
            ' written into that row.
            If selectedShainJyuminzeiRows.Length > 0 Then
                'データ存在時
                '社員情報.住民税データ更新
                shainJyuminzeiRow = CType(selectedShainJyuminzeiRows(0), NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)

                '1・6・7月徴収_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei1.DBValue).TrimEnd()) Then
                    ' Trailing blanks are trimmed before testing and converting. For example,
                    ' "12000  " becomes "12000" and is stored as 12000. A box holding only spaces
                    ' trims to "" and takes the DBNull branch instead. The same pattern repeats
                    ' for txtJyuminzei1 through txtJyuminzei12.
                    shainJyuminzeiRow.NJyuminzei1 = NInt(NStr(txtJyuminzei1.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei1 = System.DBNull.Value
                End If
                '1月徴収(普通)_本人控額
                If Not String.Empty.Equals(NStr(txtJyuminzei2.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei2 = NInt(NStr(txtJyuminzei2.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei2 = System.DBNull.Value
                End If
                '1月徴収(普通)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei3.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei3 = NInt(NStr(txtJyuminzei3.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei3 = System.DBNull.Value
                End If
                '6月徴収(一般)_納期数
                If Not String.Empty.Equals(NStr(txtJyuminzei4.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei4 = NInt(NStr(txtJyuminzei4.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei4 = System.DBNull.Value
                End If
                '6月徴収(一般)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei5.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei5 = NInt(NStr(txtJyuminzei5.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei5 = System.DBNull.Value
                End If
                '2月分納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei6.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei6 = NInt(NStr(txtJyuminzei6.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei6 = System.DBNull.Value
                End If
                '8月分納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei7.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei7 = NInt(NStr(txtJyuminzei7.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei7 = System.DBNull.Value
                End If
                '6月徴収(退職)_納期数
                If Not String.Empty.Equals(NStr(txtJyuminzei8.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei8 = NInt(NStr(txtJyuminzei8.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei8 = System.DBNull.Value
                End If
                '6月徴収(退職)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei9.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei9 = NInt(NStr(txtJyuminzei9.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei9 = System.DBNull.Value
                End If
                '1回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei10.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei10 = NInt(NStr(txtJyuminzei10.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei10 = System.DBNull.Value
                End If
                '2回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei11.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei11 = NInt(NStr(txtJyuminzei11.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei11 = System.DBNull.Value
                End If
                '3回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei12.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei12 = NInt(NStr(txtJyuminzei12.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei12 = System.DBNull.Value
                End If

                '住民税徴収区分
                If optJyuminzeiChoshuKbn1.Checked = True Then
                    ' The first option button maps to "1".
                    shainJyuminzeiRow.NJyuminzeiChoshuKbn = "1"
                ElseIf optJyuminzeiChoshuKbn2.Checked = True Then
                    ' The second option button maps to "0". If neither button is checked, the
                    ' collection-class column keeps its previous value.
                    shainJyuminzeiRow.NJyuminzeiChoshuKbn = "0"
                End If

                '市町村コード	
                If String.Empty.Equals(NStr(txtShichosonCode.DBValue).TrimEnd()) Then
                    ' A blank municipality code is cleared through the N-prefixed property. A
                    ' non-blank code is written through ShichosonCode.
                    shainJyuminzeiRow.NShichosonCode = DBNull.Value
                Else
                    ' The stored code is trimmed of trailing blanks only; leading blanks are kept.
                    shainJyuminzeiRow.ShichosonCode = NStr(txtShichosonCode.DBValue).TrimEnd()
                End If

                '住民税個人コード(3月～5月)
                shainJyuminzeiRow.NJyuminzeiKojinCode = NStr(txtJyuminzeiKojinCode.DBValue).TrimEnd()
                '6月以降住民税データ
                '市町村コード変更区分
                jyuminzeiRow.NShichosonCodeChangeKbn = chkShichosonCodeChangeKbn.Checked
                ' The June-onward values from here down are written to jyuminzeiRow, which is not
                ' declared in this method and is not the shainJyuminzeiRow selected above. The row
                ' that receives them therefore depends on how that member was set elsewhere in the
                ' class.
                If chkShichosonCodeChangeKbn.Checked Then
                    '住民税徴収区分(6月以降用)
                    jyuminzeiRow.NJyuminzeiChoshuKbnAfter6 = cboToneYokunenKbn.SelectedItem.Value
                Else
                    '住民税徴収区分(6月以降用)
                    jyuminzeiRow.NJyuminzeiChoshuKbnAfter6 = "1"
                End If
                '市町村コード(6月以降分)	
                If String.Empty.Equals(NStr(txtShichosonCodeAfter6.DBValue).TrimEnd()) Then
                    ' Same blank-to-DBNull rule as the earlier municipality code.
                    jyuminzeiRow.NShichosonCodeAfter6 = DBNull.Value
                Else
                    ' A non-blank June-onward code is stored trimmed through the N-prefixed
                    ' property.
                    jyuminzeiRow.NShichosonCodeAfter6 = NStr(txtShichosonCodeAfter6.DBValue).TrimEnd()
                End If

                '住民税個人コード(6月以降分)	
                jyuminzeiRow.JyuminzeiKojinCodeAfter6 = NStr(txtJyuminzeiKojinCodeAfter6.DBValue).TrimEnd()

                '住民税第2子徴収区分
                If "0".Equals(jyuminzei2Kbn) Then
                    ' Each Kbn member becomes False only when it equals "0" exactly. Any other
                    ' value, including "1", "" or Nothing, becomes True. The flags handled are 2
                    ' to 5 and 8 to 12.
                    shainJyuminzeiRow.Jyuminzei2Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei2Kbn = True
                End If
                '住民税第3子徴収区分
                If "0".Equals(jyuminzei3Kbn) Then
                    ' Same "0" means False, anything else means True rule, applied to item 3.
                    shainJyuminzeiRow.Jyuminzei3Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei3Kbn = True
                End If
                '住民税第4子徴収区分
                If "0".Equals(jyuminzei4Kbn) Then
                    ' Same rule for item 4.
                    shainJyuminzeiRow.Jyuminzei4Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei4Kbn = True
                End If
                '住民税第5子徴収区分
                If "0".Equals(jyuminzei5Kbn) Then
                    ' Same rule for item 5.
                    shainJyuminzeiRow.Jyuminzei5Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei5Kbn = True
                End If
                '住民税第8子徴収区分
                If "0".Equals(jyuminzei8Kbn) Then
                    ' Same rule for item 8.
                    shainJyuminzeiRow.Jyuminzei8Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei8Kbn = True
                End If
                '住民税第9子徴収区分
                If "0".Equals(jyuminzei9Kbn) Then
                    ' Same rule for item 9.
                    shainJyuminzeiRow.Jyuminzei9Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei9Kbn = True
                End If
                '住民税第10子徴収区分
                If "0".Equals(jyuminzei10Kbn) Then
                    ' Same rule for item 10.
                    shainJyuminzeiRow.Jyuminzei10Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei10Kbn = True
                End If
                '住民税第11子徴収区分
                If "0".Equals(jyuminzei11Kbn) Then
                    ' Same rule for item 11.
                    shainJyuminzeiRow.Jyuminzei11Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei11Kbn = True
                End If
                '住民税第12子徴収区分
                If "0".Equals(jyuminzei12Kbn) Then
                    ' Same rule for item 12.
                    shainJyuminzeiRow.Jyuminzei12Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei12Kbn = True
                End If

            Else
                'データが無い場合

                selectedShainInfoRows = dtShainInfoData.M_NkyShainInfo.Select(String.Empty)
                ' Fallback path. This replaces any employee-info row found by the first lookup
                ' with the first row of this page's own table. An empty filter returns every row.
                ' If that table has no rows, index 0 throws and the Catch returns False.
                shainInfoRow = CType(selectedShainInfoRows(0), NkyShainInfoData.M_NkyShainInfoRow)

                '地方税課税標準額
                shainInfoRow.NZeigakuhyoKbn = NStr(cboZeigakuhyoKbn.SelectedItem.Value).TrimEnd()
                '季節日雇い区分
                If cboKisetsuHiyatoiKbn.SelectedItem Is Nothing Then
                    ' Same default of "0" when no seasonal/day-labour item is selected.
                    shainInfoRow.NKisetsuHiyatoiKbn = "0"
                Else
                    shainInfoRow.NKisetsuHiyatoiKbn = cboKisetsuHiyatoiKbn.SelectedItem.Value
                End If

                ' Takes the resident-tax row from this page's own table rather than from the
                ' parent form's data set.
                selectedShainJyuminzeiRows = dtShainJyuminZeiShainData.M_NkyShainJyuminzei.Select(String.Empty)

                ' When this page's table has a row, the first one is edited with the same field
                ' rules as the main branch.
                If selectedShainJyuminzeiRows.Length > 0 Then
                    ' Only the first row is edited; any further rows in that table are left
                    ' unchanged.
                    shainJyuminzeiRow = CType(selectedShainJyuminzeiRows(0), NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow)
                Else
                    'データを作成する必要はない
                    Return True
                End If

                '1・6・7月徴収_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei1.DBValue).TrimEnd()) Then
                    ' Same trim, convert or DBNull rule as the main branch, applied to the
                    ' fallback row for txtJyuminzei1 through txtJyuminzei12.
                    shainJyuminzeiRow.NJyuminzei1 = NInt(NStr(txtJyuminzei1.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei1 = System.DBNull.Value
                End If
                '1月徴収(普通)_本人控額
                If Not String.Empty.Equals(NStr(txtJyuminzei2.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei2 = NInt(NStr(txtJyuminzei2.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei2 = System.DBNull.Value
                End If
                '1月徴収(普通)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei3.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei3 = NInt(NStr(txtJyuminzei3.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei3 = System.DBNull.Value
                End If
                '6月徴収(一般)_納期数
                If Not String.Empty.Equals(NStr(txtJyuminzei4.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei4 = NInt(NStr(txtJyuminzei4.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei4 = System.DBNull.Value
                End If
                '6月徴収(一般)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei5.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei5 = NInt(NStr(txtJyuminzei5.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei5 = System.DBNull.Value
                End If
                '2月分納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei6.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei6 = NInt(NStr(txtJyuminzei6.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei6 = System.DBNull.Value
                End If
                '8月分納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei7.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei7 = NInt(NStr(txtJyuminzei7.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei7 = System.DBNull.Value
                End If
                '6月徴収(退職)_納期数
                If Not String.Empty.Equals(NStr(txtJyuminzei8.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei8 = NInt(NStr(txtJyuminzei8.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei8 = System.DBNull.Value
                End If
                '6月徴収(退職)_特別徴収額
                If Not String.Empty.Equals(NStr(txtJyuminzei9.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei9 = NInt(NStr(txtJyuminzei9.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei9 = System.DBNull.Value
                End If
                '1回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei10.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei10 = NInt(NStr(txtJyuminzei10.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei10 = System.DBNull.Value
                End If
                '2回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei11.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei11 = NInt(NStr(txtJyuminzei11.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei11 = System.DBNull.Value
                End If
                '3回目_納入額
                If Not String.Empty.Equals(NStr(txtJyuminzei12.DBValue).TrimEnd()) Then
                    shainJyuminzeiRow.NJyuminzei12 = NInt(NStr(txtJyuminzei12.DBValue).TrimEnd())
                Else
                    '未入力の場合DB値クリア
                    shainJyuminzeiRow.NJyuminzei12 = System.DBNull.Value
                End If

                '住民税徴収区分
                If optJyuminzeiChoshuKbn1.Checked = True Then
                    ' "1" for the first option button, as in the main branch.
                    shainJyuminzeiRow.NJyuminzeiChoshuKbn = "1"
                ElseIf optJyuminzeiChoshuKbn2.Checked = True Then
                    ' "0" for the second option button. If neither button is checked, the column
                    ' is left as it was.
                    shainJyuminzeiRow.NJyuminzeiChoshuKbn = "0"
                End If

                '市町村コード	
                If String.Empty.Equals(NStr(txtShichosonCode.DBValue).TrimEnd()) Then
                    ' A blank code clears the column. A non-blank code is written through
                    ' ShichosonCode.
                    shainJyuminzeiRow.NShichosonCode = DBNull.Value
                Else
                    shainJyuminzeiRow.ShichosonCode = NStr(txtShichosonCode.DBValue).TrimEnd()
                End If

                '住民税個人コード(3月～5月)
                shainJyuminzeiRow.JyuminzeiKojinCode = NStr(txtJyuminzeiKojinCode.DBValue).TrimEnd()
                '6月以降住民税データ
                '市町村コード変更区分
                jyuminzeiRow.NShichosonCodeChangeKbn = chkShichosonCodeChangeKbn.Checked
                ' As in the main branch, the June-onward values go to jyuminzeiRow rather than to
                ' the fallback shainJyuminzeiRow.
                If chkShichosonCodeChangeKbn.Checked Then
                    '住民税徴収区分(6月以降用)
                    jyuminzeiRow.NJyuminzeiChoshuKbnAfter6 = cboToneYokunenKbn.SelectedItem.Value
                Else
                    '住民税徴収区分(6月以降用)
                    jyuminzeiRow.NJyuminzeiChoshuKbnAfter6 = "1"
                End If
                '市町村コード(6月以降分)	
                If String.Empty.Equals(NStr(txtShichosonCodeAfter6.DBValue).TrimEnd()) Then
                    ' Blank June-onward municipality code clears the column.
                    jyuminzeiRow.NShichosonCodeAfter6 = DBNull.Value
                Else
                    jyuminzeiRow.NShichosonCodeAfter6 = NStr(txtShichosonCodeAfter6.DBValue).TrimEnd()
                End If

                '住民税個人コード(6月以降分)	
                jyuminzeiRow.JyuminzeiKojinCodeAfter6 = NStr(txtJyuminzeiKojinCodeAfter6.DBValue).TrimEnd()

                '住民税第2子徴収区分
                If "0".Equals(jyuminzei2Kbn) Then
                    ' Same rule as the main branch: only "0" gives False.
                    shainJyuminzeiRow.Jyuminzei2Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei2Kbn = True
                End If
                '住民税第3子徴収区分
                If "0".Equals(jyuminzei3Kbn) Then
                    ' Item 3 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei3Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei3Kbn = True
                End If
                '住民税第4子徴収区分
                If "0".Equals(jyuminzei4Kbn) Then
                    ' Item 4 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei4Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei4Kbn = True
                End If
                '住民税第5子徴収区分
                If "0".Equals(jyuminzei5Kbn) Then
                    ' Item 5 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei5Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei5Kbn = True
                End If
                '住民税第8子徴収区分
                If "0".Equals(jyuminzei8Kbn) Then
                    ' Item 8 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei8Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei8Kbn = True
                End If
                '住民税第9子徴収区分
                If "0".Equals(jyuminzei9Kbn) Then
                    ' Item 9 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei9Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei9Kbn = True
                End If
                '住民税第10子徴収区分
                If "0".Equals(jyuminzei10Kbn) Then
                    ' Item 10 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei10Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei10Kbn = True
                End If
                '住民税第11子徴収区分
                If "0".Equals(jyuminzei11Kbn) Then
                    ' Item 11 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei11Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei11Kbn = True
                End If
                '住民税第12子徴収区分
                If "0".Equals(jyuminzei12Kbn) Then
                    ' Item 12 follows the same rule.
                    shainJyuminzeiRow.Jyuminzei12Kbn = False
                Else
                    shainJyuminzeiRow.Jyuminzei12Kbn = True
                End If


            End If

            '連動対象区分
            If shainInfoRow IsNot Nothing AndAlso CheckChangedData(m_InitialShainInfoData.M_NkyShainInfo, shainInfoData.M_NkyShainInfo, shainInfoRow.NenchoRendoTaishoKbn) = True Then
                shainInfoRow.NenchoRendoTaishoKbn = True
            End If
            ' A separate check on the resident-tax tables. A change in either table family is
            ' enough to set the flag. Both checks are skipped when shainInfoRow is Nothing.
            If shainInfoRow IsNot Nothing AndAlso CheckChangedData(m_InitialShainJyuminZeiData.M_NkyShainJyuminzei, shainJyuminzeiData.M_NkyShainJyuminzei, shainInfoRow.NenchoRendoTaishoKbn) = True Then
                shainInfoRow.NenchoRendoTaishoKbn = True
            End If


            ' Reached whenever every copy step completes without an exception. No field values are
            ' checked in this method.
            Return True

        Catch ex As Exception
            ' Any exception, such as a failed cast, a missing row or a failed NInt conversion, is
            ' reported to the user here. False is then returned so the caller can stop the save.
            ShowExceptionMessage(ex)
            Return False
        End Try

    End Function

#End Region

End Class
