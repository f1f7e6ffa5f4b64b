' Moves social-insurance acquisition, loss, calculation, monthly-change and bonus flags between
' the first row of M_NkyShainHoken and this form's checkboxes, option buttons and text and date
' boxes. SetShahoKbnData fills the controls after data binding, and GetShahoKbnData copies the
' same pairs back before registration, so a field added to one should be added to the other. The
' short-time flag lives in the employee-info record rather than the insurance record and is shown
' on three checkboxes, which SetShortTimeKbn sets together. m_IsSetData is True only while
' controls are being filled in code.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class frmNkyHokenShikakuDetail
    Inherits Framework.UI.FormBase

    ''' <summary>
    ''' データバインドの後の処理
    ''' </summary>
    Private Sub SetShahoKbnData()
        ' The Finally block resets m_IsSetData and locks the out-of-scope date again even when a
        ' step throws, for example when row 0 of a data table is missing.
        Try
            'ソースやりすぎるとまずいからフラグ！！！
            m_IsSetData = True

            ' The out-of-scope date's era, year, month and day combos are unlocked only while the
            ' values load and are locked again in Finally, so the user cannot edit that date.
            SetSoshitsuFugaitoDateReadOnly(False)

            '社保資格情報(資格)データセット
            With MyDataHolder.ParmNkyShainHoken.M_NkyShainHoken(0)
                '取得 70歳以上の被用者
                chkShutokuAge70Kbn.Checked = .ShutokuAge70
                '取得 月またぎ
                chkShutokuMoreThanTwoKbn.Checked = .ShutokuMoreThanTwo
                '取得 短時間
                chkShutokuShortTimeKbn.Enabled = MyDataHolder.ParmNkyBasicInfo.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn
                ' Enabled state comes from the basic-info flag, but the checked state comes from
                ' employee info, so the box can show checked while disabled.
                chkShutokuShortTimeKbn.Checked = MyDataHolder.ParmNkyShainInfo.M_NkyShainInfo(0).ShortTimeWorkKbn
                ' 取得 継続雇用制度対象者
                chkShutokuKeizokuKbn.Checked = .ShutokuKeizoku
                '取得　その他
                chkShutokuSonotaKbn.Checked = .ShutokuSonota
                txtShutokuSonotaComment.DBValue = .NShutokuSonotaComment

                ' Codes "0" to "3" select optShutokuRiyu1 to optShutokuRiyu4. Any other value
                ' selects nothing and leaves the earlier option as it was. For example, "2" checks
                ' optShutokuRiyu3.
                Select Case .ShutokuAddress
                    Case "0"
                        optShutokuRiyu1.Checked = True
                    Case "1"
                        optShutokuRiyu2.Checked = True
                    Case "2"
                        optShutokuRiyu3.Checked = True
                    Case "3"
                        optShutokuRiyu4.Checked = True
                End Select
                txtShutokuRiyu.DBValue = .NShutokuAddressComment

                '取得 過去2年以内に健康保険被保険者資格を喪失した確認書
                If NullReplace.NInt(.SoshitsuKaishuMesshitsu) = 1 Then
                    chkShutokuKakuninsho.Checked = True
                End If

                '喪失　退職
                chkSoshitsuTaishokuKbn.Checked = .SoshitsuTaishoku
                txtSoshitsuTaishokuDate.DBValue = .NSoshitsuTaishokuDate
                ' The retirement date can be edited only while the retirement flag is set; the
                ' death date below follows the same rule.
                txtSoshitsuTaishokuDate.Enabled = .SoshitsuTaishoku

                '喪失　死亡
                chkSoshitsuShiboKbn.Checked = .SoshitsuShibo
                txtSoshitsuShiboDate.DBValue = .NSoshitsuShiboDate
                txtSoshitsuShiboDate.Enabled = .SoshitsuShibo

                '喪失　75歳到達
                chkSoshitsuAge75Kbn.Checked = .SoshitsuAge75
                chkSoshitsuShogaiKbn.Checked = .SoshitsuShogai

                '喪失　社会保障協定
                If NullReplace.NInt(.SoshitsuShakaiHosho) = 1 Then
                    chkSoshitsuShakaiHosho.Checked = True
                End If

                '喪失　月またぎ
                chkSoshitsuMoreThanTwoKbn.Checked = .SoshitsuMoreThanTwo

                '喪失　継続雇用制度対象者
                chkSoshitsuKeizokuKbn.Checked = .SoshitsuKeizoku

                '喪失　その他
                chkSoshitsuSonotaKbn.Checked = .SoshitsuSonota
                txtSoshitsuSonotaComment.DBValue = .NSoshitsuSonotaComment
                txtSoshitsuKaishuTempu.DBValue = .NSoshitsuKaishuTempu
                txtSoshitsuKaishuFuno.DBValue = .NSoshitsuKaishuFuno

                '喪失　70歳以上の被用者
                chkSoshitsuAge70Kbn.Checked = .SoshitsuAge70
                ' This value can be assigned only because the combos were unlocked at the start of
                ' the method.
                txtSoshitsuFugaitoDate.DBValue = .NSoshitsuFugaitoDate

                '算定　随時
                txtSanteiSokyuMonth.DBValue = .NSanteiSokyuMonth

                '算定　70歳以上の被用者
                chkSanteiAge70Kbn.Checked = .SanteiAge70
                txtSanteiSanteiMonth1.DBValue = .NSanteiSanteiMonth
                ' The Validated handler is called directly with a Nothing sender so its follow-up
                ' work runs as if the user had left the field. The handler must therefore not rely
                ' on the sender. Both month boxes are then enabled only when the 70-and-over flag
                ' is set.
                txtSanteiSanteiMonth1_Validated(Nothing, New EventArgs)
                txtSanteiSanteiMonth1.Enabled = .SanteiAge70
                txtSanteiSanteiMonth2.Enabled = .SanteiAge70

                '算定　月またぎ
                chkSanteiMoreThanTwoKbn.Checked = .SanteiMoreThanTwo

                '算定　月変該当
                chkSanteiGeppenYoteiKbn.Checked = .SanteiGeppenYotei

                '算定　年関連
                chkSanteiNyushaKbn.Checked = .SanteiNyusha
                chkSanteiKyukaKbn.Checked = .SanteiKyuka
                chkSanteiNenkanKbn.Checked = .SanteiNenkan
                chkSanteiPartTimeKbn.Checked = .SanteiPartTime
                ' This uses the same enable and check sources as the acquisition short-time box,
                ' so all three short-time boxes start out alike.
                chkSanteiShortTimeKbn.Enabled = MyDataHolder.ParmNkyBasicInfo.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn
                chkSanteiShortTimeKbn.Checked = MyDataHolder.ParmNkyShainInfo.M_NkyShainInfo(0).ShortTimeWorkKbn

                '算定 その他
                chkSanteiSonotaKbn.Checked = .SanteiSonota
                txtSanteiSonotaComment.DBValue = .NSanteiSonotaComment

                '月変（昇降給・その他）
                txtGeppenSokyuMonth.DBValue = .NGeppenSokyuMonth

                '月変（昇降給・その他）各項目
                chkGeppenAge70Kbn.Checked = .GeppenAge70
                chkGeppenMoreThanTwoKbn.Checked = .GeppenMoreThanTwo
                ' This is the third short-time box, set from the same two records.
                chkGeppenShortTimeKbn.Enabled = MyDataHolder.ParmNkyBasicInfo.M_NkyBasicInfo(0).TokuteiTekiyoJigyoshoKbn
                chkGeppenShortTimeKbn.Checked = MyDataHolder.ParmNkyShainInfo.M_NkyShainInfo(0).ShortTimeWorkKbn
                chkGeppenShokokyuKbn.Checked = .GeppenShokokyu
                txtGeppenShokokyuComment.DBValue = .NGeppenShokokyuComment
                chkGeppenKenpoGeppenKbn.Checked = .GeppenKenpoGeppen
                chkGeppenSonotaKbn.Checked = .GeppenSonota
                txtGeppenSonotaComment.DBValue = .NGeppenSonotaComment

                '賞与
                chkShoyoAge70Kbn.Checked = .ShoyoAge70
                chkShoyoMoreThanTwoKbn.Checked = .ShoyoMoreThanTwo
                chkShoyoShoyoGassanKbn.Checked = .ShoyoShoyoGassan
                txtShoyoFirstDate.DBValue = .NShoyoFirstDate
                ' The first bonus date can be edited only when bonus totalling is checked.
                txtShoyoFirstDate.Enabled = .ShoyoShoyoGassan
            End With

        Finally
            ' This runs even after an exception, so the date is never left editable.
            SetSoshitsuFugaitoDateReadOnly(True)
            m_IsSetData = False
        End Try
    End Sub
    ''' <summary>
    ''' 登録の前の処理
    ''' </summary>
    Private Sub GetShahoKbnData()
        ' This is the reverse of SetShahoKbnData and writes straight into row 0 of the holder.
        ' There is no Try or flag here because controls are only read. Of the three short-time
        ' boxes, only the acquisition one is saved.
        With MyDataHolder.ParmNkyShainHoken.M_NkyShainHoken(0)
            '取得 70歳以上の被用者
            .ShutokuAge70 = chkShutokuAge70Kbn.Checked
            '取得 月またぎ
            .ShutokuMoreThanTwo = chkShutokuMoreThanTwoKbn.Checked
            '取得 短時間
            MyDataHolder.ParmNkyShainInfo.M_NkyShainInfo(0).ShortTimeWorkKbn = chkShutokuShortTimeKbn.Checked
            '取得 継続雇用制度対象者
            .ShutokuKeizoku = chkShutokuKeizokuKbn.Checked
            '取得　その他
            .ShutokuSonota = chkShutokuSonotaKbn.Checked
            .NShutokuSonotaComment = txtShutokuSonotaComment.DBValue

            ' When no option is checked, ShutokuAddress keeps whatever value it already had.
            If optShutokuRiyu1.Checked = True Then
                .ShutokuAddress = "0"
            ElseIf optShutokuRiyu2.Checked = True Then
                .ShutokuAddress = "1"
            ElseIf optShutokuRiyu3.Checked = True Then
                .ShutokuAddress = "2"
            ElseIf optShutokuRiyu4.Checked = True Then
                .ShutokuAddress = "3"
            End If

            .NShutokuAddressComment = txtShutokuRiyu.DBValue

            '取得 過去2年以内に健康保険被保険者資格を喪失した確認書 
            If chkShutokuKakuninsho.Checked Then
                ' Stored as 1 or 0 to match the integer check on load. An unchecked box therefore
                ' stores 0 explicitly, unlike on load, where a non-1 value leaves the box
                ' untouched.
                .SoshitsuKaishuMesshitsu = 1
            Else
                .SoshitsuKaishuMesshitsu = 0
            End If

            '喪失　退職
            .SoshitsuTaishoku = chkSoshitsuTaishokuKbn.Checked
            .NSoshitsuTaishokuDate = txtSoshitsuTaishokuDate.DBValue

            '喪失　死亡
            .SoshitsuShibo = chkSoshitsuShiboKbn.Checked
            .NSoshitsuShiboDate = txtSoshitsuShiboDate.DBValue

            '喪失　75歳到達
            .SoshitsuAge75 = chkSoshitsuAge75Kbn.Checked
            .SoshitsuShogai = chkSoshitsuShogaiKbn.Checked

            '喪失　社会保障協定
            If chkSoshitsuShakaiHosho.Checked = True Then
                ' This uses the same 1-or-0 integer encoding as the confirmation letter.
                .SoshitsuShakaiHosho = 1
            Else
                .SoshitsuShakaiHosho = 0
            End If

            '喪失　月またぎ
            .SoshitsuMoreThanTwo = chkSoshitsuMoreThanTwoKbn.Checked

            '喪失　継続雇用制度対象者
            .SoshitsuKeizoku = chkSoshitsuKeizokuKbn.Checked

            '喪失　その他
            .SoshitsuSonota = chkSoshitsuSonotaKbn.Checked
            .NSoshitsuSonotaComment = txtSoshitsuSonotaComment.DBValue
            .NSoshitsuKaishuTempu = txtSoshitsuKaishuTempu.DBValue
            .NSoshitsuKaishuFuno = txtSoshitsuKaishuFuno.DBValue

            '喪失　70歳以上の被用者
            .SoshitsuAge70 = chkSoshitsuAge70Kbn.Checked
            ' The date is read-only to the user but its value is still written back, so anything
            ' placed in it by code is saved.
            .NSoshitsuFugaitoDate = txtSoshitsuFugaitoDate.DBValue

            '算定　随時
            .NSanteiSokyuMonth = txtSanteiSokyuMonth.DBValue

            '算定　70歳以上の被用者
            .SanteiAge70 = chkSanteiAge70Kbn.Checked
            ' Only the first calculation month is saved from this pair of boxes.
            .NSanteiSanteiMonth = txtSanteiSanteiMonth1.DBValue

            '算定　月またぎ
            .SanteiMoreThanTwo = chkSanteiMoreThanTwoKbn.Checked

            '算定　月変該当
            .SanteiGeppenYotei = chkSanteiGeppenYoteiKbn.Checked

            '算定　年関連
            .SanteiNyusha = chkSanteiNyushaKbn.Checked
            .SanteiKyuka = chkSanteiKyukaKbn.Checked
            .SanteiNenkan = chkSanteiNenkanKbn.Checked
            .SanteiPartTime = chkSanteiPartTimeKbn.Checked

            '算定 その他
            .SanteiSonota = chkSanteiSonotaKbn.Checked
            .NSanteiSonotaComment = txtSanteiSonotaComment.DBValue

            '月変（昇降給・その他）
            .NGeppenSokyuMonth = txtGeppenSokyuMonth.DBValue

            '月変（昇降給・その他）各項目
            .GeppenAge70 = chkGeppenAge70Kbn.Checked
            .GeppenMoreThanTwo = chkGeppenMoreThanTwoKbn.Checked
            .GeppenShokokyu = chkGeppenShokokyuKbn.Checked
            .NGeppenShokokyuComment = txtGeppenShokokyuComment.DBValue
            .GeppenKenpoGeppen = chkGeppenKenpoGeppenKbn.Checked
            .GeppenSonota = chkGeppenSonotaKbn.Checked
            .NGeppenSonotaComment = txtGeppenSonotaComment.DBValue

            '賞与
            .ShoyoAge70 = chkShoyoAge70Kbn.Checked
            .ShoyoMoreThanTwo = chkShoyoMoreThanTwoKbn.Checked
            .ShoyoShoyoGassan = chkShoyoShoyoGassanKbn.Checked
            .NShoyoFirstDate = txtShoyoFirstDate.DBValue
        End With
    End Sub

    ''' <summary>
    ''' 喪失　70歳以上不該当日　ReadOnly
    ''' </summary>
    Private Sub SetSoshitsuFugaitoDateReadOnly(ByVal isReadOnly As Boolean)
        ' The date control is made of four combo boxes, era, year, month and day, and each one
        ' must be locked or unlocked separately.
        txtSoshitsuFugaitoDate.cmbEra.ReadOnly = isReadOnly
        txtSoshitsuFugaitoDate.cmbYear.ReadOnly = isReadOnly
        txtSoshitsuFugaitoDate.cmbMonth.ReadOnly = isReadOnly
        txtSoshitsuFugaitoDate.cmbDay.ReadOnly = isReadOnly
    End Sub

    ''' <summary>
    ''' Sets the acquisition, calculation and monthly-change short-time boxes to one value so they
    ''' always agree. m_IsSetData is raised around the three assignments, as during the load, to
    ''' mark the changes as made by code.
    ''' </summary>
    Private Sub SetShortTimeKbn(ByVal value As Boolean)
        m_IsSetData = True

        '取得 短時間
        chkShutokuShortTimeKbn.Checked = value
        '算定　短時間
        chkSanteiShortTimeKbn.Checked = value
        '月変　短時間
        chkGeppenShortTimeKbn.Checked = value

        ' The flag is cleared right after the third box is set.
        m_IsSetData = False
    End Sub

End Class
