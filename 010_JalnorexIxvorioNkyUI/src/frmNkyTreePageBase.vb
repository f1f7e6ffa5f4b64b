' Base page for tree-navigated input screens. Each page sits inside a frmNkyTreeInputBase parent
' form, borrows that form's user context, and uses the confirm button either to move to the next
' page or to close the parent. It records the last dialog key and whether confirm was pressed, so
' other code can read how navigation began. PageClose wraps PageBeforeSelect with the isPageClose
' flag raised. The my-number region assumes the parent is frmNkyShainInfoInput: it checks licence
' permission, asks a gateway whether an ID exists, fills a one-row table for an input dialog
' created at runtime, copies the returned IDs back into the parent's datasets, and paints a status
' label.
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("11.3.50")> _
Partial Public Class frmNkyTreePageBase
    Inherits Framework.UI.TreePageBase2
#Region "変数定義"
    Private mNkyUserContextData As NkyUserContextData

    ''' <summary>
    ''' 最終入力キーデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private mLastKeyData As System.Windows.Forms.Keys

    ''' <summary>
    ''' 確認ボタン押下判定用
    ''' </summary>
    ''' <remarks>確認ボタンを押下して画面を閉じるか否か判定する為に定義
    ''' </remarks>
    Private mIsAffirmationClick As Boolean

    ''' <summary>
    ''' ページ終了フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Protected isPageClose As Boolean = False

#End Region

#Region " Windows フォーム デザイナで生成されたコード "
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 自身を内包する入力親フォーム
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ParentfrmNkyTreeInputBase() As frmNkyTreeInputBase
        Get
            ' TypeOf is also False for Nothing, so a page with no parent form, or with a parent of
            ' another type, gets Nothing rather than an exception.
            If TypeOf Me.ParentForm Is frmNkyTreeInputBase Then
                Return DirectCast(Me.ParentForm, frmNkyTreeInputBase)
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region "メソッド"
    ''' <summary>
    '''  確認ボタン押下時に
    ''' 次画面へ進む or フォームを閉じる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAffirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAffirmation.Click
        Try
            Dim parent As frmNkyTreeInputBase

            parent = Me.ParentfrmNkyTreeInputBase
            ' The flag is raised before any navigation, so code reached from MoveNextPage, MyClose
            ' or the page-select calls sees it through IsAffirmationClick. Nothing in this method
            ' resets it.
            mIsAffirmationClick = True
            ' A page that is not the last just advances. On the last page, a parent named
            ' frmNkyShainInfoInput gets the special routing below, and any other parent is closed.
            If Me.IsLastPage Then
                ' The parent is matched by Name, not by type, and that match is what the
                ' DirectCast on the next line relies on.
                If (Me.ParentForm.Name.Equals("frmNkyShainInfoInput")) Then
                    Dim readMode As Integer = DirectCast(ParentForm, frmNkyShainInfoInput).shainMode

                    ' When shainMode is 2 and the parent's F7 function is disabled, the page
                    ' advances and none of the node handling below runs.
                    If (readMode = 2) AndAlso (Not parent.UclBaseFunctionControl.F7Enabled) Then
                        parent.MoveNextPage()
                        Exit Sub
                    End If

                    If Not TreeControler.Nodes(0).Nodes("frmNkyShainBasicInfo").Selected Then
                        '基本情報以外のページから確認ボタンで遷移した場合は、基本情報ページ以外は
                        '遷移履歴にない為、そのままPrevを行うと従業員一覧に戻ってしまう為、強制的に基本情報を遷移履歴に入れる
                        TreeControler.Nodes(0).Nodes("frmNkyShainBasicInfo").CheckedState = System.Windows.Forms.CheckState.Checked
                        parent.MoveNextPage()
                    Else
                        ' With the basic-info node already selected, the page's own leave check
                        ' runs, and PageAfterSelect follows only when that check returns False.
                        If Not Me.PageBeforeSelect Then
                            Me.PageAfterSelect()
                        End If
                    End If

                    Exit Sub
                End If
                parent.MyClose()
            Else
                parent.MoveNextPage()
            End If

        Catch ex As Exception
            ' Any failure in the routing is rethrown as Pap05Exception with the original as the
            ' inner exception, so the cause is kept.
            Throw New Framework.Library.Pap05Exception("確認ボタン押下時の処理でエラーが発生しました。", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the page's leave check in close mode. Code reached from PageBeforeSelect sees
    ''' isPageClose as True, and the flag is False again once the call returns normally.
    ''' </summary>
    Public Function PageClose() As Boolean
        Dim ret As Boolean

        ret = False
        Me.isPageClose = True
        ret = Me.PageBeforeSelect()
        Me.isPageClose = False
        Return ret

    End Function
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' ユーザーコンテキスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserContext() As NkyUserContextData
        Get
            ' Getter and setter both forward to the parent form. Without a frmNkyTreeInputBase
            ' parent the getter returns Nothing and the setter discards the value, so the
            ' my-number members that dereference UserContext need the page to be hosted.
            If ParentfrmNkyTreeInputBase Is Nothing Then
                Return Nothing
            End If
            Return ParentfrmNkyTreeInputBase.UserContext
        End Get
        Set(ByVal value As NkyUserContextData)
            If ParentfrmNkyTreeInputBase IsNot Nothing Then
                ParentfrmNkyTreeInputBase.UserContext = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exposes the confirm button so code outside the page can reach it.
    ''' </summary>
    Public ReadOnly Property AffermButton() As Framework.UI.JalnorexButton
        Get
            Return Me.btnAffirmation
        End Get
    End Property
#End Region

#Region "基本情報入力"

    ''' <summary>
    ''' ダイアログキー処理
    ''' </summary>
    ''' <param name="keyData">キーデータ</param>
    ''' <returns>基底クラスの処理結果</returns>
    ''' <remarks>最終入力キーデータを保持する</remarks>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The key is stored before the base class handles it, so LastKeyData holds it even when
        ' the base consumes the key and returns True.
        mLastKeyData = keyData
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' 最終入力キーデータを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns>最終入力キーデータ</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LastKeyData() As System.Windows.Forms.Keys
        Get
            Return mLastKeyData
        End Get
    End Property

    ''' <summary>
    ''' 確認ボタン押下有無
    ''' </summary>
    ''' <value></value>
    ''' <returns>確認ボタンが押下された場合はTrue</returns>
    ''' <remarks></remarks>
    Public Property IsAffirmationClick() As Boolean
        Get
            Return mIsAffirmationClick
        End Get
        Set(ByVal value As Boolean)
            mIsAffirmationClick = value
        End Set
    End Property

    ''' <summary>
    ''' 最終入力キーデータをクリア
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub ClearLastKey()
        ' Keys.None means no key is recorded; the next ProcessDialogKey call overwrites it.
        mLastKeyData = Keys.None

    End Sub

#End Region

#Region "マイナンバー関連"
    Protected ReadOnly Property CanUseMyNumberInput() As Boolean
        Get
            ' The permission is fetched from AccessController once per page instance and cached,
            ' so later reads reuse it and do not see a licence change while the page is open. Any
            ' value other than NO counts as usable.
            If m_LicenceFuncPermission Is Nothing Then
                m_LicenceFuncPermission = AccessController.Instance.HasMyNumberLicenceFuncPermission(DirectCast(UserContext, UserContextData), UserContext.User.UserID)
            End If
            Return (CType(m_LicenceFuncPermission, FwkConst.LicenceFuncPermissionKbn) <> FwkConst.LicenceFuncPermissionKbn.NO)
        End Get
    End Property
    ''' <summary>
    ''' Nothing means the permission has not been queried yet.
    ''' </summary>
    Private m_LicenceFuncPermission As FwkConst.LicenceFuncPermissionKbn? = Nothing

    Protected ReadOnly Property CanUseMyNumberLockStatus() As Boolean
        Get
            ' TreeBase must be a frmNkyShainInfoInput; CType throws InvalidCastException for any
            ' other form type.
            Return CType(TreeBase, frmNkyShainInfoInput).canUseMyNumberLockStatus
        End Get
    End Property

    Protected Function IsExistMyNumber(ByVal targetMyNumberID As Integer) As Boolean
        Dim result As Boolean

        result = False
        ' Non-positive IDs count as absent without a gateway call; for example, 0 returns False at
        ' once.
        If targetMyNumberID <= 0 Then
            Return result
        End If
        Dim personalNumberInfoGW As FwkMyNumberUtilLogicGW = New FwkMyNumberUtilLogicGW()
        ' Otherwise the gateway decides, scoped to the Komonsaki ID of the current user context.
        result = personalNumberInfoGW.IsMyNumberExist(UserContext, UserContext.Komonsaki.KomonsakiID, targetMyNumberID, String.Empty)

        Return result
    End Function

    Protected Function ShowMyNumberInput() As DialogResult
        Dim holder As CmmNumberRelationDataHolder
        Dim result As DialogResult
        Dim uf As Object
        Dim nkyToMnbInyo As System.Data.DataTable

        ' The table name and column names form what the input dialog reads and writes back in this
        ' same row.
        nkyToMnbInyo = New System.Data.DataTable("C_NkyToMnbInyoData")
        nkyToMnbInyo.Columns.Add("KomonsakiNo", GetType(String))
        nkyToMnbInyo.Columns.Add("SubSystemID", GetType(String))
        nkyToMnbInyo.Columns.Add("ShainCode", GetType(String))
        nkyToMnbInyo.Columns.Add("BukaCode", GetType(String))
        nkyToMnbInyo.Columns.Add("BukaName", GetType(String))
        nkyToMnbInyo.Columns.Add("JigyoshoCode", GetType(String))
        nkyToMnbInyo.Columns.Add("JigyoshoName", GetType(String))
        nkyToMnbInyo.Columns.Add("ShainName", GetType(String))
        nkyToMnbInyo.Columns.Add("Address", GetType(String))
        nkyToMnbInyo.Columns.Add("TaishokuKbn", GetType(Boolean))
        nkyToMnbInyo.Columns.Add("MnbID", GetType(Integer))
        nkyToMnbInyo.Columns.Add("HaiName", GetType(String))
        nkyToMnbInyo.Columns.Add("HaiAddress", GetType(String))
        nkyToMnbInyo.Columns.Add("HaiKojoResult", GetType(Boolean))
        nkyToMnbInyo.Columns.Add("HaiMnbID", GetType(Integer))
        ' Ten slots of four columns each are added, from FuyoName1 to FuyoMnbID10, so together
        ' with the 15 above the table has 55 columns.
        For i As Integer = 1 To 10
            nkyToMnbInyo.Columns.Add($"FuyoName{i}", GetType(String))
            nkyToMnbInyo.Columns.Add($"FuyoKojoResultKbn{i}", GetType(Boolean))
            nkyToMnbInyo.Columns.Add($"FuyoAddress{i}", GetType(String))
            nkyToMnbInyo.Columns.Add($"FuyoMnbID{i}", GetType(Integer))
        Next
        nkyToMnbInyo.AcceptChanges()


        Dim nkyToMnbInyoRow As DataRow
        nkyToMnbInyoRow = nkyToMnbInyo.NewRow()
        nkyToMnbInyoRow("KomonsakiNo") = UserContext.Komonsaki.KomonsakiID
        nkyToMnbInyoRow("SubSystemID") = "Nky"
        ' 基本
        Dim shainBasicInfoRow As NkyShainInfoData.M_NkyShainInfoRow = Nothing
        ' Only the first M_NkyShainInfo row is used as the employee row.
        With DirectCast(ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyShainInfoData.M_NkyShainInfo
            If .Count <> 0 Then
                shainBasicInfoRow = .Item(0)
            End If
        End With
        nkyToMnbInyoRow("ShainCode") = shainBasicInfoRow.NShainCode
        nkyToMnbInyoRow("BukaCode") = shainBasicInfoRow.NBukaCode
        Dim bukaName As String
        bukaName = DirectCast(ParentForm, frmNkyShainInfoInput).GetBukaName(shainBasicInfoRow.BukaCode)
        ' When no name is found, the BukaName column stays DBNull.
        If Not String.IsNullOrEmpty(bukaName) Then
            nkyToMnbInyoRow("BukaName") = bukaName
        End If


        nkyToMnbInyoRow("JigyoshoCode") = shainBasicInfoRow.NJigyoshoCode
        Dim jigyoshoName As NkyJigyoshoData = DirectCast(ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyJigyoshoData
        If jigyoshoName IsNot Nothing Then
            ' Picks the JigyoshoName whose JigyoshoCode equals the employee's, and FirstOrDefault
            ' gives Nothing when there is no match. When the parent has no NkyJigyoshoData, the
            ' column is left untouched.
            Dim jigyoshoQuery = From r In jigyoshoName.M_NkyJigyosho _
                                Let colJigyoCode = r.Field(Of Integer)("JigyoshoCode") _
                                Let colJigyoshoName = r.Field(Of String)("JigyoshoName") _
                                Where shainBasicInfoRow.JigyoshoCode.Equals(colJigyoCode) _
                                Select colJigyoshoName
            nkyToMnbInyoRow("JigyoshoName") = jigyoshoQuery.FirstOrDefault
        End If
        nkyToMnbInyoRow("ShainName") = shainBasicInfoRow.NShainName
        ' Address1 and Address2 are joined with no separator.
        nkyToMnbInyoRow("Address") = (shainBasicInfoRow.Address1 + shainBasicInfoRow.Address2)

        nkyToMnbInyoRow("MnbID") = shainBasicInfoRow.NShainMyNumberID

        ' 配偶者
        Dim haigushaInfoData As NkyShainHaigushaData = DirectCast(ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyShainHaigushaData
        ' 扶養者
        Dim fuyoshaData As NkyShainFuyoshaData = DirectCast(ParentForm, frmNkyShainInfoInput).NkyShainInfoInputData.NkyShainFuyoshaData
        ' Only the first M_NkyShainHaigusha row is copied, and HaiAddress is set to DBNull.
        ' HaiKojoResult, TaishokuKbn and the FuyoKojoResultKbn and FuyoAddress columns are never
        ' filled by this method.
        If haigushaInfoData IsNot Nothing Then
            If haigushaInfoData.M_NkyShainHaigusha.Rows.Count <> 0 Then
                Dim haigushaInfoRow As NkyShainHaigushaData.M_NkyShainHaigushaRow
                haigushaInfoRow = haigushaInfoData.M_NkyShainHaigusha.Item(0)

                nkyToMnbInyoRow("HaiName") = haigushaInfoRow.NHaiName
                nkyToMnbInyoRow("HaiAddress") = System.DBNull.Value
                nkyToMnbInyoRow("HaiMnbID") = haigushaInfoRow.NHaiMyNumberID
            End If
        End If

                ' Dependants are copied whether or not a spouse row exists.
                If fuyoshaData IsNot Nothing Then
                    Dim index As Integer = 0
                    For Each fuyoshaInfoRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In fuyoshaData.M_NkyShainFuyosha.Rows
                        ' The slot comes from FuyoID, not from row position. A row with FuyoID 3
                        ' fills FuyoName3 and FuyoMnbID3, and slots with no matching row stay
                        ' DBNull.
                        index = fuyoshaInfoRow.FuyoID
                        nkyToMnbInyoRow($"FuyoName{index}") = fuyoshaInfoRow.NFuyoName
                        nkyToMnbInyoRow($"FuyoMnbID{index}") = fuyoshaInfoRow.NFuyoMyNumberID
                    Next

                End If
        nkyToMnbInyo.Rows.Add(nkyToMnbInyoRow)
        ' AcceptChanges marks the single row Unchanged before the table is handed over.
        nkyToMnbInyo.AcceptChanges()

        holder = New CmmNumberRelationDataHolder()
        holder.ShoriKbn = String.Empty
        ' The table is wrapped in a DataSet named SubsystemInyoDs; for this call ShoriKbn is empty
        ' and NumberIkkatsuDs is Nothing.
        holder.SubsystemInyoDs = New DataSet("SubsystemInyoDs")
        holder.SubsystemInyoDs.Tables.Add(nkyToMnbInyo)
        holder.NumberIkkatsuDs = Nothing

        ' Only the local reference is dropped; the table remains in the holder's DataSet.
        nkyToMnbInyo = Nothing


        ' Cancel is the default result and is returned unchanged when the dialog cannot be
        ' created.
        result = DialogResult.Cancel

        ' The dialog form is created by name from Number.UI.dll at runtime, and a Nothing result
        ' skips the dialog entirely.
        uf = InstanceUtil.CreateInstance("Number.UI.dll", "frmCmmKomonsakiJugyoinMyNumberInput")

        If uf IsNot Nothing Then
            ' The dialog is shown modally with the parent form as owner. It works on the holder,
            ' so its results come back in the same table row.
            result = FormController.Instance.ShowDialog(DirectCast(uf, FormBase), DirectCast(Me.ParentForm, FormBase), holder)
            If result = DialogResult.OK Then
                ' On OK, the IDs flow back into the parent's datasets: the employee's MnbID
                ' always, HaiMnbID only when a Haigusha row exists, and one FuyoMnbID per
                ' dependant row.
                shainBasicInfoRow.NShainMyNumberID = holder.SubsystemInyoDs.Tables(0).Rows(0).Item("MnbID")
                If haigushaInfoData IsNot Nothing AndAlso haigushaInfoData.M_NkyShainHaigusha.Rows.Count <> 0 Then
                    haigushaInfoData.M_NkyShainHaigusha(0).NHaiMyNumberID = holder.SubsystemInyoDs.Tables(0).Rows(0).Item("HaiMnbID")
                End If
                If fuyoshaData IsNot Nothing Then
                    For kensu As Integer = 1 To fuyoshaData.M_NkyShainFuyosha.Count Step 1
                        ' Each dependant row receives column FuyoMnbID{FuyoID}, matching the fill.
                        ' Only columns 1 to 10 exist, so any other FuyoID makes the column lookup
                        ' fail.
                        fuyoshaData.M_NkyShainFuyosha(kensu - 1).NFuyoMyNumberID = holder.SubsystemInyoDs.Tables(0).Rows(0).Item($"FuyoMnbID{fuyoshaData.M_NkyShainFuyosha(kensu - 1).FuyoID}")
                    Next
                End If

            End If
        End If

        Return result
    End Function

    Protected Function ShowMyNumberClearMessage() As DialogResult
        ' Shows the Con_NumberIDClear message with no fill-in values and returns the button the
        ' user chose.
        Return UIUtil.ShowMessage(UserContext, "Con_NumberIDClear", "", "", "", "", "", "")
    End Function

    Protected Function ShowMyNumberAllClearMessage() As DialogResult
        ' Same as above, but with the Nky_Con_NumberIDAllClear message.
        Return UIUtil.ShowMessage(UserContext, "Nky_Con_NumberIDAllClear", "", "", "", "", "", "")
    End Function
    Protected Sub SetMyNumberStatus(ByVal targetLabelControl As Framework.UI.JalnorexLabel, ByVal isInputSumi As Boolean)
        Dim containerAppearance As Infragistics.Win.AppearanceBase

        ' A centred appearance is created only when the label has none, so an existing appearance
        ' keeps its alignment and only its BackColor changes below.
        If targetLabelControl.Appearance Is Nothing Then
            containerAppearance = New Infragistics.Win.Appearance()
            containerAppearance.TextHAlignAsString = "Center"
            containerAppearance.TextVAlignAsString = "Middle"
            targetLabelControl.Appearance = containerAppearance
        End If
        ' Lock status takes priority: when CanUseMyNumberLockStatus is False, the label shows 保管中
        ' on orange whatever isInputSumi says. Otherwise isInputSumi chooses 入力済 on sky blue or
        ' 未入力 on pink.
        If Not CanUseMyNumberLockStatus Then
            targetLabelControl.Text = "保管中"
            targetLabelControl.Appearance.BackColor = Color.FromArgb(255, 192, 0)
        ElseIf isInputSumi Then
            targetLabelControl.Text = "入力済"
            targetLabelControl.Appearance.BackColor = Color.SkyBlue
        Else
            targetLabelControl.Text = "未入力"
            targetLabelControl.Appearance.BackColor = Color.Pink
        End If
    End Sub

    Protected Function ValidateMyNumberExistPermission() As Boolean

        ' Unlike CanUseMyNumberInput, this asks AccessController on every call with no caching.
        ' When permission is NO, it shows the Cmm_MyNumberKengenNotErr message and then returns
        ' False.
        If AccessController.Instance.HasMyNumberLicenceFuncPermission(UserContext, UserContext.User.UserID) = FwkConst.LicenceFuncPermissionKbn.NO Then
            UIUtil.ShowMessage(UserContext, "Cmm_MyNumberKengenNotErr", "", "", "", "", "", "")
            Return False
        End If

        Return True
    End Function

#End Region

End Class
