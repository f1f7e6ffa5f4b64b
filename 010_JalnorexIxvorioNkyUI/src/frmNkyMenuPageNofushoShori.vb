' Opens the form named by the clicked menu button's Tag, from either of this page's two buttons.
' It temporarily swaps the menu window's UserContext to NenUserContext for the Open call, then
' restores MenuUserContext.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

<ClassVersion("1.0.0")> _
Partial Public Class frmNkyMenuPageNofushoShori
    Inherits frmNkyMenuPageBase

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' メニューボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNofushoShori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles btnNofushoCreate.Click, btnNofushoInput.Click
        ' This assumes the page sits two parent levels below a frmNkyMenu window.
        Dim window As frmNkyMenu = Me.Parent.Parent
        ' Without a NenUserContext, a message is shown and no form is opened.
        If window.NenUserContext Is Nothing Then
            UIUtil.ShowMessage(window.MenuUserContext, "Nky_Err_MenuJigyonendoUnMatch", _
                "SystemName", "年末調整", "", "", "", "")
            Exit Sub
        End If
        ' The opened form receives NenUserContext; the Finally block restores the context even if
        ' Open throws.
        window.UserContext = window.NenUserContext

        Try
            FormController.Instance.Open(CType(sender, NKyMenuButton).Tag, window, Nothing)
        Finally
            ' Put the menu context back once Open returns or throws.
            window.UserContext = window.MenuUserContext
        End Try
    End Sub
End Class
