' A form for entering payment-slip data that loads the data under an exclusive lock and, on close,
' saves it and releases the lock. Two radio buttons pick which of two input controls is shown and
' which one saves the data and supplies print data. NofushoResultData holds the loaded data, and
' its NofushoKbn value is kept in step with the selected button. F9 saves and then opens the
' output form. When that form closes, the basic-info rows are fetched again.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>[納付書入力]画面クラス</summary>
Public Class frmNkyNofushoInput
    Inherits frmNkyBase

    ''' <summary>
    ''' Set in MyLoad. It stays Nothing if the lock fails or loading throws, which is why closing
    ''' and F9 check it before saving.
    ''' </summary>
    Friend Property NofushoResultData As NkyNofushoResultData


#Region "フォームイベント"
    Private Sub MyLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '排他制御
            ExclusionRegist()
            ' On a lock error no data is loaded, and the closing handler then lets the form close
            ' without saving.
            If IsExclusionError = True Then
                Exit Sub
            End If

            NofushoResultData = (New NkyNofushoInputBusinessLogicGW).GetData(UserContext)

            Dim NofushoKbn As String
            ' Only the first basic-info row is read. An empty table throws here, and the catch
            ' shows the error.
            NofushoKbn = NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn
            ' Only the exact string "0" selects the first button; any other value, including
            ' Nothing, selects the second. Setting Checked raises optInputMethod_CheckedChanged,
            ' which shows the matching control.
            If ("0").Equals(NofushoKbn) Then
                '毎月納付指示書
                optInputMethod0.Checked = True
            Else
                '特例納付指示書
                optInputMethod1.Checked = True
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub MyFormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            '排他エラー時必ず閉じる
            If IsExclusionError = True Then
                Exit Sub
            End If

            ' Any save error cancels the close and is rethrown so the outer catch shows it. The
            ' Finally releases the lock only when the form really closes.
            Try
                If NofushoResultData Is Nothing Then
                    Exit Sub
                End If
                ' When the visible control's SaveData returns False, the form stays open and the
                ' lock is kept.
                If Not GetCurrentNofushoControl().SaveData() Then
                    e.Cancel = True
                    Exit Sub
                End If
                If optInputMethod0.Checked Then
                    '毎月納付指示書
                    NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn = "0"
                Else
                    '特例納付指示書
                    NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn = "1"
                End If

                Dim api = New NkyNofushoInputBusinessLogicGW
                api.SetData(UserContext, NofushoResultData)
            Catch
                e.Cancel = True
                Throw
            Finally
                'キャンセル時は残す
                If e.Cancel Then
                Else
                    ExclusionRelease()
                End If
            End Try

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


#End Region
#Region "コントロールイベント"

    Private Sub optInputMethod_CheckedChanged(sender As Object, e As EventArgs) Handles optInputMethod0.CheckedChanged, _
                                                                                        optInputMethod1.CheckedChanged
        Try
            ' Switching raises CheckedChanged on both buttons. The one being cleared returns here,
            ' so the work runs once, for the newly checked button.
            If Not CType(sender, JalnorexRadioButton).Checked Then
                Exit Sub
            End If

            If optInputMethod0.Checked Then
                '毎月納付指示書
                uclTokurei.Visible = False
                uclMaitsuki.Visible = True
            ElseIf optInputMethod1.Checked Then
                '特例納付指示書
                uclMaitsuki.Visible = False
                uclTokurei.Visible = True
            End If

            '入力方式区分をセット
            If optInputMethod0.Checked Then
                ' This handler keeps NofushoKbn in step as the user switches, so the value is
                ' already current before closing or printing.
                NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn = "0"
            Else
                NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn = "1"
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region
#Region "ファンクションイベント"
    ''' <summary>F9キーダウンイベント</summary>
    Private Sub MyF9KeyDown() Handles Me.F9KeyDown
        Try
            If Not uclBaseFunction.F9Enabled Then
                Exit Sub
            End If
            ' Edits are saved before printing. If SaveData returns False, the output form is not
            ' opened.
            If Not NofushoResultData Is Nothing Then
                If Not GetCurrentNofushoControl().SaveData() Then
                    Exit Sub
                End If
                Dim Api = New NkyNofushoInputBusinessLogicGW()
                Api.SetData(UserContext, NofushoResultData)
            End If
            ' Print data always comes from the visible control, even when no data was loaded.
            Dim printData As NkyNofushoOutputDataHolder = GetCurrentNofushoControl().GetPrintDataHolder()

            FormController.Instance.Open("frmNkyNofushoOutput", Me, printData)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
    ''' <summary>ChildFormClosedイベント</summary>
    Public Overrides Sub ChildFormClosed(ByVal childFormName As String)
        Try
            ' The child form's name is matched without regard to case.
            If "frmNkyNofushoOutput".Equals(childFormName, StringComparison.CurrentCultureIgnoreCase) Then
                'ゴミ残り防止のため、印刷後データ再取得
                Dim Api = New NkyNofushoInputBusinessLogicGW()
                Dim latestResultData As NkyNofushoResultData = Api.GetData(UserContext)
                ' Clear followed by Merge refills the existing basic-info table from the stored
                ' data. Other tables in NofushoResultData are not refreshed.
                NofushoResultData.BasicInfoData.M_NkyBasicInfo.Clear()
                NofushoResultData.BasicInfoData.M_NkyBasicInfo.Merge(latestResultData.BasicInfoData.M_NkyBasicInfo)
            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region
#Region "アクション"
    ''' <summary>F5キーの状態設定を行う</summary>
    ''' <param name="isEnabled">[IN]F5キーを使用する場合はTrue</param>
    Friend Sub SetF5Enabled(ByVal isEnabled As Boolean)
        ' The F5 label and its enabled state change together, and the label is left blank while F5
        ' is disabled.
        If isEnabled = True Then
            uclBaseFunction.F5KeyText = "上書切替"
            uclBaseFunction.F5Enabled = True
        Else
            uclBaseFunction.F5KeyText = String.Empty
            uclBaseFunction.F5Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The choice depends only on the first button, so any time it is unchecked the second control
    ''' is returned.
    ''' </summary>
    Private Function GetCurrentNofushoControl() As INkyNofushoInputControl
        If optInputMethod0.Checked Then
            Return uclMaitsuki
        Else
            Return uclTokurei
        End If
    End Function
#End Region

End Class
