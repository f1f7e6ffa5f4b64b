' Fills the menu buttons on this user-customizable menu page from stored per-user settings. On
' load it chooses between user-specific and general menu settings and builds a name lookup from
' the buttons of four other menu pages. It then copies each configured button's MenuID and Name
' from the matching source button. initButtons then gives each button its caption and form ID from
' the parent form's menu data, so it must run after the MenuID pass. The four source pages are
' kept only for that lookup and are released when this page is disposed.
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Library

Public Class frmNkyMenuPageUserCustom

    Private WithEvents myParent As Framework.UI.FormBase

    Private m_UserMenuData As NkyUserSetteiMenuData
    Private myParent_i As INkyMenuForm
    Private m_MenuData As NkyMenuControlData
    ''' <summary>
    ''' Maps keys made of a page code plus a MenuNumber to the Name of the source page's button; Add
    ''' appends, so a repeated key keeps every name and readers use the first.
    ''' </summary>
    Private m_ButtonNameCollection As New Specialized.NameValueCollection

    Private jizenToroku As frmNkyMenuPageJizenToroku
    Private kyuyoShori As frmNkyMenuPageKyuyoShori
    Private shoyoShori As frmNkyMenuPageShoyoShori
    Private shahoShori As frmNkyMenuPageShahoShori

    Private Sub frmNkyMenuPageUserCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then

            myParent = CType(Me.ParentForm, Framework.UI.FormBase)

            '親フォームが取得できない場合は処理を終了する
            If myParent Is Nothing Then
                ' Returning here also skips initButtons, so the buttons keep their designer text.
                Return
            End If

            Dim fwkService As Framework.UI.ServiceGateway.FwkUserInfoLogicGW = New Framework.UI.ServiceGateway.FwkUserInfoLogicGW()
            Dim nkyService As New Nky.UI.ServiceGateway.NkyUserSetteiMenuLogicGW
            ' A settings-mode value of "1" selects the user's own menu layout; any other value
            ' loads the general layout.
            If "1".Equals(fwkService.GetNkyUserSetteiMenuKbn(myParent.UserContext)) Then
                m_UserMenuData = nkyService.GetUserSetteiMenuDataUser(myParent.UserContext)
            Else
                m_UserMenuData = nkyService.GetUserSetteiMenuData(myParent.UserContext)
            End If

            jizenToroku = New frmNkyMenuPageJizenToroku
            kyuyoShori = New frmNkyMenuPageKyuyoShori
            shoyoShori = New frmNkyMenuPageShoyoShori
            shahoShori = New frmNkyMenuPageShahoShori


            ' The four pages are created only to collect their button names. They are disposed in
            ' frmNkyMenuPageUserCustom_Disposed.
            Call MakeButtonNameListData("01", jizenToroku)
            Call MakeButtonNameListData("02", kyuyoShori)
            Call MakeButtonNameListData("03", shoyoShori)
            Call MakeButtonNameListData("04", shahoShori)

            ' Must run before initButtons, because SetMenuButton finds captions by the MenuID this
            ' pass assigns.
            Call SetMenuButtonName(Me)
        End If

        ' Runs in design mode as well; initButtons checks for a parent form itself.
        Call initButtons()
    End Sub

    ''' <summary>
    ''' 指定メニューボタンにメニュー名を設定する.
    ''' </summary>
    ''' <param name="Value">指定メニューボタンの親コントロール</param>
    ''' <remarks></remarks>
    Private Sub SetMenuButtonName(ByVal Value As Control)
        Dim index As Integer
        Dim Drow() As DataRow
        Dim menu As NKyMenuButton
        Dim sName() As String

        ' Walks the whole control tree depth-first; the recursive call at the end of the loop also
        ' enters containers such as panels, so nested buttons are reached.
        For index = 0 To Value.Controls.Count - 1
            If TypeOf Value.Controls(index) Is NKyMenuButton Then

                menu = CType(Value.Controls(index), NKyMenuButton)
                ' The filter compares MenuNumber unquoted, so it is matched as a number; only the
                ' first matching row is used.
                Drow = m_UserMenuData.Tables(0).Select("MenuNumber = " & menu.MenuNumber)

                If Drow.Length <> 0 Then
                    If Drow(0).Item("MenuID") IsNot DBNull.Value Then
                        menu.MenuID = CType(Drow(0).Item("MenuID"), String)
                        ' SelectMenuNumber is a key built by MakeButtonNameListData, e.g. page
                        ' code "02" with button number "15" gives "215".
                        sName = m_ButtonNameCollection.GetValues(NullReplace.NStr(Drow(0).Item("SelectMenuNumber")).Trim)
                        If sName IsNot Nothing AndAlso sName.Length <> 0 Then
                            ' The button takes the source button's Name; when the key has no name,
                            ' Name stays unchanged but MenuID is still set.
                            menu.Name = sName(0)
                            ' For fiscal years before 2021, or when Kubun is 1, the entry keyed
                            ' "451" is shown but disabled.
                            If myParent.UserContext.Komonsaki.ToJigyoNendo.Year < 2021 OrElse myParent.UserContext.Komonsaki.Kubun = 1 Then
                                If NullReplace.NStr(Drow(0).Item("SelectMenuNumber")).Trim.Equals("451") Then
                                    menu.Enabled = False
                                End If
                            End If

                        End If
                    Else
                        ' A null MenuID or a missing row leaves MenuID empty, so SetMenuButton
                        ' later finds no row and blanks the caption and tag.
                        menu.MenuID = ""
                    End If
                Else
                    menu.MenuID = ""
                End If
            End If
            SetMenuButtonName(CType(Value.Controls(index), Control))
        Next
    End Sub

    'メニューコード、Tag、Textの設定
    Protected Sub initButtons()
        If Not Me.ParentForm Is Nothing Then
            ' CType throws InvalidCastException if the parent form does not implement
            ' INkyMenuForm.
            myParent_i = CType(Me.ParentForm, INkyMenuForm)
            m_MenuData = myParent_i.MenuData
            SetMenuButton(Me)
        End If
    End Sub

    Private Sub SetMenuButton(ByVal Value As Control)
        Dim index As Integer
        Dim Drow() As NkyMenuControlData.M_NkyMenuControlRow
        Dim menu As NKyMenuButton

        For index = 0 To Value.Controls.Count - 1
            If TypeOf Value.Controls(index) Is NKyMenuButton Then

                menu = CType(Value.Controls(index), NKyMenuButton)
                Drow = CType(m_MenuData.M_NkyMenuControl.Select("MenuID = '" & menu.MenuID & "' "), NkyMenuControlData.M_NkyMenuControlRow())

                If Drow.Length <> 0 Then

                    ' The caption joins the number and the name with a space, e.g. "12 " followed
                    ' by MenuName.
                    menu.Text = menu.MenuNumber & " " & Drow(0).MenuName
                    ' When FromBasicJigyoNendo is on or after the fixed date held in the constant,
                    ' the menu with ID mnuNkyShotokuKakudaiOutput gets a fixed caption instead of
                    ' its stored MenuName.
                    If System.DateTime.Compare(New DateTime(637843680000000000L), myParent.UserContext.Komonsaki.FromBasicJigyoNendo) <= 0 Then
                        If menu.MenuID.Equals("mnuNkyShotokuKakudaiOutput") Then
                            menu.Text = menu.MenuNumber & " " & "賃上げ促進税制資料出力"
                        End If
                    End If
                    menu.Tag = Drow(0).FormID

                Else
                    menu.Text = ""
                    menu.Tag = ""
                End If


            End If
            SetMenuButton(CType(Value.Controls(index), Control))
        Next
    End Sub


    ''' <summary>
    ''' Recursively records each NKyMenuButton in the given page under the page code and its
    ''' MenuNumber.
    ''' </summary>
    Private Sub MakeButtonNameListData( _
                                    ByVal SelectMenuNumber As String, _
                                    ByVal Value As Control)

        Dim index As Integer
        Dim menuNum As String
        Dim menu As NKyMenuButton
        For index = 0 To Value.Controls.Count - 1
            If TypeOf Value.Controls(index) Is NKyMenuButton Then
                menu = CType(Value.Controls(index), NKyMenuButton)
                ' Converting the code to Integer drops the leading zero: "01" with MenuNumber "23"
                ' gives key "123".
                menuNum = CType(SelectMenuNumber, Integer) & menu.MenuNumber
                m_ButtonNameCollection.Add(menuNum, menu.Name)
            End If
            MakeButtonNameListData(SelectMenuNumber, CType(Value.Controls(index), Control))
        Next

    End Sub

    ''' <summary>
    ''' Releases the four lookup pages created in Load; the null checks cover a Load that exited
    ''' early or ran in design mode.
    ''' </summary>
    Private Sub frmNkyMenuPageUserCustom_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If jizenToroku IsNot Nothing Then
            jizenToroku.Dispose()
            jizenToroku = Nothing
        End If
        If kyuyoShori IsNot Nothing Then
            kyuyoShori.Dispose()
            kyuyoShori = Nothing
        End If
        If shoyoShori IsNot Nothing Then
            shoyoShori.Dispose()
            shoyoShori = Nothing
        End If
        If shahoShori IsNot Nothing Then
            shahoShori.Dispose()
            shahoShori = Nothing
        End If
    End Sub

End Class
