Imports Jalnorex.Ixvorio.Framework.UI.JalnorexFileIO
Imports Infragistics.Win.UltraWinTree
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NtoShaClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.JalnorexFileIO
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Nto.Data
Imports Jalnorex.Ixvorio.Common.Iko.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents JalnorexLine7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblZeimushoName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblZeimushoName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblZeimushoNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtZeimushoName As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    ''' <summary>
    ''' Types in this block are written as Framework.UI rather than the full
    ''' Jalnorex.Ixvorio.Framework.UI. Visual Basic resolves that partial name by searching outward
    ''' from Jalnorex.Ixvorio.Nky.UI, through Jalnorex.Ixvorio.Nky, to Jalnorex.Ixvorio. It reaches the
    ''' framework types only while neither inner level holds a namespace called Framework. Adding
    ''' one there would change what these declarations bind to, or stop them compiling, whereas the
    ''' full name used above is not affected.
    ''' </summary>
    Friend WithEvents pnlNendo As Framework.UI.JalnorexPanel
    Friend WithEvents JalnorexLine1 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine2 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine3 As Framework.UI.JalnorexLine
    Friend WithEvents lblJigyoNendoGengo As Framework.UI.JalnorexLabel
    Friend WithEvents lblJigyoNendo As Framework.UI.JalnorexLabel
    Friend WithEvents txtJigyoNendo As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents JalnorexLine52 As Framework.UI.JalnorexLine
    Friend WithEvents lblShukeiTsuki2 As Framework.UI.JalnorexLabel
    Friend WithEvents btnShukeiTsuki As Framework.UI.JalnorexButton
    Friend WithEvents cboShukeiTsuki As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShukeiTsuki As Framework.UI.JalnorexLabel

    ''' <summary>
    ''' The address code and the data-kind codes below are separate lists that happen to share the
    ''' value "1". Keeping them as distinct constants means changing one list cannot alter
    ''' comparisons made against the other.
    ''' </summary>
    Private Const NofushoInyoDataAddressKbnNozeisha As String = "1"
    ''' <summary>
    ''' These codes are strings, so text such as "01" or " 1" never equals "1" in a string
    ''' comparison. The three kinds take "1", "2" and "3", and a new kind needs a value not already
    ''' in this set.
    ''' </summary>
    Private Const NofushoInyoDataKbnNozeisha As String = "1"
    Private Const NofushoInyoDataKbnYago As String = "2"
    Private Const NofushoInyoDataKbnYagoNozeisha As String = "3"

    ''' <summary>
    ''' Field initializers run inside the constructor before its body, so both flags are already
    ''' False when InitializeComponent runs and when any event it raises is handled. The explicit
    ''' False matches the Boolean default, so removing it changes nothing. Setting either flag to
    ''' True here would make it True during control setup as well. Being instance fields, they are
    ''' never shared between two panels.
    ''' </summary>
    Private m_IsSettingData As Boolean = False
    Private m_HasLoaded As Boolean = False
    ''' <summary>
    ''' This field has no initializer, so it is Nothing in a new instance and every use must allow
    ''' for that.
    ''' </summary>
    Private frmProgress As JalnorexProgressDialog

    ''' <summary>
    ''' Keep this public parameterless constructor, because the Windows Forms designer needs one to
    ''' create the panel. Code that reads or changes a control belongs after the InitializeComponent
    ''' call. Before that call the control fields are still Nothing, so any access throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
