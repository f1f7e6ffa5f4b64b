' Once loaded in a parent form, walks the page's control tree and, for each NKyMenuButton, copies
' its menu row's name and either its method name or its form ID onto the button, then attaches the
' parent's click and mouse-down handlers. The parent must implement INkyMenuForm and
' INkyUserMenuSettei and derive from FormBase, or the casts throw.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class frmNkyMenuPageBase

    Private myParent_i As INkyMenuForm
    Private m_MenuData As Jalnorex.Ixvorio.Nky.Data.NkyMenuControlData

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmNkyMenuPageBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no parent form nothing is wired; the menu data is fetched once here and reused for
        ' the whole recursive walk.
        If Me.ParentForm IsNot Nothing Then
            myParent_i = DirectCast(Me.ParentForm, INkyMenuForm)
            m_MenuData = myParent_i.MenuData
            SetHandler(Me)
        End If
    End Sub

    Private Sub SetHandler(ByVal Value As Control)
        Dim userContext = DirectCast(Me.ParentForm, Framework.UI.FormBase).UserContext
        For i As Integer = 0 To Value.Controls.Count - 1
            If TypeOf Value.Controls.Item(i) Is NKyMenuButton Then
                Dim btn As NKyMenuButton = DirectCast(Value.Controls.Item(i), NKyMenuButton)
                ' The key is JimushoID, the button's MenuID and the Komonsaki.FromJigyoNendo date
                ' as a string, and the result is Nothing when no row matches.
                Dim row As Jalnorex.Ixvorio.Nky.Data.NkyMenuControlData.M_NkyMenuControlRow = m_MenuData.M_NkyMenuControl.FindByJimushoIDMenuIDStartYmd(userContext.JimushoID, btn.MenuID, CStr(userContext.Komonsaki.FromJigyoNendo.Date))

                'WEBからフォームを開く場合、フォームＩＤが無いものは従来通り
                If Me.ParentForm.GetType IsNot GetType(frmNkyMenu) _
                    OrElse row Is Nothing OrElse row.FormID = String.Empty Then
                    If row IsNot Nothing Then
                        btn.MethodName = row.MethodName
                        btn.MenuName = row.MenuName
                    End If
                    AddHandler btn.Click, AddressOf myParent_i.OnClick
                Else
                    btn.FormID = row.FormID
                    btn.MenuName = row.MenuName
                    AddHandler btn.Click, AddressOf myParent_i.OnClick
                End If
                AddHandler btn.MouseDown, AddressOf DirectCast(Me.ParentForm, INkyUserMenuSettei).MouseDown
            End If

            ' This runs for every child, so buttons nested in containers at any depth are reached.
            SetHandler(Value.Controls.Item(i))
        Next
    End Sub

End Class
