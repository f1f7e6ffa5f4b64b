' Serves as a base form whose function-bar key presses (F1 to F12, Shift+F1 to F12) are re-raised
' as events for derived screens, with extra guards on F5, F10, F12 and Shift+F12. Closing goes
' through MyClose, which raises F10KeyDown before the base CloseMe, so F12 and the confirm button
' both pass through the F10KeyDown handlers. Load applies the KoteiGuide unless IsExclusionError
' is already set. UserContext builds its value on first read and caches it, and ExclusionRegist
' and ExclusionRelease use that context and the shared exParam. Further helpers track the last
' dialog key, collect sheets and run validation with IsValidating set.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Data.ExclusionResultData
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Imports GrapeCity.Win.ElTabelle

''' <summary>
''' NkyUIベース
''' </summary>
<ClassVersion("11.3.0")> Partial Public Class frmNkyBase
    Inherits FormBase

#Region "メンバー変数定義"
    ''' <summary>
    ''' Set only by ExclusionRegist when registration fails. Load reads it, so a failure flagged
    ''' before Load runs skips the KoteiGuide setup.
    ''' </summary>
    Protected IsExclusionError As Boolean = False
    ''' <summary>
    ''' Filled by ExclusionRegist. ExclusionRelease reuses the same values, including the GUID, so
    ''' registration must run before release.
    ''' </summary>
    Protected exParam As ExclusionParameters
    ''' <summary>
    ''' True only while CheckVlidateError is inside Validate(), so validating handlers can tell an
    ''' explicit check from an ordinary focus change.
    ''' </summary>
    Protected IsValidating As Boolean = False
    ''' <summary>
    ''' Grows by one element for each AddLeaveEditSheet call. It stays Nothing until the first call,
    ''' and duplicates are kept.
    ''' </summary>
    Private shtLeaveEditList() As Sheet
    ''' <summary>画面操作情報</summary>
    Private mUserContextData As UserContextData
    ''' <summary>画面操作情報</summary>
    Private mNkyUserContextData As NkyUserContextData
    ''' <summary>最後に押されたキー</summary>
    Private mLastKeyData As Keys

    ''' <summary>固定ガイドを表示します。 既定値は true です。</summary>
    Private m_IsSetKoteiGuide As Boolean = True

    ''' <summary>計画対象者情報を表示します。 既定値は false です。</summary>
    Private m_IsHokenInfoDisplay As Boolean = False

#End Region

#Region "イベント定義"

#Region "ファンクションキー押下処理"
    'ファンクションキー押下処理
    Protected Friend Event F1KeyDown()
    Protected Friend Event F2KeyDown()
    Protected Friend Event F3KeyDown()
    Protected Friend Event F4KeyDown()
    Protected Friend Event F5KeyDown()
    Protected Friend Event F6KeyDown()
    Protected Friend Event F7KeyDown()
    Protected Friend Event F8KeyDown()
    Protected Friend Event F9KeyDown()
    Protected Friend Event F10KeyDown()
    Protected Friend Event F11KeyDown()
    Protected Friend Event F12KeyDown()
    Protected Friend Event SF1KeyDown()
    Protected Friend Event SF2KeyDown()
    Protected Friend Event SF3KeyDown()
    Protected Friend Event SF4KeyDown()
    Protected Friend Event SF5KeyDown()
    Protected Friend Event SF6KeyDown()
    Protected Friend Event SF7KeyDown()
    Protected Friend Event SF8KeyDown()
    Protected Friend Event SF9KeyDown()
    Protected Friend Event SF10KeyDown()
    Protected Friend Event SF11KeyDown()
    Protected Friend Event SF12KeyDown()
    ''' <summary>
    ''' Re-raised from the base Closing with the same CancelEventArgs, so a handler that sets
    ''' e.Cancel stops the close.
    ''' </summary>
    Protected Friend Event Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
#End Region

#End Region

#Region "コンストラクタ"
    '------------------------------------
    ' コンストラクタ
    '------------------------------------
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region

    ''' <summary>
    ''' [固定ガイド]を設定するかどうか
    ''' </summary>
    ''' <value>固定ガイドを設定する場合はTrue、設定しない場合はFalse</value>
    <System.ComponentModel.Description("固定ガイドを設定する場合はTrue、設定しない場合はFalse")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property IsSetKoteiGuide() As Boolean
        Get
            ' Read only in Load, so a change made after the form has loaded has no effect on the
            ' guide.
            Return Me.m_IsSetKoteiGuide
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsSetKoteiGuide = value
        End Set
    End Property

    ''' <summary>
    ''' [計画対象者情報表示]を設定するかどうか
    ''' </summary>
    ''' <value>計画対象者情報を表示する場合はTrue、表示しない場合はFalse</value>
    <System.ComponentModel.Description("固定ガイドを設定する場合はTrue、設定しない場合はFalse")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property IsHokenInfoDisplay() As Boolean
        Get
            Return Me.m_IsHokenInfoDisplay
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsHokenInfoDisplay = value
        End Set
    End Property

#Region "Frmloadイベント"

    ''' <summary>
    ''' Exceptions are reported through ShowExceptionMessage rather than rethrown, so a failure here
    ''' does not stop the form from showing.
    ''' </summary>
    Private Sub frmNkyBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' デザインモードならなにもしない
            If Me.DesignMode Then
                Exit Sub
            End If

            ' 排他エラーの事前処理
            If Me.IsExclusionError Then
                Exit Sub
            End If

            ' 固定ガイドを設定するかどうか
            If Me.IsSetKoteiGuide Then
                ' The guide is attached by control name, and Nothing is passed as the second
                ' argument.
                NkyCommon.SetKoteiGuide(Me, Nothing, "lblKoteiGuide")
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "ファンクションバーのイベント処理"

    'ファンクションキーのイベントを発生させます
#Region "uclBaseFunction_F1KeyDown"
    Private Sub uclBaseFunction_F1KeyDown() Handles uclBaseFunction.F1KeyDown
        RaiseEvent F1KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F2KeyDown"
    Private Sub uclBaseFunction_F2KeyDown() Handles uclBaseFunction.F2KeyDown
        RaiseEvent F2KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F3KeyDown"
    Private Sub uclBaseFunction_F3KeyDown() Handles uclBaseFunction.F3KeyDown
        RaiseEvent F3KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F4KeyDown"
    Private Sub uclBaseFunction_F4KeyDown() Handles uclBaseFunction.F4KeyDown
        RaiseEvent F4KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F5KeyDown"
    Private Sub uclBaseFunction_F5KeyDown() Handles uclBaseFunction.F5KeyDown
        ' F5KeyDown is not raised while F5 is disabled on the function bar. Most other keys pass
        ' through without any enabled check.
        If Not uclBaseFunction.F5Enabled Then
            Exit Sub
        End If
        RaiseEvent F5KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F6KeyDown"
    Private Sub uclBaseFunction_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        RaiseEvent F6KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F7KeyDown"
    Private Sub uclBaseFunction_F7KeyDown() Handles uclBaseFunction.F7KeyDown
        RaiseEvent F7KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F8KeyDown"
    Private Sub uclBaseFunction_F8KeyDown() Handles uclBaseFunction.F8KeyDown
        RaiseEvent F8KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F9KeyDown"
    Private Sub uclBaseFunction_F9KeyDown() Handles uclBaseFunction.F9KeyDown
        RaiseEvent F9KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F10KeyDown"
    '.Net Frameworkのデータ連結の恩恵を受けるため
    '本来はPrivateにすべきF10KeyDown関数をInternalにしています
    '動作としてはPrivateにして問題ありません
    Friend Overridable Sub uclBaseFunction_F10KeyDown() Handles uclBaseFunction.F10KeyDown
        ' Exit Sub inside the Try leaves the method entirely, so a disabled F10 raises no event.
        ' Any other failure, such as in Focus, is only reported, and the event below still fires.
        Try
            If Not uclBaseFunction.F10Enabled Then
                Exit Sub
            End If
            If Not Me.AffermButton Is Nothing Then
                ' Moving focus to the confirm button first lets the control that was being edited
                ' lose focus before F10KeyDown handlers run.
                Me.AffermButton.Focus()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        '排他制御を行う場合、ここを通過するよりも先に、各画面前処理で終了処理を行う
        RaiseEvent F10KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F11KeyDown"
    Private Sub uclBaseFunction_F11KeyDown() Handles uclBaseFunction.F11KeyDown
        RaiseEvent F11KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_F12KeyDown"
    Friend Overridable Sub uclBaseFunction_F12KeyDown() Handles uclBaseFunction.F12KeyDown
        Try
            If Not uclBaseFunction.F12Enabled Then
                ' Exit Try skips both the event and MyClose, so a disabled F12 does nothing.
                Exit Try
            End If
            '排他制御を行う場合、ここを通過するよりも先に、各画面前処理で終了処理を行う
            RaiseEvent F12KeyDown()
            '終了処理を行う
            MyClose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region
#Region "uclBaseFunction_SF1KeyDown"
    Private Sub uclBaseFunction_SF1KeyDown() Handles uclBaseFunction.SF1KeyDown
        RaiseEvent SF1KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF2KeyDown"
    Private Sub uclBaseFunction_SF2KeyDown() Handles uclBaseFunction.SF2KeyDown
        RaiseEvent SF2KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF3KeyDown"
    Private Sub uclBaseFunction_SF3KeyDown() Handles uclBaseFunction.SF3KeyDown
        RaiseEvent SF3KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF4KeyDown"
    Private Sub uclBaseFunction_SF4KeyDown() Handles uclBaseFunction.SF4KeyDown
        RaiseEvent SF4KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF5KeyDown"
    Private Sub uclBaseFunction_SF5KeyDown() Handles uclBaseFunction.SF5KeyDown
        RaiseEvent SF5KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF6KeyDown"
    Private Sub uclBaseFunction_SF6KeyDown() Handles uclBaseFunction.SF6KeyDown
        RaiseEvent SF6KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF7KeyDown"
    Private Sub uclBaseFunction_SF7KeyDown() Handles uclBaseFunction.SF7KeyDown
        RaiseEvent SF7KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF8KeyDown"
    Private Sub uclBaseFunction_SF8KeyDown() Handles uclBaseFunction.SF8KeyDown
        RaiseEvent SF8KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF9KeyDown"
    Private Sub uclBaseFunction_SF9KeyDown() Handles uclBaseFunction.SF9KeyDown
        RaiseEvent SF9KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF10KeyDown"
    Private Sub uclBaseFunction_SF10KeyDown() Handles uclBaseFunction.SF10KeyDown
        RaiseEvent SF10KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF11KeyDown"
    Private Sub uclBaseFunction_SF11KeyDown() Handles uclBaseFunction.SF11KeyDown
        RaiseEvent SF11KeyDown()
    End Sub
#End Region
#Region "uclBaseFunction_SF12KeyDown"
    Private Sub uclBaseFunction_SF12KeyDown() Handles uclBaseFunction.SF12KeyDown
        If uclBaseFunction.SF12Enabled Then
            ' An enabled Shift+F12 with empty key text is ignored, so both conditions must hold
            ' before anything happens.
            If String.Empty.Equals(uclBaseFunction.SF12KeyText) Then
                Exit Sub
            End If

            ' 子画面をすべて閉じる
            FormController.Instance.AllClose()

            ' Raised only after the other screens have been closed, so handlers see the state
            ' after closing.
            RaiseEvent SF12KeyDown()
        End If
    End Sub
#End Region

#End Region

#Region "アフォームボタン押下イベント"
    '確認ボタンを押した時のイベント
    Friend Overridable Sub btnAffirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAffirmation.Click
        Try
            ' The confirm button closes the same way as F12, minus the F12KeyDown event. Any
            ' failure is wrapped and rethrown, not shown here.
            MyClose()

        Catch ex As Exception
            Throw New Pap05Exception("確認ボタン押下時の処理でエラーが発生しました。", ex)
        End Try
    End Sub
#End Region

#Region "Formが閉じられる時に呼ばれる"
    Private Sub frmNkyBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The Closing event is declared in this class, and sender and e pass through unchanged.
        RaiseEvent Closing(sender, e)
    End Sub

#End Region

#Region "押されたキーを保持()"
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Every key that reaches dialog-key processing is recorded before the base class handles
        ' it. Handlers can then read LastKeyData to tell how an action was triggered.
        mLastKeyData = keyData
        Return MyBase.ProcessDialogKey(keyData)
    End Function
#End Region

#Region "Myフォーム閉じる"
    ''' <summary>
    ''' Myフォームを閉じます。
    ''' </summary>
    Public Sub MyClose()
        Try
            ' A failing F10KeyDown handler is reported but does not block the close, because
            ' CloseMe sits outside the Try.
            RaiseEvent F10KeyDown()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
        MyBase.CloseMe()
    End Sub
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 確認ボタン
    ''' </summary>
    Public ReadOnly Property AffermButton() As Framework.UI.JalnorexButton
        Get
            Return Me.btnAffirmation
        End Get
    End Property

    ''' <summary>
    ''' ファンクションコントロール
    ''' </summary>
    Friend ReadOnly Property UclBaseFunctionControl() As Framework.UI.JalnorexFunctionControl
        Get
            Return Me.uclBaseFunction
        End Get
    End Property

    ''' <summary>
    ''' 画面操作情報
    ''' </summary>
    Public Shadows Property UserContext() As NkyUserContextData
        Set(ByVal value As NkyUserContextData)
            ' Setting Nothing clears the cache, so the next Get builds the context again from the
            ' parent or base context.
            mNkyUserContextData = value
        End Set
        Get
            If Me.DesignMode Then
                ' Exit Property in a Get returns Nothing, so the designer never triggers the
                ' context lookup.
                Exit Property
            Else
                ' The cache is keyed on mNkyUserContextData. When nothing has been set,
                ' the first Get builds it from the parent screen's context, or from the
                ' base context when there is no parent.
                If mNkyUserContextData Is Nothing Then
                    ' 親画面を取得し、コピー
                    If FormController.Instance.FindParentForm(Me) IsNot Nothing Then
                        ' The parent's context is copied into a new object, so later changes to
                        ' this screen's context do not touch the parent's.
                        mUserContextData = FormController.Instance.Copy2NewUserContext(FormController.Instance.FindParentForm(Me).UserContext)
                    Else
                        mUserContextData = MyBase.UserContext
                    End If

                    ' The cached value is built once from mUserContextData, and later reads return
                    ' that same instance until the setter replaces it.
                    mNkyUserContextData = NkyCommon.SetNkyUserContext(mUserContextData)

                End If
                Return mNkyUserContextData
            End If
        End Get
    End Property
    ''' <summary>
    ''' 最後に押されたキーを取得します
    ''' </summary>
    Public ReadOnly Property LastKeyData() As Keys
        Get
            Return Me.mLastKeyData
        End Get
    End Property
#End Region

#Region "排他登録(排他解除)"
    Protected Sub ExclusionRegist()

        Dim JalnorexExclusion As New Framework.UI.ExclusionController
        Dim messageInfo As New Framework.Data.MessageInfoData
        Dim LogicGW As New FwkMessageInfoLogicGW

        ' A new GUID is made on each call, so calling twice replaces the identity that
        ' ExclusionRelease will later use.
        exParam.ExclusionGuid = System.Guid.NewGuid.ToString
        ' Each field is taken from UserContext, which on first access builds the cached context.
        exParam.JimushoID = Me.UserContext.JimushoID
        exParam.UserID = Me.UserContext.User.UserID
        exParam.NaibuID = Me.UserContext.Komonsaki.NaibuID
        exParam.FromNendo = Me.UserContext.Komonsaki.FromBasicJigyoNendo
        exParam.ToNendo = Me.UserContext.Komonsaki.ToBasicJigyoNendo
        exParam.SystemFromNendo = Me.UserContext.Komonsaki.FromJigyoNendo
        exParam.SystemToNendo = Me.UserContext.Komonsaki.ToJigyoNendo
        exParam.SubSystemID = Me.UserContext.SubSystemID

        exParam.DetailesFuncID = "NkyF"


        Dim Exres As ExclusionResultData
        Try
            '排他処理登録
            Exres = JalnorexExclusion.ExclusionRegister(Me.UserContext, _
                                                     exParam, _
                                                     ExclusionResultData.ExclusionLevel.ItemValueEdit, _
                                                     False)

        Catch ex As Exception
            Throw New Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try

        ' A failed registration shows the Exclusion_Err_Komonsaki message, sets IsExclusionError
        ' and closes the form, with no exception reaching the caller.
        If Exres.CheckResult = False Then
            UIUtil.ShowMessage(UserContext, _
                               "Exclusion_Err_Komonsaki", "", "", "", "", "", "")
            Me.IsExclusionError = True
            Me.CloseMe()
        End If


    End Sub

    Protected Sub ExclusionRelease()
        Dim JalnorexExclusion As New Framework.UI.ExclusionController

        Dim ExCheck As ExclusionResultData = _
            JalnorexExclusion.ExclusionCheck(Me.UserContext, _
                                          exParam, _
                                          ExclusionResultData.ExclusionLevel.None, False)

        ' Release is attempted only when the check reports existing exclusion data. A True result
        ' means there is nothing to release.
        If Not ExCheck.CheckResult Then
            'チェック結果がFalseの場合(排他情報があった場合)、解除
            Dim samExResfl As Boolean = False
            samExResfl = JalnorexExclusion.ExclusionRelease(Me.UserContext, exParam, True)
        End If
    End Sub
#End Region

#Region "シートを一斉編集中判定リストに追加する"
    Protected Sub AddLeaveEditSheet(ByVal sht As Sheet)
        ' Trace for an empty list: len is 0, ReDim Preserve (0) gives one element, and the sheet
        ' goes in at index 0. For a list of 2, ReDim (2) gives 3 elements, and the sheet goes in
        ' at index 2.
        Dim len As Integer = 0
        If Not IsNothing(shtLeaveEditList) Then
            len = shtLeaveEditList.Length
        End If
        ' Preserve keeps the existing entries. Each call copies the array, which is fine for the
        ' few sheets a screen has.
        ReDim Preserve shtLeaveEditList(len)
        shtLeaveEditList(shtLeaveEditList.Length - 1) = sht
    End Sub
#End Region

#Region "バリデートエラーかどうか"
    ''' <summary>
    ''' バリデートエラーかどうかチェックする
    ''' </summary>
    ''' <returns>True:エラー,False:正常</returns>
    Protected Function CheckVlidateError() As Boolean
        Me.IsValidating = True
        ' Validate() returns False when a control's validation cancels. That is reported as True
        ' (error), so the return value is the inverse of Validate.
        If Not Me.Validate() Then
            ' IsValidating is reset on both return paths so later ordinary validations do not see
            ' it as set.
            Me.IsValidating = False
            Return True
        End If
        Me.IsValidating = False
        Return False
    End Function
#End Region

#Region "最後のキーをクリア"
    ''' <summary>
    ''' 最後のキーをクリアする
    ''' </summary>
    Protected Sub ClearLastKey()
        ' Resets to Keys.None so a later reader of LastKeyData does not act on a key from an
        ' earlier action.
        mLastKeyData = Keys.None
    End Sub
#End Region

End Class
