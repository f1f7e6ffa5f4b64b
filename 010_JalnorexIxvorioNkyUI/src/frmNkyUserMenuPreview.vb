' Shows a preview of the user-customised main menu. On load the form fetches the menu control data
' for the current user context, puts a new user custom menu page into the page panel, and
' highlights the first menu button. Placing the page also clears the Tag and Name of every
' NKyMenuButton anywhere on the form. A label is then sized to cover the area between two
' placeholder controls, and F12 closes the preview.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' ユーザ設定メインメニュー
''' </summary>
''' <remarks></remarks>
Public Class frmNkyUserMenuPreview : Inherits MenuBase : Implements INkyMenuForm, INkyUserMenuSettei

    ''' <summary>
    ''' Load overwrites this, so any value assigned through MenuData before the form loads is
    ''' replaced.
    ''' </summary>
    Private m_MenuData As NkyMenuControlData

    Private m_MenuPageUser As frmNkyMenuPageUserCustom

    ''' <summary>
    ''' メニューコントロール用データプロパティー。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MenuData() As NkyMenuControlData Implements INkyMenuForm.MenuData
        Get
            Return m_MenuData
        End Get
        Set(ByVal value As NkyMenuControlData)
            m_MenuData = value
        End Set
    End Property

    ''' <summary>
    ''' ロード。
    ''' </summary>
    ''' <param name="sender">このクラス。</param>
    ''' <param name="e">イベント発生時の情報。</param>
    ''' <remarks></remarks>
    Private Sub frmNkyUserMenuPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        '画面プレビュー１回目だけ
        Dim BaseMenuData As NkyMenuControlLogicGW = New NkyMenuControlLogicGW

        'メニューコントロール用データの取得

        Me.m_MenuData = BaseMenuData.GetMenuControlData(Me.UserContext)

        ' A new page is built on each load and handed to SetPanel, which shows it.
        Me.m_MenuPageUser = New frmNkyMenuPageUserCustom

        Me.SetPanel(Me.m_MenuPageUser)

        Me.SetSelectColor(btnMenu0)

        ' Both placeholders must be direct children of the form, because the loop below does not
        ' search nested containers; otherwise a variable stays Nothing and SetBounds throws.
        Dim UserLavelLabel As Control


        Dim txtMenuOrder As Control

        '仮ラベル項目取得処理
        For Each li_ctl As Control In Me.Controls

            If li_ctl.Name = "lblMenuNumber" Then
                UserLavelLabel = li_ctl
            End If

            If li_ctl.Name = "txtMenuOder" Then
                txtMenuOrder = li_ctl
            End If
        Next


        ' Spans from the label's top-left corner to the text box's bottom-right corner. Example:
        ' label at (10,20) and text box at (100,20), 50 wide and 22 high, gives width
        ' 50+(100-10)=140 and height 22+(20-20)=22.
        JalnorexLabel1.SetBounds(UserLavelLabel.Location.X, UserLavelLabel.Location.Y, txtMenuOrder.Width + (txtMenuOrder.Location.X - UserLavelLabel.Location.X), txtMenuOrder.Height + (txtMenuOrder.Location.Y - UserLavelLabel.Location.Y))

    End Sub

    ''' <summary>
    ''' F12クリック時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyUserMenuPreview_F12KeyDown() Handles MyBase.F12KeyDown
        Me.Close()


    End Sub
    ''' <summary>
    ''' ボタンクリック処理。
    ''' </summary>
    ''' <param name="sender">このクラス。</param>
    ''' <param name="e">イベント発生時の情報。</param>
    ''' <remarks></remarks>
    Sub OnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Implements INkyMenuForm.OnClick


    End Sub

    ''' <summary>
    ''' 画面表示処理。
    ''' </summary>
    ''' <param name="Value">表示画面。</param>
    ''' <remarks></remarks>
    Private Sub SetPanel(ByVal Value As Control)

        ' Only the first child is removed, so the panel is expected to hold at most one page at a
        ' time.
        If Me.pnlPage.Controls.Count > 0 Then
            Me.pnlPage.Controls.RemoveAt(0)
        End If

        Value.Location = New System.Drawing.Point(0, 0)
        Me.pnlPage.Controls.Add(Value)
        ' Index 0 puts the page at the front of the z-order.
        Me.pnlPage.Controls.SetChildIndex(Value, 0)

        '各メニューボタンにタグとしてオプションを設定
        Me.SetMenuButtonTag(Me)

        ' The page is shown only after the whole form has been walked for menu buttons.
        Value.Visible = True


    End Sub


    ''' <summary>
    ''' 選択中メニューボタンの表示設定
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Private Sub SetSelectColor(ByVal Value As Object)

        Dim SetButton As JalnorexButton

        ' Value must convert to JalnorexButton, or this assignment throws InvalidCastException.
        SetButton = Value

        SetButton.SupportThemes = False
        SetButton.ButtonStyle = CType(5, Infragistics.Win.UIElementButtonStyle)
        SetButton.BackColor = System.Drawing.Color.FromArgb(153, 204, 255)
        SetButton.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Bold)

    End Sub

    ''' <summary>
    ''' 各メニューボタンにタグとしてオプションを設定
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Private Sub SetMenuButtonTag(ByVal Value As Control)

        Dim lintCnt As Integer
        ' Walks the tree depth first, recursing into every child whether or not it is a menu
        ' button.
        For lintCnt = 0 To Value.Controls.Count - 1
            If TypeOf (Value.Controls(lintCnt)) Is NKyMenuButton Then
                Dim lvrMenuButton As NKyMenuButton
                lvrMenuButton = Value.Controls(lintCnt)
                lvrMenuButton.Tag = ""

                lvrMenuButton.Name = ""
            End If
            'コントロールに子コントロールが存在したら再帰呼び出し
            SetMenuButtonTag(Value.Controls(lintCnt))
        Next

    End Sub

    Sub MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Implements INkyUserMenuSettei.MouseDown

    End Sub

End Class
