Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Partial Public Class frmNkyBasicInfo
    Inherits frmNkyTreePageBase

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' ページ内容のデータを保存するイベントを処理します。
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' <para>2011.03.04</para>
    ''' </history>
    ''' ----------------------------------------------------------------------------
    Protected Overrides Function PageSave() As Boolean
        Dim checked As Boolean
        Try
            ' データ状態を変更する
            Dim frm As frmNkyBasicInfoEntry = Me.ParentForm
            ' Only DataRow values in the parent's datasets are changed here; the method itself
            ' writes nothing to a database.
            Dim basicInfoData As NkyBasicInfoData = frm.NkyBasicInfoResultData.NkyBasicInfoData
            ' JimushoID is quoted as text and NaibuID is left unquoted as a number, so JimushoID
            ' "A1" with NaibuID 5 gives "JimushoID = 'A1'AND NaibuID = 5".
            Dim sWhere As String = "JimushoID = '" & frm.UserContext.JimushoID & "'AND " & _
                                   "NaibuID = " & _
                                   NStr(frm.UserContext.Komonsaki.NaibuID)
            ' When no row matches, the loop below does nothing. The same array is reused later to
            ' compare the pay day.
            Dim drNkyBasicInfo() As DataRow = basicInfoData.M_NkyBasicInfo.Select(sWhere)
            For Each dr As NkyBasicInfoData.M_NkyBasicInfoRow In drNkyBasicInfo
                '社員区分
                If optShainKbn3.Checked = True Then
                    ' The stored codes do not follow the button numbers: the third button saves
                    ' "0", the first saves "1" and any other state saves "2".
                    dr.NShainKbn = "0"
                ElseIf Me.optShainKbn1.Checked Then
                    dr.NShainKbn = "1"
                Else
                    dr.NShainKbn = "2"
                End If
                '社員表示順区分
                dr.NShainHyojiJunKbn = CType(Me.cboShainHyojiJunKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value
                '明細書種別
                dr.NMeisaiKbn = If(Me.optMeisaiKbn1.Checked, "0", "1")
                '時間区分
                dr.NJikanKbn = If(Me.optJikanKbn1.Checked, "0", "1")
                '住民税納付区分
                dr.IkoKbn = If(Me.optJuminzeiNouhuKbn1.Checked, "0", "1")
                '給与締日
                dr.NKyuyoShimebi = Me.txtKyuyoSimeDay.DBValue
                '給与支払区分
                dr.NKyuyoShiharaiKbn = CType(Me.cboKyuyoShiharaiKbn.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value
                '保険徴収済区分
                dr.NHokenChoshuKbn = If(Me.optHokenChoshuKbn2.Checked, "1", "0")
                '特定適用事業所区分
                dr.NTokuteiTekiyoJigyoshoKbn = Me.chkTokuteiTekiyoJigyosho.Checked
                '住民税徴収開始区分
                dr.NJyuminzeiChoshuStartKbn = If(Me.optJyuminChoshuKbn2.Checked, 1, 0)
                '支給端数処理設定
                If Me.optShikyuHasuShori3.Checked = True Then
                    ' The payment and deduction rounding settings use the same mapping as the
                    ' employee kind: button 3 gives "0", button 1 gives "1" and anything else
                    ' gives "2".
                    dr.NShikyuHasuShori = "0"
                ElseIf Me.optShikyuHasuShori1.Checked Then
                    dr.NShikyuHasuShori = "1"
                Else
                    dr.NShikyuHasuShori = "2"
                End If
                '控除端数処理設定
                If Me.optKojoHasuShori3.Checked = True Then
                    dr.NKojoHasuShori = "0"
                ElseIf Me.optKojoHasuShori1.Checked Then
                    dr.NKojoHasuShori = "1"
                Else
                    dr.NKojoHasuShori = "2"
                End If
                '賞与規程回数（年）
                dr.NShoyoKiteiKaisu = Me.txtShoyoKiteiKaisu.DBValue
                '賞与等集計対象期間月数
                dr.NShoyoKikanTsukisu = Me.txtShoyoKikanTsukisu.DBValue
                '賞与社保徴収区分
                dr.NShoyoShahoChoshuKbn = NBool(Me.cboShoyoShahoChoshuKbn.SelectedIndex)
                '最終更新ユーザID
                dr.LastUpdateUserID = frm.UserContext.User.UserID()
            Next
            ' 給与関係処理
            Dim koyouKbnData As NkyKoyouKbnData = frm.NkyBasicInfoResultData.NkyKoyouKbnData
            ' Each sheet row stands for one category, so row 0 updates KoyouKbnID 1 and row 4
            ' updates KoyouKbnID 5.
            For I As Integer = 0 To Me.shtKoyouKbn.MaxRows - 1
                sWhere = "JimushoID = '" & frm.UserContext.JimushoID & "'AND " & _
                                           "NaibuID = " & _
                                           NStr(frm.UserContext.Komonsaki.NaibuID) & _
                                           "AND KoyouKbnID = " & _
                                           NStr(I + 1)
                Dim drNkyKoyouKbn() As DataRow = koyouKbnData.M_NkyKoyouKbn.Select(sWhere)
                For Each dr As NkyKoyouKbnData.M_NkyKoyouKbnRow In drNkyKoyouKbn
                    ' A DBNull cell is stored unchanged. Otherwise both half-width and full-width
                    ' spaces are removed, so "A B" is saved as "AB".
                    If Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, I)) IsNot System.DBNull.Value Then
                        dr.NKoyouKbnName = NStr(Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, I))).Replace(" ", String.Empty).Replace("　", String.Empty)
                    Else
                        dr.NKoyouKbnName = Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, I))
                    End If
                    dr.LastUpdateUserID = frm.UserContext.User.UserID
                Next
            Next
            ' 給与関係処理
            Dim shikyuKbnData As NkyShikyuKbnData = frm.NkyBasicInfoResultData.NkyShikyuKbnData
            For I As Integer = 0 To Me.shtSikyu.MaxRows - 1
                sWhere = "JimushoID = '" & frm.UserContext.JimushoID & "'AND " & _
                                           "NaibuID = " & _
                                           NStr(frm.UserContext.Komonsaki.NaibuID) & _
                                           "AND ShikyuKbnID = " & _
                                           NStr(I + 1)
                Dim drNkyShikyuKbn() As DataRow = shikyuKbnData.M_NkyShikyuKbn.Select(sWhere)
                For Each dr As NkyShikyuKbnData.M_NkyShikyuKbnRow In drNkyShikyuKbn
                    If Me.shtSikyu.Controller.GetDBValue(New Position(0, I)) IsNot System.DBNull.Value Then
                        dr.NShikyuKbnName = NStr(Me.shtSikyu.Controller.GetDBValue(New Position(0, I))).Replace(" ", String.Empty).Replace("　", String.Empty)
                    Else
                        dr.NShikyuKbnName = Me.shtSikyu.Controller.GetDBValue(New Position(0, I))
                    End If
                    dr.LastUpdateUserID = frm.UserContext.User.UserID
                Next
            Next
            '給与支払日の更新前後を比較し変更があった場合。
            For Each dr As NkyBasicInfoData.M_NkyBasicInfoRow In drNkyBasicInfo
                ' Both sides go through NInt, so only a change in the day number starts the
                ' recalculation.
                If NInt(dr.NKyuyoShiharaibi) <> NInt(Me.txtKyuyoShiharaiDay.DBValue) Then
                    dr.NKyuyoShiharaibi = Me.txtKyuyoShiharaiDay.DBValue
                    '計算ロジックを変更
                    Dim kyuyoShikyubiData As NkyKyuyoShikyubiData = frm.NkyBasicInfoResultData.NkyKyuyoShikyubiData
                    ' This picks the first payment (Kai 1) of category 0, sorted by month. The
                    ' filter has no JimushoID or NaibuID condition.
                    Dim nkyKyuyoShikyubiRowFilter As String = "ShikyuKbnID = 0 AND Kai = 1"
                    Dim drArray() As DataRow = kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(nkyKyuyoShikyubiRowFilter, "Tsuki")
                    ' The flag stays True only if every selected row has a DBNull pay date. An
                    ' empty selection also leaves it True.
                    Dim nShikyubiCheck As Boolean = True
                    For Each kyuyoShikyubiDataRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow In drArray
                        If kyuyoShikyubiDataRow.NShikyubi IsNot System.DBNull.Value Then
                            nShikyubiCheck = False
                            Exit For
                        End If
                    Next
                    ' Only in that case are dates calculated for months 1 to 12 from the fiscal
                    ' start year and the new pay day, and KyuyoShikyuBiFlg on the parent is then
                    ' set to 1.
                    If nShikyubiCheck = True Then
                        'エラーだった場合日付計算した値を登録
                        'frmNkyBasicCalendarInfo
                        Dim KyuyoShikyubiArray() As String = frmNkyBasicCalendarInfo.KyuyoShikyubiKeisanLogic(frm.UserContext.Komonsaki.FromJigyoNendo.Year, _
                                                                                                         {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}, _
                                                                                                         NInt(Me.txtKyuyoShiharaiDay.DBValue))
                        If KyuyoShikyubiArray IsNot Nothing Then
                            ' A result that is Nothing or does not have exactly 12 entries is
                            ' ignored, but the flag below is still set.
                            If KyuyoShikyubiArray.Length = 12 Then
                                For i As Integer = 0 To KyuyoShikyubiArray.Length - 1
                                    For Each kyuyoShikyubiDataRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow In drArray
                                        ' Array index i matches month i+1, so entry 0 goes to the
                                        ' row whose NTsuki is 1, and CDate turns the string into
                                        ' the stored date.
                                        If NInt(kyuyoShikyubiDataRow.NTsuki) = (i + 1) Then
                                            kyuyoShikyubiDataRow.NShikyubi = CDate(KyuyoShikyubiArray(i))
                                        End If
                                    Next
                                Next
                            End If
                        End If
                        'クリアフラグを立てる
                        frm.KyuyoShikyuBiFlg = 1
                    End If
                End If
            Next
            '追加に伴う処理追加
            '給与支給日マスタ
            For I As Integer = 0 To frm.ShikyuKbnDeleteFlg.Length - 1
                If frm.ShikyuKbnDeleteFlg(I) = 1 Then
                    '更新処理
                    Dim kyuyoShikyubiData As NkyKyuyoShikyubiData = frm.NkyBasicInfoResultData.NkyKyuyoShikyubiData
                    sWhere = "JimushoID = '" & frm.UserContext.JimushoID & "'AND " & _
                                               "NaibuID = " & _
                                               NStr(frm.UserContext.Komonsaki.NaibuID) & _
                                               "AND ShikyuKbnID = " & _
                                               NStr(I + 1) & _
                                               " AND Kai = 1"
                    ' Only the first payment (Kai 1) of the marked category is cleared. Setting
                    ' NInputFlg to False marks the date as not entered.
                    Dim drArray() As DataRow = kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(sWhere)
                    For Each dr As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow In drArray
                        dr.NShikyubi = System.DBNull.Value
                        dr.NInputFlg = False
                    Next
                End If
            Next
            '追加に伴う処理追加
            '賞与支給日マスタ
            For I As Integer = 0 To frm.ShikyuKbnDeleteFlg.Length - 1
                If frm.ShikyuKbnDeleteFlg(I) = 1 Then
                    '更新処理
                    Dim shoyoShikyubiData As NkyShoyoShikyubiData = frm.NkyBasicInfoResultData.NkyShoyoShikyubiData
                    sWhere = "JimushoID = '" & frm.UserContext.JimushoID & "'AND " & _
                                               "NaibuID = " & _
                                               NStr(frm.UserContext.Komonsaki.NaibuID) & _
                                               "AND ShikyuKbnID = " & _
                                               NStr(I + 1) & _
                                               " AND Tsuki = 0"
                    ' Bonus rows with Tsuki 0 are selected, and their date, name and input flag
                    ' are cleared in the same way as the pay-date rows.
                    Dim drArray() As DataRow = shoyoShikyubiData.M_NkyShoyoShikyubi.Select(sWhere)
                    For Each dr As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow In drArray
                        dr.NShikyubi = System.DBNull.Value
                        dr.NShoyoName = System.DBNull.Value
                        dr.NInputFlg = False
                    Next
                End If
            Next
        Catch ex As Exception
            ' エラー
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        Return checked
    End Function

    ''' -------------------------------------------------------------------------
    ''' <summary>
    '''  住民税納付区分の設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' <para>2013.02.26</para>
    ''' </history>
    ''' -------------------------------------------------------------------------
    Private Sub SetoptJyuminChoshuKbnEnabled()
        ' データ状態を変更する
        Dim frm As frmNkyBasicInfoEntry = Me.ParentForm
        Dim basicInfoData As NkyBasicInfoData = frm.NkyBasicInfoResultData.NkyBasicInfoData
        Dim nkyKyuyoShikyubi As NkyKyuyoShikyubiData = frm.NkyBasicInfoResultData.NkyKyuyoShikyubiData
        ' If either table is empty, the option states stay as they are.
        If basicInfoData.M_NkyBasicInfo.Rows.Count = 0 Then
            Exit Sub
        End If
        If nkyKyuyoShikyubi.M_NkyKyuyoShikyubi.Rows.Count = 0 Then
            Exit Sub
        End If
        ' This takes the first row for category 0, month 1 and payment 1, with no office or client
        ' filter, or Nothing if no row matches.
        Dim kyuyoShikyubi As DataRow = (From r In nkyKyuyoShikyubi.M_NkyKyuyoShikyubi
                          Where NInt(r("ShikyuKbnID")) = 0 AndAlso _
                          NInt(r("Tsuki")) = 1 AndAlso _
                          NInt(r("Kai")) = 1).FirstOrDefault
        ' If that first-month pay date falls in February and the pay-day text is below 30, both
        ' options are enabled. Returning here skips the combo-box rule.
        If kyuyoShikyubi IsNot Nothing AndAlso Information.IsDate(kyuyoShikyubi("Shikyubi")) Then
            If CDate(kyuyoShikyubi("Shikyubi")).Month = 2 Then
                If NInt(Me.txtKyuyoShiharaiDay.Text) < 30 Then
                    Me.optJyuminChoshuKbn1.Enabled = True
                    Me.optJyuminChoshuKbn2.Enabled = True
                    Exit Sub
                End If
            End If
        End If
        ' This point is also reached when the row is missing or its date is not a valid date.
        ' Combo index 0 forces option 1 on and locks both options, and any other index unlocks
        ' them.
        If Me.cboKyuyoShiharaiKbn.SelectedIndex = 0 Then
            Me.optJyuminChoshuKbn1.Checked = True
            Me.optJyuminChoshuKbn1.Enabled = False
            Me.optJyuminChoshuKbn2.Enabled = False
        Else
            Me.optJyuminChoshuKbn1.Enabled = True
            Me.optJyuminChoshuKbn2.Enabled = True
        End If
    End Sub
End Class
