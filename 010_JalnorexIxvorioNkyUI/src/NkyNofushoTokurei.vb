' Declares a Windows Forms user control that implements INkyNofushoInputControl. It holds labels
' and line shapes, three numeric editors, and a panel with two radio buttons, two combo editors
' and a button whose names point to choosing a totalling period. String constants give the codes
' for the first and second half terms and for which name kind is printed on a payment slip. Two
' Boolean flags and a progress dialog field are also declared here.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway.Character
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.Pap.NkyNofusho
Imports Nky.Data.IkoData
Imports Newtonsoft.Json
Imports System.Windows.Forms
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method with a Handles clause attach to these controls. Assigning
    ''' a new instance to one of these fields moves those handlers to the new control, so replacing
    ''' a control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents lblHiyatoiShikyu3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblHiyatoiShikyu2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblHiyatoiShikyu1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoDate2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyo1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblBokyuKyuyo2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblBokyuKyuyo1 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine49 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine13 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine14 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine48 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine46 As Framework.UI.JalnorexLine
    Friend WithEvents lblKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaiDate As Framework.UI.JalnorexLabel
    Friend WithEvents lblJinin As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine33 As Framework.UI.JalnorexLine
    ''' <summary>
    ''' Three numeric editors are the only value-entry boxes declared here; the other grid items are
    ''' labels and lines.
    ''' </summary>
    Friend WithEvents txtZeiriShikyu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtTaishokuShikyu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtHiyatoiZei As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblZeigaku As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuGaku As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine8 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine15 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine9 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine19 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine22 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine23 As Framework.UI.JalnorexLine
    Friend WithEvents lblChoseiFusokuZei1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblChoseiFusokuZei2 As Framework.UI.JalnorexLabel
    Friend WithEvents linNofuBackColor As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine52 As Framework.UI.JalnorexLine
    Friend WithEvents pnlShukeiKkn As Framework.UI.JalnorexPanel
    ''' <summary>
    ''' The two radio buttons are declared right after the panel. Their names pair with the KamiKi
    ''' and ShimoKi codes below.
    ''' </summary>
    Friend WithEvents optShukeiKknShimo As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShukeiKknKami As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblShukeiKknToTsuki As Framework.UI.JalnorexLabel
    Friend WithEvents lblShukeiKknFromTsuki As Framework.UI.JalnorexLabel
    Friend WithEvents btnShukeiKkn As Framework.UI.JalnorexButton
    ''' <summary>
    ''' The From and To combo editors are declared as a pair with their month labels.
    ''' </summary>
    Friend WithEvents cboShukeiKknTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShukeiKkn2 As Framework.UI.JalnorexLabel
    Friend WithEvents cboShukeiKknFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShukeiKkn1 As Framework.UI.JalnorexLabel

#Region "列挙体"
    '上期
    Private Const KamiKi As String = "1"
    '下期
    Private Const ShimoKi As String = "2"
    '納付書印字データ区分定数(納税者のみ)
    Private Const NofushoInyoDataAddressKbnNozeisha As String = "1"
    '納付書印字データ区分定数(納税者のみ)
    Private Const NofushoInyoDataKbnNozeisha As String = "1"
    '納付書印字データ区分定数(屋号のみ)
    Private Const NofushoInyoDataKbnYago As String = "2"
    '納付書印字データ区分定数(屋号と納税者名イコール)
    Private Const NofushoInyoDataKbnYagoNozeisha As String = "3"

#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Visual Basic sets a Boolean field to False at construction, so this flag stays False until
    ''' code sets it.
    ''' </summary>
    Private m_IsSettingData As Boolean

    ''' <summary>
    ''' Also False at construction and stays that way until set.
    ''' </summary>
    Private m_HasLoaded As Boolean

    ''' <summary>
    ''' Holds Nothing until assigned. Because it is not declared WithEvents, no Handles clause can
    ''' bind to its events.
    ''' </summary>
    Private frmProgress As Jalnorex.Ixvorio.Framework.UI.JalnorexProgressDialog
#End Region

End Class
