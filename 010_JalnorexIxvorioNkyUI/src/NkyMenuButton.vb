' Menu-page button that decides, on click, which screen to open and what data to hand it. OnClick
' checks in order: F1 item-help mode, then whether the fourth ancestor is the user-settings menu
' form, then a fixed list of button names, and finally the Tag alone. The fourth ancestor (Parent
' four times) is passed to FormController.Instance.Open as the owner in every branch that opens a
' screen, so the button must sit at least that deep. The Tag holds the identifier of the screen to
' open, and MenuID, MethodName and MenuName simply store designer-set strings.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' メニューページ用ボタン
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("10.2.0")> _
Partial Public Class NKyMenuButton
    ''' <summary>
    ''' Backing field for MenuID; because it is public, a write through either id or MenuID is seen
    ''' by the other.
    ''' </summary>
    Public id As String = String.Empty

    ''' <summary>
    ''' Runs the parameterless constructor first, so InitializeComponent has finished before the
    ''' container takes ownership of the button for disposal.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'このコンポーネントは、Windows.Forms コンポーネント クラスの構成をサポートするために必要です。
        Container.Add(Me)

    End Sub

    ''' <summary>
    ''' Both start empty, matching their DefaultValue(""), so the designer writes them out only when
    ''' they have been set.
    ''' </summary>
    Private _MethodName As String = String.Empty
    Private _MenuName As String = String.Empty


    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows.Forms コンポーネント クラスの構成に必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' These attributes only shape the designer's property grid; the value itself is just stored in
    ''' id.
    ''' </summary>
    <Description("メニューIDを設定する。")> _
    <Category("Jalnorex")> _
    <DefaultValue("")> _
    Public Property MenuID As String
        Get
            Return Me.id
        End Get
        Set(ByVal value As String)
            Me.id = value
        End Set
    End Property

    <Category("Jalnorex")> _
    <Description("本ボタン選択時に呼び出すメソッド名を設定する。")> _
    <DefaultValue("")> _
    Public Property MethodName As String
        Get
            Return Me._MethodName
        End Get
        Set(ByVal value As String)
            Me._MethodName = value
        End Set
    End Property

    <Category("Jalnorex")> _
    <DefaultValue("")> _
    <Description("メニュー名称を設定する。")> _
    Public Property MenuName As String
        Get
            Return Me._MenuName
        End Get
        Set(ByVal value As String)
            Me._MenuName = value
        End Set
    End Property

    ''' <summary>
    ''' Branch order matters. Help mode wins over everything, so no screen opens in F1 mode, and the
    ''' user-settings check comes before the name list, so a listed button on that form is handed to
    ''' the form.
    ''' </summary>
    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        '　Ｆ１ヘルプモードの時は、アイテム別のヘルプを表示する。
        If HelpController.Instance.IsItemHelp Then
            '　アイテム別ヘルプ表示
            HelpController.Instance.ShowItemHelp(Me)
            '　ユーザー設定メニュー画面の「項目で指定した画面メソッドを実行するためのボタン」に関する対応
            '　ユーザー設定メニュー画面の「MethodName」プロパティで指定されたメソッドを実行
        ElseIf (TryCast(Me.Parent.Parent.Parent.Parent, frmNkyUserSetteiMenu) IsNot Nothing) Then
            ' TryCast above returns Nothing for any other ancestor type, so this branch runs only
            ' for frmNkyUserSetteiMenu. The base Click event is not raised here.
            Dim form As frmNkyUserSetteiMenu
            form = Me.Parent.Parent.Parent.Parent
            form.OnClick(Me, e)
        ElseIf NullReplace.NStr(Me.Name).Equals("btnNofushoCreate") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnNofushoInput") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyAmanoImport") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyCloudKyuyoMeisaiOutput") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyCloudShoyoMeisaiOutput") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyRodoHokenOutput") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnCloudGensenOutput") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnNenchoRendoSetting") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiAllReCalc1") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiAllReCalc2") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiLock1") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiLock2") _
            OrElse NullReplace.NStr(Me.Name).Equals("btnFrmNkyBasicInfoEntry") Then
            '　勤怠取込ボタンがクリックされたときの処理
            If NullReplace.NStr(Me.Name).Equals("btnFrmNkyAmanoImport") AndAlso TypeOf Me.Parent.Parent Is frmNkyMenuPageUserCustom Then
                ' Only the four import and output buttons also require the grandparent to be
                ' frmNkyMenuPageUserCustom. The recalculation, lock and basic-info buttons open
                ' wherever they sit.
                btnFrmNkyAmanoImport_Click(Me)
                '　Cloud連携給与明細ボタンがクリックされたときの処理
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyCloudKyuyoMeisaiOutput") AndAlso TypeOf Me.Parent.Parent Is frmNkyMenuPageUserCustom Then
                btnFrmNkyCloudKyuyoMeisaiOutput_Click(Me)
                '　Cloud連携賞与明細ボタンがクリックされたときの処理
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyCloudShoyoMeisaiOutput") AndAlso TypeOf Me.Parent.Parent Is frmNkyMenuPageUserCustom Then
                btnFrmNkyCloudShoyoMeisaiOutput_Click(Me)
                '　[労働保険関連社会保険計算日]の初期値が無い場合には、初期値編集画面を表示する
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyRodoHokenOutput") AndAlso TypeOf Me.Parent.Parent Is frmNkyMenuPageUserCustom Then
                btnFrmNkyRodoHokenOutput_Click(Me)
                '　全員計算（給与）
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiAllReCalc1") Then
                ' The Boolean becomes IsKyuyo on the data holder: a name ending in 1 means salary
                ' (True), and one ending in 2 means bonus (False).
                btnFrmNkyMeisaiAllReCalc_Click(Me, True)
                '　全員計算（賞与）
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiAllReCalc2") Then
                btnFrmNkyMeisaiAllReCalc_Click(Me, False)
                '　明細ロック（給与）
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiLock1") Then
                btnFrmNkyMeisaiLock_Click(Me, True)
                '　明細ロック（賞与）
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyMeisaiLock2") Then
                btnFrmNkyMeisaiLock_Click(Me, False)
            ElseIf NullReplace.NStr(Me.Name).Equals("btnFrmNkyBasicInfoEntry") Then
                ' CType throws if the fourth ancestor is not frmNkyMenu. Its IsHokenDisplay is
                ' copied into the holder before the screen named in Tag opens.
                Dim dataHolder As New NkyBasicInfoEntryDataHolder
                dataHolder.IsHokenDisplay = CType(Me.Parent.Parent.Parent.Parent, frmNkyMenu).IsHokenDisplay
                FormController.Instance.Open(Me.Tag, Me.Parent.Parent.Parent.Parent, dataHolder)
            Else
                ' Reached by listed names whose extra condition failed, such as
                ' btnFrmNkyAmanoImport outside frmNkyMenuPageUserCustom. It is also reached by
                ' btnNofushoCreate, btnNofushoInput, btnCloudGensenOutput and
                ' btnNenchoRendoSetting, which have no branch of their own, so they only raise the
                ' ordinary Click event.
                MyBase.OnClick(e)
            End If
        Else
            ' An unset or empty Tag raises the normal Click event. Any other Tag is opened as a
            ' screen with no data holder.
            If String.IsNullOrEmpty(Me.Tag) Then
                MyBase.OnClick(e)
            Else
                FormController.Instance.Open(Me.Tag, Me.Parent.Parent.Parent.Parent, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    '''　勤怠取込ボタンがクリックされたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub btnFrmNkyAmanoImport_Click(ByVal sender As Object)
        ' Failures while opening are shown through NkyCommon.ShowExceptionMessage and not
        ' rethrown, so OnClick returns normally.
        Try
            Dim dataHolder As New NkyAmanoKintaiDataHolder
            ' NStr turns the Object Tag into the screen identifier string; the holder is passed
            ' new and empty.
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, dataHolder)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''　Cloud連携給与明細ボタンがクリックされたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub btnFrmNkyCloudKyuyoMeisaiOutput_Click(ByVal sender As Object)
        ' Same steps and same holder type as btnFrmNkyAmanoImport_Click; only the button's Tag
        ' differs.
        Try
            Dim dataHolder As New NkyAmanoKintaiDataHolder
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, dataHolder)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''　Cloud連携賞与明細ボタンがクリックされたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Public Sub btnFrmNkyCloudShoyoMeisaiOutput_Click(ByVal sender As Object)
        ' Public, unlike the two handlers above, though the body follows the same
        ' open-with-empty-holder pattern.
        Try
            Dim dataHolder As New NkyAmanoKintaiDataHolder
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, dataHolder)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''　[労働保険関連社会保険計算日]の初期値が無い場合には、初期値編集画面を表示する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    ''' <history></history>
    Private Sub btnFrmNkyRodoHokenOutput_Click(ByVal sender As Object)
        Dim checkDateUtil As New DateUtil()
        Dim gwRodoHokenInput As New NkyRodoHokenInputBusinessLogicGW()
        Dim dataHolder As New NkyUserContextData
        ' Copies the owning FormBase's user context into the holder, so the gateway read and the
        ' message below use it. CType throws if the fourth ancestor is not a FormBase.
        dataHolder.SetUserContext(CType(Me.Parent.Parent.Parent.Parent, FormBase).UserContext)

        ' Only the row count of T_NkyRodoHokenSantei in the result is examined below.
        Dim findRodoHokenSanteiData As NkyRodoHokenInputResultData = gwRodoHokenInput.GetData(dataHolder, 1)

        '　データが1件も無い場合
        If findRodoHokenSanteiData.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count = 0 Then
            'メニュー画面の定数を取得するためのインスタンス
            Dim WkNkyMenuPageShahoShori As New frmNkyMenuPageShahoShori

            ' If Komonsaki.FromJigyoNendo falls in year N, the period runs from April 1 of year
            ' N-1 to March 31 of year N. Each end is built as a yyyy/MM/dd string, converted to
            ' Date and formatted by EditCalcMeisaiMessage.
            Dim FromCalcMeisai As String = WkNkyMenuPageShahoShori.EditCalcMeisaiMessage(CType(String.Format("{0}/04/01", dataHolder.Komonsaki.FromJigyoNendo.AddYears(-1).Year), Date))
            Dim ToCalcMeisai As String = WkNkyMenuPageShahoShori.EditCalcMeisaiMessage(CType(String.Format("{0}/03/31", dataHolder.Komonsaki.FromJigyoNendo.Year), Date))
            ' The menu page instance exists only to call EditCalcMeisaiMessage, so it is disposed
            ' once both strings are built and before the dialog appears.
            WkNkyMenuPageShahoShori.Dispose()
            ' The strings fill the FromYear and ToYear placeholders of
            ' Nky_Con_RodoHokenCalcMeisai. Only a Yes answer opens the screen; any other answer
            ' returns without opening anything.
            If UIUtil.ShowMessage(dataHolder, "Nky_Con_RodoHokenCalcMeisai", "FromYear", FromCalcMeisai, "ToYear", ToCalcMeisai, "", "") = DialogResult.Yes Then
                FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, Nothing)
            End If
        Else
            ' When rows already exist, no confirmation is asked and the screen opens directly with
            ' no data holder.
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, Nothing)
        End If
    End Sub

    ''' <summary>
    '''　社保処理メニュー画面　全員再計算ボタンクリック
    ''' </summary>
    ''' <param name="sender">　呼び元コントロール情報（NkyMenuButton）</param>
    ''' <param name="isKyuyo"> True:給与 False:賞与</param>
    ''' <remarks></remarks>
    Public Sub btnFrmNkyMeisaiAllReCalc_Click(ByVal sender As Object, ByVal isKyuyo As Boolean)
        ' The holder carries the salary/bonus choice to the opened screen; any exception is
        ' reported rather than propagated.
        Try
            Dim dataHolder As New NkyMeisaiAllReCalcDataHolder
            dataHolder.IsKyuyo = isKyuyo
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, dataHolder)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''　社保処理メニュー画面　明細ロックボタンクリック
    ''' </summary>
    ''' <param name="sender">　呼び元コントロール情報（NkyMenuButton）</param>
    ''' <param name="isKyuyo"> True:給与 False:賞与</param>
    ''' <remarks></remarks>
    Public Sub btnFrmNkyMeisaiLock_Click(ByVal sender As Object, ByVal isKyuyo As Boolean)
        ' NkyMeisaiLockDataHolder.IsKyuyo defaults to True, so this explicit assignment is what
        ' makes the bonus button (False) reach the screen correctly.
        Try
            Dim dataHolder As New NkyMeisaiLockDataHolder
            dataHolder.IsKyuyo = isKyuyo
            FormController.Instance.Open(NullReplace.NStr(CType(sender, NKyMenuButton).Tag), Me.Parent.Parent.Parent.Parent, dataHolder)
        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
End Class
