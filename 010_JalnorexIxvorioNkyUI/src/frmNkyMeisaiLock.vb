' Lets a user lock (confirm) or unlock, in one batch, all employees' registered pay details for
' the latest salary month or bonus round. On load the form registers an exclusion and reads from
' its data holder whether it works on salary or bonus. It then fetches the latest payment-date
' dataset and counts the details for that month or round, closing at once when there are none. F10
' and F9 ask for confirmation, call the business gateway with lock flag True or False, then close
' the form. Its Closing handler releases the exclusion unless registering it failed.
Imports Jalnorex.Ixvorio.Framework.UI
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

Public Class frmNkyMeisaiLock

    Private Const ShoyoWindowTitle As String = "賞与明細一括ロック"
    Private Const ShoyoLabelTitle As String = "賞与明細確定処理"
    ''' <summary>
    ''' "XX" is a placeholder that Load replaces with the round number padded to two characters,
    ''' e.g. round 3 gives " 3回".
    ''' </summary>
    Private Const ShoyoLabel1 As String = "XX回の登録済みの賞与明細を確定(全社員の明細をロック)します。"
    Private Const ShoyoLabel3 As String = "再度XX回の賞与明細を入力したい場合はロックの解除が必要です。"

#Region "プロパティ"
    ''' <summary>
    ''' Holds an NkyKyuyoShikyubiData or an NkyShoyoShikyubiData depending on the mode; LastTsuki
    ''' casts it back, so the stored type must match m_IsKyuyo.
    ''' </summary>
    Private m_Shikyubi As DataSet
    ''' <summary>支給日を保持するデータセットプロパティ</summary>
    Private Property Shikyubi() As DataSet
        Get
            Return Me.m_Shikyubi
        End Get
        Set(ByVal value As DataSet)
            Me.m_Shikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True (salary) and is overwritten from the data holder in Load, so it decides
    ''' both which query runs and how LastTsuki casts Shikyubi.
    ''' </summary>
    Private m_IsKyuyo As Boolean = True
    ''' <summary>個別ロック状態（True：給与、False：賞与）</summary>
    Private ReadOnly Property IsKyuyoLock() As Boolean
        Get
            Return m_IsKyuyo
        End Get
    End Property
    ''' <summary>最終月（賞与は回として）</summary>
    Private ReadOnly Property LastTsuki() As Integer
        Get
            If IsKyuyoLock Then
                ' Reads only the first row, so the fetched dataset must hold at least one row;
                ' this number keys both the count query and the lock update.
                Return CType(Shikyubi, NkyKyuyoShikyubiData).M_NkyKyuyoShikyubi(0).Tsuki
            Else
                Return CType(Shikyubi, NkyShoyoShikyubiData).M_NkyShoyoShikyubi(0).Kai
            End If
        End Get
    End Property
    ''' <summary>「○月の給与」または「○回の賞与」を出力するプロパティ</summary>
    Private ReadOnly Property Meisai() As String
        Get
            If IsKyuyoLock Then
                ' For example, month 4 gives "4月の給与" and round 2 gives "2回の賞与"; the string fills
                ' the "Meisai" parameter of both confirmation messages.
                Return LastTsuki.ToString() & "月の給与"
            Else
                Return LastTsuki.ToString() & "回の賞与"
            End If
        End Get
    End Property

#End Region

    Private Property MyDataHolder() As NkyMeisaiLockDataHolder
        Get
            ' Load reads IsKyuyo through this cast, so the caller must supply an
            ' NkyMeisaiLockDataHolder.
            Return CType(MyBase.DataHolder, NkyMeisaiLockDataHolder)
        End Get
        Set(ByVal value As NkyMeisaiLockDataHolder)
            MyBase.DataHolder = value
        End Set
    End Property

    ''' ****************************************************************************
    ''' <summary>
    ''' フォームが開かれるイベント
    ''' </summary>
    ''' <remarks></remarks>
    ''' ****************************************************************************
    Private Sub frmNkyMeisaiLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If the exclusion cannot be registered, Exit Try skips all loading and leaves Shikyubi
        ' unset; Closing checks the same flag and skips the release.
        Try
            '排他チェック
            Me.ExclusionRegist()

            '排他エラーが発生した時は処理を中止
            If Me.IsExclusionError Then Exit Try

            Dim EmpCount As Integer
            ' Must come before the first IsKyuyoLock read below, since that property only returns
            ' this field.
            Me.m_IsKyuyo = Me.MyDataHolder.IsKyuyo
            Dim blBusiness As New ServiceGateway.NkyMeisaiLockBusinessLogicGW
            If IsKyuyoLock Then        '給与
                '前月データを取得
                Shikyubi = blBusiness.GetKyuyoLastTsuki(MyBase.UserContext)
                '確定対象のデータが存在するかチェック
                EmpCount = blBusiness.GetKyuyoMeisaiCount(MyBase.UserContext, LastTsuki)
            Else                       '賞与
                '前月データを取得
                Shikyubi = blBusiness.GetShoyoLastKai(MyBase.UserContext)
                '確定対象のデータが存在するかチェック
                EmpCount = blBusiness.GetShoyoMeisaiCount(MyBase.UserContext, LastTsuki)
                ' Bonus mode swaps in the bonus titles and label texts; salary mode keeps the
                ' texts already on the controls.
                Me.Text = ShoyoWindowTitle
                Me.lblMainTitle.Text = ShoyoLabelTitle
                Me.lblMeisaiIkkatsuLock1.Text = ShoyoLabel1
                Me.lblMeisaiIkkatsuLock3.Text = ShoyoLabel3
            End If
            blBusiness = Nothing
            '誰も登録されていない場合はメッセージを表示して終了
            If EmpCount = 0 Then
                ' Shrinking the form to zero size keeps the empty form out of view while the
                ' message box shows; Return then skips the placeholder replacement.
                Me.Height = 0
                Me.Width = 0
                UIUtil.ShowMessage(UserContext, "Nky_Inf_AllReCalcDataNotExist") '計算データが作成されていません。
                Me.CloseMe()
                Return
            End If
            ' Replaces every "XX" in the current label text, including the bonus constants, with
            ' the number right-aligned to two characters: 12 stays "12", 5 becomes " 5".
            Me.lblMeisaiIkkatsuLock1.Text = Me.lblMeisaiIkkatsuLock1.Text.Replace("XX", LastTsuki.ToString().PadLeft(2))
            Me.lblMeisaiIkkatsuLock3.Text = Me.lblMeisaiIkkatsuLock3.Text.Replace("XX", LastTsuki.ToString().PadLeft(2))
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' ****************************************************************************
    ''' <summary>
    ''' 形がクローズする時に行う処理 
    ''' </summary>
    ''' <remarks></remarks>
    ''' ****************************************************************************
    Private Sub frmNkyMeisaiLock_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            '排他エラーが発生した時は処理を中止
            If Me.IsExclusionError Then Exit Try
            ' Runs on every close path, including the close after a lock or unlock and F12, so the
            ' exclusion taken in Load is released.
            Me.ExclusionRelease()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' ****************************************************************************
    ''' <summary>
    ''' ファンクションキー（Ｆ９）を押下した時に行う処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' ****************************************************************************
    Private Sub frmNkyMeisaiLock_F9KeyDown() _
    Handles Me.F9KeyDown
        ' Declared outside Try so Finally can close the dialog if the update throws.
        Dim progressDialog As JalnorexProgressDialog = Nothing
        Try
            '一括解除　○月分
            If UIUtil.ShowMessage(MyBase.UserContext, _
                                  "Nky_Con_MeisaiIkkatsuUnlock", "Meisai", Meisai) = Windows.Forms.DialogResult.Yes Then
                '起動中ダイアログ表示-----------------------------<<STR>>
                progressDialog = New JalnorexProgressDialog
                progressDialog.UseWaitMessage = True
                progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                progressDialog.Show(Me)
                '起動中ダイアログ表示-----------------------------<<END>>

                Dim blBusiness As New ServiceGateway.NkyMeisaiLockBusinessLogicGW
                ' False clears the lock flag on every employee's detail for the month or round
                ' cached at load.
                blBusiness.IkkatsuUpdateLockFlg(MyBase.UserContext, IsKyuyoLock, False, LastTsuki)

                '起動中ダイアログクローズ-------------------------<<STR>>
                progressDialog.Close()
                ' Setting it to Nothing stops the Finally block from closing the dialog a second
                ' time.
                progressDialog = Nothing
                '起動中ダイアログクローズ-------------------------<<END>>
                UIUtil.ShowMessage(MyBase.UserContext, "ID_Msg_ShoriEnd")   '処理が終了しました  
                Me.Close()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '起動中ダイアログクローズ-------------------------<<STR>>
            If Not (progressDialog Is Nothing) Then
                progressDialog.Close()
                progressDialog = Nothing
            End If
            '起動中ダイアログクローズ-------------------------<<END>>
        End Try
    End Sub

    ''' ****************************************************************************
    ''' <summary>
    ''' ファンクションキー（Ｆ１０）を押下した時に行う処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' ****************************************************************************
    Private Sub frmNkyMeisaiLock_F10KeyDown() _
    Handles Me.F10KeyDown
        Dim progressDialog As JalnorexProgressDialog = Nothing
        Try
            '確定　○月分
            If UIUtil.ShowMessage(MyBase.UserContext, _
                                  "Nky_Con_MeisaiIkkatsuLock", "Meisai", Meisai) = Windows.Forms.DialogResult.Yes Then
                '起動中ダイアログ表示-----------------------------<<STR>>
                progressDialog = New JalnorexProgressDialog
                progressDialog.UseWaitMessage = True
                progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                progressDialog.Show(Me)
                '起動中ダイアログ表示-----------------------------<<END>>

                Dim blBusiness As New ServiceGateway.NkyMeisaiLockBusinessLogicGW
                ' Same as F9 except the flag is True, which locks the details so they must be
                ' unlocked before being entered again.
                blBusiness.IkkatsuUpdateLockFlg(MyBase.UserContext, IsKyuyoLock, True, LastTsuki)

                '起動中ダイアログクローズ-------------------------<<STR>>
                progressDialog.Close()
                progressDialog = Nothing
                '起動中ダイアログクローズ-------------------------<<END>>
                UIUtil.ShowMessage(MyBase.UserContext, "ID_Msg_ShoriEnd")   '処理が終了しました  
                Me.Close()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '起動中ダイアログクローズ-------------------------<<STR>>
            If Not (progressDialog Is Nothing) Then
                progressDialog.Close()
                progressDialog = Nothing
            End If
            '起動中ダイアログクローズ-------------------------<<END>>
        End Try
    End Sub

    ''' ****************************************************************************
    ''' <summary>
    ''' ファンクションキー（Ｆ１２）を押下した時に行う処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' ****************************************************************************
    Friend Overrides Sub uclBaseFunction_F12KeyDown()
        Try
            ' Overrides the base form's F12 handler.
            Me.Close()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

End Class
