' Finds the layout rows that cannot be used in 簡易様式 and either reports or clears them, and writes
' the 簡易様式 option into the basic-info and output-style data. GetKaniMessageParams and
' DeleteKaniUnableItems read NkyKyuyoLayoutRowAll and share one rule: KoyouKbnID 1, 2 or 3 with
' KoumokuLayoutID in 111–136, 211–212, 222–223 or 317–329. The message side lists the matching
' rows by display name, and the delete side blanks their N-prefixed fields through
' ClearKoumokuItem. The two rules are written out separately, so a range changed in one method
' must be changed in the other, or the message will not match what gets cleared. SaveBasicInfo and
' SaveOutputStyle only change the first row of their datasets, from optKaniYoshikiKbn1.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region " 定数及び変数の定義 "

#End Region

#Region " メッセージパラメータ取得 "
    ''' <summary>
    ''' Sorts matching rows into three lists by KoyouKbnID, each entry being "(category name)"
    ''' followed by the display name. It returns two parameters: element 0 is the title and element
    ''' 1 is the body. Both elements are always created, with empty ChangeString when nothing
    ''' matched, so the caller can fill both keys either way.
    ''' </summary>
    Private Function GetKaniMessageParams() As MessageParameter()

        '設定名を項目区分毎に格納する
        Dim ctlNames1 As List(Of String)
        Dim ctlNames2 As List(Of String)
        Dim ctlNames3 As List(Of String)

        'パラメータ変数宣言
        Dim messageParams(1) As MessageParameter

        ' Dim messageParams(1) gives two slots, indexes 0 and 1, matching the title and body
        ' parameters.
        With NkyKyuyoLayoutRowAll

            ctlNames1 = New List(Of String)
            ctlNames2 = New List(Of String)
            ctlNames3 = New List(Of String)

            Dim i As Integer

            '項目区分/項目分毎に処理
            If 0 < .Length Then
                ' An empty array skips the loop, leaving all three lists empty and sending control
                ' to the else branch below.
                For i = 0 To .Length - 1
                    ' Rows whose KoyouKbnID is not 1, 2 or 3 fall through the Select and are never
                    ' listed.
                    Select Case NkyKyuyoLayoutRowAll(i).KoyouKbnID
                        '日給月給
                        Case 1
                            ' The bounds are inclusive, so ID 136 is listed and 137 is not. The
                            ' three range tests do not overlap, so a row is added at most once.
                            If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                                ' Rows in range with an empty display name are left out of the
                                ' message, although DeleteKaniUnableItems still clears them.
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames1.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            ' Two separate bands: ID 212 and 222 match, but 213 through 221 match
                            ' neither part, e.g. 215 is not listed.
                            If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames1.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames1.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            '日給
                        Case 2
                            ' Same ranges as the KoyouKbnID 1 case, collected into ctlNames2
                            ' instead.
                            If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames2.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames2.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames2.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            '時給
                        Case 3
                            ' Same ranges again, collected into ctlNames3.
                            If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames3.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames3.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If

                            If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                                If NkyKyuyoLayoutRowAll(i).KoumokuDisplayName <> "" Then
                                    '名称区分を取得
                                    ctlNames3.Add("(" & GetKoumokuKbnName(NkyKyuyoLayoutRowAll(i).KoumokuKbn) & ")" + NkyKyuyoLayoutRowAll(i).KoumokuDisplayName)
                                End If
                            End If
                    End Select
                Next
            End If
        End With


        '//////////////////////////////////////////////////////
        '変更後編集
        '日給月給、日給、時給項目区分変更メッセージ作成
        '//////////////////////////////////////////////////////

        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '１件以上の出力項目定義設定が存在する場合
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        If (0 < ctlNames1.Count Or _
            0 < ctlNames2.Count Or _
            0 < ctlNames3.Count) Then
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            '処理内容定義
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            messageParams(0) = New MessageParameter()
            ' The key strings here must stay the same as in the else branch so both outcomes fill
            ' the same two parameters.
            messageParams(0).Parameter = "KaniYoshikiChangeTitle"
            messageParams(0).ChangeString = "＜簡易様式に変更すると使用不可になる項目＞"

            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            '各産出項目を区切り文字（改行）で連結した文字列を生成し格納
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            Dim sb As New StringBuilder

            If (0 < ctlNames1.Count) Then
                sb.AppendLine("　[日給月給]")
                For j As Integer = 0 To ctlNames1.Count - 1
                    sb.Append("　　" & ctlNames1(j))
                    If j < ctlNames1.Count - 1 Then
                        ' (j + 1) Mod 3 = 0 is true after the 3rd, 6th, … name, so those end the
                        ' line instead of taking 、.
                        If ((j + 1) Mod 3 = 0) Then
                            sb.AppendLine() '改行
                        Else
                            sb.Append("、") '読点
                        End If
                    Else
                        ' The last name always ends its line, so the next group's header starts on
                        ' a fresh line.
                        sb.AppendLine() '改行
                    End If
                Next
            End If

            ' Same layout as the first group, for ctlNames2.
            If (0 < ctlNames2.Count) Then
                sb.AppendLine("　[日給]")
                For j As Integer = 0 To ctlNames2.Count - 1
                    sb.Append("　　" & ctlNames2(j))
                    If j < ctlNames2.Count - 1 Then
                        If ((j + 1) Mod 3 = 0) Then
                            sb.AppendLine() '改行
                        Else
                            sb.Append("、") '読点
                        End If
                    Else
                        sb.AppendLine() '改行
                    End If
                Next

            End If

            ' Same layout for ctlNames3, and this group always comes last in the body.
            If (0 < ctlNames3.Count) Then
                sb.AppendLine("　[時給]")

                For j As Integer = 0 To ctlNames3.Count - 1
                    sb.Append("　　" & ctlNames3(j))

                    If j < ctlNames3.Count - 1 Then
                        If ((j + 1) Mod 3 = 0) Then
                            sb.AppendLine() '改行
                        Else
                            sb.Append("、") '読点
                        End If
                    Else
                        sb.AppendLine() '改行
                    End If
                Next
            End If

            messageParams(1) = New MessageParameter()
            messageParams(1).Parameter = "KaniYoshikiChangeMessage"
            ' The body lists the groups in KoyouKbnID order 1, 2, 3, and any group with no names
            ' is left out.
            messageParams(1).ChangeString = sb.ToString()

        Else

            ' With no matches, both keys are still set, but to empty strings rather than left as
            ' Nothing.
            messageParams(0) = New MessageParameter()
            messageParams(0).Parameter = "KaniYoshikiChangeTitle"
            messageParams(0).ChangeString = ""

            messageParams(1) = New MessageParameter()
            messageParams(1).Parameter = "KaniYoshikiChangeMessage"
            messageParams(1).ChangeString = ""

        End If

        ' Releases only the local list references, and the returned array does not depend on them.
        ctlNames1 = Nothing
        ctlNames2 = Nothing
        ctlNames3 = Nothing

        Return messageParams

    End Function
#End Region

    ''' <summary>
    ''' 項目区分名称を取得<BR/>
    ''' </summary>
    ''' <returns>項目区分名称</returns>
    ''' <remarks>項目区分名称を取得します。</remarks>
    Private Function GetKoumokuKbnName(ByVal koumokuKbn As String) As String

        ' Maps category codes "1" to "6" to their label. Any other value, including an empty
        ' string, returns "", which makes the caller's prefix "()".
        Select Case koumokuKbn

            Case "1"
                GetKoumokuKbnName = "勤怠"
                Exit Function
            Case "2"
                GetKoumokuKbnName = "単価"
                Exit Function
            Case "3"
                GetKoumokuKbnName = "支給"
                Exit Function
            Case "4"
                GetKoumokuKbnName = "控除"
                Exit Function
            Case "5"
                ' Code "5" takes its label from ADJUST rather than a literal.
                GetKoumokuKbnName = ADJUST
                Exit Function
            Case "6"
                GetKoumokuKbnName = "有休"
                Exit Function
            Case Else
                GetKoumokuKbnName = ""
                Exit Function

        End Select

    End Function

    ''' <summary>
    ''' 簡易様式として使用不可項目の削除
    ''' </summary>
    Private Sub DeleteKaniUnableItems()
        '削除対象項目
        For i As Integer = 0 To NkyKyuyoLayoutRowAll.Length - 1
            ' Uses the same KoyouKbnID and ID ranges as GetKaniMessageParams but does not check
            ' the display name, so in-range rows with a blank name are cleared too. A zero-length
            ' array runs the loop zero times.
            Select Case NkyKyuyoLayoutRowAll(i).KoyouKbnID
                Case 1
                    ' 日給月給
                    If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                        ' Each matching row is cleared in place by its index, and at most one of
                        ' the three tests can match a given row.
                        ClearKoumokuItem(i)
                    End If
                    If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                        ClearKoumokuItem(i)
                    End If
                    If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                        ClearKoumokuItem(i)
                    End If

                Case 2
                    ' 日給
                    If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                        ClearKoumokuItem(i)
                    End If
                    If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                        ClearKoumokuItem(i)
                    End If
                    If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                        ClearKoumokuItem(i)
                    End If

                Case 3
                    ' 時給
                    If (111 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 136) Then
                        ClearKoumokuItem(i)
                    End If
                    If (211 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 212) Or (222 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 223) Then
                        ClearKoumokuItem(i)
                    End If
                    If (317 <= NkyKyuyoLayoutRowAll(i).KoumokuLayoutID And NkyKyuyoLayoutRowAll(i).KoumokuLayoutID <= 329) Then
                        ClearKoumokuItem(i)
                    End If

                ' Rows outside KoyouKbnID 1 to 3 keep their values.
                Case Else
                    '空は何もしない

            End Select
        Next

    End Sub

    ''' <summary>
    ''' 共通内容クリア<BR/>
    ''' </summary>
    ''' <param name="i">行インデックス</param>
    Protected Sub ClearKoumokuItem(ByVal i As Integer)

        ' Clears the N-prefixed fields (category, ID, display name) to DBNull and sets
        ' NKoumokuHyojiNameKbn to 0. The Koumoku fields read by GetKaniMessageParams are not
        ' touched.
        Try
            NkyKyuyoLayoutRowAll(i).NKoumokuKbn = DBNull.Value
            NkyKyuyoLayoutRowAll(i).NKoumokuID = DBNull.Value
            NkyKyuyoLayoutRowAll(i).NKoumokuDisplayName = DBNull.Value
            NkyKyuyoLayoutRowAll(i).NKoumokuHyojiNameKbn = 0
        Catch ex As Exception
            ' The error is shown and not rethrown, so DeleteKaniUnableItems moves on to the next
            ' row and its caller gets no failure signal.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#Region " 基本情報の登録 "

    ''' <summary>
    ''' 基本情報テーブルに保存する
    ''' </summary>
    Protected Sub SaveBasicInfo()

        Try
            ' Only row 0 is updated. If the table has no rows, nothing is written and no error is
            ' raised.
            If 0 < nkyBasicInfo.M_NkyBasicInfo.Rows.Count Then
                'データセットのレイアウトデータに
                Dim newRowBasicInfo As NkyBasicInfoData.M_NkyBasicInfoRow

                '行選択情報の設定
                newRowBasicInfo = nkyBasicInfo.M_NkyBasicInfo.Rows(0)

                '簡易様式区分
                If optKaniYoshikiKbn1.Checked = True Then
                    ' Checked writes "1" and unchecked writes "0", so this field is set on every
                    ' call.
                    newRowBasicInfo.KaniYoshikiKbn = "1"
                Else
                    newRowBasicInfo.KaniYoshikiKbn = "0"
                End If

            End If

        Catch ex As Exception
            '例外が発生した場合は、警告、エラーなどのメッセージボックスを表示する
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

#Region " 出力様式履歴の登録 "

    ''' <summary>
    ''' 出力様式履歴テーブルに保存する
    ''' </summary>
    Protected Sub SaveOutputStyle()

        Try
            ' Like SaveBasicInfo, only row 0 is touched, and only when the table has at least one
            ' row.
            If 0 < nkyOutputStyle.M_NkyOutputStyle.Rows.Count Then
                'データセットの出力様式履歴データに
                Dim newRowOutputStyle As NkyOutputStyleData.M_NkyOutputStyleRow

                '行選択情報の設定
                newRowOutputStyle = nkyOutputStyle.M_NkyOutputStyle.Rows(0)

                '様式種類区分
                '出力様式履歴テーブルに既存の"2"が設定されている場合、"1"に上書きする
                If optKaniYoshikiKbn1.Checked = True Then
                    ' No else branch: when the option is unchecked, OutputStyleKbn keeps whatever
                    ' value it already had.
                    newRowOutputStyle.OutputStyleKbn = "1"
                End If

            End If

        Catch ex As Exception
            '例外が発生した場合は、警告、エラーなどのメッセージボックスを表示する
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region

End Class
