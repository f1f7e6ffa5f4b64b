' When a cell edit on the dependent sheet ends, the active column decides which synthetic
' notification is forwarded to the sheet's CellNotify handler, and the whole step is wrapped
' between the shared sheet edit start and end calls.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports NkySysWeb = Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

#Region "扶養者情報専用イベント"

    ''' <summary>
    ''' 扶養者シート編集終了時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベント データ</param>
    Private Sub shtFuyoSha_LeaveEdit(sender As Object, e As GrapeCity.Win.ElTabelle.LeaveEditEventArgs) Handles shtFuyoSha.LeaveEdit
        Try
            ' 汎用的なシート編集開始時の処理
            Call NkyCommon.SheetEditStrat(Nothing, Me.shtFuyoSha)

            ' The active cell's column, not the sender, picks the branch; for example, leaving
            ' column 8 forwards a DependentsNotify to the CellNotify handler.
            Dim pstAct As GrapeCity.Win.ElTabelle.Position = Me.shtFuyoSha.ActivePosition
            Select Case pstAct.Column
                Case 0, 8, 10, 12
                    ' No cell is passed in the arguments, so only the DependentsNotify kind sets
                    ' this call apart from the one for columns 7, 15, 17 and 18.
                    Dim ee As New GrapeCity.Win.ElTabelle.CellNotifyEventArgs(Nothing, GrapeCity.Win.ElTabelle.CellNotifyEvents.DependentsNotify, Nothing)
                    Call Me.shtFuyoSha_CellNotify(sender, ee)

                Case 1, 2, 3, 4, 5, 6, 9, 11, 13, 14, 16
                    ' なにもしない

                Case 7, 15, 17, 18
                    ' Same handler, but with BeforeValueCommit as the notify kind.
                    Dim ee As New GrapeCity.Win.ElTabelle.CellNotifyEventArgs(Nothing, GrapeCity.Win.ElTabelle.CellNotifyEvents.BeforeValueCommit, Nothing)
                    Call Me.shtFuyoSha_CellNotify(sender, ee)

                Case Else
                    ' Columns not listed return early, yet the Finally block still ends the sheet
                    ' edit.
                    Return
            End Select
        Catch ex As Exception
            ' Errors from the forwarded handler are shown to the user instead of leaving the event
            ' handler.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' 汎用的なシート編集終了時の処理
            Call NkyCommon.SheetEditEnd(Me.shtFuyoSha, False)
        End Try
    End Sub

#End Region

End Class
