' Defines a form derived from frmNkyBase that, when loaded, initializes the shtShikyuKeisanhyo
' sheet through its controller and turns on Tab-key movement, showing any failure through
' NkyCommon.ShowExceptionMessage.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 賞与支給計算表情報画面クラス
''' </summary>
<ClassVersionAttribute("1.0.42")> _
Public Class frmNkyShoyoShikyuKeisanhyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region "デザイナー生成"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub frmNkyShoyoShikyuKeisanhyo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Initialization comes first; if it throws, the two Tab settings below are skipped.
            Me.shtShikyuKeisanhyo.Controller.InitSheet()

            Me.shtShikyuKeisanhyo.Controller.IsCellMoveOnTab = True
            Me.shtShikyuKeisanhyo.Controller.IsMoveOnTab = True

        Catch ex As Exception
            ' The exception is shown rather than rethrown, so the Load handler returns normally.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try

        Return

    End Sub
#End Region

End Class
