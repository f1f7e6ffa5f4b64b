' Shows and edits insurance rates on one tree page of the parent rate form. General rates come
' from one dataset and employment insurance rates from another, and both belong to the parent
' form's data holder. On load the page picks the latest employment-rate start date. SetData copies
' the rows for that date into the text boxes, and FormSave writes the boxes back into those same
' rows. Selecting the page turns F6 on and refreshes it, leaving it turns F6 off and saves, and F6
' opens the history dialog and may switch the shown start date.
Option Explicit On
Option Strict On

Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyCommonRyoritsuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKoyouRyoritsuData

Partial Public Class frmNkyZeiritsuShahoInfo
    Inherits frmNkyTreePageBase

#Region "変数"


#End Region


#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">イベントの送信元</param>
    ''' <param name="e">イベントデータを含んでいるEventArgs</param>
    Private Sub frmNkyZeiritsuShahoInfo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            'データの設定
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            ' Both datasets are taken by reference from the parent form's holder, so edits that
            ' FormSave writes into their rows are seen by the parent and by the history dialog.
            Me.m_NkyCommonRyoritsuData = frm.NkyZeiritsuInfoData.NkyCommonRyoritsuData
            Me.m_NkyKoyouRyoritsuData = frm.NkyZeiritsuInfoData.NkyKoyouRyoritsuData
            ' Sorts the employment rows by StartYmd in descending order and takes the first one,
            ' so the page opens on the newest start date; for example, rows dated 20230401 and
            ' 20240401 give 20240401.
            Dim latestRow As DataRow = (From row As DataRow In Me.m_NkyKoyouRyoritsuData.M_NkyKoyouRyoritsu _
                                       Order By row("StartYmd") Descending).FirstOrDefault()
            If latestRow IsNot Nothing Then
                startYmd = NullReplace.NStr(latestRow("StartYmd"))
            Else
                ' An empty employment table leaves "00000000", which SetData treats as the case
                ' where the start-date labels are hidden.
                startYmd = "00000000"
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region " フォームコントロールイベント "
    ''' <summary>
    ''' 項目にフォーカスが来る前に起きるイベント(画面遷移チェック)
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' F6 is turned off before saving, so the key is not left active for the next page even
        ' when the save fails.
        Try
            'FunctionKey非表示
            DisabledFunctionKey()

            '画面情報を保存
            FormSave()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try
    End Function

    ''' <summary>
    ''' 項目にフォーカスが来た後に起きるイベント
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        ' F6 is turned on first, then the boxes are refilled from the rows for the current
        ' startYmd, so edits saved while on another page show up here.
        Try
            'FunctionKey表示
            EnabledFunctionKey()

            'データの設定
            SetData()

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' F6kyが押された時に行う処理
    ''' </summary>
    Private Sub My_F6KeyDown() Handles Me.F6KeyDown
        Try
            'F6が使用不可の時
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            ' F6KeyDown can still be raised while the key is disabled, so this guard keeps the
            ' handler from acting when the page is not selected.
            If frm.UclBaseFunctionControl.F6Enabled = False Then
                Exit Sub
            End If

            '画面情報を保存
            FormSave()

            '画面に受け渡すデータを作成
            Dim data As New NkyRodoHokenRirekiDataHolder
            ' The dialog gets the same employment dataset object, so any rows it changes are the
            ' rows this page reads back in SetData.
            data.ParentForm = frm
            data.TekiyoDay = Me.startYmd
            data.KoyouRyoritsu = Me.m_NkyKoyouRyoritsuData

            '雇用料率編集
            Call FormController.Instance.ShowDialog(New frmNkyRodoHokenRireki, frm, data)

            ' The dialog's update flag is copied to the parent form even when the date is left
            ' unchanged.
            frm.IsKoyouRyoritsuUpDate = data.IsKoyouRyoritsuUpDate

            '戻り値として日付をもらう
            If 0 < data.TekiyoDay.Length Then
                ' The page refreshes only when the dialog returns a non-empty date that differs
                ' from the current one; FormSave has already written the old date's edits, so
                ' nothing typed is lost by the switch.
                If Not Me.startYmd.Equals(data.TekiyoDay) Then
                    Me.startYmd = data.TekiyoDay
                    'データの設定
                    SetData()
                End If
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try
    End Sub
#End Region

#Region "プロパティー"
    ''' <summary>
    ''' プロパティ名：共通料率エンティティー
    ''' </summary>
    Private ReadOnly Property CommonRyoritsu() As M_NkyCommonRyoritsuRow()
        Get
            ' An empty filter selects every general-rate row, and the cast gives typed rows. Each
            ' read of this property runs the query again, so the loops below query once per
            ' access.
            Return DirectCast(Me.m_NkyCommonRyoritsuData.M_NkyCommonRyoritsu.Select(""), M_NkyCommonRyoritsuRow())
        End Get
    End Property


    ''' <summary>
    ''' プロパティ名：雇用料率エンティティー
    ''' </summary>
    Private ReadOnly Property KoyouRyoritsu() As M_NkyKoyouRyoritsuRow()
        Get
            ' Selects only the employment rows whose StartYmd equals the current startYmd, and
            ' gives an empty array when none match.
            Return DirectCast(Me.m_NkyKoyouRyoritsuData.M_NkyKoyouRyoritsu.Select("StartYmd = " + Me.startYmd), M_NkyKoyouRyoritsuRow())
        End Get
    End Property

    Private ReadOnly Property IsMultiStartYmd() As Boolean
        Get
            ' Groups the employment rows by StartYmd and is True only when there are at least two
            ' distinct start dates; one date, or no rows, gives False.
            Return 1 < (From row As DataRow In Me.m_NkyKoyouRyoritsuData.M_NkyKoyouRyoritsu _
                              Group By StartYmd = row("StartYmd") Into Group).Count
        End Get
    End Property
#End Region

#Region "データの設定"
    ''' <summary>
    ''' データの設定
    ''' </summary>
    Private Sub SetData()

        '共通料率データの設定
        Dim ryorLength As Integer = Me.CommonRyoritsu.Length
        ' The length is fixed before the loops, so it always follows the startYmd in effect when
        ' SetData is called.
        Dim koyouLength As Integer = Me.KoyouRyoritsu.Length

        If 0 < ryorLength Then
            For i As Integer = 0 To ryorLength - 1

                ' Each row is matched by its insurance-type code: 1, 3 and 5 fill a rate box and a
                ' bonus-cap box, while 2, 4 and 8 fill only a rate box. Rows with other codes are
                ' ignored, and if two rows share a code the later row wins.
                If 1 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKenpoRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                    Me.txtKenpoShoyoJyogen.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NShoyoJyogen)
                End If

                If 2 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKaigoRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                End If

                If 3 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKounenRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                    Me.txtKounenShoyoJyogen.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NShoyoJyogen)
                End If

                If 4 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKonaiinRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                End If

                If 5 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKikinRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                    Me.txtKikinShoyoJyogen.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NShoyoJyogen)
                End If

                If 8 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                    'ここにデータを設定する
                    Me.txtKosodateRyoritsu.Value = NullReplace.NDec(Me.CommonRyoritsu(i).NRyoritsu)
                End If
            Next
        End If

        ' The start-date labels appear only when a real date is selected and the table holds more
        ' than one start date; with a single date there is nothing to tell apart, so they stay
        ' hidden.
        If Not "00000000".Equals(Me.startYmd) AndAlso Me.IsMultiStartYmd Then
            Me.lblStartYmd1.Visible = True
            Me.lblStartYmd2.Visible = True
            Dim dateUtil As New DateUtil
            Dim wareki As New JapaneseEra
            Dim nengappi As DateTime
            ' Inserting at index 6 before index 4 keeps the second index valid, for example
            ' "20240401" becomes "202404/01" and then "2024/04/01". If the result is not a valid
            ' date, nengappi keeps its default DateTime value.
            If IsDate(Me.startYmd.Insert(6, "/").Insert(4, "/")) Then
                nengappi = CDate(Me.startYmd.Insert(6, "/").Insert(4, "/"))
            End If
            ' The Gregorian date is turned into a Japanese-era value by DateUtil, and only its
            ' Text is shown in the second label.
            wareki = dateUtil.ToJapaneseEra(nengappi)
            Me.lblStartYmd2.Text = wareki.Text
        Else
            Me.lblStartYmd1.Visible = False
            Me.lblStartYmd2.Visible = False
        End If

        '雇用料率データの設定
        If 0 < koyouLength Then
            For i As Integer = 0 To koyouLength - 1

                ' Employment rows are matched by office category "1", "2" or "3", and each fills a
                ' rate box and an overall-rate box. Other categories are ignored.
                If "1".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                    'ここにデータを設定する
                    Me.txtIpanJimusyoRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NRyoritsu)
                    Me.txtIpanJimusyoZentaiRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NZentaiRyoritsu)
                End If

                If "2".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                    'ここにデータを設定する
                    Me.txtSeizouGyoRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NRyoritsu)
                    Me.txtSeizouGyoZentaiRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NZentaiRyoritsu)
                End If

                If "3".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                    'ここにデータを設定する
                    Me.txtKenSetuGyoRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NRyoritsu)
                    Me.txtKenSetuGyoZentaiRyoritsu.Value = NullReplace.NDec(Me.KoyouRyoritsu(i).NZentaiRyoritsu)
                End If

            Next
        End If
    End Sub
#End Region

#Region "画面情報の保存"
    ''' <summary>
    ''' 画面情報を保存する
    ''' </summary>
    Private Sub FormSave()
        ' Errors are shown and then swallowed here, so callers such as the F6 handler go on to the
        ' dialog even when the save failed.
        Try
            'データ保存
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            '共通料率データの設定
            Dim ryorLength As Integer = Me.CommonRyoritsu.Length
            ' Only the employment rows for the current startYmd are written back, and rows for
            ' other start dates stay as they are.
            Dim koyouLength As Integer = Me.KoyouRyoritsu.Length
            If 0 < ryorLength Then
                For i As Integer = 0 To ryorLength - 1

                    ' Box text is parsed with NDec, while SetData filled the boxes through Value.
                    ' The same type codes as in SetData decide which box goes to which row.
                    If 1 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKenpoRyoritsu.Text)
                        Me.CommonRyoritsu(i).NShoyoJyogen = NullReplace.NDec(Me.txtKenpoShoyoJyogen.Text)
                    End If

                    If 2 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKaigoRyoritsu.Text)
                        ' The type 2 row takes its bonus cap from the type 1 cap box, because
                        ' there is no cap box of its own.
                        Me.CommonRyoritsu(i).NShoyoJyogen = NullReplace.NDec(Me.txtKenpoShoyoJyogen.Text)
                    End If

                    If 3 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKounenRyoritsu.Text)
                        Me.CommonRyoritsu(i).NShoyoJyogen = NullReplace.NDec(Me.txtKounenShoyoJyogen.Text)
                    End If

                    If 4 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKonaiinRyoritsu.Text)
                        ' The type 4 row takes its bonus cap from the type 3 cap box.
                        Me.CommonRyoritsu(i).NShoyoJyogen = NullReplace.NDec(Me.txtKounenShoyoJyogen.Text)
                    End If

                    If 5 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKikinRyoritsu.Text)
                        Me.CommonRyoritsu(i).NShoyoJyogen = NullReplace.NDec(Me.txtKikinShoyoJyogen.Text)
                    End If

                    ' The type 8 row receives a rate only, so its bonus cap is left as it was.
                    If 8 = NullReplace.NInt(Me.CommonRyoritsu(i).NHokenShubetsu) Then
                        'ここにデータを設定する
                        Me.CommonRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKosodateRyoritsu.Text)
                    End If

                    'ここにデータを設定する
                    Me.CommonRyoritsu(i).NJimushoID = CType(frm.UserContext, UserContextData).JimushoID
                    ' Every general-rate row, whatever its type code, is stamped with the office
                    ' and user from the parent's UserContext and given the fixed range "00000000"
                    ' to "99999999".
                    Me.CommonRyoritsu(i).NStartYmd = "00000000"
                    Me.CommonRyoritsu(i).NEndYmd = "99999999"
                    Me.CommonRyoritsu(i).NLastUpdateUserID = CType(frm.UserContext, UserContextData).User.UserID

                Next
            End If

            '雇用料率データの設定
            If 0 < koyouLength Then
                For i As Integer = 0 To koyouLength - 1

                    If "1".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                        'ここにデータを設定する
                        Me.KoyouRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtIpanJimusyoRyoritsu.Text)
                        Me.KoyouRyoritsu(i).NZentaiRyoritsu = NullReplace.NDec(Me.txtIpanJimusyoZentaiRyoritsu.Text)
                    End If

                    If "2".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                        'ここにデータを設定する
                        Me.KoyouRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtSeizouGyoRyoritsu.Text)
                        Me.KoyouRyoritsu(i).NZentaiRyoritsu = NullReplace.NDec(Me.txtSeizouGyoZentaiRyoritsu.Text)
                    End If

                    If "3".Equals(NullReplace.NStr(Me.KoyouRyoritsu(i).NJigyoshoKbn)) Then
                        'ここにデータを設定する
                        Me.KoyouRyoritsu(i).NRyoritsu = NullReplace.NDec(Me.txtKenSetuGyoRyoritsu.Text)
                        Me.KoyouRyoritsu(i).NZentaiRyoritsu = NullReplace.NDec(Me.txtKenSetuGyoZentaiRyoritsu.Text)
                    End If

                    ' Every employment row for the shown date is stamped with the office and
                    ' last-update user, even when its category matched no box.
                    Me.KoyouRyoritsu(i).NJimushoID = CType(frm.UserContext, UserContextData).JimushoID
                    Me.KoyouRyoritsu(i).NLastUpdateUserID = CType(frm.UserContext, UserContextData).User.UserID
                Next
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)

        End Try
    End Sub
#End Region

#Region "FunctionKeyの表示制御"
    ''' <summary>
    ''' FunctionKeyの表示制御をする
    ''' </summary>
    Private Sub EnabledFunctionKey()

        Try
            '労働保険履歴参照(F6)表示切り替え
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            ' The parent form owns the function-key bar, so enabling F6 and setting its caption
            ' here changes the shared bar for as long as this page is selected.
            frm.UclBaseFunctionControl.F6Enabled = True
            frm.UclBaseFunctionControl.F6KeyText = "労働保険履歴参照"

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' FunctionKeyの表示制御をする
    ''' </summary>
    Private Sub DisabledFunctionKey()

        Try
            '労働保険履歴参照(F6)表示切り替え
            Dim frm As frmNkyZeiritsuInfo = DirectCast(Me.ParentForm, frmNkyZeiritsuInfo)
            ' Clearing the caption along with disabling F6 leaves no label for another page to
            ' inherit.
            frm.UclBaseFunctionControl.F6Enabled = False
            frm.UclBaseFunctionControl.F6KeyText = String.Empty

        Catch ex As Exception
            '例外が発生した時の処理
            ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

End Class
