' Drives an output form that shows either a month range (Maitsuki) or a Kamiki/Shimoki choice
' (Tokurei), depending on the holder's NofusyoKbn, and sends a report request on F9. On load it
' picks the report group and the visible panel, fetches result data through
' NkyNofushoInputBusinessLogicGW, and seeds the controls from the holder and the first basic-info
' row. That fetch must come before SetPrintSetting, the F9 handler and closing, because each of
' them reads NofushoResultData. On F9 the user's choices go into an NkyNofushoOutputCustomInfo,
' together with copies of three data tables, and are handed to the base class. On closing, the
' colour and zero choices are written back and saved through the same gateway.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Public Class frmNkyNofushoOutput
    Inherits frmNkyOutputBase

#Region "フィールド"

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 納付書のデータ
    ''' </summary>
    Private Property NofushoResultData() As NkyNofushoResultData

#End Region

#Region "コンストラクタ"

#End Region

#Region "メソッド"
#Region "プロパティ"
    ''' <summary>
    ''' Returns the base DataHolder typed as NkyNofushoOutputDataHolder, so NofusyoKbn and
    ''' MonthIndex can be read.
    ''' </summary>
    Private ReadOnly Property MyDataHolder() As NkyNofushoOutputDataHolder
        Get
            Return DataHolder
        End Get
    End Property
#End Region

#Region "フォーム関連イベント"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納している EventArgs</param>
    Private Sub MyLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' SetGroupCode runs first, so the report list for the current kind is requested before
            ' anything else. GetData must then finish before SetPrintSetting, which reads the
            ' first basic-info row.
            SetGroupCode()
            NofushoResultData = New NkyNofushoInputBusinessLogicGW().GetData(UserContext)
            If MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Tokurei Then

                gpbOutputKbn.Visible = True
                ' MonthIndex 1 selects Kamiki and 2 selects Shimoki. Any other value, including 0,
                ' falls back to Kamiki.
                If MyDataHolder.MonthIndex = 1 Then
                    optKamiki.Checked = True
                ElseIf MyDataHolder.MonthIndex = 2 Then
                    optShimoki.Checked = True
                Else
                    optKamiki.Checked = True
                End If
            ElseIf MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Maitsuki Then

                gpbHaniShitei.Visible = True
                ' A non-zero MonthIndex puts both combos on the same index, so the range starts as
                ' that single month. With 0, both combos keep their initial selection.
                If MyDataHolder.MonthIndex <> 0 Then
                    cboTsuki1.SelectedIndex = MyDataHolder.MonthIndex
                    cboTsuki2.SelectedIndex = MyDataHolder.MonthIndex
                End If
            End If

            SetPrintSetting()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームClosingイベント
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納している EventArgs</param>
    Private Sub MyClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles Me.Closing
        Try

            ' Runs on every close. Any exception, for example when no data was loaded, is only
            ' shown, and the close is not cancelled.
            SavePrintSetting()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    Private Sub MyF9KeyDown() Handles MyBase.F9KeyDown
        Try
            If Not uclFunction.F9Enabled Then
                Exit Sub
            End If
            If Not Validate() Then
                Return
            End If

            ' Clears error marks left by an earlier failed range check before checking again.
            cboTsuki1.ClearError()
            cboTsuki2.ClearError()

            'レポートセット取得　
            Dim reportName As String = ReportListSheet.Item(0, 0).Text

            'レポートパス
            If Not 0 < ReportListSheet(reportName, ColumnShurui.ReportPath) Then
                ' Stops without a message unless the report-path value for the report named in the
                ' list's first cell is greater than zero.
                Exit Sub
            End If

            ' Both months must be filled in before they are compared as integers. For example,
            ' from 10 to 3 gives 3 < 10, so both combos are flagged, the range message is shown,
            ' and focus returns to the first combo.
            If cboTsuki1.Text.Length <> 0 AndAlso _
               cboTsuki2.Text.Length <> 0 AndAlso _
               CInt(cboTsuki2.Text) < CInt(cboTsuki1.Text) Then

                cboTsuki1.SetError()
                cboTsuki2.SetError()
                UIUtil.ShowMessage(UserContext, "Nky_Err_Range", "", "", "", "", "", "")
                cboTsuki1.Select()
                Exit Sub
            End If


            Dim NofushoOutputCustomInfo As New NkyNofushoOutputCustomInfo

            NofushoOutputCustomInfo.NofusyoKbn = MyDataHolder.NofusyoKbn
            ' For Maitsuki, the combo indexes are sent as the range, and 0 is used for any combo
            ' with SelectedIndex -1. For Tokurei, only MonthIndex is sent: 1, 2, or 0 if neither
            ' option is checked.
            If MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Maitsuki Then
                NofushoOutputCustomInfo.RangeFrom = 0
                NofushoOutputCustomInfo.RangeTo = 0
                If cboTsuki1.SelectedIndex <> -1 Then
                    NofushoOutputCustomInfo.RangeFrom = cboTsuki1.SelectedIndex
                End If
                If cboTsuki2.SelectedIndex <> -1 Then
                    NofushoOutputCustomInfo.RangeTo = cboTsuki2.SelectedIndex
                End If
            ElseIf MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Tokurei Then
                If optKamiki.Checked Then
                    NofushoOutputCustomInfo.MonthIndex = 1
                ElseIf optShimoki.Checked Then
                    NofushoOutputCustomInfo.MonthIndex = 2
                Else
                    NofushoOutputCustomInfo.MonthIndex = 0
                End If
            End If


            ' OutputKbn is 0 for the first colour option and 1 otherwise. ZeroOutputKbn carries
            ' the checked state of the first zero option as a Boolean.
            If optColorOutput1.Checked Then
                NofushoOutputCustomInfo.OutputKbn = 0
            Else
                NofushoOutputCustomInfo.OutputKbn = 1
            End If
            NofushoOutputCustomInfo.ZeroOutputKbn = optZeroOutput1.Checked

            Dim printShijiDataInfo As PrintShijiDataInfo
            Dim NofushoParamDataSet As New DataSet

            ' Copies are added because a DataTable can belong to only one DataSet, and the
            ' originals still belong to the datasets inside NofushoResultData.
            NofushoParamDataSet.Tables.Add(NofushoResultData.BasicInfoData.M_NkyBasicInfo.Copy)
            NofushoParamDataSet.Tables.Add(NofushoResultData.KomonsakiInfoData.M_CmmKomonsakiInfo.Copy)
            NofushoParamDataSet.Tables.Add(NofushoResultData.NofushoData.M_NkyNofusho.Copy)
            printShijiDataInfo = New PrintShijiDataInfo
            printShijiDataInfo.Add(reportName, NofushoParamDataSet, NofushoOutputCustomInfo)

            ReportStartCallingAuto(printShijiDataInfo)

            printShijiDataInfo = Nothing
            NofushoOutputCustomInfo = Nothing
            ' The DataSet is disposed only after ReportStartCallingAuto has returned.
            NofushoParamDataSet.Dispose()
            NofushoParamDataSet = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "グループ名の設定"
    Private Sub SetGroupCode()
        ' Capacity is 1 because at most one group code is added. For a kind other than Maitsuki or
        ' Tokurei, the list stays empty and an empty array is passed to GetReportList.
        Dim groupCodeList As New List(Of String)(1)

        If MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Maitsuki Then

            gpbOutputKbn.Visible = False
            gpbHaniShitei.Visible = True
            groupCodeList.Add("NkyNofushoMaitsuki")

        ElseIf MyDataHolder.NofusyoKbn = NkyNofushoOutputCustomInfo.NofusyoKubun.Tokurei Then

            gpbOutputKbn.Visible = True
            gpbHaniShitei.Visible = False
            groupCodeList.Add("NkyNofushoTokurei")

        End If

        MyBase.GetReportList(groupCodeList.ToArray())


    End Sub
#End Region

#Region "印刷設定"

    ''' <summary>
    ''' 印刷設定の読込
    ''' </summary>
    Private Sub SetPrintSetting()

        ' Only the first basic-info row is used, so the table must contain at least one row. A
        ' NofushoColorKbn of "0" selects the first colour option, and anything else selects the
        ' second.
        Dim basicinfo As NkyBasicInfoData.M_NkyBasicInfoRow = NofushoResultData.BasicInfoData.M_NkyBasicInfo(0)
        If "0".Equals(basicinfo.NofushoColorKbn) Then
            optColorOutput1.Checked = True
        Else
            optColorOutput2.Checked = True
        End If
        If basicinfo.NofushoZeroKbn Then
            optZeroOutput1.Checked = True
        Else
            optZeroOutput2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' 印刷設定の保存
    ''' </summary>
    Private Sub SavePrintSetting()
        Dim basicinfo As NkyBasicInfoData.M_NkyBasicInfoRow = NofushoResultData.BasicInfoData.M_NkyBasicInfo(0)
        ' The first colour option is stored as "0" and the second as "1". AcceptChanges then marks
        ' the row unchanged before the whole basic-info data is passed to SetPrintSettingData.
        basicinfo.NNofushoColorKbn = If(optColorOutput1.Checked, "0", "1")
        basicinfo.NNofushoZeroKbn = optZeroOutput1.Checked
        NofushoResultData.BasicInfoData.M_NkyBasicInfo(0).AcceptChanges()
        Dim gw As New NkyNofushoInputBusinessLogicGW
        gw.SetPrintSettingData(UserContext, NofushoResultData.BasicInfoData)
    End Sub

#End Region

#End Region

End Class
