' Opens the form named by the input button's Tag. Exceptions are reported through NkyCommon
' instead of propagating, and the UserContext is left unchanged.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Partial Public Class frmNkyMenuPageNofushoShori2

    '------------------------------------------------------------------------
    ' コンストラクタ
    '
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNofushoInput.Click
        Try
            ' The window lookup is inside the Try, so a bad parent cast is reported like an Open
            ' failure.
            Dim window As frmNkyMenu = Me.Parent.Parent
            'START (賞与計算)
            FormController.Instance.Open(CType(sender, NKyMenuButton).Tag, window, Nothing)
            'END (賞与計算)
        Catch ex As Exception
            ' The exception is handled here, so the click handler always returns normally.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


End Class
