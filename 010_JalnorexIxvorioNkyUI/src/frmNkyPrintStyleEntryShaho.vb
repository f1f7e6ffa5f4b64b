' Tab page of a print-style entry form that shows and edits four output-style settings, each as a
' pair of option buttons. The rows come from the parent form's shared output-style data, filtered
' to style type '2'. When the page is selected, InitData copies each row's stored division into
' the buttons. Before the page is left, PageBeforeSelect calls PageSave, which writes the button
' states back into the same rows.
Imports Jalnorex.Ixvorio.Nky.Data.NkyOutputStyleData
Imports Jalnorex.Ixvorio.Nky.Data.DataAccess.Nky.DB.DBA

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("12.1.0")> _
Public Class frmNkyPrintStyleEntryShaho
    Inherits frmNkyTreePageBase

    ''' <summary>
    ''' Output-style data taken from the parent form; InitData and PageSave each set it before the
    ''' filtered property reads it.
    ''' </summary>
    Dim nkyOutputStyle As Data.NkyOutputStyleData

    ''' <summary>
    ''' 次画面へ移動する際の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        Try
            ' When PageCheck reports True, the page is left without saving.
            If PageCheck() Then
                Return True
            End If
            '基底ページチェック
            If PageSave() = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' 月の切り替わった場合の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            InitData()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each read runs a new select on the table for rows whose OUTPUTSTYLETYPE is '2', with an
    ''' empty sort string, so every access inside a loop queries again.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoShoyoInfo As M_NkyOutputStyleRow()
        Get
            '条件指定
            Dim wWhereString As String = "OUTPUTSTYLETYPE = '2' "

            '抽出及びソート順の指定（条件をAND連結）
            Return nkyOutputStyle.M_NkyOutputStyle.Select(wWhereString, "") '複数項目でソート可能
        End Get
    End Property

    Private Sub InitData()
        Try
            'ヘッダクラスの取得
            Dim hedCls As frmNkyPrintStyleEntry = Me.ParentForm
            ' Must be assigned before NkyKyuyoShoyoInfo is read, since that property selects from
            ' this field.
            nkyOutputStyle = hedCls.NkyOutputStyleData.NkyOutputStyle
            Dim nkyOutputStyleRow As M_NkyOutputStyleRow = Nothing

            ' With no type-2 rows, the buttons keep whatever state they already had.
            If NkyKyuyoShoyoInfo.Length = 0 Then Return
            For Counter = 0 To NkyKyuyoShoyoInfo.Length - 1
                nkyOutputStyleRow = NkyKyuyoShoyoInfo(Counter)
                ' Only codes 013, 014, 015 and 022 map to button pairs; rows with any other code
                ' are skipped.
                Select Case nkyOutputStyleRow.OutputStyleCode
                    Case "013"
                        ' A division of "1" checks the first button of the pair and "0" checks the
                        ' second; any other value leaves the pair unchanged.
                        Select Case nkyOutputStyleRow.OutputStyleKbn
                            Case "1"
                                optSantei1.Checked = True
                            Case "0"
                                optSantei2.Checked = True
                        End Select
                    Case "014"
                        Select Case nkyOutputStyleRow.OutputStyleKbn
                            Case "1"
                                optJunjo1.Checked = True
                            Case "0"
                                optJunjo2.Checked = True
                        End Select
                    Case "015"
                        Select Case nkyOutputStyleRow.OutputStyleKbn
                            Case "1"
                                optJihitu1.Checked = True
                            Case "0"
                                optJihitu2.Checked = True
                        End Select
                    Case "022"
                        Select Case nkyOutputStyleRow.OutputStyleKbn
                            Case "1"
                                optShoyo1.Checked = True
                            Case "0"
                                optShoyo2.Checked = True
                        End Select
                End Select
            Next
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        Try
            'ヘッダクラスの取得
            Dim hedCls As frmNkyPrintStyleEntry = Me.ParentForm

            nkyOutputStyle = hedCls.NkyOutputStyleData.NkyOutputStyle
            Dim nkyOutputStyleRow As M_NkyOutputStyleRow = Nothing
            ' An empty selection ends the save before any row is written.
            If NkyKyuyoShoyoInfo.Length = 0 Then Return False
            ' Every type-2 row, including those with codes outside the four handled, also gets
            ' type "2", start "00000000" and end "99999999".
            For Counter = 0 To NkyKyuyoShoyoInfo.Length - 1
                nkyOutputStyleRow = NkyKyuyoShoyoInfo(Counter)
                ' Values go to NOutputStyleKbn, while InitData reads OutputStyleKbn. For example,
                ' code "014" with optJunjo1 checked stores "1".
                Select Case NkyKyuyoShoyoInfo(Counter).OutputStyleCode
                    Case "013"
                        ' Anything other than the first button being checked, including neither
                        ' button checked, is stored as "0".
                        If optSantei1.Checked Then
                            nkyOutputStyleRow.NOutputStyleKbn = "1"
                        Else
                            nkyOutputStyleRow.NOutputStyleKbn = "0"
                        End If
                    Case "014"
                        If optJunjo1.Checked Then
                            nkyOutputStyleRow.NOutputStyleKbn = "1"
                        Else
                            nkyOutputStyleRow.NOutputStyleKbn = "0"
                        End If
                    Case "015"
                        If optJihitu1.Checked Then
                            nkyOutputStyleRow.NOutputStyleKbn = "1"
                        Else
                            nkyOutputStyleRow.NOutputStyleKbn = "0"
                        End If
                    Case "022"
                        If optShoyo1.Checked Then
                            nkyOutputStyleRow.NOutputStyleKbn = "1"
                        Else
                            nkyOutputStyleRow.NOutputStyleKbn = "0"
                        End If
                End Select

                '帳票様式タイプ　印字設定
                nkyOutputStyleRow.NOutputStyleType = "2"
                '開始年月日
                nkyOutputStyleRow.NStartYmd = "00000000"
                '終了年月日
                nkyOutputStyleRow.NEndYmd = "99999999"
            Next
        Catch ex As Exception
            ' The error is shown, and the function returns its default value.
            ShowExceptionMessage(ex)
        End Try
    End Function
End Class
