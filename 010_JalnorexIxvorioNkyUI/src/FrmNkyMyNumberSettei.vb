' Provides a form that resets the My Number settings after the user confirms. The reset button
' runs NkyCommon.MNBReset with a progress dialog, writes a processing-history entry through
' MyNumLogRegist and closes the form. Any exception in that sequence shows a fixed error message,
' and the progress dialog is closed on every path.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' マイナンバー設定
''' </summary>
<Framework.Library.Attribute.ClassVersion("11.3.1")>
Public Class frmNkyMyNumberSettei
    Inherits FormBase

    ''' <summary>
    ''' マイナンバー再設定ボタン押下
    ''' </summary>
    Private Sub btnMyNumberSettei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyNumberSettei.Click
        Dim Progress As JalnorexProgressDialog = New JalnorexProgressDialog()

        Try
            ' Only a Yes answer proceeds; any other answer leaves the form open with nothing reset
            ' or logged.
            Dim dlgResult As DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Con_ResetMyNumber", "", "", "", "", "", "")
            If dlgResult = Windows.Forms.DialogResult.Yes Then
                ' The log entry and the close follow whether MNBReset returns True or False.
                If Not NkyCommon.MNBReset(UserContext, Progress) Then
                    'マイナンバー再設定完了メッセージ
                    UIUtil.ShowMessage(UserContext, "Nky_Inf_ResetMyNumberEnd", "", "", "", "", "", "")
                End If
                ' マイナンバー再設定時、処理履歴にログ出力
                MyNumLogRegist()

                '設定値再読込かけない信じて
                Close()
            End If
        Catch ex As Exception
            UIUtil.ShowErrorMessage("マイナンバー再設定処理でエラーが発生しました。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        Finally
            ' Closing here covers both the normal path and the error path.
            If Progress IsNot Nothing Then
                Progress.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' マイナンバー再設定時、処理履歴にログ出力
    ''' </summary>
    Private Sub MyNumLogRegist()
        Dim logData As CmmNumberLogInfoInputData
        Dim logDataCollection As CmmNumberLogInfoCollection

        ' Builds one record from the client name and fiscal-year range in UserContext, the current
        ' time and fixed labels for the process and its content.
        logData = New CmmNumberLogInfoInputData
        logDataCollection = New CmmNumberLogInfoCollection

        logData.Shoribi = Date.Now
        logData.KomonsakiName = UserContext.Komonsaki.Name
        logData.FromJigyoNendo = UserContext.Komonsaki.FromJigyoNendo
        logData.ToJigyoNendo = UserContext.Komonsaki.ToJigyoNendo
        logData.Shori = "給与計算"
        logData.Naiyo = "[設定]マイナンバー"

        ' 【5.2.0】職員以外制限対応
        ' 操作者
        Dim tmpStaffFlag As FwkConst.LocalType = CType(RegUtil.GetSettingInteger("LocalType", "SystemInfo"), FwkConst.LocalType)

        Dim staffRois As New List(Of String)

        ' Biko holds "31" only when the LocalType registry setting equals Same_Facility_General;
        ' otherwise it is an empty array.
        If tmpStaffFlag = FwkConst.LocalType.Same_Facility_General Then
            staffRois.Add("31")
        End If

        logData.Biko = staffRois.ToArray

        logDataCollection.Add(logData)
        logData.AccountName = Environment.UserName
        ' The collection, holding only this one record, is handed to LogRegist together with
        ' UserContext.
        Dim fwkMyNumberLogicGW As New FwkMyNumberUtilLogicGW
        fwkMyNumberLogicGW.LogRegist(UserContext, logDataCollection)
    End Sub

End Class
