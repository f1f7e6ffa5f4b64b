' Recalculates the registered pay detail records for every employee on the latest payment, in
' either Kyuyo or Shoyo mode as chosen by the data holder's IsKyuyo. Load takes the exclusion
' lock, then loads the payment-date dataset and the target employee list through the gateway for
' that mode, and closes the form if the list is empty. On the first Activated, employees with no
' Shikyubi are removed from the list and reported in a warning. F10 asks for confirmation and
' sends the pruned list to AllReCalc, and Closing releases the lock only when Load registered it.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class frmNkyMeisaiAllReCalc
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region " Const&Variables "
    ''' <summary>
    ''' Applied to the form caption and main title only in Shoyo mode; Kyuyo mode keeps the designer
    ''' text.
    ''' </summary>
    Private Const ShoyoTitle As String = "賞与明細一括再計算"
    ''' <summary>
    ''' The "XX" placeholder is replaced in Load with LastTsuki padded to width 2, so 3 becomes "
    ''' 3".
    ''' </summary>
    Private Const ShoyoLabel As String = "XX回の登録済みの賞与明細を全社員再計算します。"

    ''' <summary>
    ''' Set in Load from GetShikyubi; LastTsuki and LastShikyubi read its row 0, so it must be
    ''' loaded before either is used.
    ''' </summary>
    Private m_Shikyubi As DataSet
    ''' <summary>
    ''' Table T_Data is pruned in Activated and then passed whole to AllReCalc.
    ''' </summary>
    Private m_ShainList As DataSet
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the missing-Shikyubi
    ''' check to one pass.
    ''' </summary>
    Private m_IsFirstActivate As Boolean = True
    ''' <summary>
    ''' Overwritten in Load from the data holder, and only when the exclusion lock succeeded.
    ''' </summary>
    Private m_IsKyuyo As Boolean = True

#End Region

#Region " Properties "

    Private ReadOnly Property IsKyuyoReCalc() As Boolean
        Get
            Return Me.m_IsKyuyo
        End Get
    End Property

    Private Property Shikyubi() As DataSet
        Get
            Return Me.m_Shikyubi
        End Get
        Set(ByVal value As DataSet)
            Me.m_Shikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' Kyuyo mode reads Tsuki and Shoyo mode reads Kai from the first row, so the dataset's type
    ''' must match the mode for the cast to succeed.
    ''' </summary>
    Private ReadOnly Property LastTsuki() As Integer
        Get
            Dim tsuki As Integer
            If Me.IsKyuyoReCalc Then
                tsuki = CType(Me.Shikyubi, Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyubiData).M_NkyKyuyoShikyubi(0).Tsuki
            Else
                tsuki = CType(Me.Shikyubi, Jalnorex.Ixvorio.Nky.Data.NkyShoyoShikyubiData).M_NkyShoyoShikyubi(0).Kai
            End If
            Return tsuki
        End Get
    End Property

    ''' <summary>
    ''' Formats the first row's Shikyubi as a culture short date and strips the slashes, so a
    ''' yyyy/MM/dd short date becomes yyyyMMdd.
    ''' </summary>
    Private ReadOnly Property LastShikyubi() As String
        Get
            Dim lastDate As DateTime
            If Me.IsKyuyoReCalc Then
                lastDate = CType(Me.Shikyubi, Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyubiData).M_NkyKyuyoShikyubi(0).Shikyubi
            Else
                lastDate = CType(Me.Shikyubi, Jalnorex.Ixvorio.Nky.Data.NkyShoyoShikyubiData).M_NkyShoyoShikyubi(0).Shikyubi
            End If
            Return lastDate.ToShortDateString().Replace("/", "")
        End Get
    End Property

    Private Property ShainList() As DataSet
        Get
            Return Me.m_ShainList
        End Get
        Set(ByVal value As DataSet)
            Me.m_ShainList = value
        End Set
    End Property

    ''' <summary>
    ''' Casts the base DataHolder, which must already hold an NkyMeisaiAllReCalcDataHolder.
    ''' </summary>
    Private Property MyDataHolder() As NkyMeisaiAllReCalcDataHolder
        Get
            Return CType(Me.DataHolder, NkyMeisaiAllReCalcDataHolder)
        End Get
        Set(ByVal value As NkyMeisaiAllReCalcDataHolder)
            Me.DataHolder = value
        End Set
    End Property

#End Region

#Region " Event Handlers "

#Region " Load Activated Closing F10KeyDown"

    Private Sub frmNkyMeisaiAllReCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '排他
            Me.ExclusionRegist()
            ' Data is loaded only after a successful lock; otherwise the fields stay unset.
            If Me.IsExclusionError = False Then
                Me.m_IsKyuyo = Me.MyDataHolder.IsKyuyo
                If Me.IsKyuyoReCalc Then
                    Dim server As New ServiceGateway.NkyKyuyoMeisaiAllReCalcBusinessLogicGW
                    Me.Shikyubi = server.GetShikyubi(Me.UserContext)
                    ' LastTsuki reads the Shikyubi assigned on the previous line, so these two
                    ' calls must stay in this order.
                    Me.ShainList = server.GetReCalcTaisho(Me.UserContext, Me.LastTsuki)
                    server = Nothing
                Else
                    Dim server As New ServiceGateway.NkyShoyoMeisaiAllReCalcBusinessLogicGW
                    Me.Shikyubi = server.GetShikyubi(Me.UserContext)
                    Me.ShainList = server.GetReCalcTaisho(Me.UserContext, Me.LastTsuki)
                    server = Nothing
                End If

                If Me.ShainList.Tables(0).Rows.Count = 0 Then
                    'メッセージをだして閉じる
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_AllReCalcDataNotExist", "", "", "", "", "", "")
                    Me.CloseMe()
                Else
                    If Me.IsKyuyoReCalc = False Then
                        Me.Text = ShoyoTitle
                        Me.lblMainTitle.Text = ShoyoTitle
                        Me.lblMeisaiIkkatsuCalc1.Text = ShoyoLabel
                    End If
                    ' Runs after the Shoyo label swap so both modes get the number filled in.
                    Me.lblMeisaiIkkatsuCalc1.Text = Me.lblMeisaiIkkatsuCalc1.Text.Replace("XX", Me.LastTsuki.ToString().PadLeft(2))
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub frmNkyMeisaiAllReCalc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If Me.m_IsFirstActivate = True Then
                Dim errMessage As New Text.StringBuilder
                ' Materialized with ToList first so rows can be removed from T_Data inside the
                ' loop without changing the query being enumerated.
                Dim errRows As List(Of DataRow) = ( _
                 From r1 In Me.ShainList.Tables("T_Data") _
                 Where r1("Shikyubi") Is DBNull.Value).ToList 'List(Of DataRow)
                For Each item In errRows
                    ' Builds one line per employee, code and name joined by a full-width space;
                    ' CRLF goes before every entry except the first.
                    errMessage.AppendFormat("{0}{1}　{2}", _
                            If(errMessage.Length = 0, String.Empty, Chr(13) & Chr(10)), _
                            NullReplace.NStr(item("ShainCode")), _
                            NullReplace.NStr(item("ShainName")))
                    Me.ShainList.Tables("T_Data").Rows.Remove(item)
                Next

                ' The warning appears only if at least one row was removed.
                If 0 < errMessage.Length Then
                    UIUtil.ShowMessage(Me.UserContext, "Nky_Wrn_ShainShikyubiNoEntry", "ShainData", errMessage.ToString, "", "", "", "")
                End If
                Me.m_IsFirstActivate = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyMeisaiAllReCalc_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Releases the lock only when Load registered it without error.
            If Me.IsExclusionError = False Then
                Me.ExclusionRelease()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyMeisaiAllReCalc_F10KeyDown() Handles MyBase.F10KeyDown
        Dim dlg As JalnorexProgressDialog = Nothing
        Try

            ' Activated may have pruned every row, so this re-checks before anything is sent.
            If Me.ShainList.Tables("T_Data").Rows.Count = 0 Then
                UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ShainShikyubiAllNoEntry", "", "", "", "", "", "")
                Me.Close()
                Exit Sub
            End If


            If UIUtil.ShowMessage(Me.UserContext, "Nky_Con_AllReCalcStart", "", "", "", "", "", "") = Windows.Forms.DialogResult.Yes Then

                Dim IsAllKeep As Boolean = False
                ' Yes sets IsAllKeep, No goes ahead with False, and Cancel returns without
                ' recalculating.
                Select Case UIUtil.ShowMessage(Me.UserContext, "Nky_Con_AllReCalcKeep", "", "", "", "", "", "")
                    Case Windows.Forms.DialogResult.Yes
                        IsAllKeep = True
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                End Select
                ' The dialog is shown modeless before the blocking gateway call so the wait
                ' message is visible during it.
                dlg = New JalnorexProgressDialog
                dlg.UseWaitMessage = True
                dlg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                dlg.Show(Me)

                If Me.IsKyuyoReCalc Then
                    Dim server As New ServiceGateway.NkyKyuyoMeisaiAllReCalcBusinessLogicGW
                    server.AllReCalc(Me.UserContext, Me.LastTsuki, Me.LastShikyubi, Me.ShainList, IsAllKeep)
                    server = Nothing
                Else
                    Dim server As New ServiceGateway.NkyShoyoMeisaiAllReCalcBusinessLogicGW
                    server.AllReCalc(Me.UserContext, Me.LastTsuki, Me.LastShikyubi, Me.ShainList, IsAllKeep)
                    server = Nothing
                End If
                dlg.Close()
                ' Cleared so the Finally block does not close the dialog a second time; if
                ' AllReCalc throws, Finally closes it instead.
                dlg = Nothing

                UIUtil.ShowMessage(Me.UserContext, "ID_Msg_ShoriEnd", "", "", "", "", "", "")

                Me.Close()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If dlg IsNot Nothing Then
                dlg.Close()
                dlg = Nothing
            End If
        End Try
    End Sub

#End Region

#Region " ファンクションキー "
    ''' <summary>
    ''' Closing the form raises Closing, which releases the exclusion lock.
    ''' </summary>
    Friend Overrides Sub uclBaseFunction_F12KeyDown()
        Try
            Me.Close()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
