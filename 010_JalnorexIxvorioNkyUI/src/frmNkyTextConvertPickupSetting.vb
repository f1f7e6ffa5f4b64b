' Declares the controls and per-form state of a partial form class that derives from frmNkyBase,
' and handles its construction and disposal. The constructor builds the controls through
' InitializeComponent. The DataSet fields and the list-tracking fields hold what the form works on
' at run time. Dispose releases the components container before handing off to the base class.
Imports System.ComponentModel

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.Constants.Common
Imports Jalnorex.Ixvorio.Nky.Data.Constants.NkyText
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Ent = GrapeCity.Win.ElTabelle
Imports FC = GrapeCity.Win.ElTabelle.Formula
Imports Ise = Jalnorex.Ixvorio.Nky.Data.NkyTextConvertResultData

<ClassVersionAttribute("12.1.0")> _
Partial Public Class frmNkyTextConvertPickupSetting : Inherits frmNkyBase

    ''' <summary>
    ''' Stays Nothing unless something assigns it, which is why Dispose checks it before calling
    ''' Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers elsewhere in the class can bind to its events with
    ''' Handles clauses, as can every control field below.
    ''' </summary>
    Friend WithEvents cboDataList As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblDataList As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents pnlPickupSetting As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    ''' <summary>
    ''' Five WorkBook grids follow, and each one has a label of the matching name (lblShainMst,
    ''' lblKyuyoMst and so on, with lblDataKomoku for dgdDataItem).
    ''' </summary>
    Friend WithEvents dgdShainMst As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdKyuyoMst As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdKyuyoData As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdShoyoData As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdDataItem As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents btnAllClear As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnDelete As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblDataKomoku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainMst As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoMst As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoData As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoData As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Each of the five label names has four lines with the same stem, one each for Top, Bottom,
    ''' Left and Right.
    ''' </summary>
    Friend WithEvents linShainMstTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShainMstBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoMstTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoDataTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShoyoDataTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linDataKomokuTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoMstBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoDataBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShoyoDataBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linDataKomokuBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShainMstLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoDataLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoMstLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShoyoDataLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linDataKomokuLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShainMstRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoMstRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linShoyoDataRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linKyuyoDataRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linDataKomokuRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents picPickupSetting As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents JalnorexComboEditor1 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexComboEditor4 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents shtKyuyoMst As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents JalnorexComboEditor3 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexComboEditor2 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor

#Region " メンバー定義 "

    ' データセットID
    Private m_data As Ise
    ''' <summary>
    ''' Each DataSet is created with a fixed DataSetName when the form object is constructed, so
    ''' these fields are not Nothing even before any data is loaded into them.
    ''' </summary>
    Private m_ShainI As New DataSet("ShainInfo")            ' シート.社員マスター
    Private m_KyuyoI As New DataSet("KyuyoInfo")            ' シート.給与データ
    Private m_KyuyoM As New DataSet("KyuyoMeisai")          ' シート.給与明細
    Private m_ShoyoM As New DataSet("ShoyoMeisai")          ' シート.賞与明細
    Private m_Item As New DataSet("DataItem")               ' シート.項目選択

    ''' <summary>
    ''' ListID, delListID and atoListID are Integer fields, so they read as 0 until code assigns
    ''' them.
    ''' </summary>
    Private ListID As Integer                               'リストID
    Private delListID As Integer                            '削除されたリストID
    Private atoListID As Integer                            'あとから選択したコンボボックスのListID
    Private ListName As String                              'リスト名称
    Private SelectedShtName As String                       '選択したシート名
    ''' <summary>
    ''' The explicit = 0 gives the same value as the Integer default, so the counter starts at zero
    ''' for every new form instance.
    ''' </summary>
    Private cboDataList_Leave_Count As Integer = 0          'コンボボックスの変更があったかどうかの判定
#End Region

    ''' <summary>
    ''' InitializeComponent runs first so that the control fields above exist before any other code
    ''' on the form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is reached only when disposing is True and
        ' the container is not Nothing. When disposing is False, no managed objects are touched
        ' here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs on every path, whether or not the container was disposed, so the base
        ' form always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
