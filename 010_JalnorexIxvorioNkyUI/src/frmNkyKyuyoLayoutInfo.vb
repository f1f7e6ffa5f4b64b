' Declares the state of a payroll layout form built on frmNkyTreePageBase. It holds the designer
' controls for the Kintai, Shikyu, Kojo and Other sections and the fixed captions for the summary
' rows. It also keeps the cached master-data records, the attributes of the currently selected
' item, and the per-section control lookups and flags. Because the class is Partial, every field
' here is shared with any other declaration of the same class, and each one keeps its language
' default (Nothing, 0 or False) until it is assigned.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library,Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.UI,Jalnorex.Ixvorio.Framework.UI.ServiceGateway.NewFramework,GrapeCity.Win.Input,GrapeCity.Win.BaseGrid
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.tmp
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Common
Imports GrapeCity.Win.MultiRow.TemplateBinding
Imports GrapeCity.Win.MultiRow.Internal

<ClassVersionAttribute("10.0.0")>
Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls as Friend WithEvents lets any Handles clause in the class bind to
    ''' their events, and assigning a new instance to one of these fields moves those handlers onto
    ''' the new control.
    ''' </summary>
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The attendance text editors declared here are numbered 01 to 12, 14 to 17 and 22 to 24. Only
    ''' number 01 also has a combo editor, cboKintai01.
    ''' </summary>
    Friend WithEvents txtKintai01 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKintai01 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    ''' <summary>
    ''' cboKoyouKbn is the only combo editor here without a section number, and it sits beside the
    ''' lblKoyouKbn labels.
    ''' </summary>
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKintai09 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai08 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai07 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai06 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai05 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai04 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai03 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai02 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai10 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai11 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai12 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai22 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai23 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai24 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai14 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai15 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai16 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai17 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    ''' <summary>
    ''' The deduction combo editors are numbered 01 to 09, 13 to 23, 25 and 31 to 33. Unlike the
    ''' attendance series, these numbers have no matching text editors.
    ''' </summary>
    Friend WithEvents cboKojo31 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo32 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo33 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo25 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo22 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo23 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo14 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo15 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo16 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo17 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo18 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo19 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo20 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo21 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo13 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo02 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo03 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo04 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo05 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo06 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo07 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo08 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo09 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo01 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The Other section pairs a combo editor with a text editor for each of its two numbers, 01
    ''' and 02.
    ''' </summary>
    Friend WithEvents cboOther01 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents txtOther01 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboOther02 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents txtOther02 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    ''' <summary>
    ''' The four gpb panels use the same section words (Kintai, Shikyu, Kojo, Other) as the control
    ''' arrays below.
    ''' </summary>
    Friend WithEvents gpbKintai As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents gpbShikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents gpbKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents gpbOther As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents lblOther As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>
    ''' txtKojyoYobi and cboKojiYobi are declared apart from the numbered cboKojo series and use
    ''' their own spellings, so name-based lookups built from the Koj prefix plus a number would not
    ''' produce them.
    ''' </summary>
    Friend WithEvents txtKojyoYobi As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojiYobi As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyouKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    ''' <summary>
    ''' pnlKani1 to pnlKani7 are seven separate panels, declared beside the two optKaniYoshikiKbn
    ''' radio buttons and lblKaniYoshikiKbn.
    ''' </summary>
    Friend WithEvents pnlKani1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani2 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani3 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani4 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani5 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani6 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKani7 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents optKaniYoshikiKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKaniYoshikiKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents btnImageHyoji As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    ''' <summary>
    ''' A single ToolTip component can hold tip text for many controls at once, so one instance
    ''' covers the whole form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblKaniYoshikiKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

#Region "Const"
    ''' <summary>
    ''' These captions are fixed Japanese labels for the summary rows: total pay, statutory
    ''' deductions total, deductions total, adjustment, and grand total of deductions.
    ''' </summary>
    Private Const TOTAL_PAID As String = "総支給額"
    Private Const DELETE_BY_LAW As String = "法定控除計"
    Private Const DELETE_TOTAL As String = "控除合計"
    Private Const ADJUST As String = "調整"
    Private Const DELETE_TOTAL_ALL As String = "控除総計"
    ''' <summary>
    ''' These short strings match the leading letters of the control field names. For example, "cbo"
    ''' plus "Koj" begins cboKojo01, and "txt" plus "Kin" begins txtKintai01.
    ''' </summary>
    Private Const STR_KIN As String = "Kin"
    Private Const STR_SHI As String = "Shi"
    Private Const STR_KOJ As String = "Koj"
    Private Const STR_OTH As String = "Oth"
    Private Const STR_CBO As String = "cbo"
    Private Const STR_TXT As String = "txt"
#End Region

#Region "Fields"

    '月給・日給月給データ
    Private resultData As NkyKyuyoInfoEntryResultData

    '給与雇用分類マスタデータ
    Private nkyKoyouKbn As NkyKoyouKbnData '給与雇用分類マスタデータ

    '給与レイアウト選択マスタデータ格納
    Private nkyKyuyoLayout As NkyKyuyoLayoutData

    '給与勤怠項目マスタデータ格納
    Private nkyKyuyoKintai As NkyKyuyoKintaiData

    '給与単価項目マスタデータ格納
    Private nkyKyuyoTanka As NkyKyuyoTankaData

    '給与支給項目マスタデータ格納
    Private nkyKyuyoShikyu As NkyKyuyoShikyuData

    '給与控除項目マスタデータ格納
    Private nkyKyuyoKojo As NkyKyuyoKojoData

    '給与その他項目マスタデータ格納
    Private nkyKyuyoSonota As NkyKyuyoSonotaData

    '給与有給項目マスタデータ格納
    Private nkyKyuyoYukyuData As NkyKyuyoYuukyuData

    '給与項目属性項目マスタデータ格納
    Private nkyKyuyoKoumokuZokusei As NkyKyuyoKoumokuZokuseiData

    ''' <summary>
    ''' Holds a basic-information master record, and is Nothing until it is assigned.
    ''' </summary>
    Private nkyBasicInfo As NkyBasicInfoData

    ''' <summary>
    ''' Holds an output-style master record, and is Nothing until it is assigned.
    ''' </summary>
    Private nkyOutputStyle As NkyOutputStyleData

    '事務所情報データ
    Private nkyJimushoInfo As NkyJimushoInfoData

    '選択している雇用分類のLayoutID 
    Private layoutKoyouKbnID As Integer

    '選択している項目のID 
    Private koumokuIDLayout As Integer

    '選択している項目の区分
    Private koumokuLayoutKbn As String

    '選択している項目のLayoutID 
    Private koumokuLayoutID As Integer

    '選択している項目の有給ID
    Private koumokuYukyuID As Integer

    '選択している項目の有給区分
    Private koumokuYukyuKBN As String

    '選択している項目の名称
    Private koumokuDisplayName As String

    '選択している項目の表示順番
    Private hyojiJunjo As Integer

    '選択している項目の表示設定
    Private koumokuHyojiNameKbn As Boolean

    ''' <summary>
    ''' A Hashtable accepts any object as key and value, so each read returns Object and must be
    ''' cast. A lookup for a key that was never added returns Nothing rather than throwing.
    ''' </summary>
    Private itemtable As Hashtable
    ''' <summary>
    ''' These tables are kept apart by control kind, one for text editors and one for combo editors,
    ''' so a key for one kind cannot overwrite an entry for the other.
    ''' </summary>
    Private txtControlsTable As Hashtable
    Private cboControlsTable As Hashtable

    ''' <summary>
    ''' One array exists per section and per control kind, so a section's editors can be reached by
    ''' index. Each array is Nothing until it is created, and its order is whatever order it is
    ''' filled in.
    ''' </summary>
    Private txtKintai As JalnorexResultTextEditor()
    Private cboKintai As JalnorexComboEditor()
    Private txtShikyu As JalnorexResultTextEditor()
    Private cboShikyu As JalnorexComboEditor()
    Private txtKojo As JalnorexResultTextEditor()
    Private cboKojo As JalnorexComboEditor()
    ''' <summary>
    ''' For the Other section, the combo-editor array is declared before the text-editor array, the
    ''' reverse of the other sections.
    ''' </summary>
    Private cboOther As JalnorexComboEditor()
    Private txtOther As JalnorexResultTextEditor()

    ''' <summary>
    ''' Dim at class level makes these fields Private. The flags start as False and controlsFoucs
    ''' starts as Nothing.
    ''' </summary>
    Dim loadFalg As Boolean
    Dim controlsFoucs As JalnorexResultTextEditor
    Dim errorFlag As Boolean
    ''' <summary>
    ''' selectIndex starts at 0, which is also a valid first index. On its own, that value cannot
    ''' tell "nothing selected yet" apart from "first entry selected".
    ''' </summary>
    Dim selectIndex As Integer

    ''' <summary>
    ''' Both flags start as False, and keep that value until some code in the class sets them.
    ''' </summary>
    Private changeFlag As Boolean
    Private setRendoOnlyFlg As Boolean


    ''' <summary>
    ''' Holds a separate frmNkyKaniYoshikiKbnDefault form instance. It is Nothing until one is
    ''' created, so any use of it must happen after it is assigned.
    ''' </summary>
    Private formKaniYoshikiKbnDefault As frmNkyKaniYoshikiKbnDefault

#End Region

#Region "Pdf_Field"
    ''' <summary>
    ''' Pdfファイルパス
    ''' </summary>
    ''' <remarks></remarks>
    Private m_PdfPath As String

    ''' <summary>
    ''' Pdfファイル存在チェックフィールド
    ''' </summary>
    ''' <remarks></remarks>
    Private pdfExists As Boolean
#End Region

End Class
