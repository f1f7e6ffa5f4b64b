' Base form for tree-style input screens. It wires three function keys: F10 moves focus to the
' current page's confirm button, F12 closes this form through MyClose, and Shift+F12 closes every
' form through FormController. UserContext is built lazily on first read and cached;
' ExclusionRegist depends on it when it fills exParam. MoveNextPage sets isMoveNext while MoveNext
' runs, and MyClose ignores close requests while that flag is set.
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 行政（財務）システムベースFORM(入力系階層ツリー用)
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.47")>
Partial Public Class frmNkyTreeInputBase
    Inherits TreeInputBase2 'FormBase

#Region "メンバー定義"

#Region "コンポーネント名定義"

#End Region

    'プライベートフィールドの定義
#Region "プライベートフィールド"
    ''' <summary>
    ''' Set to True only when ExclusionRegist is refused. Nothing in this class resets it.
    ''' </summary>
    Protected IsExclusionError As Boolean = False

    '   排他パラメータクラス
    Protected exParam As Framework.Data.ExclusionResultData.ExclusionParameters
    ''' <summary>
    ''' Together with mNkyUserContextData, caches the UserContext getter's result so that later
    ''' reads reuse it.
    ''' </summary>
    Private mUserContextData As Framework.Data.UserContextData
    Private mNkyUserContextData As Nky.Data.NkyUserContextData
#End Region

    'パブリック・プロテクト変数の定義
#Region "プロテクト変数"

#End Region

#End Region

#Region "コンストラクタ"
    ''' <summary>コンストラクタ</summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "プライベートメソッド"

#Region "F10押下"

    ''' <summary>
    ''' F10が押下された時の処理
    ''' </summary>
    ''' <remarks>
    ''' 押下された時に呼ばれます。
    ''' </remarks>
    Private Sub FrmNkyTreeInputBase_F10KeyDown() Handles MyBase.F10KeyDown
        Try
            ' Nothing happens if F10 is disabled, if the current page is not a frmNkyTreePageBase,
            ' or if that page has no AffermButton.
            If Not UclBaseFunction.F10Enabled Then Exit Sub
            If TypeOf (CurrentPage) Is frmNkyTreePageBase Then
                If CType(CurrentPage, frmNkyTreePageBase).AffermButton IsNot Nothing Then
                    CType(CurrentPage, frmNkyTreePageBase).AffermButton.Focus()
                End If

            End If
        Catch ex As Exception
            ' Errors are shown to the user and not passed on to whoever raised the key event.
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "F12押下"

    ''' <summary>
    ''' F12が押下された時の処理
    ''' </summary>
    ''' <remarks>
    ''' 押下された時に呼ばれます。
    ''' </remarks>
    Private Sub FrmNkyTreeInputBase_F12KeyDown() Handles MyBase.F12KeyDown
        Try
            If Not UclBaseFunction.F12Enabled Then Exit Sub
            ' Goes through MyClose, so F12 does nothing while a page transition is in progress.
            MyClose()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "SF12押下"

    ''' <summary>
    ''' SF12が押下された時の処理
    ''' </summary>
    ''' <remarks>
    ''' 押下された時に呼ばれます。
    ''' </remarks>
    Private Sub FrmNkyTreeInputBase_SF12KeyDown() Handles MyBase.SF12KeyDown
        ' Unlike the other key handlers, this one has no Try block, so an error from AllClose
        ' reaches the event's caller.
        If (Not UclBaseFunction.SF12Enabled) Then Exit Sub
        ' String.Empty.Equals returns False for a Nothing text, so only an exact empty string
        ' stops the handler here.
        If String.Empty.Equals(UclBaseFunction.SF12KeyText) Then Exit Sub

        FormController.Instance.AllClose()

    End Sub

#End Region
#End Region

#Region "パブリックプロパティー"

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' uclBaseFunctionControl 用アクセサーメソッド
    ''' </summary>
    ''' <value>このクラス アクセサー メソッドに渡される値</value>
    ''' <returns>このクラス アクセサー メソッドによって取得される値</returns>
    ''' <remarks></remarks>
    ''' ------------------------------------------------------------
    Friend ReadOnly Property UclBaseFunctionControl As Framework.UI.JalnorexFunctionControl
        Get
            ' Gives other classes in the same assembly access to the function-key control.
            Return Me.uclBaseFunction

        End Get

    End Property

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' UserContextData アクセス用プロパティ
    ''' </summary>
    ''' <value>UserContextDataクラス。</value>
    ''' <remarks>
    ''' 会計年度を含んだユーザーコンテキスト情報が取得できる
    ''' </remarks>
    ''' ------------------------------------------------------------
    Public Shadows Property UserContext() As Nky.Data.NkyUserContextData
        Get
            ' The context is built only outside the designer and only while both caches are
            ' Nothing. If a Nothing is assigned after the first build, later reads return Nothing
            ' and do not rebuild.
            If Not Me.DesignMode AndAlso mUserContextData Is Nothing AndAlso mNkyUserContextData Is Nothing Then
                If FormController.Instance.FindParentForm(Me) IsNot Nothing Then
                    ' When the form has a parent form, that parent's context is the source.
                    ' Otherwise the base form's context is used.
                    mUserContextData = FormController.Instance.Copy2NewUserContext(FormController.Instance.FindParentForm(Me).UserContext)
                Else
                    mUserContextData = FormController.Instance.Copy2NewUserContext(MyBase.UserContext)
                End If
                ' Converts the stored context into the Nky context type that the getter returns.
                mNkyUserContextData = SetNkyUserContext(Me.mUserContextData)
            End If

            Return mNkyUserContextData
        End Get


        Set(ByVal Value As Nky.Data.NkyUserContextData)
            mNkyUserContextData = Value
        End Set
    End Property

#End Region

#Region "プロテクトメソッド"

    ''' <summary>
    ''' 排他登録処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ExclusionRegist()
        '   排他制御オブジェクトを生成 
        Dim exc As New ExclusionController

        Dim msgData As New Framework.Data.MessageInfoData
        Dim msgFwk As New Framework.UI.ServiceGateway.FwkMessageInfoLogicGW

        '   排他キーの初期化
        exParam.ExclusionGuid = System.Guid.NewGuid().ToString()
        '   排他キー項目の設定 
        exParam.JimushoID = UserContext.JimushoID
        ' Every UserContext read here goes through the lazy getter, so the first read in this
        ' method can trigger the context build.
        exParam.UserID = UserContext.User.UserID
        exParam.NaibuID = UserContext.Komonsaki.NaibuID
        exParam.FromNendo = UserContext.Komonsaki.FromBasicJigyoNendo
        exParam.ToNendo = UserContext.Komonsaki.ToBasicJigyoNendo
        exParam.SystemFromNendo = UserContext.Komonsaki.FromJigyoNendo
        exParam.SystemToNendo = UserContext.Komonsaki.ToJigyoNendo
        exParam.SubSystemID = UserContext.SubSystemID

        exParam.DetailesFuncID = "NkyF"
        ''-----------------------------------------''
        Dim ret As Framework.Data.ExclusionResultData
        Try
            ' The last argument is False here, and ExclusionRelease passes False to ExclusionCheck
            ' as well.
            ret = exc.ExclusionRegister(UserContext, exParam, Framework.Data.ExclusionResultData.ExclusionLevel.ColumnOnly, False) '2016/04/13 NKYIT-64
        Catch ex As Exception
            ' Any failure is rethrown as Pap05Exception, with the original exception kept as its
            ' inner exception.
            Throw New Framework.Library.Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try

        ' On refusal the message is shown, IsExclusionError is set, and the form closes through
        ' CloseMe. That path bypasses MyClose, so isMoveNext cannot block it.
        If Not ret.CheckResult Then
            UIUtil.ShowMessage(UserContext, "Exclusion_Err_Komonsaki", "", "", "", "", "", "")
            IsExclusionError = True
            CloseMe()
        End If

    End Sub

    ''' <summary>
    ''' 排他解除処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ExclusionRelease()
        '   排他制御オブジェクトを生成 
        Dim exc As New ExclusionController

        ' The check uses level None with the same exParam that ExclusionRegist filled.
        Dim ret = exc.ExclusionCheck(UserContext, exParam, Framework.Data.ExclusionResultData.ExclusionLevel.None, False)
        If Not ret.CheckResult Then
            ' Release is called only when the check reports CheckResult as False.
            exc.ExclusionRelease(UserContext, exParam, True)
        End If

    End Sub

    ''' 専用CLOSE処理 -----------------------
    ''' <summary>MyClose処理</summary>
    Public Sub MyClose()

        Try
            '' 次画面への遷移中でこのインスタンスを閉じるまたは隠す必要がある場合
            If (Me.isMoveNext = True) Then
                Return
            End If

            MyBase.CloseMe()
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub
    ''------------------------------------------------------------

    ''' <summary>
    ''' 次画面遷移を許可するためプロパティ。
    ''' </summary>
    ''' <remarks>
    ''' 【手順前後の画面遷移対策】
    ''' </remarks>
    Public isMoveNext As Boolean = False

    ''' <summary>画面遷移</summary>
    Public Overloads Sub MoveNextPage()

        ' An exception from MoveNext is shown to the user and not rethrown to the caller.
        Try
            ' Set before MoveNext so that any MyClose reached during the transition is
            ' ignored. It is cleared when MoveNext returns, whether normally or not.
            Me.isMoveNext = True

            MyBase.MoveNext()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        Finally
            Me.isMoveNext = False
        End Try

    End Sub

#End Region

End Class
