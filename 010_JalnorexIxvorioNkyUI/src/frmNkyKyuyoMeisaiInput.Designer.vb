Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

    Public Sub New()
        meisaiInputCommon = New NkyMeisaiInputCommon()
        isF12Flg = False
        loadflag = False
        isEnterEventCancel = False
        txtShainCodeFlg = False
        F9syoriFlg = False
        isAffirmationClick = False
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtKintaiName1 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKintaicode8 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode7 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode6 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode5 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode4 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode3 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode1 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode11 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode10 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode22 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintaicode23 As Framework.UI.JalnorexResultTextEditor
End Class
