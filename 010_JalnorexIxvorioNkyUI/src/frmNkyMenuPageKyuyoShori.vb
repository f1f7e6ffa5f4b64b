' Menu page whose two buttons each open a screen through FormController, passing the clicked
' button's Tag as the screen key, the frmNkyMenu two parents up as owner, and a new
' NkyAmanoKintaiDataHolder.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 給与処理メニュー
''' </summary>
<ClassVersion("10.0.1")>
Public Class frmNkyMenuPageKyuyoShori

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnFrmNkyAmanoImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmNkyAmanoImport.Click
        Try
            Dim Data As New NkyAmanoKintaiDataHolder
            ' The cast throws unless this page sits two levels below a frmNkyMenu; the Catch below
            ' reports it.
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), CType(Me.Parent.Parent, frmNkyMenu), Data)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' クラウド用の関数
    ''' </summary>
    Private Sub btnFrmNkyCloudKyuyoMeisaiOutput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFrmNkyCloudKyuyoMeisaiOutput.Click
        Try
            Dim Data As New NkyAmanoKintaiDataHolder
            ' The call matches the other handler, so the two buttons differ only by Tag.
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), CType(Me.Parent.Parent, frmNkyMenu), Data)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
