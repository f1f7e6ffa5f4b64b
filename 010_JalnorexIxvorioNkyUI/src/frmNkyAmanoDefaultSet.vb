' A dialog that lets the user pick one of three default settings for the attendance data and apply
' it after confirmation. Its properties reach through the shared DataHolder, which must be an
' NkyAmanoKintaiDataHolder, to read the parent form's user context and to read and replace the
' attendance data. OK asks for confirmation, calls the gateway's DefaultSet with the chosen index,
' stores the returned data back in the holder and closes with OK. Cancel closes without changing
' anything.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.5.0")> Public Class frmNkyAmanoDefaultSet
    Inherits FormBase

#Region "プロパティ"

    Private Property AmanoKintaiData As NkyKyuyoAmanoKintaiResultData
        Get
            Return DirectCast(DataHolder, NkyAmanoKintaiDataHolder).AmanoKintaiData
        End Get
        Set(value As NkyKyuyoAmanoKintaiResultData)
            DirectCast(DataHolder, NkyAmanoKintaiDataHolder).AmanoKintaiData = value
        End Set
    End Property

    Private ReadOnly Property ParentUserContext As NkyUserContextData
        Get
            Return DirectCast(DataHolder, NkyAmanoKintaiDataHolder).ParentForm.UserContext
        End Get
    End Property

#End Region

#Region "ボタン動作"

    ''' <summary>
    ''' OK押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim logic As New ServiceGateway.NkyKyuyoAmanoKintaiBusinessLogicGW
            Dim index As String
            Dim ShukeiShuruiName As String
            ' Select Case True takes the first checked option; if none is checked, index and
            ' ShukeiShuruiName stay Nothing and are passed on as they are.
            Select Case True
                Case optDefaultSet1.Checked
                    index = "1"
                    ShukeiShuruiName = optDefaultSet1.Text
                Case optDefaultSet2.Checked
                    index = "2"
                    ShukeiShuruiName = optDefaultSet2.Text
                Case optDefaultSet3.Checked
                    index = "3"
                    ShukeiShuruiName = optDefaultSet3.Text
            End Select
            Dim msgConB As String = "ShukeiShurui"  '前後付きメッセージ中の後付きメッセージの値です
            ' The chosen option's caption is passed as the message parameter, so the confirmation
            ' names the setting. Any answer other than Yes leaves the dialog open and the data
            ' untouched.
            If UIUtil.ShowMessage(ParentUserContext, "Nky_Con_AmanoDefaultSet", msgConB, ShukeiShuruiName) _
                                  = Windows.Forms.DialogResult.Yes Then

                ' Writing the result back into the holder lets the parent form read the updated
                ' data after the dialog closes; setting DialogResult on a modal form closes it.
                AmanoKintaiData = logic.DefaultSet(ParentUserContext, AmanoKintaiData, index)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            ' On failure the error is shown and the dialog stays open; if DefaultSet threw, the
            ' held data is unchanged.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
