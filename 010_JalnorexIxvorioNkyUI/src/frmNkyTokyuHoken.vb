' Edits the rates for insurance type 2 in a one-column sheet, where each row holds one grade. The
' form loads the rates from the rate table kept by its data holder and writes them back when it
' closes. InitForm selects the insurance row and the rate rows whose period covers StartYmd. It
' then either copies the company-wide grade-0 rate into every grade or keeps the per-grade values,
' and records that choice in KaigoShiteiKbn. F6 resets every grade to the company rate, and
' closing saves sheet row j into grade j+1. StartYmd and the data holder are set during Load, and
' every other handler reads them.
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.UI
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class frmNkyTokyuHoken
    Inherits frmNkyBase

    ''' <summary>事業所ID</summary>
    Private CONST_JIGYOSHOID_0 As String = "0"
    ''' <summary>
    ''' Grade 0 marks the company-wide rate row: GetTokyuRyoritsu excludes it by default and
    ''' GetKaishaSeteiRyoritsu selects only it.
    ''' </summary>
    Private CONST_SHAKAIHOKENTOKYU_0 As String = "0"

    ''' <summary>
    ''' 等級別保険DataHolder
    ''' </summary>
    Private m_TokyuHokenDataHolder As NkyTokyuHokenDataHolder

    ''' <summary>
    ''' Form読込時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub frmNkyTokyuHoken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' The sheet is reset and the Tab flags are set before InitForm writes rates into the
            ' sheet.
            shtTokyuHoke.Controller.InitSheet()
            shtTokyuHoke.Controller.IsCellMoveOnTab = True
            shtTokyuHoke.Controller.IsMoveOnTab = True

            ' InitForm assigns m_TokyuHokenDataHolder and StartYmd, and both F6 and Closing read
            ' them.
            Call InitForm()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' シートを抜けるときに「介護介護標準料金率：標」を更新します。
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">閉じる時の引数</param>
    ''' <remarks>nkyTokyuHk_Syok_Leave : 等級別保険情報登録_初期処理での未移植部分(1)</remarks>
    Private Sub frmNkyTokyuHoken_Closing(ByVal sender As Object, _
                                         ByVal e As CancelEventArgs) Handles Me.Closing
        Dim rows() As DataRow
        Dim i As Integer
        Dim decKaigoHyojunRyoritsu As Decimal
        Dim j As Integer

        Try

            i = 0
            ' Commits any cell still being edited, so GetDBValue below reads the typed value.
            Call shtTokyuHoke.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.EnterCell)

            '実行判断
            With shtTokyuHoke.Controller

                ' The value in row 0 is the reference. If every row equals it, KaigoShiteiKbn
                ' keeps the value that InitForm or F6 gave it.
                decKaigoHyojunRyoritsu = NullReplace.NDec(.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 0)))

                For j = 0 To shtTokyuHoke.Rows.Count - 1

                    ' i runs one ahead of j, so sheet row 0 is saved to grade 1, row 1 to grade 2,
                    ' and so on.
                    i += 1

                    '等級別保険の料率情報の抽出
                    rows = GetTokyuRyoritsu(DirectCast(Me.TokyuHokenDataHolder, NkyTokyuHokenDataHolder).RyoritsuInfo, i)

                    ' When no rate row exists for the grade, the sheet value for that row is
                    ' dropped.
                    If 0 < rows.Length Then
                        DirectCast(rows(0), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu = NullReplace.NDec(shtTokyuHoke.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j)))
                    End If

                    ' Example: row 0 holds 1.5 and row 3 holds 1.8, so the values differ and the
                    ' flag becomes "1" (individually set).
                    If decKaigoHyojunRyoritsu <> NullReplace.NDec(shtTokyuHoke.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j))) Then

                        '画面切り替え時に介護指定区分を「1（個別指定）」とする
                        DirectCast(Me.TokyuHokenDataHolder, NkyTokyuHokenDataHolder).KaigoShiteiKbn = "1"


                    End If


                Next

            End With

        Catch ex As Exception
            ' This handler never sets e.Cancel, so an error is shown and closing goes on.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F6処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Private Sub frmNkyTokyuHoken_F6KeyDown() Handles MyBase.F6KeyDown
        '-------------------------------------------------------------------------------
        ' F6処理
        '-------------------------------------------------------------------------------

        Try

            Dim rows() As DataRow
            Dim decKaishaSetei As Decimal
            Dim i As Integer
            Dim j As Integer

            ' Answering No leaves through Exit Sub, which still runs the Finally block, so
            ' SheetEditEnd is called even though SheetEditStrat never ran.
            If UIUtil.ShowMessage(Me.TokyuHokenDataHolder.ParentForm.UserContext, "Nky_Con_KaigoRyoritsuUpdate", "", "", "", "", "", "") = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If


            ' Reads the grade-0 company rate for the StartYmd period.
            decKaishaSetei = GetKaishaSeteiRyoritsu(Me.TokyuHokenDataHolder.RyoritsuInfo)

            ' 選択行の情報を保持するもの

            rows = GetTokyuRyoritsu(Me.TokyuHokenDataHolder.RyoritsuInfo)
            ' Every grade row in the data is overwritten first, including grades that have no
            ' visible sheet row.
            For i = 0 To rows.Length - 1
                DirectCast(rows(i), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu = decKaishaSetei
            Next


            ' SheetEditStrat and SheetEditEnd bracket the direct cell writes, and the Finally
            ' block makes sure the end call runs even if SetDBValue throws.
            NkyCommon.SheetEditStrat(Nothing, shtTokyuHoke)

            For j = 0 To shtTokyuHoke.Rows.Count - 1

                ' Only cells that are not empty are overwritten, so blank rows stay blank.
                If Not String.Empty.Equals(NullReplace.NStr(shtTokyuHoke.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j)))) Then

                    '介護標準料金に設定
                    shtTokyuHoke.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, j), decKaishaSetei)


                End If

            Next

            shtTokyuHoke.Controller.InitSheet()

            '画面切り替え時に介護指定区分を「0（社員とも）」とする
            DirectCast(Me.TokyuHokenDataHolder, NkyTokyuHokenDataHolder).KaigoShiteiKbn = "0"

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            NkyCommon.SheetEditEnd(Me.shtTokyuHoke, False)
        End Try

    End Sub


#Region "プロパティ"
    ''' <summary>
    ''' 等級別保険DataHolderをプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TokyuHokenDataHolder() As NkyTokyuHokenDataHolder
        Get
            ' Nothing until InitForm runs during Load.
            Return Me.m_TokyuHokenDataHolder
        End Get
    End Property

    ''' <summary>選択された適用開始日</summary>
    Private m_startYmd As String
    ''' <summary>
    ''' Set in InitForm from the holder's TekiyoDay. Every filter in this form compares it against
    ''' the StartYmd and EndYmd columns, so assigning it later changes which rows Closing and F6
    ''' find.
    ''' </summary>
    Public Property StartYmd() As String
        Get
            Return m_startYmd
        End Get
        Set(ByVal Value As String)
            m_startYmd = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' フォームの初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitForm()

        ' The base DataHolder must be an NkyTokyuHokenDataHolder. Otherwise DirectCast throws and
        ' Load shows the exception.
        m_TokyuHokenDataHolder = DirectCast(Me.DataHolder, NkyTokyuHokenDataHolder)

        Me.StartYmd = Me.TokyuHokenDataHolder.TekiyoDay

        ' 画面に適用開始日を設定する
        Dim dtm As New DateUtil
        Dim wEra As JapaneseEra
        wEra = New JapaneseEra
        ' The label first shows the era of FromJigyoNendo. It is replaced below when an insurance
        ' row covers StartYmd.
        wEra = dtm.ToJapaneseEra(DirectCast(Me.UserContext, UserContextData).Komonsaki.FromJigyoNendo)
        Me.lblStartYmd.Text = wEra.Text

        Dim hokenSubData As NkyHokenData = Me.TokyuHokenDataHolder.HokenInfo
        Dim ryoritsuData As NkyRyoritsuData = Me.TokyuHokenDataHolder.RyoritsuInfo
        ' Only the first matching insurance row is used. If none matches, the sheet stays empty
        ' and KaigoShiteiKbn is left untouched.
        Dim rowsHoken() As DataRow = hokenSubData.M_NkyHoken.Select("JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND '" & Me.StartYmd & "' >= StartYmd " & " AND '" & Me.StartYmd & "' <= EndYmd ")

        If 0 < rowsHoken.Length Then

            Dim wRowHoken As NkyHokenData.M_NkyHokenRow = DirectCast(rowsHoken(0), NkyHokenData.M_NkyHokenRow)

            ' "00000000" marks an unset start date, and in that case FromJigyoNendo is shown
            ' instead.
            If "00000000".Equals(wRowHoken.NStartYmd) = False Then

                ' Inserting at offset 6 before offset 4 keeps both offsets valid in the
                ' eight-character string: "yyyyMMdd" becomes "yyyyMM/dd" and then "yyyy/MM/dd",
                ' which CDate parses.
                Dim rtnd As Date = CDate(wRowHoken.StartYmd.Insert(6, "/").Insert(4, "/"))

                ' 画面に適用開始日を設定する
                Dim dtm2 As Date
                dtm2 = rtnd
                wEra = dtm.ToJapaneseEra(dtm2)
                Me.lblStartYmd.Text = wEra.Text
            Else
                Dim rtnd As Date = DirectCast(Me.UserContext, UserContextData).Komonsaki.FromJigyoNendo

                ' 画面に適用開始日を設定する
                Dim dtm2 As Date
                dtm2 = rtnd
                wEra = dtm.ToJapaneseEra(dtm2)
                Me.lblStartYmd.Text = wEra.Text
            End If

            ' Selects every grade row except grade 0 for the period.
            Dim rowsTokyu() As DataRow = GetTokyuRyoritsu(ryoritsuData)
            Dim decKaishaSetei As Decimal

            ' A flag of "0" means one company rate for all grades, so each grade row is
            ' overwritten with the grade-0 rate before it is displayed. Any other flag keeps the
            ' stored per-grade rates.
            If "0".Equals(NullReplace.NStr(wRowHoken.NKaigoShiteiKbn)) Then

                '会社設定
                decKaishaSetei = GetKaishaSeteiRyoritsu(ryoritsuData)

                For i As Integer = 0 To rowsTokyu.Length - 1
                    DirectCast(rowsTokyu(i), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu = decKaishaSetei
                Next

                '画面切り替え時に介護指定区分を「0（社員とも）」とする
                Me.TokyuHokenDataHolder.KaigoShiteiKbn = "0"

            Else

                '個別指定
                '画面切り替え時に介護指定区分を「1（個別指定）」とする
                Me.TokyuHokenDataHolder.KaigoShiteiKbn = "1"

            End If

            '保険種類、等級を除くキー項目：事業所ID、適用開始日
            If rowsTokyu.Length > shtTokyuHoke.MaxRows Then
                ' The sheet grows to fit all grade rows but is never shrunk here.
                shtTokyuHoke.MaxRows = rowsTokyu.Length
            End If


            For i As Integer = 0 To rowsTokyu.Length - 1

                ' Sheet row i receives the i-th row in the order Select returned them.
                shtTokyuHoke.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), DirectCast(rowsTokyu(i), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu)

            Next

        End If

    End Sub

    ''' <summary>
    ''' 等級別保険の料率情報の抽出
    ''' </summary>
    ''' <param name="data">料率Data</param>
    ''' <param name="shahoToukyu">社保等級</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTokyuRyoritsu(ByVal data As NkyRyoritsuData, Optional ByVal shahoToukyu As Integer = -1) As DataRow()

        Dim str As String
        Dim rows() As DataRow
        ' The default -1 returns all grades except 0. Any other value returns that one grade, e.g.
        ' 3 builds "ShahoToukyu = 3".
        If -1 = shahoToukyu Then
            str = "JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND HokenShubetsu = 2 AND ShahoToukyu <> " & CONST_SHAKAIHOKENTOKYU_0 & " AND '" & Me.StartYmd & "' >= StartYmd " & " AND '" & Me.StartYmd & "' <= EndYmd "
        Else
            str = "JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND HokenShubetsu = 2 AND ShahoToukyu = " & NullReplace.NStr(shahoToukyu) & " AND '" & Me.StartYmd & "' >= StartYmd " & " AND '" & Me.StartYmd & "' <= EndYmd "
        End If
        rows = data.M_NkyRyoritsu.Select(str)

        Return rows

    End Function

    ''' <summary>
    ''' 会社設定値の料率情報の抽出
    ''' </summary>
    ''' <param name="data">料率Data</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetKaishaSeteiRyoritsu(ByVal data As NkyRyoritsuData) As Decimal

        Dim rows() As DataRow
        Dim decKaishaSetei As Decimal

        ' Only the first matching grade-0 row is read.
        rows = data.M_NkyRyoritsu.Select("JigyoshoID = " & CONST_JIGYOSHOID_0 & " AND HokenShubetsu = 2 AND ShahoToukyu = " & CONST_SHAKAIHOKENTOKYU_0 & " AND '" & Me.StartYmd & "' >= StartYmd " & " AND '" & Me.StartYmd & "' <= EndYmd ")

        If 0 < rows.Length Then

            decKaishaSetei = NullReplace.NDec(DirectCast(rows(0), NkyRyoritsuData.M_NkyRyoritsuRow).NRyoritsu)

        Else

            ' With no grade-0 row the result is NDec(Nothing), and F6 copies that value into every
            ' grade.
            decKaishaSetei = NullReplace.NDec(Nothing)

        End If

        Return decKaishaSetei

    End Function

    ''' <summary>
    ''' 【会計制度等】ナビゲーションが起動された場合はシート最終行にカーソルを設定します。<br/>
    ''' タブが起動された場合はシート先頭行にカーソルを設定します。
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>なし</remarks>
    Private Sub shtSikyu_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles shtTokyuHoke.Enter

        Try
            'ナビゲーション経由の場合
            If Me.LastKeyData = Keys.Tab + Keys.Shift Then

                Me.shtTokyuHoke.ActivePosition = New GrapeCity.Win.ElTabelle.Position(
                                                0, Me.shtTokyuHoke.MaxRows - 1)
                '通常のTab移動の場合
            ElseIf Me.LastKeyData = Keys.Tab Then

                ' A plain Tab puts the cursor on the first row. Any other way of entering the
                ' sheet leaves the active cell unchanged.
                Me.shtTokyuHoke.ActivePosition = New GrapeCity.Win.ElTabelle.Position(
                                                              0, 0)
            End If
            '最効キーをクリア
            Call Me.ClearLastKey()

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
