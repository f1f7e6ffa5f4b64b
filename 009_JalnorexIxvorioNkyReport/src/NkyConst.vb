' Holds the payroll module's fixed values as Public Const members of NkyConst, so callers read
' them as NkyConst.NAME without creating an instance, and no runtime state is shared. The groups
' are literal strings, .NET numeric and date format patterns, message ID strings, report
' output-style codes with their title strings, and short code keys paired with display labels for
' each selectable classification. The class has no logic: matching a stored code to its label, or
' an ID to a message, is left to the code that reads these constants. Because Const values are
' copied into calling code at compile time, changing a value means rebuilding every assembly that
' uses it. Under standard .NET custom formatting with comma grouping, STR_FORMAT turns 1.5 into
' "1.500" and STR_INTFORMAT turns 1234567 into "1,234,567", while STR_MONEYFORMAT has no 0
' placeholder and so renders zero as an empty string.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 　人事給与システムの定数クラスです。
''' </summary>
<ClassVersion("1.2.1")> _
Public Class NkyConst

    '処理画面.Head/Bodyの背景色"黄色(N)"
    Public Const Head_BackColor_N As String = "N"

    '処理直接呼出用FuncID
    '明細編集
    Public Const DetailesFuncID As String = "NkyF"

#Region "固定文字列"
    '項目種別_勤怠
    Public Const STR_KINTAI As String = _
    "勤怠"
    '項目種別_単価
    Public Const STR_TANKA As String = _
    "単価"
    '項目種別_支給
    Public Const STR_SHIKYU As String = _
    "支給"
    '項目種別_控除
    Public Const STR_KOJO As String = _
    "控除"
    '項目種別_内訳
    Public Const STR_UCHIWAKE As String = _
    "内訳"
    '項目種別_その他
    Public Const STR_SONOTA As String = _
    "その他"
    '項目種別_有休
    Public Const STR_YUUKYU As String = _
    "有休"
    '固定数字_負担率デフォルト用
    Public Const DEC_ZERO As String = _
    "0.000"
    '固定文字列 小数点3桁（負担率型）
    Public Const WARIMASHIRISU_MAX As String = _
    "10.000"
    '固定文字列 小数点3桁（負担率型）
    Public Const DEC_ONE As String = _
    "1.000"
    '固定文字列 桁'001' If Not DBNull.Valueの'001'では無い文字ZZを使う
    Public Const STR_ZZONE As String = _
    "001"
    '固定文字列 桁'002'
    Public Const STR_ZZTWO As String = _
    "002"
    '固定文字列 桁'003'
    Public Const STR_ZZTHREE As String = _
    "003"
    '固定文字列 桁'004'
    Public Const STR_ZZFOUR As String = _
    "004"
    '固定文字列 桁'005'
    Public Const STR_ZZFIVE As String = _
    "005"
    '固定文字列 桁'006'
    Public Const STR_ZZSIX As String = _
    "006"
    '固定文字列 桁'007'
    Public Const STR_ZZSEVEN As String = _
    "007"
    '固定文字列 桁'008'
    Public Const STR_ZZEIGHT As String = _
    "008"
    '固定文字列 桁'009'
    Public Const STR_ZZNINE As String = _
    "009"
    '固定文字列 桁'010'
    Public Const STR_ZZTEN As String = _
    "010"
    '固定文字列 桁'011'Rsk239  11/29
    Public Const STR_ZZELEVEN As String = _
    "011"
    '固定文字列 桁'012'Rsk239  11/29
    Public Const STR_ZZTWELVE As String = _
    "012"
    '固定文字列 桁'013'Rsk239  11/29
    Public Const STR_ZZTHIRTEEN As String = _
    "013"
    '固定文字列 桁'014'Rsk239  11/29
    Public Const STR_ZZFOURTEEN As String = _
    "014"
    '固定文字列 桁'015'Rsk239  11/29
    Public Const STR_ZZFIFTEEN As String = _
    "015"
    '固定文字列 桁'016'Rsk239  11/29
    Public Const STR_ZZSIXTEEN As String = _
    "016"
    '固定文字列 桁'017'Rsk239  11/29
    Public Const STR_ZZSEVENTEEN As String = _
    "017"
    '固定文字列 桁'018'Rsk239  11/29
    Public Const STR_ZZEIGHTEEN As String = _
    "018"
    '固定文字列 桁'019'Rsk239  11/29
    Public Const STR_ZZNINETEEN As String = _
    "019"
    'スペース
    Public Const STR_SPACE As String = _
    " "
    '固定文字列0
    Public Const STR_ZERO As String = _
    "0"
    '固定文字列1
    Public Const STR_ONE As String = _
    "1"
    '固定文字列２
    Public Const STR_TWO As String = _
    "2"
    '固定文字列３
    Public Const STR_THREE As String = _
    "3"
    '固定文字列４
    Public Const STR_FOUR As String = _
    "4"
    '固定文字列５
    Public Const STR_FIVE As String = _
    "5"
    '固定文字列６
    Public Const STR_SIX As String = _
    "6"
    '固定文字列７
    Public Const STR_SEVEN As String = _
    "7"
    '固定文字列８
    Public Const STR_EIGHT As String = _
    "8"
    '固定文字列９
    Public Const STR_NINE As String = _
    "9"
    '固定文字列１０
    Public Const STR_TEN As String = _
    "10"
    '固定文字列１１
    Public Const STR_ELEVEN As String = _
    "11"
    '固定文字列１2
    Public Const STR_TWELVE As String = _
    "12"
    '固定文字列１３
    Public Const STR_THIRTEEN As String = _
    "13"
    '固定文字列 99999999
    Public Const STR_ENDYMD As String = "99999999"
    'yyyyMMdd変換用
    Public Const STR_FORMATYMD As String = "yyyyMMdd"
    '/(スラッシュ)
    Public Const STR_SLASH As String = _
    "/"
    '固定文字列 小数点3桁（分類射影率型用）
    Public Const STR_FORMAT As String = _
    "##0.000"

    '固定文字列 小数点なし
    Public Const STR_INTFORMAT As String = _
    "##,###,##0"

    '固定文字列 金額 単位円
    Public Const STR_MONEYFORMAT As String = _
    "##,###,###"

    '固定文字列 金額 単位円 10億Rsk239.11.29 
    Public Const STR_BILLION_MONEYFORMAT As String = _
    "####,###,###"

    '固定文字列 ～ 
    Public Const STR_NAMIGATA As String = _
    "～"
    '固定文字列 含めない 
    Public Const STR_NOTHAVE As String = _
    "含めない"
    '固定数字 -2 
    Public Const INT_DROP As Integer = -2
    '固定文字列 "" 
    Public Const STR_EMPTY As String = ""
    '固定文字列 する 
    Public Const STR_SURU As String = _
    "する"

#End Region


#Region "業務エラーメッセージID"

    '重複エラー 
    Public Const NKY_ERR_BUKADuplicate As String = "Nky_Err_BukaDuplicate"
    ''' <summary>
    ''' Callers receive each message ID's string value, not its name. Renaming a constant only
    ''' breaks compilation of the code that uses the old name, but editing a value changes the ID
    ''' every caller passes on. Each value repeats the constant's stem after a prefix, and in this
    ''' region the NKY_ERR_ and NKY_CON_ name prefixes match the Nky_Err_ and Nky_Con_ value
    ''' prefixes.
    ''' </summary>
    Public Const NKY_ERR_SHIKYUDATECOMPARE As String = "Nky_Err_ShikyuDateCompare"
    ''' <summary>
    ''' SHIKYUDATE, SHITYOSON and GINKOCODE each have a Compare ID. Only the stem before the shared
    ''' Compare suffix tells these IDs apart, so choosing the wrong stem still compiles and yields a
    ''' valid but different ID.
    ''' </summary>
    Public Const NKY_ERR_SHITYOSONCOMPARE As String = "Nky_Err_ShityosonCompare"
    Public Const NKY_ERR_GINKOCODECOMPARE As String = "Nky_Err_GinkoCodeCompare"
    ''' <summary>
    ''' This ID ends in REQUIRE in its name and in Require in its value, while the other
    ''' input-required IDs end in REQUIRED and Required. A text search for the longer suffix misses
    ''' it, so callers must use the spelling as declared.
    ''' </summary>
    Public Const NKY_ERR_SHUTURYOKUDATEREQUIRE As String = "Nky_Err_ShuturyokuDateRequire"
    Public Const NKY_ERR_KIKANCOMPARE As String = "Nky_Err_KikanCompare"
    ''' <summary>
    ''' BUKACODEREQUIRED and the BUKADuplicate ID that opens this region share one stem and differ
    ''' only in the suffix. The same stem-plus-suffix pairing recurs for YAKUSHO, JIGYOSHOCODE and
    ''' SHAINCODE below.
    ''' </summary>
    Public Const NKY_ERR_BUKACODEREQUIRED As String = "Nky_Err_BukaCodeRequired"
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a new constant named
    ''' NKY_ERR_YAKUSHODUPLICATE would clash with this one. Names here mix an upper-case stem with a
    ''' mixed-case Duplicate suffix, while NKY_ERR_SHAINCODEDUPLICATE is all capitals. Check for an
    ''' existing name in any casing before adding an ID.
    ''' </summary>
    Public Const NKY_ERR_YAKUSHODuplicate As String = "Nky_Err_YakushoDuplicate"
    Public Const NKY_ERR_YAKUSHOREQUIRED As String = "Nky_Err_YakushoRequired"
    ''' <summary>
    ''' Banks appear under both BANK and GINKO. BANKCODEREQUIRED, BANKNAMEREQUIRED and GINKOREQUIRED
    ''' are three separate strings, as are GINKOCODECOMPARE and the BANK duplicate IDs, so searching
    ''' for one word misses the others.
    ''' </summary>
    Public Const NKY_ERR_BANKCODEREQUIRED As String = "Nky_Err_BankCodeRequired"
    Public Const NKY_ERR_SHITENCODEREQUIRED As String = "Nky_Err_ShitenCodeRequired"
    ''' <summary>
    ''' BANKDuplicate and BANKSHITENDuplicate are distinct values, one for the BANK stem alone and
    ''' one for the combined BANKSHITEN stem. SHITENCODEREQUIRED, declared just above, is the
    ''' separate required ID for the SHITEN code.
    ''' </summary>
    Public Const NKY_ERR_BANKDuplicate As String = "Nky_Err_BankDuplicate"
    Public Const NKY_ERR_BANKSHITENDuplicate As String = "Nky_Err_BankShitenDuplicate"
    Public Const NKY_ERR_SHITYOSONDuplicate As String = "Nky_Err_ShityosonDuplicate"
    ''' <summary>
    ''' SHAHOKOJODuplicate and SHAHOKOJO2Duplicate differ only by the digit 2, in both name and
    ''' value; BETSUHYOCOMPARE and BETSUHYO2COMPARE further down follow the same pattern. Picking
    ''' the wrong one gives a valid but different ID and no compile error.
    ''' </summary>
    Public Const NKY_ERR_SHAHOKOJODuplicate As String = "Nky_Err_ShahoKojoDuplicate"
    Public Const NKY_ERR_RITSUDuplicate As String = "Nky_Err_RitsuDuplicate"
    Public Const NKY_ERR_KASANDuplicate As String = "Nky_Err_KasanDuplicate"
    Public Const NKY_ERR_KAZEIKYUYOSHOTOKUDuplicate As String = "Nky_Err_KazeiKyuyoShotokuDuplicate"
    Public Const NKY_ERR_KOJODuplicate As String = "Nky_Err_KojoDuplicate"
    Public Const NKY_ERR_GENSENZEIRITSUDuplicate As String = "Nky_Err_GensenZeiRitsuDuplicate"
    ''' <summary>
    ''' SHAHOKOJOCOMPARE, SHAHOKOJOBETSUHYOCOMPARE and BETSUHYOCOMPARE are three independent
    ''' strings. The combined SHAHOKOJOBETSUHYO stem is declared whole here, not built at run time
    ''' from the other two.
    ''' </summary>
    Public Const NKY_ERR_SHAHOKOJOCOMPARE As String = "Nky_Err_ShahoKojoCompare"
    Public Const NKY_ERR_SHAHOKOJOBETSUHYOCOMPARE As String = "Nky_Err_ShahoKojoBetsuhyoCompare"
    Public Const NKY_ERR_BETSUHYOCOMPARE As String = "Nky_Err_BetsuhyoCompare"
    Public Const NKY_ERR_SHAHOKOJO2Duplicate As String = "Nky_Err_ShahoKojo2Duplicate"
    ''' <summary>
    ''' The two HYOJUNHOUSHU Compare IDs differ only in their last word, KENPO versus KOUNEN, in
    ''' both name and value. Callers choosing between them must pick by that word.
    ''' </summary>
    Public Const NKY_ERR_HYOJUNHOUSHUKENPOCOMPARE As String = "Nky_Err_HyojunHoushuKenpoCompare"
    Public Const NKY_ERR_HYOJUNHOUSHUKOUNENCOMPARE As String = "Nky_Err_HyojunHoushuKounenCompare"
    Public Const NKY_ERR_JIGYOSHOCODEDuplicate As String = "Nky_Err_JigyoshoCodeDuplicate"
    Public Const NKY_ERR_JIGYOSHOCODEREQUIRED As String = "Nky_Err_JigyoshoCodeRequired"
    ''' <summary>
    ''' KOYOUKBN has three IDs: an Err delete ID, an Err all-delete ID and a Con delete ID. The Err
    ''' and Con strings for one stem are different values, so swapping the prefix changes the ID
    ''' sent. The same Err/Con pair exists for CODETYPECHANGE, KYUYOKOJOSHIKIDELETE,
    ''' KYUYOSHIKYUSHIKIDELETE and KYUYOKINTAISHIKIDELETE.
    ''' </summary>
    Public Const NKY_ERR_KOYOUKBNDELETE As String = "Nky_Err_KoyouKbnDelete"
    Public Const NKY_ERR_KOYOUKBNALLDELETE As String = "Nky_Err_KoyouKbnAllDelete"
    Public Const NKY_CON_KOYOUKBNDELETE As String = "Nky_Con_KoyouKbnDelete"
    ''' <summary>
    ''' SHIKYUKBN has only a Con delete ID here, plus the Err CHOFUKU ID below. KOYOUKBN, by
    ''' contrast, has deletion IDs under both prefixes.
    ''' </summary>
    Public Const NKY_CON_SHIKYUKBNDELETE As String = "Nky_Con_ShikyuKbnDelete"
    Public Const NKY_ERR_CODETYPECHANGE As String = "Nky_Err_CodeTypeChange"
    ''' <summary>
    ''' These two use the CHOFUKU/Chofuku suffix where most other IDs in this region say Duplicate.
    ''' A search for Duplicate does not list them.
    ''' </summary>
    Public Const NKY_ERR_KOYOUKBNCHOFUKU As String = "Nky_Err_KoyouKbnChofuku"
    Public Const NKY_ERR_SHIKYUKBNCHOFUKU As String = "Nky_Err_ShikyuKbnChofuku"
    Public Const NKY_CON_CODETYPECHANGE As String = "Nky_Con_CodeTypeChange"
    ''' <summary>
    ''' RYORITSUUPDATE and KAIGORYORITSUUPDATE exist only with the Con prefix; this class declares
    ''' no Err counterpart for either stem.
    ''' </summary>
    Public Const NKY_CON_RYORITSUUPDATE As String = "Nky_Con_RyoritsuUpdate"
    Public Const NKY_CON_KAIGORYORITSUUPDATE As String = "Nky_Con_KaigoRyoritsuUpdate"
    ''' <summary>
    ''' KISANNISSU has an Input ID. SHIKYUDATE has Input and Delete IDs here, in addition to the
    ''' Compare ID at the top of the region.
    ''' </summary>
    Public Const NKY_ERR_KISANNISSUINPUT As String = "Nky_Err_KisanNissuInput"
    Public Const NKY_ERR_SHIKYUDATEINPUT As String = "Nky_Err_ShikyuDateInput"
    Public Const NKY_ERR_SHIKYUDATEDELETE As String = "Nky_Err_ShikyuDateDelete"
    ''' <summary>
    ''' HURIKOMIBI and SIKYUBI spell their stems with HU and SI, while other IDs spell SHIKYU with
    ''' SHI. A search for SHIKYU finds SHIKYUDATEINPUT and SHIKYUDATEDELETE but not SIKYUBIREQUIRED.
    ''' </summary>
    Public Const NKY_ERR_HURIKOMIBIREQUIRED As String = "Nky_Err_HurikomiBiRequired"
    Public Const NKY_ERR_SIKYUBIREQUIRED As String = "Nky_Err_SikyubiRequired"
    Public Const NKY_ERR_GINKOREQUIRED As String = "Nky_Err_GinkoRequired"
    ''' <summary>
    ''' SOSHITSUDATE has only a Compare ID. Its value is Nky_Err_SoshitsuDateCompare, spelled
    ''' exactly as in the name.
    ''' </summary>
    Public Const NKY_ERR_SOSHITSUDATECOMPARE As String = "Nky_Err_SoshitsuDateCompare"
    Public Const NKY_ERR_BANKNAMEREQUIRED As String = "Nky_Err_BankNameRequired"
    ''' <summary>
    ''' The KYUYOKOJO and KYUYOSHIKYU IDs follow one scheme. SHIKIDELETE, DELETE, KOTEIUPDATE and
    ''' JUNJODELETE exist for both stems, and KYUYOSHIKYU also has ZANGYOUPDATE and KEKKINUPDATE.
    ''' </summary>
    Public Const NKY_ERR_KYUYOKOJOSHIKIDELETE As String = "Nky_Err_KyuyoKojoShikiDelete"
    Public Const NKY_ERR_KYUYOKOJODELETE As String = "Nky_Err_KyuyoKojoDelete"
    Public Const NKY_ERR_KYUYOKOJOKOTEIUPDATE As String = "Nky_Err_KyuyoKojoKoteiUpdate"
    Public Const NKY_ERR_KYUYOKOJOJUNJODELETE As String = "Nky_Err_KyuyoKojoJunjoDelete"
    ''' <summary>
    ''' SHOYOSHIKYUJUNJODELETE is the only ID with the SHOYO stem. It sits among the KYUYO IDs but
    ''' has its own value.
    ''' </summary>
    Public Const NKY_ERR_SHOYOSHIKYUJUNJODELETE As String = "Nky_Err_ShoyoShikyuJunjoDelete"
    Public Const NKY_ERR_KYUYOSHIKYUSHIKIDELETE As String = "Nky_Err_KyuyoShikyuShikiDelete"
    Public Const NKY_ERR_KYUYOSHIKYUDELETE As String = "Nky_Err_KyuyoShikyuDelete"
    Public Const NKY_ERR_KYUYOSHIKYUKOTEIUPDATE As String = "Nky_Err_KyuyoShikyuKoteiUpdate"
    Public Const NKY_ERR_KYUYOSHIKYUZANGYOUPDATE As String = "Nky_Err_KyuyoShikyuZangyoUpdate"
    Public Const NKY_ERR_KYUYOSHIKYUKEKKINUPDATE As String = "Nky_Err_KyuyoShikyuKekkinUpdate"
    Public Const NKY_ERR_KYUYOSHIKYUJUNJODELETE As String = "Nky_Err_KyuyoShikyuJunjoDelete"
    ''' <summary>
    ''' This Con ID shares its stem with the Err KYUYOKOJOSHIKIDELETE ID above. The two values
    ''' differ only in Con versus Err.
    ''' </summary>
    Public Const NKY_CON_KYUYOKOJOSHIKIDELETE As String = "Nky_Con_KyuyoKojoShikiDelete"
    ''' <summary>
    ''' KOUMOKUHANNI has an Input and a Required variant, following the stem-plus-suffix pattern of
    ''' the other IDs.
    ''' </summary>
    Public Const NKY_ERR_KOUMOKUHANNIINPUT As String = "Nky_Err_KoumokuHanniInput"
    Public Const NKY_ERR_KOUMOKUHANNIREQUIRED As String = "Nky_Err_KoumokuHanniRequired"
    ''' <summary>
    ''' The SHAINCODE checks each have their own ID: NotExist, Required, Duplicate, Format,
    ''' Numbering and Input. A caller reporting one of these outcomes selects one of these six
    ''' strings.
    ''' </summary>
    Public Const NKY_ERR_SHAINCODENOTEXIST As String = "Nky_Err_ShainCodeNotExist"
    Public Const NKY_ERR_SHAINCODEREQUIRED As String = "Nky_Err_ShainCodeRequired"
    Public Const NKY_ERR_SHAINCODEDUPLICATE As String = "Nky_Err_ShainCodeDuplicate"
    Public Const NKY_ERR_SHAINCODEFORMAT As String = "Nky_Err_ShainCodeFormat"
    ''' <summary>
    ''' BIRTHDAY, TAISHOKUDAY and KYUSHOKUKIKAN have date-field IDs. Only TAISHOKUDAY has both an
    ''' Input and a Required variant.
    ''' </summary>
    Public Const NKY_ERR_BIRTHDAYINPUT As String = "Nky_Err_BirthdayInput"
    Public Const NKY_ERR_TAISHOKUDAYINPUT As String = "Nky_Err_TaishokudayInput"
    Public Const NKY_ERR_TAISHOKUDAYREQUIRED As String = "Nky_Err_TaishokudayRequired"
    Public Const NKY_ERR_KYUSHOKUKIKANINPUT As String = "Nky_Err_KyushokuKikanInput"
    ''' <summary>
    ''' The SYAINCODE_KUBUN keys later in this class include "1", labelled 自動ナンバリング. No constant
    ''' here ties this Numbering ID to that key, so any connection is made by the code that uses
    ''' them.
    ''' </summary>
    Public Const NKY_ERR_SHAINCODENUMBERING As String = "Nky_Err_ShainCodeNumbering"
    Public Const NKY_ERR_SHAINCODEINPUT As String = "Nky_Err_ShainCodeInput"
    ''' <summary>
    ''' SHAINDELETE exists only with the Con prefix; there is no Err ID for that stem.
    ''' </summary>
    Public Const NKY_CON_SHAINDELETE As String = "Nky_Con_ShainDelete"
    ''' <summary>
    ''' KYUYOKINTAISHIKIDELETE is declared with the Con prefix here and the Err prefix on the next
    ''' line. The two values differ only in that prefix.
    ''' </summary>
    Public Const NKY_CON_KYUYOKINTAISHIKIDELETE As String = "Nky_Con_KyuyoKintaiShikiDelete"
    Public Const NKY_ERR_KYUYOKINTAISHIKIDELETE As String = "Nky_Err_KyuyoKintaiShikiDelete"
    ''' <summary>
    ''' KYUYOKINTAIDELETE and KYUYOTANKADELETE follow the plain DELETE pattern used by the KOJO and
    ''' SHIKYU stems. This gives the Kintai and Tanka stems their own delete IDs.
    ''' </summary>
    Public Const NKY_ERR_KYUYOKINTAIDELETE As String = "Nky_Err_KyuyoKintaiDelete"
    Public Const NKY_ERR_KYUYOTANKADELETE As String = "Nky_Err_KyuyoTankaDelete"
    ''' <summary>
    ''' KEISANSHIKI has five IDs: Input, Select and NotInput, plus ZANGYO and KEKKIN variants of
    ''' Select. The last two reuse the ZANGYO and KEKKIN stems of the KYUYOSHIKYU update IDs but are
    ''' separate strings.
    ''' </summary>
    Public Const NKY_ERR_KEISANSHIKIINPUT As String = "Nky_Err_KeisanShikiInput"
    Public Const NKY_ERR_KEISANSHIKISELECT As String = "Nky_Err_KeisanShikiSelect"
    Public Const NKY_ERR_KEISANSHIKINOTINPUT As String = "Nky_Err_KeisanShikiNotInput"
    Public Const NKY_ERR_KEISANSHIKIZANGYOSELECT As String = "Nky_Err_KeisanShikiZangyoSelect"
    Public Const NKY_ERR_KEISANSHIKIKEKKINSELECT As String = "Nky_Err_KeisanShikiKekkinSelect"
    ''' <summary>
    ''' The three layout IDs have names ending in LAYOUTELETE, while their values end in
    ''' LayoutDelete. Code must use the names as declared; the strings that leave this class are the
    ''' LayoutDelete forms. All three carry the Con prefix.
    ''' </summary>
    Public Const NKY_CON_KYUYOSHIKYUSHIKIDELETE As String = "Nky_Con_KyuyoShikyuShikiDelete"
    Public Const NKY_CON_KYUYOKINTAILAYOUTELETE As String = "Nky_Con_KyuyoKintaiLayoutDelete"
    Public Const NKY_CON_KYUYOSHIKYULAYOUTELETE As String = "Nky_Con_KyuyoShikyuLayoutDelete"
    Public Const NKY_CON_KYUYOKOJOLAYOUTELETE As String = "Nky_Con_KyuyoKojoLayoutDelete"

    ''' <summary>
    ''' BETSUHYO2COMPARE and SHAHOZEIGAKUREQUIRED are separated from the main list by a blank line
    ''' but follow the same Err naming, with values that repeat their stems.
    ''' </summary>
    Public Const NKY_ERR_BETSUHYO2COMPARE As String = "Nky_Err_Betsuhyo2Compare"
    Public Const NKY_ERR_SHAHOZEIGAKUREQUIRED As String = "Nky_Err_ShahoZeigakuRequired"

    '出力レイアウト選択エラー
    Public Const NKY_ERR_YUUKYULAYOUTSELECT As String = "Nky_Err_YuukyuLayoutSelect"
    ''' <summary>
    ''' The layout-select IDs for the Yuukyu stem come in three strings: plain, JIKAN-prefixed and
    ''' FURIKAE-prefixed. Each is an independent value.
    ''' </summary>
    Public Const NKY_ERR_JIKANYUUKYULAYOUTSELECT As String = "Nky_Err_JikanYuukyuLayoutSelect"
    Public Const NKY_ERR_FURIKAEYUUKYULAYOUTSELECT As String = "Nky_Err_FurikaeYuukyuLayoutSelect"

#End Region

#Region "帳票用IDの定義"
    ''' <summary>
    ''' The fifteen output-style codes are zero-padded three-character strings. An Integer 7 must be
    ''' formatted as "007", for example with the "000" format, before it compares equal, since "7"
    ''' is not "007". The same strings recur as STR_ZZONE to STR_ZZFIFTEEN,
    ''' OUTPUT_FORMAT_CODE_CODEKEY_001 to _015 and KOUMO_CODE_001 to _012, but each is a separate
    ''' constant.
    ''' </summary>
    Public Const NKY_OUTPUTSTYLE_CODE_001 As String = "001"
    Public Const NKY_OUTPUTSTYLE_CODE_002 As String = "002"
    Public Const NKY_OUTPUTSTYLE_CODE_003 As String = "003"
    Public Const NKY_OUTPUTSTYLE_CODE_004 As String = "004"
    Public Const NKY_OUTPUTSTYLE_CODE_005 As String = "005"
    Public Const NKY_OUTPUTSTYLE_CODE_006 As String = "006"
    ''' <summary>
    ''' Code "007" here equals OUTPUT_FORMAT_CODE_CODEKEY_007, whose label constant holds ＦＢ改行フラグ.
    ''' That is the same text as OUTPUTSTYLE_FB_LR_FLG.
    ''' </summary>
    Public Const NKY_OUTPUTSTYLE_CODE_007 As String = "007"
    Public Const NKY_OUTPUTSTYLE_CODE_008 As String = "008"
    Public Const NKY_OUTPUTSTYLE_CODE_009 As String = "009"
    Public Const NKY_OUTPUTSTYLE_CODE_010 As String = "010"
    Public Const NKY_OUTPUTSTYLE_CODE_011 As String = "011"
    Public Const NKY_OUTPUTSTYLE_CODE_012 As String = "012"
    Public Const NKY_OUTPUTSTYLE_CODE_013 As String = "013"
    Public Const NKY_OUTPUTSTYLE_CODE_014 As String = "014"
    ''' <summary>
    ''' "015" is the highest style code. OUTPUT_FORMAT_CODE_NAME_015 holds 記名押印又は自筆による署名, the same
    ''' text as OUTPUTSTYLE_COPY_NAME_OR_WRITE_NAME.
    ''' </summary>
    Public Const NKY_OUTPUTSTYLE_CODE_015 As String = "015"

    '給与帳票印字タイトル
    '明細タイプ
    Public Const OUTPUTSTYLE_MEISAITYPE As String = "明細タイプ"

    '金種表出力フラグ
    Public Const OUTPUTSTYLE_ As String = "金種表出力フラグ"
    '単価出力フラグ
    Public Const OUTPUTSTYLE_TANKA_OUTPUT_FLG As String = "単価出力フラグ"
    '累計額印刷フラグ
    Public Const OUTPUTSTYLE_TOTAL_PRINT_FLG As String = "累計額印刷フラグ"
    '給与明細タイプＢコメント
    Public Const OUTPUTSTYLE_KYUYO_MEISAI_TYPEB_COMMENT As String = "給与明細タイプＢコメント"
    '賞与明細タイプＢコメント
    Public Const OUTPUTSTYLE_SYOUYO_MEISAI_TYPEB_COMMENT As String = "賞与明細タイプＢコメント"
    'ＦＢ改行フラグ
    Public Const OUTPUTSTYLE_FB_LR_FLG As String = "ＦＢ改行フラグ"
    'ＦＢ終端フラグ
    Public Const OUTPUTSTYLE_FB_TERMINAL_FLG As String = "ＦＢ終端フラグ"
    '給与一覧表様式
    Public Const OUTPUTSTYLE_KYUYO_LIST As String = "給与一覧表様式"
    '賞与一覧表様式
    Public Const OUTPUTSTYLE_SYOYO_LIST As String = "賞与一覧表様式"
    '賃金台帳様式
    Public Const OUTPUTSTYLE_CHINGIN_LIST As String = "賃金台帳様式"
    '集計単位
    Public Const OUTPUTSTYLE_TOTAL_UNIT As String = "集計単位"
    '集計項目出力フラグ
    Public Const OUTPUTSTYLE_TOTAL_PRO_OUTPUT_FLG As String = "集計項目出力フラグ"
    '集計改ページフラグ
    Public Const OUTPUTSTYLE_TOTAL_CHANGE_PAGE_FLG As String = "集計改ページフラグ"
    '合計行網掛けフラグ
    Public Const OUTPUTSTYLE_TOTAL_LINE_AMIKAGE_FLG As String = "合計行網掛けフラグ"
    '算定に月変を含める
    Public Const OUTPUTSTYLE_FIXED_MONTH_CHANGE_CONTAIN As String = "算定に月変を含める"
    '出力順序に事業所を含める
    Public Const OUTPUTSTYLE_OUTPUT_ORDER_JIMUSYO_CONTAIN As String = "出力順序に事業所を含める"
    '記名押印又は自筆による署名
    Public Const OUTPUTSTYLE_COPY_NAME_OR_WRITE_NAME As String = "記名押印又は自筆による署名"


#End Region

#Region "キーコード名称取得用定数 ※キーコード定義"
    '読み込み種別キー定数
    Public Const LAYOUT_SHITEI As String = _
    "0" '次の定数はこの定数を使用して指定
    ''' <summary>
    ''' LAYOUT_SHITEI and LAYOUT_KOTEI, with values "0" and "1", are the only pair in this region
    ''' without matching NAME constants. They hold the same strings as STR_ZERO and STR_ONE, so
    ''' comparisons across them succeed, but editing one does not change the others.
    ''' </summary>
    Public Const LAYOUT_KOTEI As String = _
    "1" '次の定数はこの定数を使用して指定

    '社員コード区分キー定数
    Public Const SYAINCODE_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The groups below pair each NAME_n with the CODEKEY_n of the same suffix n, and each code key
    ''' is declared before its labels, so adding an option means adding both with matching suffixes.
    ''' For the employee-code kind, "0" is free alphanumeric, "1" is automatic numbering and "2" is
    ''' free digits only. The digits-only option therefore comes after automatic numbering, not next
    ''' to the other free-entry option.
    ''' </summary>
    Public Const SYAINCODE_KUBUN_NAME_0 As String = "任意（英数字）"
    Public Const SYAINCODE_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYAINCODE_KUBUN_NAME_1 As String = "自動ナンバリング"
    Public Const SYAINCODE_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYAINCODE_KUBUN_NAME_2 As String = "任意（数字のみ）"

    '時間入力区分キー定数
    Public Const ZIKANNYURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Two time-entry units are defined: "0" labels 時間単位 and "1" labels 分単位. By these labels, the
    ''' same duration reads 1.5 under the first unit and 90 under the second.
    ''' </summary>
    Public Const ZIKANNYURYOKU_KUBUN_NAME_0 As String = "時間単位"
    Public Const ZIKANNYURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZIKANNYURYOKU_KUBUN_NAME_1 As String = "分単位"

    '給与支払方法キー定数
    Public Const KYUYOSIHARAI_HOUHOU_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 当月支給 is "0" and 翌月支給 is "1". SYAHOTYOUSYU uses the same "0"/"1" split for 当月徴収 and 翌月徴収, but
    ''' the groups are separate constants, and their values coincide only as strings.
    ''' </summary>
    Public Const KYUYOSIHARAI_HOUHOU_NAME_0 As String = "当月支給"
    Public Const KYUYOSIHARAI_HOUHOU_CODEKEY_1 As String = "1"
    Public Const KYUYOSIHARAI_HOUHOU_NAME_1 As String = "翌月支給"

    '社保徴収形態キー定数
    Public Const SYAHOTYOUSYU_KEITAI_CODEKEY_0 As String = "0"
    Public Const SYAHOTYOUSYU_KEITAI_NAME_0 As String = "当月徴収"
    Public Const SYAHOTYOUSYU_KEITAI_CODEKEY_1 As String = "1"
    Public Const SYAHOTYOUSYU_KEITAI_NAME_1 As String = "翌月徴収"

    '支給項目端数処理キー定数
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The supply-item rounding labels are "0" 四捨五入, "1" 切り捨て, "2" 切り上げ and "3" 規定. By those
    ''' labels, 1234.4 becomes 1234, 1234 and 1235 under codes "0", "1" and "2", while 1234.5
    ''' becomes 1235, 1234 and 1235. The constants only carry the labels; no rounding happens here.
    ''' </summary>
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_3 As String = "規定"

    '控除項目端数処理キー定数
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Deduction-item rounding has only codes "0" to "2". The supply, health insurance, pension,
    ''' pension fund and employment insurance rounding groups add a "3" whose label differs by
    ''' group: 規定, 協会けんぽ or 政府管掌.
    ''' </summary>
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_2 As String = "切り上げ"

    '所定労働日数入力区分キー定数
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' "0" labels 所定労働日数 and "1" labels 所定休日数. These are the two ways of entering the prescribed
    ''' figure: as working days or as holidays.
    ''' </summary>
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_NAME_0 As String = "所定労働日数"
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_NAME_1 As String = "所定休日数"

    '有休付与区分キー定数
    Public Const YUKYUHUYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The なし/あり pair with "0" for なし recurs in YUKYUHURIKAE, ZIKANTANIYUKYUHUYO, HAIGUSYA,
    ''' ZANGYOUKEISAN and HUSYUROUKEISAN. Each group declares its own constants with identical
    ''' values.
    ''' </summary>
    Public Const YUKYUHUYO_KUBUN_NAME_0 As String = "なし"
    Public Const YUKYUHUYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHUYO_KUBUN_NAME_1 As String = "あり"

    '付与日数マイナス残しキー定数
    Public Const YUKYUMAINASU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The minus-balance setting uses "0" for マイナス残しない and "1" for マイナス残する. Code "0" is the option
    ''' without a negative balance.
    ''' </summary>
    Public Const YUKYUMAINASU_KUBUN_NAME_0 As String = "マイナス残しない"
    Public Const YUKYUMAINASU_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUMAINASU_KUBUN_NAME_1 As String = "マイナス残する"

    '有休繰越区分キー定数
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The carry-over labels are "0" 前回付与日数を限度にする, "1" 残日数すべてを繰り越す and "2" 繰越日数を指定する. With 10 days
    ''' last granted and 12 remaining, the labels read as carrying 10, 12, or a separately specified
    ''' count, respectively.
    ''' </summary>
    Public Const YUKYUKURIKOSI_KUBUN_NAME_0 As String = "前回付与日数を限度にする"
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUKURIKOSI_KUBUN_NAME_1 As String = "残日数すべてを繰り越す"
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_2 As String = "2"
    Public Const YUKYUKURIKOSI_KUBUN_NAME_2 As String = "繰越日数を指定する"

    '有休振替区分キー定数
    Public Const YUKYUHURIKAE_KUBUN_CODEKEY_0 As String = "0"
    Public Const YUKYUHURIKAE_KUBUN_NAME_0 As String = "なし"
    Public Const YUKYUHURIKAE_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHURIKAE_KUBUN_NAME_1 As String = "あり"

    '有休振替単位区分キー定数
    Public Const YUKYUHURIKAETANI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The transfer unit is "0" for 日単位 and "1" for 時間単位. The KINTAINYURYOKUTANI group below uses
    ''' the same mapping.
    ''' </summary>
    Public Const YUKYUHURIKAETANI_KUBUN_NAME_0 As String = "日単位"
    Public Const YUKYUHURIKAETANI_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHURIKAETANI_KUBUN_NAME_1 As String = "時間単位"

    '時間単位有休有無キー定数
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 時間単位有休 has "0" for なし and "1" for あり. This group is independent of the 有休振替単位 group just
    ''' above, even though both mention time units.
    ''' </summary>
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_NAME_0 As String = "なし"
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_NAME_1 As String = "あり"

    '健康保険加入区分キー定数
    Public Const KENKOUHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The enrolment flags for health insurance, pension, pension fund and employment insurance all
    ''' use "0" 未加入 and "1" 加入, but each group has its own constants.
    ''' </summary>
    Public Const KENKOUHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KENKOUHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENKANYU_KUBUN_NAME_1 As String = "加入"

    '健康保険種類キー定数
    Public Const KENKOUHOKEN_SYURUI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 協会けんぽ is the label for code "0" here, and also for code "3" in the health insurance rounding
    ''' group below. The same text therefore stands for different codes in two groups.
    ''' </summary>
    Public Const KENKOUHOKEN_SYURUI_NAME_0 As String = "協会けんぽ"
    Public Const KENKOUHOKEN_SYURUI_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKEN_SYURUI_NAME_1 As String = "組合管掌"

    '健康保険端数処理キー定数
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    Public Const KENKOUHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KENKOUHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' Code "3" of health insurance rounding is labelled 協会けんぽ. The pension, pension fund and
    ''' employment insurance rounding groups use 政府管掌 for their code "3".
    ''' </summary>
    Public Const KENKOUHOKENHASU_SYORI_NAME_3 As String = "協会けんぽ"

    '介護・一般 保険料指定区分キー定数
    Public Const KAIGOHOKENSITEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 介護・一般 premium designation has "0" for 等級別に指定しない and "1" for 等級別に指定する. These are the only two
    ''' options in this group.
    ''' </summary>
    Public Const KAIGOHOKENSITEI_KUBUN_NAME_0 As String = "等級別に指定しない"
    Public Const KAIGOHOKENSITEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAIGOHOKENSITEI_KUBUN_NAME_1 As String = "等級別に指定する"

    '厚生年金保険加入区分キー定数
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_NAME_1 As String = "加入"

    '厚生年金保険端数処理キー定数
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' Pension rounding code "3" is labelled 政府管掌, matching the pension fund and employment
    ''' insurance rounding groups. Codes "0" to "2" follow the same three rounding labels as the
    ''' other groups.
    ''' </summary>
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_3 As String = "政府管掌"

    '厚生年金基金加入区分キー定数
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_NAME_1 As String = "加入"

    '厚生年金基金端数処理キー定数
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_3 As String = "政府管掌"

    '雇用保険加入区分キー定数
    Public Const ROUDOUHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The employment insurance groups are named with the ROUDOUHOKEN prefix, as in
    ''' ROUDOUHOKENKANYU and ROUDOUHOKENHASU. Searches must use that prefix.
    ''' </summary>
    Public Const ROUDOUHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const ROUDOUHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ROUDOUHOKENKANYU_KUBUN_NAME_1 As String = "加入"

    '雇用保険事業区分キー定数
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The business-kind codes start at "1", and this group has no "0". The labels are 一般事業,
    ''' 農林水産・清酒製造業 and 建設業.
    ''' </summary>
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_1 As String = "一般事業"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_2 As String = "農林水産・清酒製造業"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_3 As String = "建設業"

    '雇用保険端数処理キー定数
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_3 As String = "政府管掌"

    '保険種別キー定数
    Public Const HOKEN_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The insurance kinds are numbered "1" to "9" in one flat group, from 健康保険 through 一般拠出金.
    ''' Pension is split into 一般 ("3") and 坑内員 ("4").
    ''' </summary>
    Public Const HOKEN_SYUBETU_NAME_1 As String = "健康保険"
    Public Const HOKEN_SYUBETU_CODEKEY_2 As String = "2"
    Public Const HOKEN_SYUBETU_NAME_2 As String = "介護保険"
    Public Const HOKEN_SYUBETU_CODEKEY_3 As String = "3"
    Public Const HOKEN_SYUBETU_NAME_3 As String = "厚生年金保険（一般）"
    Public Const HOKEN_SYUBETU_CODEKEY_4 As String = "4"
    Public Const HOKEN_SYUBETU_NAME_4 As String = "厚生年金保険（坑内員）"
    Public Const HOKEN_SYUBETU_CODEKEY_5 As String = "5"
    Public Const HOKEN_SYUBETU_NAME_5 As String = "厚生年金基金"
    Public Const HOKEN_SYUBETU_CODEKEY_6 As String = "6"
    Public Const HOKEN_SYUBETU_NAME_6 As String = "雇用保険"
    Public Const HOKEN_SYUBETU_CODEKEY_7 As String = "7"
    Public Const HOKEN_SYUBETU_NAME_7 As String = "労災保険"
    Public Const HOKEN_SYUBETU_CODEKEY_8 As String = "8"
    Public Const HOKEN_SYUBETU_NAME_8 As String = "児童手当拠出金"
    Public Const HOKEN_SYUBETU_CODEKEY_9 As String = "9"
    Public Const HOKEN_SYUBETU_NAME_9 As String = "一般拠出金"

    '項目区分キー定数
    Public Const KOUMOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The item-kind codes are "1" to "6" and then "9", with "7" and "8" undefined. Their labels
    ''' are the same texts as STR_KINTAI, STR_TANKA, STR_SHIKYU, STR_KOJO, STR_SONOTA, STR_YUUKYU
    ''' and STR_UCHIWAKE. PARAMETAKOUMOKU_KUBUN repeats the same code-to-label mapping.
    ''' </summary>
    Public Const KOUMOKU_KUBUN_NAME_1 As String = "勤怠"
    Public Const KOUMOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUMOKU_KUBUN_NAME_2 As String = "単価"
    Public Const KOUMOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUMOKU_KUBUN_NAME_3 As String = "支給"
    Public Const KOUMOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUMOKU_KUBUN_NAME_4 As String = "控除"
    Public Const KOUMOKU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOUMOKU_KUBUN_NAME_5 As String = "その他"
    Public Const KOUMOKU_KUBUN_CODEKEY_6 As String = "6"
    Public Const KOUMOKU_KUBUN_NAME_6 As String = "有休"
    Public Const KOUMOKU_KUBUN_CODEKEY_9 As String = "9"
    Public Const KOUMOKU_KUBUN_NAME_9 As String = "内訳"

    '項目使用フラグキー定数
    Public Const KOUMOKUSIYOU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The item use flag has "0" for 未使用 and "1" for 使用. Code "0" is the unused state.
    ''' </summary>
    Public Const KOUMOKUSIYOU_FLAG_NAME_0 As String = "未使用"
    Public Const KOUMOKUSIYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const KOUMOKUSIYOU_FLAG_NAME_1 As String = "使用"

    'タイトル出力区分キー定数
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Each title-output code has a NAME and a NAME_PRT label. They match for "0" and "1" but
    ''' differ for "2": 値があれば印字する versus 金額があれば印字する.
    ''' </summary>
    Public Const TITLESYUTURYOKU_KUBUN_NAME_0 As String = "印字しない"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_PRT_0 As String = "印字しない"
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_1 As String = "印字する"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_PRT_1 As String = "印字する"
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_2 As String = "値があれば印字する"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_PRT_2 As String = "金額があれば印字する"

    '勤怠入力時間単位キー定数
    Public Const KINTAINYURYOKUTANI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Here "0" means 日単位 and "1" means 時間単位. KINTAI_INPUT_KBN, just below, shifts these by one:
    ''' its "0" has an empty label, "1" is 日単位 and "2" is 時間単位. The code "1" thus means hours in one
    ''' group and days in the other.
    ''' </summary>
    Public Const KINTAINYURYOKUTANI_KUBUN_NAME_0 As String = "日単位"
    Public Const KINTAINYURYOKUTANI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KINTAINYURYOKUTANI_KUBUN_NAME_1 As String = "時間単位"

    '勤怠入力区分キー定数
    Public Const KINTAI_INPUT_KBN_CODEKY_0 As String = "0"
    ''' <summary>
    ''' The KINTAI_INPUT_KBN code constants are spelled CODEKY, without the E, so they must be
    ''' referenced under that spelling. Their code "0" label is the empty string.
    ''' </summary>
    Public Const KINTAI_INPUT_KBN_NAME_0 As String = ""
    Public Const KINTAI_INPUT_KBN_CODEKY_1 As String = "1"
    Public Const KINTAI_INPUT_KBN_NAME_1 As String = "日単位"
    Public Const KINTAI_INPUT_KBN_CODEKY_2 As String = "2"
    Public Const KINTAI_INPUT_KBN_NAME_2 As String = "時間単位"

    '加減区分キー定数
    Public Const KAGEN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' In the add/subtract flag, "0" means 減算する and "1" means 加算する. Code "0" is the subtract
    ''' option, not an off or no-effect state.
    ''' </summary>
    Public Const KAGEN_KUBUN_NAME_0 As String = "減算する"
    Public Const KAGEN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAGEN_KUBUN_NAME_1 As String = "加算する"

    '計算式フラグキー定数
    Public Const KEISANSIKI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 式なし is "0" and 式あり is "1". The calculation-table flag below uses the same 0/1 layout for 表なし
    ''' and 表あり.
    ''' </summary>
    Public Const KEISANSIKI_FLAG_NAME_0 As String = "式なし"
    Public Const KEISANSIKI_FLAG_CODEKEY_1 As String = "1"
    Public Const KEISANSIKI_FLAG_NAME_1 As String = "式あり"

    '計算表表示フラグキー定数
    Public Const KEISANHYOUSIYOU_FLAG_CODEKEY_0 As String = "0"
    Public Const KEISANHYOUSIYOU_FLAG_NAME_0 As String = "表なし"
    Public Const KEISANHYOUSIYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const KEISANHYOUSIYOU_FLAG_NAME_1 As String = "表あり"

    ' 計算処理レベルキー定数
    Public Const KEISAN_LEVEL_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The calculation levels run from "1" to "12" as strings. An ordinal string sort orders them
    ''' "1", "10", "11", "12", "2", so numeric order needs conversion to Integer first. The labels
    ''' place 単価（式あり） at "6", between 支給（式あり・単価式あり含まない） at "5" and 支給（式あり・単価式あり含む） at "7".
    ''' </summary>
    Public Const KEISAN_LEVEL_NAME_1 As String = "勤怠（式なし）"
    Public Const KEISAN_LEVEL_CODEKEY_2 As String = "2"
    Public Const KEISAN_LEVEL_NAME_2 As String = "勤怠（式あり）"
    Public Const KEISAN_LEVEL_CODEKEY_3 As String = "3"
    Public Const KEISAN_LEVEL_NAME_3 As String = "単価（式なし）"
    Public Const KEISAN_LEVEL_CODEKEY_4 As String = "4"
    Public Const KEISAN_LEVEL_NAME_4 As String = "支給（式なし）"
    Public Const KEISAN_LEVEL_CODEKEY_5 As String = "5"
    Public Const KEISAN_LEVEL_NAME_5 As String = "支給（式あり・単価式あり含まない）"
    Public Const KEISAN_LEVEL_CODEKEY_6 As String = "6"
    Public Const KEISAN_LEVEL_NAME_6 As String = "単価（式あり）"
    Public Const KEISAN_LEVEL_CODEKEY_7 As String = "7"
    Public Const KEISAN_LEVEL_NAME_7 As String = "支給（式あり・単価式あり含む）"
    Public Const KEISAN_LEVEL_CODEKEY_8 As String = "8"
    Public Const KEISAN_LEVEL_NAME_8 As String = "支給（合計）"
    Public Const KEISAN_LEVEL_CODEKEY_9 As String = "9"
    Public Const KEISAN_LEVEL_NAME_9 As String = "控除"
    Public Const KEISAN_LEVEL_CODEKEY_10 As String = "10"
    Public Const KEISAN_LEVEL_NAME_10 As String = "控除（合計）"
    Public Const KEISAN_LEVEL_CODEKEY_11 As String = "11"
    Public Const KEISAN_LEVEL_NAME_11 As String = "その他"
    Public Const KEISAN_LEVEL_CODEKEY_12 As String = "12"
    Public Const KEISAN_LEVEL_NAME_12 As String = "差引支給額"

    '演算子区分キー定数
    Public Const ENZANSI_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The operator labels are full-width characters (＋, －, ×, ÷), not the ASCII +, - and *, /.
    ''' Matching an operator by its label text needs these exact characters; matching by code uses
    ''' "1" to "4".
    ''' </summary>
    Public Const ENZANSI_KUBUN_NAME_1 As String = "＋"
    Public Const ENZANSI_KUBUN_CODEKEY_2 As String = "2"
    Public Const ENZANSI_KUBUN_NAME_2 As String = "－"
    Public Const ENZANSI_KUBUN_CODEKEY_3 As String = "3"
    Public Const ENZANSI_KUBUN_NAME_3 As String = "×"
    Public Const ENZANSI_KUBUN_CODEKEY_4 As String = "4"
    Public Const ENZANSI_KUBUN_NAME_4 As String = "÷"

    'パラメタ区分キー定数
    Public Const PARAMETA_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The parameter kind has "1" for 固定値 and "2" for 変数. There is no "0" option in this group.
    ''' </summary>
    Public Const PARAMETA_KUBUN_NAME_1 As String = "固定値"
    Public Const PARAMETA_KUBUN_CODEKEY_2 As String = "2"
    Public Const PARAMETA_KUBUN_NAME_2 As String = "変数"

    'パラメタ項目区分キー定数
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The parameter item kinds repeat KOUMOKU_KUBUN exactly, with codes "1" to "6" and "9" and the
    ''' same labels. They are separate constants, so editing one group leaves the other unchanged.
    ''' </summary>
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_1 As String = "勤怠"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_2 As String = "単価"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_3 As String = "支給"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_4 As String = "控除"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_5 As String = "5"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_5 As String = "その他"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_6 As String = "6"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_6 As String = "有休"
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_9 As String = "9"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_9 As String = "内訳"

    '所定労働区分キー定数
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The prescribed-work kinds split by unit: "1" to "3" are hour-based (平均, 当月, 当月実績) and "4" to
    ''' "6" are day-based, in the same order. Hour kind n corresponds to day kind n+3.
    ''' </summary>
    Public Const SYOTEIROUDOU_KUBUN_NAME_1 As String = "平均労働時間"
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYOTEIROUDOU_KUBUN_NAME_2 As String = "当月労働時間"
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const SYOTEIROUDOU_KUBUN_NAME_3 As String = "当月実績時間"
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_4 As String = "4"
    Public Const SYOTEIROUDOU_KUBUN_NAME_4 As String = "平均労働日数"
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_5 As String = "5"
    Public Const SYOTEIROUDOU_KUBUN_NAME_5 As String = "当月労働日数"
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_6 As String = "6"
    Public Const SYOTEIROUDOU_KUBUN_NAME_6 As String = "当月実績日数"

    '単価端数処理単位キー定数
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The unit-price rounding unit is "0" for below 1 yen, "1" for below 10 sen and "2" for below
    ''' 1 sen. By those labels, truncating 123.456 yen keeps 123, 123.4 and 123.45 respectively. The
    ''' method itself is chosen by the TANKAHASUKUBUN group below.
    ''' </summary>
    Public Const TANKAHASUTANNI_SYORI_NAME_0 As String = "1円未満"
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_1 As String = "1"
    Public Const TANKAHASUTANNI_SYORI_NAME_1 As String = "10銭未満"
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_2 As String = "2"
    Public Const TANKAHASUTANNI_SYORI_NAME_2 As String = "1銭未満"

    '単価端数処理区分キー定数
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The unit-price rounding methods reuse the labels 四捨五入, 切り捨て and 切り上げ for "0" to "2".
    ''' Combined with the unit above, "1" here with unit "1" truncates 123.456 to 123.4.
    ''' </summary>
    Public Const TANKAHASUKUBUN_SYORI_NAME_0 As String = "四捨五入"
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_1 As String = "1"
    Public Const TANKAHASUKUBUN_SYORI_NAME_1 As String = "切り捨て"
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_2 As String = "2"
    Public Const TANKAHASUKUBUN_SYORI_NAME_2 As String = "切り上げ"

    '支給選択区分キー定数
    Public Const SIKYUSENTAKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 残業単価 is "0" and 欠勤・不就労単価 is "1". These pick which of the two unit prices a supply selection
    ''' refers to.
    ''' </summary>
    Public Const SIKYUSENTAKU_KUBUN_NAME_0 As String = "残業単価"
    Public Const SIKYUSENTAKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const SIKYUSENTAKU_KUBUN_NAME_1 As String = "欠勤・不就労単価"

    '課税／非課税区分キー定数
    Public Const KAZEIHIKAZEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 非課税 is "0" and 課税 is "1", so code "0" is the non-taxable option.
    ''' </summary>
    Public Const KAZEIHIKAZEI_KUBUN_NAME_0 As String = "非課税"
    Public Const KAZEIHIKAZEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAZEIHIKAZEI_KUBUN_NAME_1 As String = "課税"

    '固定／変動区分キー定数
    Public Const KOTEIHENDOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 固定 is "0" and 変動 is "1". Note that KOUMOKUKEISAN_KUBUN numbers its 固定 as "1".
    ''' </summary>
    Public Const KOTEIHENDOU_KUBUN_NAME_0 As String = "固定"
    Public Const KOTEIHENDOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOTEIHENDOU_KUBUN_NAME_1 As String = "変動"

    '固定額変動区分キー定数
    Public Const KOTEIGAKUHENDOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The NAME_PRT labels are shortened forms, such as しない and する, of the NAME labels with the
    ''' same code. Display and print code can choose which form to use.
    ''' </summary>
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_0 As String = "変動しない"
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_PRT_0 As String = "しない"
    Public Const KOTEIGAKUHENDOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_1 As String = "変動する"
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_PRT_1 As String = "する"

    '賃金集計対象区分キー定数
    Public Const TINGINSYUKEITAISYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Wage-aggregation labels follow the same pattern: NAME says 賃金に含めない or 含める, and NAME_PRT says
    ''' しない or する.
    ''' </summary>
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_0 As String = "賃金に含めない"
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_PRT_0 As String = "しない"
    Public Const TINGINSYUKEITAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_1 As String = "賃金に含める"
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_PRT_1 As String = "する"

    '報酬集計対象区分キー定数
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Remuneration aggregation has three codes. "2" labels 現物支給, with print label 現物. The print
    ''' label for "0" is 含めない, the same text as STR_NOTHAVE.
    ''' </summary>
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_0 As String = "報酬に含めない"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_PRT_0 As String = "含めない"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_1 As String = "報酬に含める"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_PRT_1 As String = "報酬"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_2 As String = "現物支給"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_PRT_2 As String = "現物"

    '残業・不就労区分キー定数
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' For code "0" (対象外), the print label is the empty string, so printed output shows nothing for
    ''' items outside both categories. Codes "1" and "2" print as 残業項目 and 欠勤・不就労項目.
    ''' </summary>
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_0 As String = "対象外"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_PRT_0 As String = ""
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_1 As String = "残業"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_PRT_1 As String = "残業項目"
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_2 As String = "欠勤・不就労"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_PRT_2 As String = "欠勤・不就労項目"

    '残業単価対象フラグキー定数
    Public Const ZANGYOUTANKATAISYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The overtime and non-work unit-price target flags are identical in shape: "0" is 対象外,
    ''' printed as 含めない, and "1" is 対象, printed as 含める.
    ''' </summary>
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_0 As String = "対象外"
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_PRT_0 As String = "含めない"
    Public Const ZANGYOUTANKATAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_1 As String = "対象"
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_PRT_1 As String = "含める"

    '不就労単価対象フラグキー定数
    Public Const HUSYUROUTANKATAISYOU_KUBUN_CODEKEY_0 As String = "0"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_0 As String = "対象外"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_PRT_0 As String = "含めない"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_1 As String = "対象"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_PRT_1 As String = "含める"

    '明細入力フラグキー定数
    Public Const MEISAINYURYOKU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The detail input flag has "0" for 未入力 and "1" for 入力済. Code "0" is the not-yet-entered
    ''' state.
    ''' </summary>
    Public Const MEISAINYURYOKU_FLAG_NAME_0 As String = "未入力"
    Public Const MEISAINYURYOKU_FLAG_CODEKEY_1 As String = "1"
    Public Const MEISAINYURYOKU_FLAG_NAME_1 As String = "入力済"


    '項目計算区分キー定数入力項目区分計算区分
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Item calculation kinds are "1" 固定, "2" 式 and "3" 表, starting at "1". KOTEIHENDOU, by
    ''' contrast, uses "0" for 固定.
    ''' </summary>
    Public Const KOUMOKUKEISAN_KUBUN_NAME_1 As String = "固定"
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUMOKUKEISAN_KUBUN_NAME_2 As String = "式"
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUMOKUKEISAN_KUBUN_NAME_3 As String = "表"

    '住民税徴収区分キー定数
    Public Const ZYUMINZEITYOUSYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Resident tax collection has "0" for 普通 and "1" for 特別. The label 普通 also appears as
    ''' KOUZA_SYUBETU "1", with a different code.
    ''' </summary>
    Public Const ZYUMINZEITYOUSYU_KUBUN_NAME_0 As String = "普通"
    Public Const ZYUMINZEITYOUSYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZYUMINZEITYOUSYU_KUBUN_NAME_1 As String = "特別"

    '性別キー定数
    Public Const SEI_BETU_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Sex is "0" for 男 and "1" for 女.
    ''' </summary>
    Public Const SEI_BETU_NAME_0 As String = "男"
    Public Const SEI_BETU_CODEKEY_1 As String = "1"
    Public Const SEI_BETU_NAME_1 As String = "女"

    '支払区分キー定数
    Public Const SIHARAI_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Payment kind is "1" for 振込, "2" for 現金 and "3" for その他. There is no "0" in this group.
    ''' </summary>
    Public Const SIHARAI_KUBUN_NAME_1 As String = "振込"
    Public Const SIHARAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const SIHARAI_KUBUN_NAME_2 As String = "現金"
    Public Const SIHARAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const SIHARAI_KUBUN_NAME_3 As String = "その他"


    '就業状況キー定数
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Employment status has "1" 在職, "2" 休職（給与なし）, "3" 退職 and "4" 未就業. There is no "0".
    ''' </summary>
    Public Const SYUGYOU_ZYOUKYOU_NAME_1 As String = "在職"
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_2 As String = "2"
    Public Const SYUGYOU_ZYOUKYOU_NAME_2 As String = "休職（給与なし）"
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_3 As String = "3"
    Public Const SYUGYOU_ZYOUKYOU_NAME_3 As String = "退職"
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_4 As String = "4"
    Public Const SYUGYOU_ZYOUKYOU_NAME_4 As String = "未就業"


    '障害者区分
    Public Const SYOUGAISYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The disability kind is "0" for none, "1" for 障害者 and "2" for 特別障害者. The spouse and dependent
    ''' disability groups below extend this with "3" 同居特別障害者.
    ''' </summary>
    Public Const SYOUGAISYA_KUBUN_NAME_0 As String = "該当しない"
    Public Const SYOUGAISYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYOUGAISYA_KUBUN_NAME_1 As String = "障害者"
    Public Const SYOUGAISYA_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYOUGAISYA_KUBUN_NAME_2 As String = "特別障害者"

    '寡婦区分
    Public Const KAHU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The widow kind has four codes. "3" labels 寡夫, a different word from 寡婦 at "1".
    ''' </summary>
    Public Const KAHU_KUBUN_NAME_0 As String = "該当しない"
    Public Const KAHU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAHU_KUBUN_NAME_1 As String = "寡婦"
    Public Const KAHU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KAHU_KUBUN_NAME_2 As String = "特別寡婦"
    Public Const KAHU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KAHU_KUBUN_NAME_3 As String = "寡夫"

    '学生区分
    Public Const GAKUSEI_KUBUN_CODEKEY_0 As String = "0"
    Public Const GAKUSEI_KUBUN_NAME_0 As String = "該当しない"
    Public Const GAKUSEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const GAKUSEI_KUBUN_NAME_1 As String = "該当する"

    '税額表区分
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The tax table kind is "0" for 適用しない, "1" for 甲欄 and "2" for 乙欄.
    ''' </summary>
    Public Const ZEIGAKUHYOU_KUBUN_NAME_0 As String = "適用しない"
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZEIGAKUHYOU_KUBUN_NAME_1 As String = "甲欄"
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ZEIGAKUHYOU_KUBUN_NAME_2 As String = "乙欄"

    '通勤費計算区分
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Commute cost calculation has "0" 固定, "1" 変動 and a third option "2" labelled 通勤費.
    ''' </summary>
    Public Const TUKINHIKEISAN_KUBUN_NAME_0 As String = "固定"
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_1 As String = "1"
    Public Const TUKINHIKEISAN_KUBUN_NAME_1 As String = "変動"
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_2 As String = "2"
    Public Const TUKINHIKEISAN_KUBUN_NAME_2 As String = "通勤費"

    '給与賞与区分
    Public Const KYUYOSYOUYO_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Salary is "1" and bonus is "2". There is no "0".
    ''' </summary>
    Public Const KYUYOSYOUYO_KUBUN_NAME_1 As String = "給与"
    Public Const KYUYOSYOUYO_KUBUN_CODEKEY_2 As String = "2"
    Public Const KYUYOSYOUYO_KUBUN_NAME_2 As String = "賞与"

    '口座種別キー定数
    Public Const KOUZA_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Account kinds skip "3": the codes are "1" 普通, "2" 当座 and "4" 貯蓄. A loop over consecutive
    ''' codes would find no label for "3".
    ''' </summary>
    Public Const KOUZA_SYUBETU_NAME_1 As String = "普通"
    Public Const KOUZA_SYUBETU_CODEKEY_2 As String = "2"
    Public Const KOUZA_SYUBETU_NAME_2 As String = "当座"
    Public Const KOUZA_SYUBETU_CODEKEY_4 As String = "4"
    Public Const KOUZA_SYUBETU_NAME_4 As String = "貯蓄"

    '月次定期支給区分キー定数
    Public Const TUKINTEIKISIKYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 別支給 is "0" and 給与による支給 is "1".
    ''' </summary>
    Public Const TUKINTEIKISIKYU_KUBUN_NAME_0 As String = "別支給"
    Public Const TUKINTEIKISIKYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TUKINTEIKISIKYU_KUBUN_NAME_1 As String = "給与による支給"

    '配偶者有無キー定数
    Public Const HAIGUSYA_KUBUN_CODEKEY_0 As String = "0"
    Public Const HAIGUSYA_KUBUN_NAME_0 As String = "なし"
    Public Const HAIGUSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYA_KUBUN_NAME_1 As String = "あり"

    '配偶者控除対象区分キー定数
    Public Const HAIGUSYAKOUZYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Spouse deduction target is "0" for 控除対象外 and "1" for 控除対象.
    ''' </summary>
    Public Const HAIGUSYAKOUZYO_KUBUN_NAME_0 As String = "控除対象外"
    Public Const HAIGUSYAKOUZYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYAKOUZYO_KUBUN_NAME_1 As String = "控除対象"

    '配偶者老人区分キー定数
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The code keys of this group are named HAIGUSYAROUZIN, but its labels are named
    ''' HAIGUSYAKOUZIN_KUBUN_NAME_n. A search by the code-key prefix will not find the labels. Code
    ''' "2" is 自動判断.
    ''' </summary>
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_0 As String = "該当しない"
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_1 As String = "該当する"
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_2 As String = "自動判断"

    '配偶者障害区分キー定数
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The spouse disability labels for "0" to "3" are the same texts as HUYOUSYASYOUGAI "0" to
    ''' "3". Both groups add 同居特別障害者 as "3".
    ''' </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_0 As String = "該当しない"
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_1 As String = "障害者"
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_2 As String = "特別障害者"
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_3 As String = "同居特別障害者"

    '控除対象区分キー定数
    Public Const HUYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The dependent kind uses "0" for 自動判断, then "1" 一般, "2" 特定, "3" 老人 and "4" 年少.
    ''' </summary>
    Public Const HUYOU_KUBUN_NAME_0 As String = "自動判断"
    Public Const HUYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOU_KUBUN_NAME_1 As String = "一般"
    Public Const HUYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOU_KUBUN_NAME_2 As String = "特定"
    Public Const HUYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOU_KUBUN_NAME_3 As String = "老人"
    Public Const HUYOU_KUBUN_CODEKEY_4 As String = "4"
    Public Const HUYOU_KUBUN_NAME_4 As String = "年少"


    '扶養控除複数対象者区分
    Public Const HUYOU_TEKIYOU2_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' These codes "1" to "3" carry the short labels 障害, 特障 and 同特. The same numbers carry 障害者,
    ''' 特別障害者 and 同居特別障害者 in the disability groups.
    ''' </summary>
    Public Const HUYOU_TEKIYOU2_NAME_1 As String = "障害"
    Public Const HUYOU_TEKIYOU2_CODEKEY_2 As String = "2"
    Public Const HUYOU_TEKIYOU2_NAME_2 As String = "特障"
    Public Const HUYOU_TEKIYOU2_CODEKEY_3 As String = "3"
    Public Const HUYOU_TEKIYOU2_NAME_3 As String = "同特"

    '扶養者老人同居区分キー定数
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Dependent elderly cohabitation uses "0" for 自動判断. Codes "1" and "2" split cohabiting elderly
    ''' into 老親等 and 老親等以外, and "3" is 別居老人.
    ''' </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_0 As String = "自動判断"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_1 As String = "同居老人（老親等）"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_2 As String = "同居老人（老親等以外）"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_3 As String = "別居老人"

    '扶養者障害区分キー定数
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_0 As String = "0"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_0 As String = "該当しない"
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_1 As String = "障害者"
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_2 As String = "特別障害者"
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_3 As String = "同居特別障害者"

    '被保険者区分キー定数
    Public Const HIHOKENSYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The insured-person flag is "0" for 該当しない and "1" for 該当する. Several other yes/no groups here
    ''' use the same pair of labels.
    ''' </summary>
    Public Const HIHOKENSYA_KUBUN_NAME_0 As String = "該当しない"
    Public Const HIHOKENSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const HIHOKENSYA_KUBUN_NAME_1 As String = "該当する"

    '資格取得区分キー定数
    '1-取得、2-免除、3-喪失
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Qualification status is "1" for 取得, "2" for 免除 and "3" for 喪失. There is no "0".
    ''' </summary>
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_1 As String = "取得"
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_2 As String = "免除"
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_3 As String = "喪失"

    '健康保険資格取得届出**理由（保険者届出整理番号）
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The code "0" label is the literal text （空白）, not an empty string. A check for an empty label
    ''' will not match this code; compare the code key instead.
    ''' </summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_1 As String = "その他"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_2 As String = "死亡"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' The age labels use full-width digits (７０歳到達, ７５歳到達). Matching these labels against text with
    ''' ASCII digits fails.
    ''' </summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_3 As String = "７０歳到達"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_4 As String = "７５歳到達"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_5 As String = "障害認定"

    '国内非居住者関係
    Public Const KOUNAIIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' These constants are named KOUNAIIN. "0" is 該当しない and "1" is 該当する.
    ''' </summary>
    Public Const KOUNAIIN_KUBUN_NAME_0 As String = "該当しない"
    Public Const KOUNAIIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUNAIIN_KUBUN_NAME_1 As String = "該当する"

    '厚生年金保険資格喪失届出事由（保険者届出整理番号）
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The pension loss-reason labels for "0" to "5" are the same texts as the health insurance
    ''' reason group above, including the literal （空白） for "0".
    ''' </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_1 As String = "その他"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_2 As String = "死亡"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_3 As String = "７０歳到達"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_4 As String = "７５歳到達"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_5 As String = "障害認定"

    '厚生年金保険資格取得届出助成区分キー定数
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' This group shares the KOUSEINENKINHOKENSOUSITUTODOKE prefix with the reason group above and
    ''' differs by SYUTOKU versus GENIN. Its labels are 新規, 再取得, 共済組合 and 船員, with （空白） at "0".
    ''' </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_1 As String = "新規"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_2 As String = "再取得"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_3 As String = "共済組合"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_4 As String = "船員"

    '雇用保険資格取得届出形態キー定数
    '雇用保険資格取得届出給支払形態
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The wage-form codes run from "0" （空白） through "5" その他: 月給, 週給, 日給 and 時間給 at "1" to "4".
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_1 As String = "月給"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_2 As String = "週給"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_3 As String = "日給"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_4 As String = "時間給"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_5 As String = "その他"

    '雇用保険資格取得届出事由（保険者届出整理番号）
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Acquisition reasons run to "5", 出向元への復帰（６５歳以上）. As elsewhere, "0" is the literal （空白）.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_1 As String = "新卒雇用"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_2 As String = "新規雇用"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_3 As String = "日雇からの切替"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_4 As String = "その他"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_5 As String = "出向元への復帰（６５歳以上）"

    '雇用保険資格取得届出職種
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The occupation codes run from "1" 専門職 to "9" 技術工, with the literal （空白） at "0". All ten
    ''' codes are single characters.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_1 As String = "専門職"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_2 As String = "管理"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_3 As String = "事務"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_4 As String = "営業"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_5 As String = "サービス"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_6 As String = "6"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_6 As String = "保安"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_7 As String = "7"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_7 As String = "農林漁業"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_8 As String = "8"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_8 As String = "運輸"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_9 As String = "9"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_9 As String = "技術工"

    '雇用保険資格取得届出雇用形態
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The employment-form codes are "0" （空白）, then 日雇, 派遣, パート, 契約労働者 and 季節労働者 at "1" to "5".
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_1 As String = "日雇"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_2 As String = "派遣"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_3 As String = "パート"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_4 As String = "契約労働者"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_5 As String = "季節労働者"

    '雇用保険資格喪失届出事由（保険者届出整理番号）
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Employment insurance loss reasons are "0" （空白）, "1" 離職以外, "2" 事業主都合 and "3" その他.
    ''' </summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_1 As String = "離職以外"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_2 As String = "事業主都合"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_3 As String = "その他"

    '雇用保険資格喪失届出助成区分
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' This group's "0" to "2" labels are the same texts as codes "0" to "2" of the pension SYUTOKU
    ''' group. It stops at 再取得.
    ''' </summary>
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_0 As String = "（空白）" 'ブランク
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_1 As String = "新規"
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_2 As String = "再取得"

    '残業計算フラグキー定数
    Public Const ZANGYOUKEISAN_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The overtime and non-work calculation flags both use "0" for なし and "1" for あり, in separate
    ''' groups.
    ''' </summary>
    Public Const ZANGYOUKEISAN_FLAG_NAME_0 As String = "なし"
    Public Const ZANGYOUKEISAN_FLAG_CODEKEY_1 As String = "1"
    Public Const ZANGYOUKEISAN_FLAG_NAME_1 As String = "あり"

    '不就労計算フラグキー定数
    Public Const HUSYUROUKEISAN_FLAG_CODEKEY_0 As String = "0"
    Public Const HUSYUROUKEISAN_FLAG_NAME_0 As String = "なし"
    Public Const HUSYUROUKEISAN_FLAG_CODEKEY_1 As String = "1"
    Public Const HUSYUROUKEISAN_FLAG_NAME_1 As String = "あり"

    '役職名区分定数
    Public Const YAKUSYOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Position kinds are "1" 役員, "2" 社員 and "3" 臨時員. There is no "0".
    ''' </summary>
    Public Const YAKUSYOKU_KUBUN_NAME_1 As String = "役員"
    Public Const YAKUSYOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const YAKUSYOKU_KUBUN_NAME_2 As String = "社員"
    Public Const YAKUSYOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const YAKUSYOKU_KUBUN_NAME_3 As String = "臨時員"

    '自動計算対象外フラグ定数
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' "1" means 自動計算対象外とする, so it is the excluded state; "0" keeps the item in automatic
    ''' calculation.
    ''' </summary>
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_NAME_0 As String = "自動計算対象外としない"
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_CODEKEY_1 As String = "1"
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_NAME_1 As String = "自動計算対象外とする"

    'ロックフラグ
    Public Const ROKU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The constants are named ROKU_FLAG. "1" is ロックする and "0" is ロックしない.
    ''' </summary>
    Public Const ROKU_FLAG_NAME_0 As String = "ロックしない"
    Public Const ROKU_FLAG_CODEKEY_1 As String = "1"
    Public Const ROKU_FLAG_NAME_1 As String = "ロックする"

    '算定区分
    Public Const SANTEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The assessment kind is "0" 算定, "1" 月変 and "2" 対象外. Code "0" is an active option here, not a
    ''' none value.
    ''' </summary>
    Public Const SANTEI_KUBUN_NAME_0 As String = "算定"
    Public Const SANTEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const SANTEI_KUBUN_NAME_1 As String = "月変"
    Public Const SANTEI_KUBUN_CODEKEY_2 As String = "2"
    Public Const SANTEI_KUBUN_NAME_2 As String = "対象外"

    '社保種別
    Public Const SYAHO_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Social insurance kinds are "1" to "7", with labels 第１種 to 第７種 written in full-width digits.
    ''' </summary>
    Public Const SYAHO_SYUBETU_NAME_1 As String = "第１種"
    Public Const SYAHO_SYUBETU_CODEKEY_2 As String = "2"
    Public Const SYAHO_SYUBETU_NAME_2 As String = "第２種"
    Public Const SYAHO_SYUBETU_CODEKEY_3 As String = "3"
    Public Const SYAHO_SYUBETU_NAME_3 As String = "第３種"
    Public Const SYAHO_SYUBETU_CODEKEY_4 As String = "4"
    Public Const SYAHO_SYUBETU_NAME_4 As String = "第４種"
    Public Const SYAHO_SYUBETU_CODEKEY_5 As String = "5"
    Public Const SYAHO_SYUBETU_NAME_5 As String = "第５種"
    Public Const SYAHO_SYUBETU_CODEKEY_6 As String = "6"
    Public Const SYAHO_SYUBETU_NAME_6 As String = "第６種"
    Public Const SYAHO_SYUBETU_CODEKEY_7 As String = "7"
    Public Const SYAHO_SYUBETU_NAME_7 As String = "第７種"

    '明細タイプ
    Public Const MEISAI_TYPE_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Detail types are "1" タイプＡ（控無）, "2" タイプＡ and "3" タイプＢ. The style titles
    ''' OUTPUTSTYLE_KYUYO_MEISAI_TYPEB_COMMENT and OUTPUTSTYLE_SYOUYO_MEISAI_TYPEB_COMMENT also name
    ''' タイプＢ.
    ''' </summary>
    Public Const MEISAI_TYPE_NAME_1 As String = "タイプＡ（控無）"
    Public Const MEISAI_TYPE_CODEKEY_2 As String = "2"
    Public Const MEISAI_TYPE_NAME_2 As String = "タイプＡ"
    Public Const MEISAI_TYPE_CODEKEY_3 As String = "3"
    Public Const MEISAI_TYPE_NAME_3 As String = "タイプＢ"

    '金種表出力フラグ
    Public Const KINSHU_OUTPUT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The output and print flags from here on mostly use "0" しない and "1" する. The "1" label is the
    ''' same text as STR_SURU.
    ''' </summary>
    Public Const KINSHU_OUTPUT_FLG_NAME_0 As String = "しない"
    Public Const KINSHU_OUTPUT_FLG_CODEKEY_1 As String = "1"
    Public Const KINSHU_OUTPUT_FLG_NAME_1 As String = "する"

    '単価出力フラグ
    Public Const TANKA_OUTPUT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The unit-price output flag pairs code constants named TANKA_OUTPUT_FLG with label constants
    ''' named TANKASYUTURYOKU_FLAG. Look up labels under the second name.
    ''' </summary>
    Public Const TANKASYUTURYOKU_FLAG_NAME_0 As String = "しない"
    Public Const TANKA_OUTPUT_FLG_CODEKEY_1 As String = "1"
    Public Const TANKASYUTURYOKU_FLAG_NAME_1 As String = "する"

    '累計額印刷フラグ
    Public Const TOTAL_PRINT_FLG_CODEKEY_0 As String = "0"
    Public Const TOTAL_PRINT_FLG_NAME_0 As String = "しない"
    Public Const TOTAL_PRINT_FLG_CODEKEY_1 As String = "1"
    Public Const TOTAL_PRINT_FLG_NAME_1 As String = "する"

    'ＦＢ改行フラグ
    Public Const FBKAIGYOU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The FB line-break flag is "0" for 改行しない and "1" for 改行する. The FB terminator flag below uses
    ''' "0" for ＥＯＦを追加しない and "1" for ＥＯＦを追加する.
    ''' </summary>
    Public Const FBKAIGYOU_FLAG_NAME_0 As String = "改行しない"
    Public Const FBKAIGYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const FBKAIGYOU_FLAG_NAME_1 As String = "改行する"

    'ＦＢ終端フラグ
    Public Const FBSYUTAN_FLAG_CODEKEY_0 As String = "0"
    Public Const FBSYUTAN_FLAG_NAME_0 As String = "ＥＯＦを追加しない"
    Public Const FBSYUTAN_FLAG_CODEKEY_1 As String = "1"
    Public Const FBSYUTAN_FLAG_NAME_1 As String = "ＥＯＦを追加する"


    '集計単位
    Public Const SYUKEI_TANI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Aggregation units are "0" なし, "1" 事業所, "2" 部課, "3" 雇用区分 and "4" 雇用区分・部課. Code "4" combines
    ''' "3" and "2" under one key.
    ''' </summary>
    Public Const SYUKEI_TANI_NAME_0 As String = "なし"
    Public Const SYUKEI_TANI_CODEKEY_1 As String = "1"
    Public Const SYUKEI_TANI_NAME_1 As String = "事業所"
    Public Const SYUKEI_TANI_CODEKEY_2 As String = "2"
    Public Const SYUKEI_TANI_NAME_2 As String = "部課"
    Public Const SYUKEI_TANI_CODEKEY_3 As String = "3"
    Public Const SYUKEI_TANI_NAME_3 As String = "雇用区分"
    Public Const SYUKEI_TANI_CODEKEY_4 As String = "4"
    Public Const SYUKEI_TANI_NAME_4 As String = "雇用区分・部課"

    '集計項目出力フラグ
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The aggregation item output, page break and total-line shading flags all use "0" しない and "1"
    ''' する, as separate constants.
    ''' </summary>
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_NAME_0 As String = "しない"
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_CODEKEY_1 As String = "1"
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_NAME_1 As String = "する"

    '集計改ページフラグ
    Public Const SYUKEIKAIPAGE_FLAG_CODEKEY_0 As String = "0"
    Public Const SYUKEIKAIPAGE_FLAG_NAME_0 As String = "しない"
    Public Const SYUKEIKAIPAGE_FLAG_CODEKEY_1 As String = "1"
    Public Const SYUKEIKAIPAGE_FLAG_NAME_1 As String = "する"

    '合計行網掛けフラグ
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_CODEKEY_0 As String = "0"
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_NAME_0 As String = "しない"
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_CODEKEY_1 As String = "1"
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_NAME_1 As String = "する"

    '算定に含める
    Public Const SANTEI_GETUHEN_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' This flag and the one below use "0" いいえ and "1" はい. They correspond by title to style codes
    ''' "013" and "014".
    ''' </summary>
    Public Const SANTEI_GETUHEN_FLAG_NAME_0 As String = "いいえ"
    Public Const SANTEI_GETUHEN_FLAG_CODEKEY_1 As String = "1"
    Public Const SANTEI_GETUHEN_FLAG_NAME_1 As String = "はい"

    '出力順序に事業所を含める
    Public Const OUTPUT_ZYUNZYO_FLAG_CODEKEY_0 As String = "0"
    Public Const OUTPUT_ZYUNZYO_FLAG_NAME_0 As String = "いいえ"
    Public Const OUTPUT_ZYUNZYO_FLAG_CODEKEY_1 As String = "1"
    Public Const OUTPUT_ZYUNZYO_FLAG_NAME_1 As String = "はい"

    '記名押印
    Public Const SYOMEI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The signature flag is "0" 記名押印 and "1" 自筆による署名. This is the option set for style title
    ''' 記名押印又は自筆による署名.
    ''' </summary>
    Public Const SYOMEI_FLAG_NAME_0 As String = "記名押印"
    Public Const SYOMEI_FLAG_CODEKEY_1 As String = "1"
    Public Const SYOMEI_FLAG_NAME_1 As String = "自筆による署名"

    '出力様式対応項目
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_001 As String = "001"
    ''' <summary>
    ''' OUTPUT_FORMAT_CODE_NAME_001 to _015 repeat, in order, the texts of the OUTPUTSTYLE_ title
    ''' constants, except 給与一覧表様式, 賞与一覧表様式 and 賃金台帳様式, which have no numbered entry here. After 008,
    ''' the codes therefore continue with 集計単位 as "009".
    ''' </summary>
    Public Const OUTPUT_FORMAT_CODE_NAME_001 As String = "明細タイプ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_002 As String = "002"
    ''' <summary>
    ''' The title constant with this text, 金種表出力フラグ, is named just OUTPUTSTYLE_, so it must be
    ''' referenced under that bare name.
    ''' </summary>
    Public Const OUTPUT_FORMAT_CODE_NAME_002 As String = "金種表出力フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_003 As String = "003"
    Public Const OUTPUT_FORMAT_CODE_NAME_003 As String = "単価出力フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_004 As String = "004"
    Public Const OUTPUT_FORMAT_CODE_NAME_004 As String = "累計額印刷フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_005 As String = "005"
    Public Const OUTPUT_FORMAT_CODE_NAME_005 As String = "給与明細タイプＢコメント"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_006 As String = "006"
    Public Const OUTPUT_FORMAT_CODE_NAME_006 As String = "賞与明細タイプＢコメント"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_007 As String = "007"
    Public Const OUTPUT_FORMAT_CODE_NAME_007 As String = "ＦＢ改行フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_008 As String = "008"
    Public Const OUTPUT_FORMAT_CODE_NAME_008 As String = "ＦＢ終端フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_009 As String = "009"
    Public Const OUTPUT_FORMAT_CODE_NAME_009 As String = "集計単位"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_010 As String = "010"
    Public Const OUTPUT_FORMAT_CODE_NAME_010 As String = "集計項目出力フラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_011 As String = "011"
    Public Const OUTPUT_FORMAT_CODE_NAME_011 As String = "集計改ページフラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_012 As String = "012"
    Public Const OUTPUT_FORMAT_CODE_NAME_012 As String = "合計行網掛けフラグ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_013 As String = "013"
    Public Const OUTPUT_FORMAT_CODE_NAME_013 As String = "算定に月変を含める"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_014 As String = "014"
    Public Const OUTPUT_FORMAT_CODE_NAME_014 As String = "出力順序に事業所を含める"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_015 As String = "015"
    Public Const OUTPUT_FORMAT_CODE_NAME_015 As String = "記名押印又は自筆による署名"

    '出力様式区分
    Public Const OUTPUT_FORMAT_TYPE_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The output-format kind is "1" 給与賞与 or "2" 社会保険. There is no "0".
    ''' </summary>
    Public Const OUTPUT_FORMAT_TYPE_NAME_1 As String = "給与賞与"
    Public Const OUTPUT_FORMAT_TYPE_CODEKEY_2 As String = "2"
    Public Const OUTPUT_FORMAT_TYPE_NAME_2 As String = "社会保険"

    '労災保険対象者区分キー定数
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Workers' accident insurance target is "0" 非対象者 and "1" 対象者.
    ''' </summary>
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_NAME_0 As String = "非対象者"
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_NAME_1 As String = "対象者"


#End Region

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_001 As String = "001"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_002 As String = "002"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_003 As String = "003"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_004 As String = "004"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_005 As String = "005"


    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_006 As String = "006"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_007 As String = "007"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_008 As String = "008"


    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_009 As String = "009"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_010 As String = "010"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_011 As String = "011"

    ''' <summary>
    ''' Ver11.04.02 （給与賞与の項目No替わり）
    ''' </summary>
    Public Const KOUMO_CODE_012 As String = "012"


End Class
