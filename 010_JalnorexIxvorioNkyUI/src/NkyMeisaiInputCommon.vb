' Holds the constants, screen state and derived flags behind a detail-entry screen that works with
' either of two result shapes, NkyKyuyoMeisaiInputResultData or NkyShoyoMeisaiInputResultData.
' m_kinoKbn decides which shape m_meisaiInputResultData is cast to. The read-only properties
' derive booleans from the first row of the basic-info table, the first row of the loaded detail
' table, and a matching row in the employee list. For that reason, m_basicList,
' m_meisaiInputResultData and m_shainList must be filled before any of these properties is read,
' or the row lookups have nothing to index.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("11.3.0")>
Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface
    ''' <summary>
    ''' Compared against m_kinoKbn in isSpecialKojoVisible: KYUYO selects the Kyuyo result cast, and
    ''' any other value, SHOYO included, selects the Shoyo cast.
    ''' </summary>
    Public Const SHOYO As Integer = 1
    Public Const KYUYO As Integer = 2
    Public Const STATUS_A As String = "A"
    Public Const STATUS_B As String = "B"
    Public Const STATUS_C As String = "C"
    Public Const STATUS_D As String = "D"
    Public Const SHORIKBN_1 As Integer = 1
    Public Const CONST_UWAGAKISURU_0 As Integer = 0
    Public Const CONST_UWAGAKISURU_1 As Integer = 1
    ''' <summary>
    ''' Each code constant here has a display-name constant with the same numeric suffix, so code
    ''' "0" pairs with CONST_FURIKAETANI_KBN_NAME_0.
    ''' </summary>
    Public Const CONST_FURIKAETANI_KBN_0 As String = "0"
    Public Const CONST_FURIKAETANI_KBN_1 As String = "1"
    Public Const CONST_FURIKAETANI_KBN_NAME_0 As String = "時間単位"
    Public Const CONST_FURIKAETANI_KBN_NAME_1 As String = "日単位"
    Public Const CONST_KINTAIINPUTKBN_0 As String = "0"
    Public Const CONST_KINTAIINPUTKBN_1 As String = "1"
    Public Const CONST_KINTAIINPUTKBN_2 As String = "2"
    Public Const SHORIKBN_KAKOGETSU As Integer = 1
    Public Const SHORIKBN_KAIJYO As Integer = 2
    Public Const CONST_KOUMOKUKEISANKBN_0 As String = "0"
    ''' <summary>
    ''' A .NET custom numeric format that groups thousands and always shows at least one digit, so
    ''' 1234567 formats as "1,234,567" and 0 as "0".
    ''' </summary>
    Private Const CONST_FORMAT_STRING As String = "##,###,##0"
    ''' <summary>
    ''' Same grouping with exactly three decimals, so 1234.5 formats as "1,234.500" and 0.0004
    ''' rounds to "0.000".
    ''' </summary>
    Private Const CONST_FORMAT_SHOSU_STRING As String = "##,###,##0.000"
    Private Const CONST_COMMA As String = ","
    Private Const CONST_PIRIODO As Char = "."c
    Private Const CONST_MINUS As Char = "-"c
    Private Const CONST_HI As String = "日"
    Private Const CONST_JIKAN As String = "H"
    Private Const CONST_SHAINKBN_AUTO As String = "2"
    Private Const CONST_SHAINKBN_SUJI As String = "1"
    Private Const CONST_KOUMOKUNAME_KINTAI45ZAN As String = "45超残業"
    Private Const CONST_MAX_DIGIT As Integer = 4
    ''' <summary>
    ''' Table names passed to the KaniYoshiki indexer. Only the basic-info name is compared there,
    ''' so the meisai name simply falls to the default branch.
    ''' </summary>
    Private Const CONST_GET_KANIYOSHIKIKBN_BASIC As String = "M_NkyBasicInfo"
    Private Const CONST_GET_KANIYOSHIKIKBN_MEISAI As String = "T_NkyKyuyoMeisai"
    Private Const CONST_JYUMINZEIKBN_0 As String = "0"
    Private Const CONST_JYUMINZEIKBN_1 As String = "1"
    Private Const CONST_HOKENCHOSHUKBN_0 As String = "0"
    Private Const CONST_HOKENCHOSHUKBN_1 As String = "1"

    ''' <summary>
    ''' Holds one of the two detail result types. CType raises InvalidCastException if the object
    ''' held does not match the branch m_kinoKbn chooses.
    ''' </summary>
    Private m_meisaiInputResultData As ResultData
    Private m_curStatus As String
    ''' <summary>
    ''' Checked against KYUYO to choose which detail table the properties read.
    ''' </summary>
    Private m_kinoKbn As Integer
    Private m_selOpt As Integer
    Private m_initOpt As Integer
    Private m_bukaFrom As String
    Private m_bukaTo As String
    Private m_furikana As String
    Private m_shikyubi As Date
    Private m_messageId As String = String.Empty
    Private m_isLoadFailed As Boolean = False
    Private m_isLoadFlg As Boolean = True
    Private m_kanriId As Integer
    Private m_KoyouKbnID As Integer
    Private m_YuukyuKanzanJikan As Integer
    Private m_YuukyuFurikaeKbn As Boolean
    Private m_ShoyoKikan As String
    ''' <summary>
    ''' These data holders are created with each instance, so they are never Nothing, but their
    ''' tables may still be empty until loaded.
    ''' </summary>
    Private m_basicList As NkyBasicInfoData = New NkyBasicInfoData()
    Private m_Ryoritsu As DataSet = New DataSet()
    Private m_cmmKomonsakiInfo As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Private m_shainList As NkyShainInfoData = New NkyShainInfoData()
    Private m_shainSearchDtaHolder As NkyShainSearchDataHolder = New NkyShainSearchDataHolder()
    Private m_shainRow As DataRow
    Private m_torokuMeisaiCount As Integer
    Private m_shahoMessage As String
    Private m_lockInfoFlg As Boolean = True
    Private m_shainDlgFlg As Boolean = True
    ''' <summary>
    ''' The result editors start as Nothing and must be assigned before any member uses them.
    ''' </summary>
    Private m_ErrorObject As JalnorexResultTextEditor = Nothing
    Private m_objZengetsuYukyuZan As JalnorexResultTextEditor = Nothing
    Private m_objZengetsuJikanZan As JalnorexResultTextEditor = Nothing
    Private m_objTogetsuShoka As JalnorexResultTextEditor = Nothing
    Private m_objJikanShoka As JalnorexResultTextEditor = Nothing
    Private m_objTogetsuYukyuZan As JalnorexResultTextEditor = Nothing
    Private m_objTogetsuJikanZan As JalnorexResultTextEditor = Nothing
    Private optMonth() As JalnorexRadioButton
    Private optKai() As JalnorexRadioButton
    Private optInvalidated As JalnorexRadioButton
    Private lblShikyubiLabel As JalnorexLabel
    Private lblShikyubi As JalnorexLabel
    Private lbl1 As JalnorexLabel
    Private lblShainCode As JalnorexLabel
    Private txtShainCode As JalnorexTextEditor
    Private lblShainName As JalnorexLabel
    Private lblBukaName As JalnorexLabel
    Private lblKoyouKbnIDLabel As JalnorexLabel
    Private lblKoyouKbn As JalnorexLabel
    Private lblInputKbnLabel As JalnorexLabel
    Private lblInputKbn As JalnorexLabel
    Private lblTorokuMeisai As JalnorexLabel
    Private chkLockFlg As JalnorexCheckEditor
    Private chkJidoTaishogaiFlg As JalnorexCheckEditor
    Private lblComment As JalnorexLabel
    Private txtComment As JalnorexMultiLineTextBox
    Private txtKojoName33 As JalnorexTextEditor
    Private txtKojoCode33 As JalnorexResultTextEditor
    Private txtKojoName18 As JalnorexTextEditor
    Private txtKojoCode18 As JalnorexResultTextEditor
    Private txtKintaiName() As JalnorexTextEditor
    Public txtKintaiCode() As JalnorexResultTextEditor
    Private txtShikyuName() As JalnorexTextEditor
    Public txtShikyuCode() As JalnorexResultTextEditor
    Private txtKojoName() As JalnorexTextEditor
    Public txtKojoCode() As JalnorexResultTextEditor
    Private txtChoseiName() As JalnorexTextEditor
    Public txtChoseiCode() As JalnorexResultTextEditor
    Private txtKazeiTaishoName As JalnorexTextEditor
    Private txtKazeiTaishoCode As JalnorexNumericEditor
    Private txtHikazeiTaishoName As JalnorexTextEditor
    Private txtHikazeiTaishoCode As JalnorexNumericEditor
    Private txtTsukinhiName As JalnorexTextEditor
    Private txtTsukinhiCode As JalnorexNumericEditor
    Private txtSashihikiShikyuName As JalnorexTextEditor
    Private txtSashihikiShikyuCode As JalnorexNumericEditor
    Private txtGetsujiGenzeiGakuName As JalnorexTextEditor
    Private txtGetsujiGenzeiGakuCode As JalnorexNumericEditor
    Private txtGetsujiGenzeiZanName As JalnorexTextEditor
    Private txtGetsujiGenzeiZanCode As JalnorexNumericEditor
    Private lblGensenZeiRitsu1 As JalnorexLabel
    Private lblGensenZeiRitsu2 As JalnorexLabel
    Private lblShoyoKikan As JalnorexLabel
    Private lblShoyoCount As JalnorexLabel
    Private lblShoyoMessage As JalnorexLabel
    Private gpbShainCode As JalnorexLabel
    Private gpbKintai As JalnorexPanel
    Private gpbShikyu As JalnorexPanel
    Private gpbKojo As JalnorexPanel
    Private gpbChosei As JalnorexPanel
    Private gpbSashihikiShikyu As JalnorexPanel
    Private gpbGensenZeiRitsu As JalnorexGroupBox
    Private lblMode As JalnorexLabel
    Private lblMitoroku As JalnorexLabel
    Private lblHosoku As JalnorexLabel
    Private lblKaniYoshikiKbn As JalnorexLabel
    Private pnlKaniKintai1 As JalnorexPanel
    Private pnlKaniKintai2 As JalnorexPanel
    Private pnlKaniKintai3 As JalnorexPanel
    Private pnlKaniShikyu1 As JalnorexPanel
    Private pnlKaniShikyu2 As JalnorexPanel
    Private pnlKaniKojo1 As JalnorexPanel
    Private pnlKaniKojo2 As JalnorexPanel
    Private btnAffirmation As JalnorexButton
    Public m_popUpFlg As Boolean = True
    Private m_form As frmNkyBase
    ''' <summary>
    ''' VB array declarations give the upper bound, so this array has 25 elements (0 to 24) and
    ''' kojoKeisanKbn has 44 (0 to 43).
    ''' </summary>
    Public shikyuKeisanKbn(24) As String
    Public kojoKeisanKbn(43) As String
    ''' <summary>
    ''' Upper bounds again: 37, 25, 35 and 3 slots, indexed from 0.
    ''' </summary>
    Private tempKidaiDbValue(36) As Object
    Private tempShikyuDbValue(24) As Object
    Private tempKojoDbValue(34) As Object
    Private tempChoseiDbValue(2) As Object

    Private loadFlg As Boolean = False
    Public chengedFlg As Boolean = True
    Private m_shoyoName As String = String.Empty
    ''' <summary>
    ''' Each Hashtable starts empty per instance. Nothing shown here adds entries to them.
    ''' </summary>
    Private oldKintai As Hashtable = New Hashtable()
    Private oldKintaiKbn As Hashtable = New Hashtable()
    Private oldTanka As Hashtable = New Hashtable()
    Private oldTankaKbn As Hashtable = New Hashtable()
    Private oldShikyu As Hashtable = New Hashtable()
    Private oldShikyuKbn As Hashtable = New Hashtable()
    Private oldKojo As Hashtable = New Hashtable()
    Private oldKojoKbn As Hashtable = New Hashtable()
    Private oldSonota As Hashtable = New Hashtable()
    Private oldMeisai As Hashtable = New Hashtable()
    Private saikeisanFlg As Boolean = False
    Private shoyoSaikeisanFlg As Boolean = False
    Private focusSetFlg As Boolean = False
    Private screenModified As Boolean = False
    Private screenModifiedForMessage As Boolean = False
    Private isUserAction As Boolean = True
    Private createMeisai As Boolean = False
    Private saikeisanOnlyOneTimeFlg As Boolean = True
    Private target As Boolean = True
    Private m_EventGenerationSource As EnumEventGenerationSource
    Private m_refKanriId As Integer
    Private m_refKoyouKbnID As Integer
    Private m_IsNotExistShainStatus As Boolean = False
    Private form As frmNkyShainSearch
    Private m_IsGuideSelect As Boolean
    Private m_IsShainCodeCallBack As Boolean = False
    Private IsRodoHokenChange As Boolean = False
    Private isSetGamenItem As Boolean = False
    Private isShotokuzeiUwagakiChange As Boolean = False

    Public Property EventGenerationSource As EnumEventGenerationSource
        Get
            Return m_EventGenerationSource
        End Get
        Set(value As EnumEventGenerationSource)
            m_EventGenerationSource = value
        End Set
    End Property
    ''' <summary>
    ''' True only when MeisaiKbn on the first basic-info row is exactly "1". Calling Equals on the
    ''' literal means a Nothing MeisaiKbn yields False instead of throwing, but the table must hold
    ''' at least one row.
    ''' </summary>
    Friend ReadOnly Property MeisaiTorokuHoshiki As Boolean
        Get
            Return "1".Equals(m_basicList.M_NkyBasicInfo(0).MeisaiKbn)
        End Get
    End Property
    ''' <summary>
    ''' As the Default property, it can be read as instance(tableName). The argument is matched
    ''' ordinally and case-sensitively against CONST_GET_KANIYOSHIKIKBN_BASIC; every other value,
    ''' including Nothing, reads the Kyuyo detail row instead.
    ''' </summary>
    Default Friend ReadOnly Property KaniYoshiki(targetTable As String) As Boolean
        Get
            Dim KaniYoshikiKbn As String
            If CONST_GET_KANIYOSHIKIKBN_BASIC.Equals(targetTable) Then
                KaniYoshikiKbn = m_basicList.M_NkyBasicInfo(0).KaniYoshikiKbn
            Else
                ' This branch always casts to the Kyuyo result type, whatever m_kinoKbn holds. A
                ' numeric flag of 1 becomes "1" through ToString and yields True, while 0 yields
                ' False.
                KaniYoshikiKbn = CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).NKaniYoshikiKbn.ToString()
            End If
            ' The comparison is exact, so values such as " 1" or "01" count as False.
            Return "1".Equals(KaniYoshikiKbn)
        End Get
    End Property
    Public Property IsNotExistShainStatus As Boolean
        Get
            Return Me.m_IsNotExistShainStatus
        End Get
        Set(value As Boolean)
            Me.m_IsNotExistShainStatus = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only from outside; only code in this class can change m_IsGuideSelect.
    ''' </summary>
    Public ReadOnly Property IsGuideSelect As Boolean
        Get
            Return Me.m_IsGuideSelect
        End Get
    End Property
    ''' <summary>
    ''' Takes KanriID and Shikyubi from the first row of whichever detail table m_kinoKbn selects.
    ''' It then finds the employee row with the same KanriID and reports whether the payment date
    ''' falls inside the special-deduction window with a positive amount.
    ''' </summary>
    Friend ReadOnly Property isSpecialKojoVisible As Boolean
        Get
            Dim kanriId As Integer
            Dim currentShikyubi As Date
            If Me.m_kinoKbn = Me.KYUYO Then
                kanriId = CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).KanriID
                currentShikyubi = CType(m_meisaiInputResultData, NkyKyuyoMeisaiInputResultData).NkyKyuyoMeisaiData.T_NkyKyuyoMeisai(0).Shikyubi
            Else
                kanriId = CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).KanriID
                currentShikyubi = CType(m_meisaiInputResultData, NkyShoyoMeisaiInputResultData).NkyShoyoMeisaiData.T_NkyShoyoMeisai(0).Shikyubi
            End If

            ' Where is checked before FirstOrDefault, so duplicate KanriID rows resolve to the
            ' first in table order. The employee list must contain a row for this KanriID before
            ' the next line reads its amount.
            Dim shainInfoRow = Me.m_shainList.M_NkyShainInfo.Where(Function(row) kanriId = row.KanriID).FirstOrDefault()
            Dim NSpecialKojoGaku As Decimal = NullReplace.NDec(shainInfoRow.NSpecialKojoGaku)

            ' Both bounds are inclusive, and the amount must be strictly positive. For example, a
            ' Shikyubi equal to R06_SPECIAL_KOJO_END with NSpecialKojoGaku of 1 returns True,
            ' while the same date with 0 returns False. The constants carry no time part, so a
            ' Shikyubi on the end day but later than midnight compares greater than the bound and
            ' returns False.
            If R06_SPECIAL_KOJO_START <= currentShikyubi AndAlso
               currentShikyubi <= R06_SPECIAL_KOJO_END AndAlso
               0 < NSpecialKojoGaku Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property
    ''' <summary>
    ''' VB date literals are always read month-first, whatever the machine's culture, so these
    ''' bounds do not change between locales.
    ''' </summary>
    Private Const R06_SPECIAL_KOJO_START As Date = #6/1/2024#
    Private Const R06_SPECIAL_KOJO_END As Date = #12/31/2024#
End Class
