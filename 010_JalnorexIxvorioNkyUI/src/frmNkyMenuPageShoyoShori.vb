' Menu page whose one button opens another screen through FormController. The screen is named by
' the clicked button's Tag, and the call also passes the grandparent frmNkyMenu and a fresh data
' holder. Errors are reported to the user rather than raised.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 給与メニュー画面の賞与関連処理をハンドルするクラス
''' </summary>
<Attribute.ClassVersion("10.0.1")>
Public Class frmNkyMenuPageShoyoShori
    Inherits frmNkyMenuPageBase

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

#Region "イベント"


    ''' <summary>
    ''' システムメニューボタンクリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnFrmNkyCloudShoyoMeisaiOutput_Click(sender As Object, e As EventArgs) Handles btnFrmNkyCloudShoyoMeisaiOutput.Click

        ' Failures are shown as a message and not passed on. This includes an invalid cast when
        ' the sender is not an NKyMenuButton or the grandparent is not frmNkyMenu.
        Try

            ' A new holder is created on each click, so the opened screen never receives state
            ' from an earlier open.
            Dim dh As New NkyAmanoKintaiDataHolder

            '画面を起動
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), CType(Me.Parent.Parent, frmNkyMenu), dh)


        Catch ex As Exception

            '例外の処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region


End Class
