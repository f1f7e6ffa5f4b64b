' Holds the state and lifetime handling for a partial Windows Forms page that derives from
' frmNkyTreePageBase and implements NkyShainInfoInterface and NkyJalnorexGuide2Interface. It
' declares the WithEvents controls, text constants for flags, codes, insurance type names and
' formats, and private fields that keep loaded data objects, date strings, amounts, IDs and mode
' flags. These fields are shared state for every member of the class. The constructor runs
' InitializeComponent, and Dispose releases the components container before handing off to the
' base class.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

<ClassVersionAttribute("12.1.2")> _
Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, any Handles clauses bound to them follow the
    ''' field, so assigning a new control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents lblTeiseiMode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnJimushoHoken As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents txtKenpoToukyu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKounenToukyu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents optKenpoHihokenshaKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton

#Region "定数宣言"

    'データ終了年月日
    Private Const ENDYMD_9 As String = "99999999"
    'データフォーマット
    Private Const DATA_FORMAT As String = "yyyyMMdd"
    '被保険者区分
    Private Const HIHOKENSHAKBN_0 As String = "False"
    ''' <summary>
    ''' The flag values are stored as the text of a Boolean, which is what Boolean.ToString gives. A
    ''' comparison against them therefore has to match "True" or "False" exactly, including case.
    ''' </summary>
    Private Const HIHOKENSHAKBN_1 As String = "True"
    '保険料徴収区分
    Private Const HOKENRYOKBN_0 As String = "False"
    Private Const HOKENRYOKBN_1 As String = "True"
    '労災不適用区分
    Private Const ROUSAITAISHOSHAKBN_0 As String = "False"
    Private Const ROUSAITAISHOSHAKBN_1 As String = "True"
    '資格取得区分（ 1：取得；2：喪失；3：免除；4：自動判断（デフォルト）
    Private Const STR_SYUTOKU As String = "取得"
    Private Const STR_SOUSITU As String = "喪失"
    Private Const STR_MENJYO As String = "免除"
    Private Const STR_JDOUHANDAN As String = "自動判断"
    Private Const STR_CHISHILYUU As String = "徴収"
    '端数処理（ 0：学校…；1：最も…；2：常に …；3：常に…）
    Private Const HASUSHORI_0 As String = "0"
    ''' <summary>
    ''' These rounding codes, like the other code constants here, are strings rather than numbers,
    ''' so they have to be compared as text.
    ''' </summary>
    Private Const HASUSHORI_1 As String = "1"
    Private Const HASUSHORI_2 As String = "2"
    Private Const HASUSHORI_3 As String = "3"
    '保険種別（1.健康保険；2.雇用保険；3.介護保険；4.厚生年金；5.厚生年金基金；6、、、
    Private Const HOKENSYUBTU_1 As String = "1"
    Private Const HOKENSYUBTU_2 As String = "2"
    Private Const HOKENSYUBTU_3 As String = "3"
    Private Const HOKENSYUBTU_4 As String = "4"
    Private Const HOKENSYUBTU_5 As String = "5"
    Private Const HOKENSYUBTU_6 As String = "6"
    Private Const HOKENSYUBTU_8 As String = "8"
    '項目属性コード
    Private Const KOUMOKUZOKUSEICODE_001 As String = "001"
    Private Const KOUMOKUZOKUSEICODE_002 As String = "002"
    Private Const KOUMOKUZOKUSEICODE_003 As String = "003"
    Private Const KOUMOKUZOKUSEICODE_004 As String = "004"
    '連名の場合の表示用項目区分() ※測定中
    Private Const NKOUNAIINKBN_0 As String = "0"
    Private Const NKOUNAIINKBN_1 As String = "1"
    '社会保険種別名
    Private Const HOKENSYUBTU_KENKO As String = "健康保険"
    Private Const HOKENSYUBTU_KAIGO As String = "介護保険"
    Private Const HOKENSYUBTU_KOUNEN As String = "厚生年金保険"
    Private Const HOKENSYUBTU_KIKIN As String = "厚生年金基金"
    Private Const HOKENSYUBTU_KOYOU As String = "雇用保険"
    '2014/4/18 修正 Start
    Private Const STR_FORMAT As String = "##,###,##0"
    '2014/4/18 修正 End
    '2015/04/14 ADD Start
    Private Const PRINT_CLASSNAME As String = "NkyShainInfoEdit"
    '印刷用指定日付
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    '2015/04/15 ADD End
#End Region

#Region "Private宣言"

    Private shainInfoData As NkyShainInfoData
    Private shainToukyuRirekiData As NkyShainToukyuRirekiData
    Private shainKanyuRirekiData As NkyShainKanyuRirekiData
    Private shainRyoritsuData As NkyShainRyoritsuData
    Private hokenData As NkyHokenData
    Private ryoritsuData As NkyRyoritsuData
    Private kyuyoKojoData As NkyKyuyoKojoData
    Private hyojunHoushuKenpoData As NkyHyojunHoushuKenpoData
    Private hyojunHoushuKounenData As NkyHyojunHoushuKounenData
    Private shainHokenData As NkyShainHokenData
    Private bukaData As NkyBukaData
    Private jigyoshoData As NkyJigyoshoData
    Private nkyBasicInfo As NkyBasicInfoData

    ''' <summary>
    ''' Decimal fields start at 0 until something assigns them.
    ''' </summary>
    Private heikinHoushu As Decimal
    Private mikomiHoushuTsuka As Decimal
    Private mikomiHoushuGenbutsu As Decimal

    ''' <summary>
    ''' The acquisition and loss date strings start as String.Empty rather than Nothing, so String
    ''' methods can be called on them before any value is loaded.
    ''' </summary>
    Private kenpoShutokuYmd As String = String.Empty
    Private kenpoSoshitsuYmd As String = String.Empty
    Private kaigoShutokuYmd As String = String.Empty
    Private kaigoSoshitsuYmd As String = String.Empty
    Private kounenShutokuYmd As String = String.Empty
    Private kounenSoshitsuYmd As String = String.Empty
    Private kikinShutokuYmd As String = String.Empty
    Private kikinSoshitsuYmd As String = String.Empty
    Private koyouShutokuYmd As String = String.Empty
    Private koyouSoshitsuYmd As String = String.Empty
    ''' <summary>
    ''' This starts as "0" rather than empty, so a code path that reads it before assigning it sees
    ''' "0".
    ''' </summary>
    Private syaYinNyuyokuKodoHosiki As String = "0"

    Private nkyShainSearchDataHolder As NkyShainSearchDataHolder
    Private nkyShainShahoDataHolder As NkyShainShahoDataHolder

    Private form As frmNkyShainSearch         '別の社員コードフォームを格納
    Private formHyojunHoshu As frmNkyHyojunHoshuDetail
    Private formHokenShikaku As frmNkyHokenShikakuDetail

    Private oldSyayinCode As String = String.Empty
    Private jimushoID As String = String.Empty
    '算定時開始年月日
    Private startYmd As String = String.Empty
    '一時保持年月日
    Private tempDate As String = String.Empty
    Private year As String = String.Empty
    Private month As String = String.Empty
    '一時保持用（社員選択）
    Private oldShainSentaku As String = String.Empty
    '一時保持用（健康保険　標準報酬月額）
    Private tempKenpoHoushu As Decimal
    Private kenpoHoushu As Decimal
    Private tempHyojunHoushu As Decimal

    ''' <summary>
    ''' The ID fields start at 0, which code reading them cannot tell apart from a real ID of 0.
    ''' </summary>
    Private naibuID As Integer = 0         '内部ID
    Private kanriID As Integer = 0     '管理ID
    Private cugiKanriID As Integer = 0     '管理ID
    Private maeKanriID As Integer = 0     '管理ID

    ''' <summary>
    ''' Until it is assigned, this DateTime holds DateTime.MinValue.
    ''' </summary>
    Private formatEndYmd As DateTime

    ''' <summary>
    ''' Each form instance creates its own DateUtil when the form is constructed.
    ''' </summary>
    Private du As New DateUtil
    ''' <summary>
    ''' The DataSet stays Nothing until it is assigned, so code that reads it first needs a Nothing
    ''' check.
    ''' </summary>
    Private ShahoHokenCalcDs As DataSet  '保険料計算DataSet

    '再計算したがMEMBERSHIPに反映しない計算結果を保持する為の変数
    Private savedKenpoHokenryo As String
    ''' <summary>
    ''' Unlike the date strings, these four saved values have no initializer and so start as
    ''' Nothing.
    ''' </summary>
    Private savedKaigoHokenryo As String
    Private savedKounenHokenryo As String
    Private savedKikinKakekin As String
    Private guiJalnorex As NkyJalnorexGuide2

    ''' <summary>
    ''' These mode and flag fields keep their values across calls for the lifetime of the form.
    ''' </summary>
    Private popFlag As Integer = 0
    Private processMode As Integer = 0
    Private popUpFlg As Boolean = True
    Private lastShainSentaku As Integer = 0
    Private m_changeFlg As Boolean = False
    Private Code As String

#End Region

    ''' <summary>
    ''' WithEvents control fields are Nothing until InitializeComponent runs, so any code that
    ''' touches the controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose and only if the container was
        ' created. The base Dispose then runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
