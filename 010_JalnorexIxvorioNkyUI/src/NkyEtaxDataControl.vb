' Starts the e-Tax data step for the subsystem whose ID is "NkyNofusho". It loads that subsystem's
' data through a business-logic gateway and merges the result tables into one DataSet. It then
' picks a report layout from the basic-info row and hands everything to ReportController for Excel
' output. Nothing happens for other subsystems, or when the fetched data has no rows.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Public Class NkyEtaxDataControl
    Implements Framework.UI.IEtaxDataControl

    ''' <summary>
    ''' e-Tax連携データ作成処理
    ''' </summary>
    ''' <param name="userContext"><see cref="Framework.Data.UserContextData">UserContextData</see>クラス</param>
    ''' <remarks></remarks>
    Public Sub EtaxDataMake(ByVal userContext As UserContextData) Implements IEtaxDataControl.EtaxDataMake
        '該当のシステムでなければ処理終了
        If userContext.SubSystemID <> "NkyNofusho" Then Exit Sub

        ' The gateway works on a copy of the caller's context, not the caller's context itself.
        ' The untouched original userContext is what goes to the report calls below.
        Dim nkyUserContext As NkyUserContextData = NkyCommon.SetNkyUserContext(FormController.Instance.Copy2NewUserContext(userContext))

        Dim nofushoResultData As NkyNofushoResultData
        nofushoResultData = (New NkyNofushoInputBusinessLogicGW()).GetData(nkyUserContext)

        ' Skipping the whole report step when there are no rows means no empty report is started.
        If nofushoResultData.NofushoData.M_NkyNofusho.Count > 0 Then
            Dim inputDataSet As New DataSet
            ' Merging copies the three typed tables into one untyped DataSet, so the report
            ' receives them as one input.
            inputDataSet.Merge(nofushoResultData.KomonsakiInfoData)
            inputDataSet.Merge(nofushoResultData.BasicInfoData)
            inputDataSet.Merge(nofushoResultData.NofushoData)

            Dim inputOutputInfo As New NkyNofushoOutputCustomInfo
            inputOutputInfo.OutputKbn = NkyNofushoOutputCustomInfo.OutputKubun.NofushoPrint
            ' Row 0 of M_NkyBasicInfo is read here and in both branches below, so at least one
            ' basic-info row must exist.
            inputOutputInfo.ZeroOutputKbn = nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoZeroKbn

            Dim outputInfoList As OutputInfoCollection

            Dim reportId As String = String.Empty
            'エントリー区分に応じて、帳票出力に渡す値を変える
            If "0".Equals(nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn) = True Then
                ' From and To are the same month, so the range covers exactly that one entry
                ' month.
                inputOutputInfo.RangeFrom = nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryMonth
                inputOutputInfo.RangeTo = nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoEntryMonth
                inputOutputInfo.NofusyoKbn = 0
                reportId = "NkyNofushoMaitsukiEditControl"
            ElseIf "1".Equals(nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NofushoKbn) = True Then
                ' MonthIndex is filled only in this branch, so it is left unset for kubun "0".
                inputOutputInfo.MonthIndex = NullReplace.NInt(nofushoResultData.BasicInfoData.M_NkyBasicInfo(0).NNofushoEntryKikan)
                inputOutputInfo.NofusyoKbn = 1
                reportId = "NkyNofushoTokureiEditControl"
            End If

            outputInfoList = New OutputInfoCollection
            ' A kubun other than "0" or "1" takes neither branch, so reportId keeps its initial
            ' value.
            outputInfoList.add(userContext, reportId, 1, ReportSyurui.ExcelReport, inputDataSet, inputOutputInfo)

            'レポート出力
            Dim reporContoller As New ReportController
            ' The report is started with the caller's original context rather than the copy used
            ' for loading.
            reporContoller.ReportStart(userContext, outputInfoList)
        End If

    End Sub
End Class
