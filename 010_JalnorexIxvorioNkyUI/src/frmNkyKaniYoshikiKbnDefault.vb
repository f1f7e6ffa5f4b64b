' Lets the user set the simple or detailed format flag on the first office-info row held in the
' shared data holder. Load reads the flag into two option buttons, and Closing writes the checked
' option back to the same row. F12 closes the form through the close button.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data.NkyJimushoInfoData

Public Class frmNkyKaniYoshikiKbnDefault

#Region " プロパティ "

    ''' <summary>データホルダーの取得/設定を行います。</summary>
    Private Property MyDataHolder() As NkyKaniYoshikiKbnDefaultDataHolder
        Get
            ' The base DataHolder must be of this type (or Nothing), or the cast throws.
            Return DirectCast(MyBase.DataHolder, NkyKaniYoshikiKbnDefaultDataHolder)
        End Get
        Set(ByVal value As NkyKaniYoshikiKbnDefaultDataHolder)
            MyBase.DataHolder = value
        End Set
    End Property

#End Region

#Region " イベント "

    ''' <summary>
    ''' FormLoad
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKaniYoshikiKbnDefault_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '画面項目の設定
            FormID = "frmNkyKaniYoshikiKbnDefault"
            HelpID = "frmNkyKaniYoshikiKbnDefault"

            '固定ガイドデータの取得
            Dim logic As New FwkFixGuideLogicGW
            ' FormID is assigned above first because it is used to look up the guide text.
            Me.lblKoteGuide.FixGuideString = logic.GetGuideData(Me.UserContext, Me.FormID).GetGuideinfo(Me.FormID)

            'データがある場合
            If 0 < Me.MyDataHolder.NkyJimushoInfo.M_NkyJimushoInfo.Rows.Count Then
                Dim row As M_NkyJimushoInfoRow = DirectCast(Me.MyDataHolder.NkyJimushoInfo.M_NkyJimushoInfo.Rows.Item(0), M_NkyJimushoInfoRow)
                ' Any value other than "1", including Nothing, selects the detailed option.
                If "1".Equals(row.KaniYoshikiKbn) Then
                    '簡易様式
                    Me.optKaniYoshikiKbn1.Checked = True
                Else
                    '詳細様式
                    Me.optKaniYoshikiKbn2.Checked = True
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>各キー押下時動作</remarks>
    Private Sub frmNkyKaniYoshikiKbnDefault_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F12 Then
                ' Routing through PerformClick keeps the F12 path the same as a button click.
                Me.btnClose.PerformClick()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じられるとき
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKaniYoshikiKbnDefault_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' This runs on every close, including F12, the close button and the window's own
            ' close. The row is therefore updated whenever the table has a row; an empty table is
            ' left untouched.
            If 0 < Me.MyDataHolder.NkyJimushoInfo.M_NkyJimushoInfo.Rows.Count Then
                Dim row As M_NkyJimushoInfoRow = DirectCast(Me.MyDataHolder.NkyJimushoInfo.M_NkyJimushoInfo.Rows.Item(0), M_NkyJimushoInfoRow)
                ' Checked stores "1"; unchecked stores "0", so the detailed option maps to "0".
                If Me.optKaniYoshikiKbn1.Checked Then
                    '簡易様式
                    row.KaniYoshikiKbn = "1"
                Else
                    '詳細様式
                    row.KaniYoshikiKbn = "0"
                End If
            End If
        Catch ex As Exception
            ' The error is shown but the close is not cancelled.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
