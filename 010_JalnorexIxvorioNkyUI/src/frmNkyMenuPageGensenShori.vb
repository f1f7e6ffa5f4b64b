' Opens the form named by the clicked button's Tag under the grandparent frmNkyMenu, passing a new
' NkyAmanoKintaiDataHolder.
Option Strict On

Public Class frmNkyMenuPageGensenShori

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Private Sub MenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloudGensenOutput.Click
        Try

            Dim myFormName As String
            Dim myFormBase As frmNkyMenu

            myFormBase = DirectCast(Me.Parent.Parent, frmNkyMenu)
            myFormName = CStr(DirectCast(sender, NKyMenuButton).Tag)

            If sender Is btnCloudGensenOutput Then

                Framework.UI.FormController.Instance.Open(myFormName, myFormBase, New NkyAmanoKintaiDataHolder)

            End If

        Catch ex As Exception

            ' A failed cast or open is shown as a message and is not rethrown.
            Call NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

End Class
