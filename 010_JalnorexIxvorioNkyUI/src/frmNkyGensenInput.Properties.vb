' Loads, recalculates and saves input data for the KanriID values of one result set, holding an
' exclusive lock while the form is open. On load it takes the lock and fetches the data through
' the gateway. It then lists the KanriID values to show in a configured order, runs the
' calculation for all of them and makes index 0 current. On closing, ChangeShain must accept the
' current index before SetData writes the whole result set back and the lock is released.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class frmNkyGensenInput
    Inherits frmNkyBase
    Implements NkyShainInfoInterface

    Private Property ResultData() As NkyGensenInputResultData
        Get
            Return Me._ResultData
        End Get
        Set(value As NkyGensenInputResultData)
            Me._ResultData = value
        End Set
    End Property

    Private Property KanriIDList() As List(Of Integer)
        Get
            Return Me._KanriIDList
        End Get
        Set(value As List(Of Integer))
            Me._KanriIDList = value
        End Set
    End Property

    Private Property CurrentIndex() As Integer
        Get
            Return Me._CurrentIndex
        End Get
        Set(value As Integer)
            Me._CurrentIndex = value
        End Set
    End Property

    Private Property CurrentKanriID() As Integer
        Get
            Return Me._CurrentKanriID
        End Get
        Set(value As Integer)
            Me._CurrentKanriID = value
        End Set
    End Property

    Private Property CurrentShainInfo() As NkyShainInfoData.M_NkyShainInfoRow
        Get
            Return Me._CurrentShainInfo
        End Get
        Set(value As NkyShainInfoData.M_NkyShainInfoRow)
            Me._CurrentShainInfo = value
        End Set
    End Property

    Private Property CurrentGensen() As NkyGensenData.M_NkyGensenRow
        Get
            Return Me._CurrentGensen
        End Get
        Set(value As NkyGensenData.M_NkyGensenRow)
            Me._CurrentGensen = value
        End Set
    End Property

    Private Property IsSettingData() As Boolean
        Get
            Return Me._IsSettingData
        End Get
        Set(value As Boolean)
            Me._IsSettingData = value
        End Set
    End Property

    Private Sub MyLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim dlg As New JalnorexProgressDialog
        dlg.UseWaitMessage = True
        dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
        dlg.Show(Me)
        Try
            ExclusionRegist()
            ' If the lock was not obtained, loading stops here, and Finally still closes the
            ' progress dialog.
            If Me.IsExclusionError Then Exit Try
            Me.ResultData = New NkyGensenInputBusinessLogicGW().GetData(Me.UserContext)

            Dim sort As String = String.Empty
            ' Codes "0" and "2" sort by BukaCode then ShainCode, and codes "1" and "3" sort by
            ' ShainCode alone; any other code leaves sort empty, so Select applies no ordering.
            Select Case Me.ResultData.NkyBasicInfo.M_NkyBasicInfo(0).ShainHyojiJunKbn
                Case "0", "2"
                    sort = "BukaCode, ShainCode"
                Case "1", "3"
                    sort = "ShainCode"
            End Select

            Me.KanriIDList = New List(Of Integer)
            ' A row is kept when TaishokuYmd is null or is not earlier than FromJigyoNendo,
            ' compared as quoted values in the filter expression.
            For Each row As DataRow In Me.ResultData.NkyShainInfo.M_NkyShainInfo.Select(String.Format("TaishokuYmd IS NULL OR '{0}' <= TaishokuYmd", Me.UserContext.Komonsaki.FromJigyoNendo), sort)
                Me.KanriIDList.Add(CType(row("KanriID"), Integer))
            Next
            ' With no rows, the form reports the error and closes itself, so neither the
            ' calculation nor SetCurrentShain runs.
            If Me.KanriIDList.Count = 0 Then
                UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ShainNoExists", "", "", "", "", "", "")
                Me.CloseMe()
                Exit Try
            End If
            Me.CallCalcForAllShain()
            Me.SetCurrentShain(0)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            dlg.Close()
            dlg.Dispose()
        End Try
    End Sub

    Private Sub MyFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A form that never obtained the lock neither saves nor releases it.
        If Me.IsExclusionError Then Exit Sub
        Try
            ' Exit Sub inside Try still runs Finally, so with CurrentIndex -1 nothing is saved but
            ' the lock is released.
            If Me.CurrentIndex = -1 Then Exit Sub
            ' If ChangeShain rejects the current index, closing is cancelled, and the form stays
            ' open with its lock held.
            If Not Me.ChangeShain(Me.CurrentIndex) Then
                e.Cancel = True
                Exit Sub
            End If
            Call New NkyGensenInputBusinessLogicGW().SetData(Me.UserContext, Me.ResultData)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Any close that is not cancelled releases the lock, including one where SetData
            ' threw.
            If Not e.Cancel Then
                Me.ExclusionRelease()
            End If
        End Try
    End Sub

End Class
