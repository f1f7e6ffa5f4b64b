' Gathers shared compile-time constants for the payroll screens: display labels, numeric and date
' format patterns, sentinel date strings, string keys for error and confirmation messages, and
' code-and-name pairs for the choices offered on maintenance screens. Nothing here runs or keeps
' state, and there is no call order to respect. Every member is a Public Const, so the compiler
' copies each value into any assembly that references it, and a changed value reaches those
' callers only after they are rebuilt. Most code keys are short strings, one digit or a
' zero-padded three-digit number, each declared beside the name shown for it. NkyConst is Partial,
' so a member name must be unique across every part of the class.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' クラスバージョン管理属性
''' </summary>
''' <remarks>クラスバージョンをアセンブリバージョンの上2桁と
''' 一致させておくことで関連性を明確にしておく</remarks>
<ClassVersion("12.1.0")>
Partial Public Class NkyConst

#Region "共通固定値"
    ''' <summary>
    ''' One-character flag value. As a String constant it equals only the exact text "N", so a
    ''' lowercase "n" or a space-padded "N " read from a fixed-width column would not match without
    ''' trimming or a case-insensitive comparison.
    ''' </summary>
    Public Const Head_BackColor_N As String = "N"
    ''' <summary> 参照モード判定</summary>
    Public Const DetailesFuncID As String = "NkyF"
    ''' <summary> メンテナンスモード判定</summary>
    Public Const DetailesFuncID_M As String = "NkyM"

    ''' <summary>
    ''' The seven category words from here down are display labels. Five of them (勤怠, 単価, 支給, 控除,
    ''' 有休) have the same text as KOUMOKU_KUBUN_NAME_1 to _4 and _6 further down, and 内訳 matches
    ''' PARAMETAKOUMOKU_KUBUN_NAME_9. Each is still its own literal, so editing one copy leaves the
    ''' others unchanged.
    ''' </summary>
    Public Const STR_KINTAI As String = "勤怠"
    Public Const STR_TANKA As String = "単価"
    Public Const STR_SHIKYU As String = "支給"
    Public Const STR_KOJO As String = "控除"
    Public Const STR_UCHIWAKE As String = "内訳"
    ''' <summary>
    ''' The constant name reads as a general 'other' word, but the value is 調整. The item-category
    ''' tables below label code "5" with その他 instead, so comparing a category name against
    ''' STR_SONOTA will not match that entry.
    ''' </summary>
    Public Const STR_SONOTA As String = "調整"
    Public Const STR_YUUKYU As String = "有休"
    ''' <summary>0.000 3桁小数文字</summary>
    Public Const DEC_ZERO As String = "0.000"
    ''' <summary>０までの割増率上限値</summary>
    Public Const WARIMASHIRISU_MAX As String = "10.000"
    ''' <summary>
    ''' DEC_ZERO, WARIMASHIRISU_MAX and this value share the three-decimal shape that STR_FORMAT
    ''' produces: 1D formatted with "##0.000" gives exactly "1.000". Such strings are reliable for
    ''' equality only, because ordinally "10.000" sorts before "2.000". Parse them with
    ''' Decimal.Parse before testing a rate against the upper limit.
    ''' </summary>
    Public Const DEC_ONE As String = "1.000"
    ''' <summary>001-021 ゾーン値</summary>
    Public Const STR_ZZONE As String = "001"
    ''' <summary>
    ''' Zone codes are three-digit, zero-padded strings from "001" to "021" with no gaps. The
    ''' padding keeps ordinal order equal to numeric order ("009" before "010"), which unpadded "9"
    ''' and "10" would not do. To rebuild a key from a number, use n.ToString("000"), because
    ''' 10.ToString() gives "10", which is not equal to STR_ZZTEN.
    ''' </summary>
    Public Const STR_ZZTWO As String = "002"
    Public Const STR_ZZTHREE As String = "003"
    Public Const STR_ZZFOUR As String = "004"
    Public Const STR_ZZFIVE As String = "005"
    Public Const STR_ZZSIX As String = "006"
    Public Const STR_ZZSEVEN As String = "007"
    Public Const STR_ZZEIGHT As String = "008"
    Public Const STR_ZZNINE As String = "009"
    ''' <summary>
    ''' Other groups below use the same literals: NKY_OUTPUTSTYLE_CODE_010,
    ''' OUTPUT_FORMAT_CODE_CODEKEY_010 and KOUMO_CODE_010 are also "010". They are separate
    ''' constants whose values merely coincide, so changing one leaves the rest as they are.
    ''' </summary>
    Public Const STR_ZZTEN As String = "010"
    Public Const STR_ZZELEVEN As String = "011"
    Public Const STR_ZZTWELVE As String = "012"
    Public Const STR_ZZTHIRTEEN As String = "013"
    Public Const STR_ZZFOURTEEN As String = "014"
    Public Const STR_ZZFIFTEEN As String = "015"
    Public Const STR_ZZSIXTEEN As String = "016"
    Public Const STR_ZZSEVENTEEN As String = "017"
    Public Const STR_ZZEIGHTEEN As String = "018"
    Public Const STR_ZZNINETEEN As String = "019"
    Public Const STR_ZZTWENTY As String = "020"
    ''' <summary>
    ''' This is the last zone code. Generating keys with n.ToString("000") for n from 1 to 21 yields
    ''' exactly the 21 values from STR_ZZONE to this one; n = 22 gives "022", which matches no zone
    ''' constant.
    ''' </summary>
    Public Const STR_ZZTWENTYONE As String = "021"
    'ふりがな用
    Public Const STR_FURIKANA_S As String = "すべて"
    ''' <summary>
    ''' 他 ('other') and すべて ('all') are the only entries of this group that are not single hiragana
    ''' row heads. 他 is a kanji, so a reading written in kana never begins with it.
    ''' </summary>
    Public Const STR_FURIKANA_H As String = "他"
    ''' <summary>
    ''' Each row head from here to わ is one hiragana character. Their code points rise in syllabary
    ''' order (あ U+3042, か U+304B, さ U+3055, up to わ U+308F), so an ordinal sort of these heads
    ''' keeps the usual あかさたな order.
    ''' </summary>
    Public Const STR_FURIKANA_A As String = "あ"
    Public Const STR_FURIKANA_KA As String = "か"
    Public Const STR_FURIKANA_SA As String = "さ"
    Public Const STR_FURIKANA_TA As String = "た"
    Public Const STR_FURIKANA_NA As String = "な"
    Public Const STR_FURIKANA_HA As String = "は"
    Public Const STR_FURIKANA_MA As String = "ま"
    Public Const STR_FURIKANA_YA As String = "や"
    Public Const STR_FURIKANA_RA As String = "ら"
    ''' <summary>
    ''' わ is the last hiragana row head. The half-width katakana constants that follow cover the
    ''' same rows in another Unicode block (ｱ is U+FF71), so a hiragana head and its katakana
    ''' counterpart compare equal only after a conversion such as StrConv with VbStrConv.Katakana Or
    ''' VbStrConv.Narrow.
    ''' </summary>
    Public Const STR_FURIKANA_WA As String = "わ"
    ''' <summary> ｱ </summary>
    Public Const STR_KANA_A As String = "ｱ"
    ''' <summary> ｵ </summary>
    Public Const STR_KANA_O As String = "ｵ"
    ''' <summary> ﾝ </summary>
    Public Const STR_KANA_N As String = "ﾝ"
    ''' <summary> ｶ </summary>
    Public Const STR_KANA_KA As String = "ｶ"
    ''' <summary> ｺ </summary>
    Public Const STR_KANA_KO As String = "ｺ"
    ''' <summary> ｻ </summary>
    Public Const STR_KANA_SA As String = "ｻ"
    ''' <summary> ｿ </summary>
    Public Const STR_KANA_SO As String = "ｿ"
    ''' <summary> ﾀ </summary>
    Public Const STR_KANA_TA As String = "ﾀ"
    ''' <summary> ﾄ </summary>
    Public Const STR_KANA_TO As String = "ﾄ"
    ''' <summary> ﾅ </summary>
    Public Const STR_KANA_NA As String = "ﾅ"
    ''' <summary> ﾉ </summary>
    Public Const STR_KANA_NO As String = "ﾉ"
    ''' <summary> ﾊ </summary>
    Public Const STR_KANA_HA As String = "ﾊ"
    ''' <summary> ﾎ </summary>
    Public Const STR_KANA_HO As String = "ﾎ"
    ''' <summary> ﾏ </summary>
    Public Const STR_KANA_MA As String = "ﾏ"
    ''' <summary> ﾓ </summary>
    Public Const STR_KANA_MO As String = "ﾓ"
    ''' <summary> ﾔ </summary>
    Public Const STR_KANA_YA As String = "ﾔ"
    ''' <summary> ﾖ </summary>
    Public Const STR_KANA_YO As String = "ﾖ"
    ''' <summary> ﾗ </summary>
    Public Const STR_KANA_RA As String = "ﾗ"
    ''' <summary> ﾛ </summary>
    Public Const STR_KANA_RO As String = "ﾛ"
    ''' <summary> ﾜ </summary>
    Public Const STR_KANA_WA As String = "ﾜ"
    ''' <summary> ｦ </summary>
    Public Const STR_KANA_WO As String = "ｦ"

    ''' <summary>半角スペース 文字</summary>
    Public Const STR_SPACE As String = " "
    ''' <summary>0 文字</summary>
    Public Const STR_ZERO As String = "0"
    ''' <summary>1 文字</summary>
    Public Const STR_ONE As String = "1"
    ''' <summary>2 文字</summary>
    Public Const STR_TWO As String = "2"
    ''' <summary>3 文字</summary>
    Public Const STR_THREE As String = "3"
    ''' <summary>4 文字</summary>
    Public Const STR_FOUR As String = "4"
    ''' <summary>5 文字</summary>
    Public Const STR_FIVE As String = "5"
    ''' <summary>6 文字</summary>
    Public Const STR_SIX As String = "6"
    ''' <summary>7 文字</summary>
    Public Const STR_SEVEN As String = "7"
    ''' <summary>8 文字</summary>
    Public Const STR_EIGHT As String = "8"
    ''' <summary>9 文字</summary>
    Public Const STR_NINE As String = "9"

    ''' <summary>10 文字</summary>
    Public Const STR_TEN As String = "10"
    ''' <summary>11 文字</summary>
    Public Const STR_ELEVEN As String = "11"
    ''' <summary>12 文字</summary>
    Public Const STR_TWELVE As String = "12"
    ''' <summary>13 文字</summary>
    Public Const STR_THIRTEEN As String = "13"

    ''' <summary>00000000 文字</summary>
    Public Const STR_STRYMD As String = "00000000"
    ''' <summary>
    ''' The numbered start-date strings use the eight-digit yyyyMMdd shape of STR_FORMATYMD, so a
    ''' plain ordinal comparison agrees with calendar order. To compare a Date against them, format
    ''' it with d.ToString(STR_FORMATYMD, CultureInfo.InvariantCulture). The invariant culture keeps
    ''' the Gregorian year even when the current culture uses a Japanese-era calendar.
    ''' </summary>
    Public Const STR_STRYMD2 As String = "20130101"
    Public Const STR_STRYMD3 As String = "20150101"
    Public Const STR_STRYMD4 As String = "20160101"
    Public Const STR_STRYMD5 As String = "20170101"
    ''' <summary>
    ''' These fixed boundaries increase from STR_STRYMD2 to STR_STRYMD6, and each parses back with
    ''' DateTime.ParseExact(value, STR_FORMATYMD, CultureInfo.InvariantCulture). STR_STRYMD and
    ''' STR_ENDYMD cannot be parsed this way: months 00 and 99 are invalid and ParseExact throws
    ''' FormatException. Those two work only as string bounds below and above every real yyyyMMdd
    ''' value.
    ''' </summary>
    Public Const STR_STRYMD6 As String = "20200101"
    ''' <summary>99999999 文字</summary>
    Public Const STR_ENDYMD As String = "99999999"

    ''' <summary>yyyyMMdd 空白</summary>
    Public Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>'/' 文字</summary>
    Public Const STR_SLASH As String = "/"

    ''' <summary>
    ''' Custom .NET numeric format. The three zeros after the point always print three decimals, the
    ''' 0 before it forces a leading digit, and the # signs add nothing beyond that. For example,
    ''' 0.5 gives "0.500", 12.3456 rounds to "12.346", and 1234.5 gives "1234.500" with no group
    ''' separator. Zero gives "0.000", which equals DEC_ZERO.
    ''' </summary>
    Public Const STR_FORMAT As String = "##0.000"

    ''' <summary>
    ''' Any comma between digit placeholders switches on grouping with the current culture's
    ''' separator and group size, so the comma positions in the pattern do not matter. Under ja-JP,
    ''' 1234567 gives "1,234,567". The final 0 makes zero print as "0", and fractions are rounded to
    ''' whole units: 1234.6 gives "1,235".
    ''' </summary>
    Public Const STR_INTFORMAT As String = "##,###,##0"

    ''' <summary>'～' 文字</summary>
    Public Const STR_NAMIGATA As String = "～"

    ''' <summary>
    ''' Display word meaning 'do not include'. The include/exclude pairs further down use longer
    ''' phrases (賃金に含めない, 報酬に含めない), so this string never equals their NAME values.
    ''' </summary>
    Public Const STR_NOTHAVE As String = "含めない"

    ''' <summary>-2 整数値</summary>
    Public Const INT_DROP As Integer = -2

    ''' <summary>"" 空文字</summary>
    Public Const STR_EMPTY As String = ""

    ''' <summary>"0" 入力区分（ランク区分）</summary>
    Public Const KBN_STAFF As Integer = 0
    ''' <summary>
    ''' These are Integer constants, unlike the string code keys elsewhere: KBN_STAFF, KBN_POST and
    ''' KBN_RETIREMENT are 0, 1 and 2. They can serve directly as Select Case labels or list
    ''' indexes. A value read as text, such as "1", must be converted to Integer before it is
    ''' compared with them.
    ''' </summary>
    Public Const KBN_POST As Integer = 1
    ''' <summary>
    ''' KBN_RETIREMENT is the highest of the three, so an index outside 0 to 2 matches none of them.
    ''' </summary>
    Public Const KBN_RETIREMENT As Integer = 2

    ''' <summary>ランク名称</summary>
    Public Const STR_RASOKU As String = "ランク"

    ''' <summary>月分 文字</summary>
    Public Const STR_MONTH As String = "月分"

    ''' <summary> 最大整数値= 2147483647・・・（Int32の上限） </summary>
    Public Const MAX_INTEGER As Integer = 2147483647

    ''' <summary>スプレッド項目名 開き足括弧 </summary>
    Public Const STR_KASUKO As String = "["
    ''' <summary>スプレッド項目名 閉じ括弧 円</summary>
    Public Const STR_EN As String = "円]"

    ''' <summary>事業所 事業名称 文字 </summary>
    Public Const STR_IBANJIGYOSHO As String = "一般事業"
    ''' <summary>
    ''' These three office-type labels repeat, word for word, the NAME values of
    ''' ROUDOUHOKENZIGYOU_KUBUN codes "1" to "3" further down. They are separate literals, so a
    ''' wording change has to be made in both places for the texts to stay equal.
    ''' </summary>
    Public Const STR_NOURINSUISAN As String = "農林水産・清酒製造業"
    Public Const STR_KENSETUGYOU As String = "建設業"
    ''' <summary>インフォメーションダイアログ: 「ただ今、処理をおこなっています。（１８文字＋全角スペース３つ＋しばらくお待ちください．．．）」</summary>
    Public Const STR_PROGRESS As String = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

    ''' <summary>"する"</summary>
    Public Const STR_SURU As String = "する"
    ''' <summary>"しない"</summary>
    Public Const STR_SHINAI As String = "しない"

#End Region

#Region "NkyM0090 マスタメンテナンス（各種項目）"
#Region "E 旧マスタメンテナンス、給与項目マスタ"
    ''' <summary>事前登録処理</summary>
    Public Const NKY_ERR_BUKACODEDUPLICATE As String = "Nky_Err_BukaCodeDuplicate"
    ''' <summary>事前登録処理</summary>
    Public Const NKY_ERR_SHIKYUDATECOMPARE As String = "Nky_Err_ShikyuDateCompare"
    ''' <summary>事前登録処理</summary>
    Public Const NKY_ERR_SHITYOSONCOMPARE As String = "Nky_Err_ShityosonCompare"
    ''' <summary>事前登録処理</summary>
    Public Const NKY_ERR_GINKOCODECOMPARE As String = "Nky_Err_GinkoCodeCompare"

    '2013/03/07 マスタメンテナンス（各種項目） START
    '2013/03/04 旧仕様対応 給与項目マスタ START
    ''' <summary>出力適用年月日が空の場合：「出力適用年月日を入力して下さい」</summary>
    Public Const NKY_ERR_SHUTURYOKUDATEREQUIRE As String = "Nky_Err_ShuturyokuDateRequire"
    ''' <summary>開始年月日～終了年月日が関連深度により重なった場合：「「開始年月日」と「終了年月日」は必須です」</summary>
    Public Const NKY_ERR_KIKANCOMPARE As String = "Nky_Err_KikanCompare"
    '2013/03/04 旧仕様対応 給与項目マスタ END
    '2013/03/07 マスタメンテナンス（各種項目） END
    ''' <summary>setfocus:txt_BukaCode.Focus / sele:txt_BukaCode.SelectAll </summary>
    Public Const NKY_ERR_BUKACODEREQUIRED As String = "Nky_Err_BukaCodeRequired"
    ''' <summary>setfocus:txt_Yakusho.Focus / sele:txt_Yakusho.SelectAll </summary>
    Public Const NKY_ERR_YAKUSHODUPLICATE As String = "Nky_Err_YakushoDuplicate"
    ''' <summary>setfocus:txt_Yakusho.Focus / sele:txt_Yakusho.SelectAll </summary>
    Public Const NKY_ERR_YAKUSHOREQUIRED As String = "Nky_Err_YakushoRequired"
    ''' <summary>setfocus:txt_BankCode.Focus / sele:txt_BankCode.SelectAll </summary>
    Public Const NKY_ERR_BANKCODEREQUIRED As String = "Nky_Err_BankCodeRequired"
    ''' <summary>setfocus:txt_ShitenCode.Focus / sele:txt_ShitenCode.SelectAll </summary>
    Public Const NKY_ERR_SHITENCODEREQUIRED As String = "Nky_Err_ShitenCodeRequired"
    ''' <summary>setfocus:txt_BankCode.Focus / sele:txt_BankCode.SelectAll </summary>
    Public Const NKY_ERR_BANKDUPLICATE As String = "Nky_Err_BankDuplicate"
    ''' <summary>setfocus:txt_ShitenCode.Focus / sele:txt_ShitenCode.SelectAll </summary>
    Public Const NKY_ERR_BANKSHITENDUPLICATE As String = "Nky_Err_BankShitenDuplicate"
    ''' <summary>setfocus:txt_ShityosonCode.Focus / sele:txt_ShityosonCode.SelectAll </summary>
    Public Const NKY_ERR_SHITYOSONDUPLICATE As String = "Nky_Err_ShityosonDuplicate"
    ''' <summary>setfocus:txt_ShahoKojoName.Focus / sele:txt_ShahoKojoName.SelectAll </summary>
    Public Const NKY_ERR_SHAHOKOJODUPLICATE As String = "Nky_Err_ShahoKojoDuplicate"
    ''' <summary>setfocus:txt_Ritsu.Focus / sele:txt_Ritsu.SelectAll </summary>
    Public Const NKY_ERR_RITSUDUPLICATE As String = "Nky_Err_RitsuDuplicate"
    ''' <summary>setfocus:txt_Kasan.Focus / sele:txt_Kasan.SelectAll </summary>
    Public Const NKY_ERR_KASANDUPLICATE As String = "Nky_Err_KasanDuplicate"
    ''' <summary>setfocus:txt_KazeiKyuyoShotoku.Focus / sele:txt_KazeiKyuyoShotoku.SelectAll </summary>
    Public Const NKY_ERR_KAZEIKYUYOSHOTOKUDUPLICATE As String = "Nky_Err_KazeiKyuyoShotokuDuplicate"
    ''' <summary>setfocus:txt_KojoName.Focus / sele:txt_KojoName.SelectAll </summary>
    Public Const NKY_ERR_KOJODUPLICATE As String = "Nky_Err_KojoDuplicate"
    ''' <summary>setfocus:txt_GensenZeiRitsu.Focus / sele:txt_GensenZeiRitsu.SelectAll </summary>
    Public Const NKY_ERR_GENSENZEIRITSUDUPLICATE As String = "Nky_Err_GensenZeiRitsuDuplicate"
    '2013/03/07 マスタメンテナンス（各種項目） START
    ''' <summary>社会保険控除 "従（介）　対象年齢の開始月日　≦　従（介）　対象年齢の終了月日　となるよう入力して下さい"</summary>
    Public Const NKY_ERR_SHAHOKOJOCOMPARE As String = "Nky_Err_ShahoKojoCompare"
    ''' <summary>setfocus:txt_Betsuhyo.Focus / sele:txt_Betsuhyo.SelectAll </summary>
    Public Const NKY_ERR_SHAHOKOJOCOMPARE2 As String = "Nky_Err_ShahoKojoCompare2"
    '2013/03/07 マスタメンテナンス（各種項目） END
    ''' <summary>setfocus:txt_betsuhyo.Focus / sele:txt_betsuhyo.SelectAll </summary>
    Public Const NKY_ERR_SHAHOKOJOBETSUHYOCOMPARE As String = "Nky_Err_ShahoKojoBetsuhyoCompare"
    ''' <summary>setfocus:txt_betsuhyo.Focus / sele:txt_betsuhyo.SelectAll </summary>
    Public Const NKY_ERR_BETSUHYOCOMPARE As String = "Nky_Err_BetsuhyoCompare"
    ''' <summary>setfocus:txt_ShahoKojoName2.Focus / sele:txt_ShahoKojoName2.SelectAll </summary>
    Public Const NKY_ERR_SHAHOKOJO2DUPLICATE As String = "Nky_Err_ShahoKojo2Duplicate"
    ''' <summary>setfocus:txt_HyojunHoushuKenpo.Focus / sele:txt_HyojunHoushuKenpo.SelectAll</summary>
    Public Const NKY_ERR_HYOJUNHOUSHUKENPOCOMPARE As String = "Nky_Err_HyojunHoushuKenpoCompare"
    ''' <summary>
    ''' Most message keys in this class follow one rule: the value repeats the constant name in
    ''' mixed case, with the prefix Nky_Err_ for errors or Nky_Con_ for confirmations. Only the
    ''' value leaves this class. When tracing a message, search for the value text, which can differ
    ''' from the constant name in spelling or case, as several entries below show.
    ''' </summary>
    Public Const NKY_ERR_HYOJUNHOUSHUKOUNENCOMPARE As String = "Nky_Err_HyojunHoushuKounenCompare"
    ''' <summary>setfocus:txt_JigyoshoCode.Focus / sele:txt_JigyoshoCode.SelectAll</summary>
    Public Const NKY_ERR_JIGYOSHOCODEDUPLICATE As String = "Nky_Err_JigyoshoCodeDuplicate"
    ''' <summary>setfocus:txt_JigyoshoCode.Focus / sele:txt_JigyoshoCode.SelectAll </summary>
    Public Const NKY_ERR_JIGYOSHOCODEREQUIRED As String = "Nky_Err_JigyoshoCodeRequired"

    '2014/04/23 対応062 雇用区分の登録、有給比率 START
    ''' <summary>雇用区分削除確認 : setfocus:txt_ShikyuShitei.Focus / sele:txt_ShikyuShitei.SelectAll</summary>
    Public Const NKY_ERR_KOYOUKBNDELETE As String = "Nky_Err_KoyouKbnDelete"
    ''' <summary>雇用区分全削除確認 : setfocus:txt_ShikyuShitei.Focus / sele:txt_ShikyuShitei.SelectAll</summary>
    Public Const NKY_ERR_KOYOUKBNALLDELETE As String = "Nky_Err_KoyouKbnAllDelete"

    ''' <summary>
    ''' This is the confirmation twin of NKY_ERR_KOYOUKBNDELETE above. The two values differ only in
    ''' the Err/Con segment, so they are distinct strings, and picking the wrong constant selects
    ''' the other key.
    ''' </summary>
    Public Const NKY_CON_KOYOUKBNDELETE As String = "Nky_Con_KoyouKbnDelete"
    Public Const NKY_CON_SHIKYUKBNDELETE As String = "Nky_Con_ShikyuKbnDelete"
    ''' <summary>単価設定を有休設定に再設定します。良いですか？：「更新する」「更新しない」</summary>
    Public Const NKY_ERR_CODETYPECHANGE As String = "Nky_Err_CodeTypeChange"
    ''' <summary>setfocus:txt_ShikyuShitei.Focus / sele:txt_ShikyuShitei.SelectAll</summary>
    Public Const NKY_ERR_KOYOUKBNCHOFUKU As String = "Nky_Err_KoyouKbnChofuku"
    ''' <summary>setfocus:txt_ShikyuShitei.Focus / sele:txt_ShikyuShitei.SelectAll</summary>
    Public Const NKY_ERR_SHIKYUKBNCHOFUKU As String = "Nky_Err_ShikyuKbnChofuku"

    Public Const NKY_CON_CODETYPECHANGE As String = "Nky_Con_CodeTypeChange"
    ''' <summary>
    ''' Rate-update confirmations come as two keys, a general one and one with Kaigo in the name. A
    ''' search for the full value "Nky_Con_RyoritsuUpdate" does not match
    ''' "Nky_Con_KaigoRyoritsuUpdate", so each must be referenced by its own constant.
    ''' </summary>
    Public Const NKY_CON_RYORITSUUPDATE As String = "Nky_Con_RyoritsuUpdate"
    Public Const NKY_CON_KAIGORYORITSUUPDATE As String = "Nky_Con_KaigoRyoritsuUpdate"
    '2014/04/23 対応062 雇用区分の登録、有給比率 END
#End Region
#Region "F 給与支給日計算処理"
    ''' <summary>出勤簿：「平均就労日数を入力してください」</summary>
    Public Const NKY_ERR_KISANNISSUINPUT As String = "Nky_Err_KisanNissuInput"
    ''' <summary>【対象者】：「支給日を入力してください」</summary>
    Public Const NKY_ERR_SHIKYUDATEINPUT As String = "Nky_Err_ShikyuDateInput"
    ''' <summary>【対象者】：「支給日が設定されていません」：「支給日の設定をを削除する」「削除せずに変更する」</summary>
    Public Const NKY_ERR_SHIKYUDATEDELETE As String = "Nky_Err_ShikyuDateDelete"
    ''' <summary>setfocus:txt_Shikyubi.Focus / sele:txt_Shikyubi.SelectAll </summary>
    Public Const NKY_ERR_HURIKOMIBIREQUIRED As String = "Nky_Err_HurikomiBiRequired"
    ''' <summary>setfocus:txt_Shikyubi.Focus / sele:txt_Shikyubi.SelectAll </summary>
    Public Const NKY_ERR_SIKYUBIREQUIRED As String = "Nky_Err_SikyubiRequired"
    ''' <summary>setfocus:txt_GinkoCode.Focus / sele:txt_GinkoCode.SelectAll</summary>
    Public Const NKY_ERR_GINKOREQUIRED As String = "Nky_Err_GinkoRequired"
    ''' <summary>setfocus:txt_Soshitsubi.Focus / sele:txt_Soshitsubi.SelectAll </summary>
    Public Const NKY_ERR_SOSHITSUDATECOMPARE As String = "Nky_Err_SoshitsuDateCompare"
    ''' <summary>setfocus:txt_GinkoCode.Focus / sele:txt_GinkoCode.SelectAll</summary>
    Public Const NKY_ERR_BANKNAMEREQUIRED As String = "Nky_Err_BankNameRequired"
#End Region
#Region "G 給与控除項目"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOKOJOSHIKIDELETE As String = "Nky_Err_KyuyoKojoShikiDelete"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOKOJODELETE As String = "Nky_Err_KyuyoKojoDelete"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOKOJOKOTEIUPDATE As String = "Nky_Err_KyuyoKojoKoteiUpdate"
    ''' <summary>項目順序削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOKOJOJUNJODELETE As String = "Nky_Err_KyuyoKojoJunjoDelete"
    ''' <summary>項目順序削除確認メッセージ</summary>
    Public Const NKY_ERR_SHOYOSHIKYUJUNJODELETE As String = "Nky_Err_ShoyoShikyuJunjoDelete"
#End Region
#Region "H 給与支給項目"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUSHIKIDELETE As String = "Nky_Err_KyuyoShikyuShikiDelete"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUDELETE As String = "Nky_Err_KyuyoShikyuDelete"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUKOTEIUPDATE As String = "Nky_Err_KyuyoShikyuKoteiUpdate"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUZANGYOUPDATE As String = "Nky_Err_KyuyoShikyuZangyoUpdate"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUKEKKINUPDATE As String = "Nky_Err_KyuyoShikyuKekkinUpdate"
    ''' <summary>項目順序削除確認メッセージ</summary>
    Public Const NKY_ERR_KYUYOSHIKYUJUNJODELETE As String = "Nky_Err_KyuyoShikyuJunjoDelete"
#End Region
#Region "I 給与計算式"
    ''' <summary>項目削除確認メッセージ</summary>
    Public Const NKY_CON_KYUYOKOJOSHIKIDELETE As String = "Nky_Con_KyuyoKojoShikiDelete"
#End Region
#Region "J 被保険者マスタメンテナンス項目"
    ''' <summary>項目内容の入力範囲を超えて入力された場合：「ユーザガイドの入力可能範囲を確認してください」</summary>
    Public Const NKY_ERR_KOUMOKUHANNIINPUT As String = "Nky_Err_KoumokuHanniInput"
    ''' <summary>項目内容が未入力の場合：「○○は必須項目です」</summary>
    Public Const NKY_ERR_KOUMOKUHANNIREQUIRED As String = "Nky_Err_KoumokuHanniRequired"
    ''' <summary>社員コード：「社員コードが入力されていないため、住民税控除を繰り上げることができませんでした。「社員マスタメンテナンス」画面で社員コードを入力してください」（住民税控除のみ）</summary>
    Public Const NKY_ERR_SHAINCODENOTEXIST As String = "Nky_Err_ShainCodeNotExist"
    ''' <summary>setfocus:txt_ShainCode.Focus / sele:txt_ShainCode.SelectAll</summary>
    Public Const NKY_ERR_SHAINCODEREQUIRED As String = "Nky_Err_ShainCodeRequired"
    ''' <summary>setfocus:txt_ShainCode.Focus / sele:txt_ShainCode.SelectAll</summary>
    Public Const NKY_ERR_SHAINCODEDUPLICATE As String = "Nky_Err_ShainCodeDuplicate"
    ''' <summary>setfocus:txt_ShainCode.Focus / sele:txt_ShainCode.SelectAll</summary>
    Public Const NKY_ERR_SHAINCODEFORMAT As String = "Nky_Err_ShainCodeFormat"
    ''' <summary>setfocus:txt_Birthday.Focus / sele:txt_Birthday.SelectAll</summary>
    Public Const NKY_ERR_BIRTHDAYINPUT As String = "Nky_Err_BirthdayInput"
    ''' <summary>setfocus:txt_Taishokuday.Focus / sele:txt_Taishokuday.SelectAll</summary>
    Public Const NKY_ERR_TAISHOKUDAYINPUT As String = "Nky_Err_TaishokudayInput"
    ''' <summary>setfocus:txt_Taishokuday.Focus / sele:txt_Taishokuday.SelectAll</summary>
    Public Const NKY_ERR_TAISHOKUDAYREQUIRED As String = "Nky_Err_TaishokudayRequired"
    ''' <summary>setfocus:txt_KyushokuKikan.Focus / sele:txt_KyushokuKikan.SelectAll</summary>
    Public Const NKY_ERR_KYUSHOKUKIKANINPUT As String = "Nky_Err_KyushokuKikanInput"
    ''' <summary>setfocus:txt_ShainCode.Focus / sele:txt_ShainCode.SelectAll</summary>
    Public Const NKY_ERR_SHAINCODENUMBERING As String = "Nky_Err_ShainCodeNumbering"
    ''' <summary>setfocus:txt_KanriId.Focus / sele:txt_KanriId.SelectAll</summary>
    Public Const NKY_ERR_KANRIIDNUMBERING As String = "Nky_Err_KanriIDNumbering"
    ''' <summary>社員コードの連番を自動採番した結果、コードの文字数が規定の文字数を超えるため、採番できませんでした。</summary>
    Public Const NKY_ERR_SHAINCODEINPUT As String = "Nky_Err_ShainCodeInput"
    ''' <summary>削除確認</summary>
    Public Const NKY_CON_SHAINDELETE As String = "Nky_Con_ShainDelete"
    ''' <summary>setfocus:txt_ShoyokozaKinyuKikan.Focus / sele:txt_ShoyokozaKinyuKikan.SelectAll</summary>
    Public Const NKY_ERR_SHOYOKOZAREQUIRED As String = "Nky_Err_ShoyokozaRequired"
    ''' <summary>削除確認</summary>
    Public Const NKY_CON_KYUYOSYOYOINPUT As String = "Nky_Con_kyuyoSyoyoInput"
#End Region
#Region "K 被保険者マスタメンテナンス履歴"
    ''' <summary>
    ''' The K section adds comparison, range and input keys for insurance-history rows. All of them
    ''' follow the usual name-to-value rule except NKY_ERR_SHAINCOMPAR two lines down.
    ''' </summary>
    Public Const NKY_ERR_JIGYOCOMPARE As String = "Nky_Err_JigyoCompare"
    Public Const NKY_ERR_BUKACOMPARE As String = "Nky_Err_BukaCompare"
    ''' <summary>
    ''' The constant name stops at COMPAR, while the value carries the full word,
    ''' "Nky_Err_ShainCompare". Code must use the name exactly as spelled here, and a search for the
    ''' message should use the value.
    ''' </summary>
    Public Const NKY_ERR_SHAINCOMPAR As String = "Nky_Err_ShainCompare"
    Public Const NKY_ERR_RODOUHOKENRANGE As String = "Nky_Err_RodouHokenRange"
    Public Const NKY_ERR_RODOUHOKENINPUT As String = "Nky_Err_RodouHokenInput"

    ''' <summary>
    ''' This is the only message key in the class whose value begins with ID_ rather than Nky_, so a
    ''' filter on the "Nky_" prefix would skip it.
    ''' </summary>
    Public Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"
    ''' <summary>
    ''' Err and Con keys for the same HokenRirekiDelete action are both declared, as with several
    ''' pairs above. Their values differ only in the second segment, and the Update confirmation two
    ''' lines down differs from the Con key only in its last word.
    ''' </summary>
    Public Const NKY_ERR_HOKENRIREKIDELETE As String = "Nky_Err_HokenRirekiDelete"
    Public Const NKY_CON_HOKENRIREKIDELETE As String = "Nky_Con_HokenRirekiDelete"
    Public Const NKY_CON_HOKENRIREKIUPDATE As String = "Nky_Con_HokenRirekiUpdate"
    ''' <summary>変動日が空の場合：「変動日を入力してください」  setFocus:dtp_Hokenstaymd.Focus</summary>
    Public Const NKY_ERR_HOKENSTAYMDREQUIRED As String = "Nky_Err_HokenStaymdRequired"
    ''' <summary>変動日が未入力の場合：「変動日を入力して下さい」setFocus:dtp_Hokenstaymd.Focus</summary>
    Public Const NKY_ERR_HOKENSTAYMDINPUT As String = "Nky_Err_HokenStaymdInput"
    ''' <summary>変動日重複チェック：「同じ変動日が複数入力されています」（入力範囲が重なる複数の履歴を追加できない）setFocus:dtp_Hokenstaymd.Focus</summary>
    Public Const NKY_ERR_HOKENSTAYMDDUPLICATE As String = "Nky_Err_HokenStaymdDuplicate"
    ''' <summary>雇用区分が空の場合：「雇用区分を選択してください」</summary>
    Public Const NKY_ERR_KOYOKBNREQUIRED As String = "Nky_Err_KoyoKbnRequired"
#End Region
#Region "L 現物支給累計"
    ''' <summary>項目内容の入力範囲を超えて入力された場合：「ユーザガイドの入力可能範囲を確認してください」</summary>
    Public Const NKY_CON_ALLDATACLEAR As String = "Nky_Con_AllDataClear"
    ''' <summary>項目内容の入力範囲を超えて入力された場合：「ユーザガイドの入力可能範囲を確認してください」</summary>
    Public Const NKY_CON_SELECTEDROWDELETE As String = "Nky_Con_SelectedRowDelete"
    ''' <summary>項目内容の入力範囲を超えて入力された場合：「ユーザガイドの入力可能範囲を確認してください」</summary>
    Public Const NKY_CON_SELECTEDSOMEROWDELETE As String = "Nky_Con_SelectedSomeRowDelete"
#End Region
#Region "M 控除対象支給"
    ''' <summary>
    ''' These are the clear-all and delete-selected confirmations for the M section. The L section
    ''' above uses different values (AllDataClear, SelectedRowDelete), so the two sections never
    ''' share a key.
    ''' </summary>
    Public Const NKY_CON_ALLLISTCLEAR As String = "Nky_Con_AllListClear"
    Public Const NKY_CON_SELECTEDLISTDELETE As String = "Nky_Con_SelectedListDelete"
#End Region
#Region "N 社会保険手数料"
    Public Const NKY_CON_SELECTEDMIDASHIDELETE As String = "Nky_Con_SelectedMidashiDelete"
#End Region
#Region "O 賞与計算基本情報項目"
    ''' <summary>該当する「給与計算情報」が見つからなかった場合：「給与計算マスタメンテナンスが完了していません。給与計算マスタメンテナンスを実施してください」</summary>
    Public Const NKY_ERR_KYUYOSHIMEBINOTFOUND As String = "Nky_Err_KyuyoShimebiNotFound"
    ''' <summary>
    ''' The constant name starts Nky_CON, not NKY_CON. VB identifiers are case-insensitive, so
    ''' NKY_CON_TEXTALLCLEAR also resolves to this member, and no other member may be declared with
    ''' that spelling.
    ''' </summary>
    Public Const Nky_CON_TEXTALLCLEAR As String = "Nky_Con_TextAllClear"
#End Region
#Region "P 現物支給月末単価設定"
    Public Const NKY_CON_GENBUTSUTSUKINHI As String = "Nky_Con_GenbutsuTsukinhi"
#End Region
#Region "Q 給与計算処理"
    ''' <summary>
    ''' The Q section names keys by a section word (Kintai, Shikyu, Kojo, Shoyo, Tanka) and an
    ''' action (ShikiDelete, Delete, LayoutDelete). Two values can differ only in the section word,
    ''' as Nky_Con_KyuyoKintaiShikiDelete and Nky_Con_KyuyoShikyuShikiDelete do, so the constant
    ''' must be chosen by its section.
    ''' </summary>
    Public Const NKY_CON_KYUYOKINTAISHIKIDELETE As String = "Nky_Con_KyuyoKintaiShikiDelete"
    Public Const NKY_ERR_KYUYOKINTAISHIKIDELETE As String = "Nky_Err_KyuyoKintaiShikiDelete"
    Public Const NKY_ERR_KYUYOKINTAIDELETE As String = "Nky_Err_KyuyoKintaiDelete"
    Public Const NKY_ERR_KYUYOTANKADELETE As String = "Nky_Err_KyuyoTankaDelete"
    ''' <summary>
    ''' KeisanShikiInput, KeisanShikiSelect and KeisanShikiNotInput are three separate keys. Because
    ''' Not sits inside the third value, String.Contains("KeisanShikiInput") matches only the first
    ''' of them.
    ''' </summary>
    Public Const NKY_ERR_KEISANSHIKIINPUT As String = "Nky_Err_KeisanShikiInput"
    Public Const NKY_ERR_KEISANSHIKISELECT As String = "Nky_Err_KeisanShikiSelect"
    Public Const NKY_ERR_KEISANSHIKINOTINPUT As String = "Nky_Err_KeisanShikiNotInput"
    Public Const NKY_ERR_KEISANSHIKIZANGYOSELECT As String = "Nky_Err_KeisanShikiZangyoSelect"
    Public Const NKY_ERR_KEISANSHIKIKEKKINSELECT As String = "Nky_Err_KeisanShikiKekkinSelect"
    Public Const NKY_CON_KYUYOSHIKYUSHIKIDELETE As String = "Nky_Con_KyuyoShikyuShikiDelete"
    ''' <summary>
    ''' The constant names from here to SHOYOKOJO read LAYOUTELETE, while their values end in
    ''' LayoutDelete. Code refers to the names, and a text search for the messages should use the
    ''' values.
    ''' </summary>
    Public Const NKY_CON_KYUYOKINTAILAYOUTELETE As String = "Nky_Con_KyuyoKintaiLayoutDelete"
    Public Const NKY_CON_KYUYOSHIKYULAYOUTELETE As String = "Nky_Con_KyuyoShikyuLayoutDelete"
    Public Const NKY_CON_KYUYOKOJOLAYOUTELETE As String = "Nky_Con_KyuyoKojoLayoutDelete"
    Public Const NKY_CON_SHOYOSHIKYUILAYOUTELETE As String = "Nky_Con_ShoyoShikyuLayoutDelete"
    Public Const NKY_CON_SHOYOKOJOLAYOUTELETE As String = "Nky_Con_ShoyoKojoLayoutDelete"
    '2010/08/26 項目追加
    Public Const NKY_ERR_BETSUHYO2COMPARE As String = "Nky_Err_Betsuhyo2Compare"
    '2010/08/20 項目追加(社会保険料の「事業主負担額」=""の場合）
    Public Const NKY_ERR_SHAHOZEIGAKUREQUIRED As String = "Nky_Err_ShahoZeigakuRequired"
    ''' <summary>
    ''' There are three layout-select keys for paid leave: plain, Jikan and Furikae. They differ in
    ''' the first word after Nky_Err_, so an ordinal sort lists them as FurikaeYuukyu, JikanYuukyu,
    ''' Yuukyu.
    ''' </summary>
    Public Const NKY_ERR_YUUKYULAYOUTSELECT As String = "Nky_Err_YuukyuLayoutSelect"
    Public Const NKY_ERR_JIKANYUUKYULAYOUTSELECT As String = "Nky_Err_JikanYuukyuLayoutSelect"
    Public Const NKY_ERR_FURIKAEYUUKYULAYOUTSELECT As String = "Nky_Err_FurikaeYuukyuLayoutSelect"
    '2011/03/04 項目追加(月分の入力がない場合)
    Public Const NKY_ERR_TSUKISUREQUIRED As String = "Nky_Err_TsukisuRequired"
    ''' <summary>（支給月の入力がない場合：）「支給月を入力してください」</summary>
    Public Const NKY_ERR_SHIKYUTSUKIREQUIRED As String = "Nky_Err_ShikyutsukiRequired"
    ''' <summary>（リスト名称の入力がない場合：）「リスト名称を入力してください」</summary>
    Public Const NKY_ERR_LISTNAMEREQUIRED As String = "Nky_Err_ListNameRequired"
    ''' <summary>（予約項目ズ未選択時： ）「選択されている項目は予約項目テーブルからの使用となっています。 この予約項目テーブルを選択するしますか？」</summary>
    Public Const NKY_ERR_YOYAKUKOUMOKUDELETE As String = "Nky_Err_YoyakuKoumokuDelete"

    ''' <summary>選択済項目クリア確認</summary>
    Public Const NKY_CON_LASTTIMESANTEIDELETE As String = "Nky_Con_LastTimeSanteiDelete"
#End Region
#Region "所得税　支給項目"
    ''' <summary>中途入社でない者に対しての中途入社日付け削除の確認</summary>
    Public Const NKY_CON_CHUTONYUSHADATECLEAR As String = "Nky_Con_ChutoNyushaDateClear"
    ''' <summary>退職日付が中途入社日付以前の場合</summary>
    Public Const NKY_ERR_CHUTONYUSHADATECOMPARE As String = "Nky_Err_ChutoNyushaDateCompare"
#End Region
#End Region

#Region "NkyM0120 条件分岐"
    ''' <summary> 条件分岐パラメータマスタメンテナンス</summary>
    Public Const NKY_OUTPUTSTYLE_CODE_001 As String = "001"
    ''' <summary>
    ''' The declared codes are 001 to 015, 019, 020 and 022 to 030, 26 in all. Counting n from 1 to
    ''' 30 with n.ToString("000") therefore also yields four values, 016 to 018 and 021, that match
    ''' none of these constants.
    ''' </summary>
    Public Const NKY_OUTPUTSTYLE_CODE_002 As String = "002"
    Public Const NKY_OUTPUTSTYLE_CODE_003 As String = "003"
    Public Const NKY_OUTPUTSTYLE_CODE_004 As String = "004"
    Public Const NKY_OUTPUTSTYLE_CODE_005 As String = "005"
    Public Const NKY_OUTPUTSTYLE_CODE_006 As String = "006"
    Public Const NKY_OUTPUTSTYLE_CODE_007 As String = "007"
    Public Const NKY_OUTPUTSTYLE_CODE_008 As String = "008"
    Public Const NKY_OUTPUTSTYLE_CODE_009 As String = "009"
    Public Const NKY_OUTPUTSTYLE_CODE_010 As String = "010"
    Public Const NKY_OUTPUTSTYLE_CODE_011 As String = "011"
    Public Const NKY_OUTPUTSTYLE_CODE_012 As String = "012"
    Public Const NKY_OUTPUTSTYLE_CODE_013 As String = "013"
    Public Const NKY_OUTPUTSTYLE_CODE_014 As String = "014"
    Public Const NKY_OUTPUTSTYLE_CODE_015 As String = "015"
    ''' <summary>
    ''' Numbering resumes here after 015, and again at 022 after 020. Each value is the zero-padded
    ''' three-digit form of the number in the constant's name.
    ''' </summary>
    Public Const NKY_OUTPUTSTYLE_CODE_019 As String = "019"
    Public Const NKY_OUTPUTSTYLE_CODE_020 As String = "020"
    Public Const NKY_OUTPUTSTYLE_CODE_022 As String = "022"
    Public Const NKY_OUTPUTSTYLE_CODE_023 As String = "023"
    Public Const NKY_OUTPUTSTYLE_CODE_024 As String = "024"
    Public Const NKY_OUTPUTSTYLE_CODE_025 As String = "025"
    Public Const NKY_OUTPUTSTYLE_CODE_026 As String = "026"
    Public Const NKY_OUTPUTSTYLE_CODE_027 As String = "027"
    Public Const NKY_OUTPUTSTYLE_CODE_028 As String = "028"
    Public Const NKY_OUTPUTSTYLE_CODE_029 As String = "029"
    Public Const NKY_OUTPUTSTYLE_CODE_030 As String = "030"

    ''' <summary>
    ''' These are label strings, not codes. The OUTPUT_FORMAT_CODE_NAME list further down repeats
    ''' fifteen of these eighteen labels in the same order, leaving out the three layout labels, so
    ''' position here and code number there stay equal only up to ＦＢ終端フラグ.
    ''' </summary>
    Public Const OUTPUTSTYLE_MEISAITYPE As String = "明細タイプ"
    ''' <summary>
    ''' The constant name ends in a bare underscore, and its value is the 金種表出力フラグ label. References
    ''' must use OUTPUTSTYLE_ exactly, because no longer name carries this text.
    ''' </summary>
    Public Const OUTPUTSTYLE_ As String = "金種表出力フラグ"
    Public Const OUTPUTSTYLE_TANKA_OUTPUT_FLG As String = "単価出力フラグ"
    Public Const OUTPUTSTYLE_TOTAL_PRINT_FLG As String = "累計額印刷フラグ"
    Public Const OUTPUTSTYLE_KYUYO_MEISAI_TYPEB_COMMENT As String = "給与明細タイプＢコメント"
    Public Const OUTPUTSTYLE_SYOUYO_MEISAI_TYPEB_COMMENT As String = "賞与明細タイプＢコメント"
    Public Const OUTPUTSTYLE_FB_LR_FLG As String = "ＦＢ改行フラグ"
    Public Const OUTPUTSTYLE_FB_TERMINAL_FLG As String = "ＦＢ終端フラグ"
    ''' <summary>
    ''' The three layout labels from here to 賃金台帳様式 do not appear in the OUTPUT_FORMAT_CODE_NAME
    ''' list, which goes straight from ＦＢ終端フラグ (code "008") to 集計単位 (code "009").
    ''' </summary>
    Public Const OUTPUTSTYLE_KYUYO_LIST As String = "給与一覧表様式"
    Public Const OUTPUTSTYLE_SHOYO_LIST As String = "賞与一覧表様式"
    Public Const OUTPUTSTYLE_CHINGIN_LIST As String = "賃金台帳様式"
    Public Const OUTPUTSTYLE_TOTAL_UNIT As String = "集計単位"
    Public Const OUTPUTSTYLE_TOTAL_PRO_OUTPUT_FLG As String = "集計項目出力フラグ"
    Public Const OUTPUTSTYLE_TOTAL_CHANGE_PAGE_FLG As String = "集計改ページフラグ"
    Public Const OUTPUTSTYLE_TOTAL_LINE_AMIKAGE_FLG As String = "合計行網掛けフラグ"
    Public Const OUTPUTSTYLE_FIXED_MONTH_CHANGE_CONTAIN As String = "算定に月変を含める"
    Public Const OUTPUTSTYLE_OUTPUT_ORDER_JIMUSYO_CONTAIN As String = "出力順序に事業所を含める"
    Public Const OUTPUTSTYLE_COPY_NAME_OR_WRITE_NAME As String = "記名押印又は自筆による署名"  'V4.5対応
#End Region

#Region "M0090 マスタメンテナンス（各種項目）"
#Region "E 旧マスタメンテナンス、給与項目マスタ"
#Region "事前登録処理"
    ''' <summary>社員コードの下一桁目区分</summary>
    Public Const SYAINCODE_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Each selectable category from here on follows one pattern: a CODEKEY string and the NAME
    ''' shown for it, declared as adjacent pairs and usually matched by a shared suffix. A list can
    ''' be built by adding (CODEKEY_n, NAME_n) in suffix order. Codes compare as strings, so "0" is
    ''' neither 0 nor "00".
    ''' </summary>
    Public Const SYAINCODE_KUBUN_NAME_0 As String = "任意（英数字）"   '2016/3/1 V4.5対応
    Public Const SYAINCODE_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYAINCODE_KUBUN_NAME_1 As String = "自動ナンバリング"
    Public Const SYAINCODE_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYAINCODE_KUBUN_NAME_2 As String = "任意（数字のみ）" '2016/3/1 V4.5対応

    ''' <summary>明細モード区分</summary>
    Public Const MEISAI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Only "0" and "1" are declared in this two-state choice, so any other stored text, including
    ''' an empty string, matches neither name.
    ''' </summary>
    Public Const MEISAI_KUBUN_NAME_0 As String = "確認登録モード"
    Public Const MEISAI_KUBUN_CODEKEY_1 As String = "1"
    Public Const MEISAI_KUBUN_NAME_1 As String = "自動登録モード"
#End Region
#Region "簡易区分"
    ''' <summary>簡易区分</summary>
    Public Const KANI_KUBUN_CODEKEY_0 As String = "0"
    Public Const KANI_KUBUN_NAME_0 As String = "詳細"
    Public Const KANI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KANI_KUBUN_NAME_1 As String = "簡易"
#End Region
#Region "社員表示順区分"
    ''' <summary>社員表示順区分</summary>
    Public Const SHAINHYOJIJUN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The four display orders build on one another. Code n + 2 is code n with 支給日 placed first:
    ''' "0" 部課・社員コード順 becomes "2" 支給日・部課・社員コード順, and "1" 社員コード順 becomes "3" 支給日・社員コード順.
    ''' </summary>
    Public Const SHAINHYOJIJUN_KUBUN_NAME_0 As String = "部課・社員コード順"
    Public Const SHAINHYOJIJUN_KUBUN_CODEKEY_1 As String = "1"
    Public Const SHAINHYOJIJUN_KUBUN_NAME_1 As String = "社員コード順"
    Public Const SHAINHYOJIJUN_KUBUN_CODEKEY_2 As String = "2"
    Public Const SHAINHYOJIJUN_KUBUN_NAME_2 As String = "支給日・部課・社員コード順"
    Public Const SHAINHYOJIJUN_KUBUN_CODEKEY_3 As String = "3"
    Public Const SHAINHYOJIJUN_KUBUN_NAME_3 As String = "支給日・社員コード順"
#End Region
#Region "事業所表示順"
    ''' <summary>事業所表示順</summary>
    Public Const ZIKANNYURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The names make "0" the hour unit and "1" the minute unit. The same duration is therefore
    ''' sixty times larger under "1": 1.5 entered under "0" corresponds to 90 entered under "1".
    ''' </summary>
    Public Const ZIKANNYURYOKU_KUBUN_NAME_0 As String = "時間単位"
    Public Const ZIKANNYURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZIKANNYURYOKU_KUBUN_NAME_1 As String = "分単位"
#End Region
#Region "住民税納付方法区分"
    ''' <summary>住民税納付方法区分</summary>
    Public Const JUMINZEINOUHU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The names are the same text as STR_SHINAI and STR_SURU, with "0" as しない and "1" as する.
    ''' SHOYOSHIKYUKAI_OUTPUT_FLG further down pairs the same two words the other way round, so the
    ''' word alone does not tell the code.
    ''' </summary>
    Public Const JUMINZEINOUHU_KUBUN_NAME_0 As String = "しない"
    Public Const JUMINZEINOUHU_KUBUN_CODEKEY_1 As String = "1"
    Public Const JUMINZEINOUHU_KUBUN_NAME_1 As String = "する" '2016/3/1 V4.5対応
#End Region
#Region "給与支払い方法（日）区分"
    ''' <summary>給与支払い方法（日）区分</summary>
    Public Const KYUYOSIHARAI_HOUHOU_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The numeric code equals the month offset: "0" pays in the current month and "1" in the
    ''' following one.
    ''' </summary>
    Public Const KYUYOSIHARAI_HOUHOU_NAME_0 As String = "当月支給"
    Public Const KYUYOSIHARAI_HOUHOU_CODEKEY_1 As String = "1"
    Public Const KYUYOSIHARAI_HOUHOU_NAME_1 As String = "翌月支給"
#End Region
#Region "社会保険徴収形態区分"
    ''' <summary>社会保険徴収形態区分</summary>
    Public Const SYAHOTYOUSYU_KEITAI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Collection timing uses the same meaning as the payment timing pair above: "0" is the current
    ''' month and "1" the next.
    ''' </summary>
    Public Const SYAHOTYOUSYU_KEITAI_NAME_0 As String = "当月徴収"
    Public Const SYAHOTYOUSYU_KEITAI_CODEKEY_1 As String = "1"
    Public Const SYAHOTYOUSYU_KEITAI_NAME_1 As String = "翌月徴収"
#End Region
#Region "支給項目端数処理区分"
    ''' <summary>支給項目端数処理区分</summary>
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Three rounding rules. For 123.5, codes "0", "1" and "2" give 124, 123 and 124; for 123.4
    ''' they give 123, 123 and 124. .NET Math.Round defaults to banker's rounding, so
    ''' Math.Round(122.5) gives 122; 四捨五入 needs MidpointRounding.AwayFromZero, which gives 123.
    ''' </summary>
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const SIKYUKOUMOKUHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const SIKYUKOUMOKUHASU_SYORI_NAME_2 As String = "切り上げ"
#End Region
#Region "控除項目端数処理区分"
    ''' <summary>控除項目端数処理区分</summary>
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Deduction rounding uses exactly the same codes and names as payment rounding above. The
    ''' constants are still separate, so the two groups can be changed independently.
    ''' </summary>
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUZYOKOUMOKUHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUZYOKOUMOKUHASU_SYORI_NAME_2 As String = "切り上げ"
#End Region
#Region "所定労働日数入力区分"
    ''' <summary>所定労働日数入力区分</summary>
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The code chooses which count is entered: working days under "0" or days off under "1".
    ''' </summary>
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_NAME_0 As String = "所定労働日数"
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYOTEIROUDOUNYURYOKU_KUBUN_NAME_1 As String = "所定休日数"
#End Region
#Region "有給付与の有無区分"
    ''' <summary>有給付与の有無区分</summary>
    Public Const YUKYUHUYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' From here, several yes/no groups use "0" for なし and "1" for あり. Groups that phrase the
    ''' choice as 未加入/加入, しない/する or いいえ/はい keep the same orientation, with "1" as the positive
    ''' answer, except where noted.
    ''' </summary>
    Public Const YUKYUHUYO_KUBUN_NAME_0 As String = "なし"
    Public Const YUKYUHUYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHUYO_KUBUN_NAME_1 As String = "あり"
#End Region
#Region "有給休暇マイナス残できるできない区分"
    ''' <summary>有給休暇マイナス残できるできない区分</summary>
    Public Const YUKYUMAINASU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "1" lets the paid-leave balance drop below zero. Under "0", taking 3 days against a
    ''' balance of 2 would leave -1, which the name マイナス残しない rules out.
    ''' </summary>
    Public Const YUKYUMAINASU_KUBUN_NAME_0 As String = "マイナス残しない"
    Public Const YUKYUMAINASU_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUMAINASU_KUBUN_NAME_1 As String = "マイナス残する"
#End Region
#Region "有給休暇繰越日数区分"
    ''' <summary>有給休暇繰越日数区分</summary>
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Here codes start at "1" while name suffixes start at 0: CODEKEY_1 goes with NAME_0,
    ''' CODEKEY_2 with NAME_1 and CODEKEY_3 with NAME_2, by declaration order. Joining CODEKEY_n to
    ''' NAME_n would attach the wrong label and find no name for "3".
    ''' </summary>
    Public Const YUKYUKURIKOSI_KUBUN_NAME_0 As String = "前回付与日数を限度にする"
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_2 As String = "2"
    Public Const YUKYUKURIKOSI_KUBUN_NAME_1 As String = "残日数すべてを繰り越す"
    Public Const YUKYUKURIKOSI_KUBUN_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' Code "3" is the only choice of the three whose name asks for a separate figure, the
    ''' carry-over day count itself.
    ''' </summary>
    Public Const YUKYUKURIKOSI_KUBUN_NAME_2 As String = "繰越日数を指定する"
#End Region
#Region "有給休暇買取の有無区分"
    ''' <summary>有給休暇買取の有無区分</summary>
    Public Const YUKYUHURIKAE_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The constant names say HURIKAE, but the summary and the two states describe whether unused
    ''' paid leave is bought out: "0" なし and "1" あり.
    ''' </summary>
    Public Const YUKYUHURIKAE_KUBUN_NAME_0 As String = "なし"
    Public Const YUKYUHURIKAE_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHURIKAE_KUBUN_NAME_1 As String = "あり"
#End Region
#Region "有給休暇買取単位区分"
    ''' <summary>有給休暇買取単位区分</summary>
    Public Const YUKYUHURIKAETANI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' 時間単位 is code "1" here, code "0" in ZIKANNYURYOKU_KUBUN, and code "1" in
    ''' KINTAINYURYOKUTANI_KUBUN. The label alone does not identify a code, so look codes up within
    ''' their own group.
    ''' </summary>
    Public Const YUKYUHURIKAETANI_KUBUN_NAME_0 As String = "日単位"
    Public Const YUKYUHURIKAETANI_KUBUN_CODEKEY_1 As String = "1"
    Public Const YUKYUHURIKAETANI_KUBUN_NAME_1 As String = "時間単位"
#End Region
#Region "時間単位有給有無区分"
    ''' <summary>時間単位有給有無区分</summary>
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_CODEKEY_0 As String = "0"
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_NAME_0 As String = "なし"
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZIKANTANIYUKYUHUYO_KUBUN_NAME_1 As String = "あり"
#End Region
#Region "健康保険加入の有無区分"
    ''' <summary>健康保険加入の有無区分</summary>
    Public Const KENKOUHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The membership pairs for health insurance, employees' pension, pension fund and labour
    ''' insurance all use "0" for 未加入 and "1" for 加入. Each still has its own constants.
    ''' </summary>
    Public Const KENKOUHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KENKOUHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENKANYU_KUBUN_NAME_1 As String = "加入"
#End Region
#Region "健康保険加入組合管掌区分"
    ''' <summary>健康保険加入の有無区分</summary>
    Public Const KENKOUHOKEN_SYURUI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' There are two health-insurer types: "0" 協会けんぽ and "1" 組合管掌. The same 協会けんぽ text also appears
    ''' as rounding code "3" just below, in a different group.
    ''' </summary>
    Public Const KENKOUHOKEN_SYURUI_NAME_0 As String = "協会けんぽ"
    Public Const KENKOUHOKEN_SYURUI_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKEN_SYURUI_NAME_1 As String = "組合管掌"
#End Region
#Region "健康保険端数処理区分"
    ''' <summary>健康保険端数処理区分</summary>
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Codes "0" to "2" repeat the rounding names used for payments and deductions. The fourth
    ''' option differs by insurance: 協会けんぽ here, and 政府管掌 for employees' pension, pension fund and
    ''' labour insurance.
    ''' </summary>
    Public Const KENKOUHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KENKOUHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KENKOUHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const KENKOUHOKENHASU_SYORI_NAME_3 As String = "協会けんぽ"
#End Region
#Region "介護保険指定区分"
    ''' <summary>健康保険端数処理区分</summary>
    Public Const KAIGOHOKENSITEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Nursing-care insurance is either not set per grade ("0") or set per grade ("1").
    ''' </summary>
    Public Const KAIGOHOKENSITEI_KUBUN_NAME_0 As String = "等級別に指定しない"
    Public Const KAIGOHOKENSITEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAIGOHOKENSITEI_KUBUN_NAME_1 As String = "等級別に指定する"
#End Region
#Region "厚生年金保険加入の有無区分"
    ''' <summary>厚生年金保険加入の有無区分</summary>
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENKANYU_KUBUN_NAME_1 As String = "加入"
#End Region
#Region "厚生年金保険端数処理区分"
    ''' <summary>厚生年金保険端数処理区分</summary>
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The employees' pension rounding group has the same four codes as the pension-fund and
    ''' labour-insurance groups below; all three label "3" as 政府管掌.
    ''' </summary>
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KOUSEINENKINHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINHOKENHASU_SYORI_NAME_3 As String = "政府管掌"
#End Region
#Region "厚生年金基金加入の有無区分"
    ''' <summary>厚生年金基金加入の有無区分</summary>
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINKIKENKANYU_KUBUN_NAME_1 As String = "加入"
#End Region
#Region "厚生年金基金端数処理区分"
    ''' <summary>厚生年金基金端数処理区分</summary>
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' This group's codes and names are identical to the employees' pension rounding above; only
    ''' the constant prefix differs.
    ''' </summary>
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const KOUSEINENKINKIKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINKIKENHASU_SYORI_NAME_3 As String = "政府管掌"
#End Region
#Region "労働保険加入の有無区分"
    ''' <summary>労働保険加入の有無区分</summary>
    Public Const ROUDOUHOKENKANYU_KUBUN_CODEKEY_0 As String = "0"
    Public Const ROUDOUHOKENKANYU_KUBUN_NAME_0 As String = "未加入"
    Public Const ROUDOUHOKENKANYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ROUDOUHOKENKANYU_KUBUN_NAME_1 As String = "加入"
#End Region
#Region "労働保険事業区分"
    ''' <summary>労働保険事業区分</summary>
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The business-type codes start at "1", with no "0" entry. The three names match
    ''' STR_IBANJIGYOSHO, STR_NOURINSUISAN and STR_KENSETUGYOU in the common section.
    ''' </summary>
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_1 As String = "一般事業"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_2 As String = "農林水産・清酒製造業"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const ROUDOUHOKENZIGYOU_KUBUN_NAME_3 As String = "建設業"
#End Region
#Region "労働保険端数処理区分"
    ''' <summary>労働保険端数処理区分</summary>
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The labour-insurance rounding codes run "0" to "3", with "3" as 政府管掌, the same as the
    ''' pension groups above.
    ''' </summary>
    Public Const ROUDOUHOKENHASU_SYORI_NAME_0 As String = "四捨五入"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_1 As String = "1"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_1 As String = "切り捨て"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_2 As String = "2"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_2 As String = "切り上げ"
    Public Const ROUDOUHOKENHASU_SYORI_CODEKEY_3 As String = "3"
    Public Const ROUDOUHOKENHASU_SYORI_NAME_3 As String = "政府管掌"
#End Region
#End Region

#Region "172 給与項目マスタ"
    ''' <summary>［保険種別区分］1:健康保険 02 2015/01/01稼働 </summary>
    Public Const HOKEN_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Insurance-kind codes are single characters from "1" to "9", with no "0" entry, one per
    ''' insurance or contribution. As one-character strings they sort in numeric order, which would
    ''' stop holding if a two-character code were added.
    ''' </summary>
    Public Const HOKEN_SYUBETU_NAME_1 As String = "健康保険"
    ''' <summary>［保険種別区分］2:介護保険 03 2015/01/01稼働</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_2 As String = "2"
    Public Const HOKEN_SYUBETU_NAME_2 As String = "介護保険"
    ''' <summary>［保険種別区分］3:厚生年金保険（一般）</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' Two pension kinds, codes "3" and "4", are distinguished only by the bracketed worker type
    ''' (一般 and 坑内員). The KOUNAIIN_KUBUN flag further down is a separate "0"/"1" choice with its own
    ''' constants.
    ''' </summary>
    Public Const HOKEN_SYUBETU_NAME_3 As String = "厚生年金保険（一般）"
    ''' <summary>［保険種別区分］4:厚生年金保険（坑内員）</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_4 As String = "4"
    Public Const HOKEN_SYUBETU_NAME_4 As String = "厚生年金保険（坑内員）"
    ''' <summary>［保険種別区分］5:厚生年金基金</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_5 As String = "5"
    Public Const HOKEN_SYUBETU_NAME_5 As String = "厚生年金基金"
    ''' <summary>［保険種別区分］6:雇用保険</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_6 As String = "6"
    Public Const HOKEN_SYUBETU_NAME_6 As String = "雇用保険"
    ''' <summary>［保険種別区分］7:労災保険</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_7 As String = "7"
    Public Const HOKEN_SYUBETU_NAME_7 As String = "労災保険"
    ''' <summary>［保険種別区分］8:児童手当拠出金</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_8 As String = "8"
    ''' <summary>
    ''' Codes "8" and "9" are contributions rather than insurances, but they share this series,
    ''' which now uses every digit from "1" to "9". A tenth kind would need a two-character code,
    ''' and ordinally "10" sorts before "2".
    ''' </summary>
    Public Const HOKEN_SYUBETU_NAME_8 As String = "児童手当拠出金"
    ''' <summary>［保険種別区分］9:一般拠出金</summary>
    Public Const HOKEN_SYUBETU_CODEKEY_9 As String = "9"
    Public Const HOKEN_SYUBETU_NAME_9 As String = "一般拠出金"
    ''' <summary>費目区分 1 勤怠</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Item categories "1" to "6" have the same codes and names as PARAMETAKOUMOKU_KUBUN "1" to "6"
    ''' below, which also adds "9". Both are separate constant sets.
    ''' </summary>
    Public Const KOUMOKU_KUBUN_NAME_1 As String = "勤怠"
    ''' <summary>費目区分 2 単価</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUMOKU_KUBUN_NAME_2 As String = "単価"
    ''' <summary>費目区分 3 支給</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUMOKU_KUBUN_NAME_3 As String = "支給"
    ''' <summary>費目区分 4 控除</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUMOKU_KUBUN_NAME_4 As String = "控除"
    ''' <summary>費目区分 5 その他</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_5 As String = "5"
    ''' <summary>
    ''' Code "5" is labelled その他 here and in PARAMETAKOUMOKU_KUBUN, while STR_SONOTA in the common
    ''' section holds 調整.
    ''' </summary>
    Public Const KOUMOKU_KUBUN_NAME_5 As String = "その他"
    ''' <summary>費目区分 6 有休</summary>
    Public Const KOUMOKU_KUBUN_CODEKEY_6 As String = "6"
    Public Const KOUMOKU_KUBUN_NAME_6 As String = "有休"
    ''' <summary>項目使用フラグ 0 未使用</summary>
    Public Const KOUMOKUSIYOU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The item-use flag follows the common 0/1 pattern: "0" 未使用 and "1" 使用.
    ''' </summary>
    Public Const KOUMOKUSIYOU_FLAG_NAME_0 As String = "未使用"
    ''' <summary>項目使用フラグ 1 使用</summary>
    Public Const KOUMOKUSIYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const KOUMOKUSIYOU_FLAG_NAME_1 As String = "使用"
    ''' <summary>タイトル出力区分 0印字しない</summary>
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The title-output choice has three states: "0" never prints, "1" always prints, and "2"
    ''' prints only when there is a value. A test for code = "1" alone therefore misses the
    ''' conditional case.
    ''' </summary>
    Public Const TITLESYUTURYOKU_KUBUN_NAME_0 As String = "印字しない"
    ''' <summary>タイトル出力区分 1印字する</summary>
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_1 As String = "印字する"
    ''' <summary>タイトル出力区分 2値があれば印字する</summary>
    Public Const TITLESYUTURYOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const TITLESYUTURYOKU_KUBUN_NAME_2 As String = "値があれば印字する"
    ''' <summary>勤怠項目入力単位区分 0 日単位</summary>
    Public Const KINTAINYURYOKUTANI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Attendance items are entered per day ("0") or per hour ("1").
    ''' </summary>
    Public Const KINTAINYURYOKUTANI_KUBUN_NAME_0 As String = "日単位"
    ''' <summary>勤怠項目入力単位区分 1 時間単位</summary>
    Public Const KINTAINYURYOKUTANI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KINTAINYURYOKUTANI_KUBUN_NAME_1 As String = "時間単位"
    ''' <summary>加減区分 0 減算する</summary>
    Public Const KAGEN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "0" subtracts and "1" adds. With an item of 5,000 and a running total of 200,000, "0"
    ''' gives 195,000 and "1" gives 205,000.
    ''' </summary>
    Public Const KAGEN_KUBUN_NAME_0 As String = "減算する"
    ''' <summary>加減区分 1 加算する</summary>
    Public Const KAGEN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAGEN_KUBUN_NAME_1 As String = "加算する"
    ''' <summary>計算式フラグ 0 式なし</summary>
    Public Const KEISANSIKI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The formula flag here and the table flag below are separate "0"/"1" choices with their own
    ''' constants. The item-calculation group further down (KOUMOKUKEISAN_KUBUN) instead offers one
    ''' choice among 固定, 式 and 表.
    ''' </summary>
    Public Const KEISANSIKI_FLAG_NAME_0 As String = "式なし"
    ''' <summary>計算式フラグ 1 式あり</summary>
    Public Const KEISANSIKI_FLAG_CODEKEY_1 As String = "1"
    Public Const KEISANSIKI_FLAG_NAME_1 As String = "式あり"
    ''' <summary>計算表使用フラグ 0 表なし</summary>
    Public Const KEISANHYOUSIYOU_FLAG_CODEKEY_0 As String = "0"
    Public Const KEISANHYOUSIYOU_FLAG_NAME_0 As String = "表なし"
    ''' <summary>計算表使用フラグ 1 表あり</summary>
    Public Const KEISANHYOUSIYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const KEISANHYOUSIYOU_FLAG_NAME_1 As String = "表あり"
    ''' <summary>計算レベル 1 勤怠（式なし）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Calculation levels run "1" to "12". Going by the names, attendance comes first, then unit
    ''' prices and payments, then deductions, 'other', and finally net pay at "12".
    ''' </summary>
    Public Const KEISAN_LEVEL_NAME_1 As String = "勤怠（式なし）"
    ''' <summary>計算レベル 2 勤怠（式あり）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_2 As String = "2"
    Public Const KEISAN_LEVEL_NAME_2 As String = "勤怠（式あり）"
    ''' <summary>計算レベル 3 単価（式なし）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_3 As String = "3"
    Public Const KEISAN_LEVEL_NAME_3 As String = "単価（式なし）"
    ''' <summary>計算レベル 4 支給（式なし）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_4 As String = "4"
    Public Const KEISAN_LEVEL_NAME_4 As String = "支給（式なし）"
    ''' <summary>計算レベル 5 支給（式あり・単価式あり含まない）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_5 As String = "5"
    ''' <summary>
    ''' Levels "5" and "7" are both formula-based payments, split by whether the formula includes a
    ''' formula-based unit price. Formula-based unit prices themselves are level "6", between the
    ''' two.
    ''' </summary>
    Public Const KEISAN_LEVEL_NAME_5 As String = "支給（式あり・単価式あり含まない）"
    ''' <summary>計算レベル 6 単価（式あり）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_6 As String = "6"
    Public Const KEISAN_LEVEL_NAME_6 As String = "単価（式あり）"
    ''' <summary>計算レベル 7 支給（式あり・単価式あり含む）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_7 As String = "7"
    Public Const KEISAN_LEVEL_NAME_7 As String = "支給（式あり・単価式あり含む）"
    ''' <summary>計算レベル 8 支給（合計）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_8 As String = "8"
    Public Const KEISAN_LEVEL_NAME_8 As String = "支給（合計）"
    ''' <summary>計算レベル 9 控除</summary>
    Public Const KEISAN_LEVEL_CODEKEY_9 As String = "9"
    Public Const KEISAN_LEVEL_NAME_9 As String = "控除"
    ''' <summary>計算レベル 10 控除（合計）</summary>
    Public Const KEISAN_LEVEL_CODEKEY_10 As String = "10"
    Public Const KEISAN_LEVEL_NAME_10 As String = "控除（合計）"
    ''' <summary>計算レベル 11 その他</summary>
    Public Const KEISAN_LEVEL_CODEKEY_11 As String = "11"
    Public Const KEISAN_LEVEL_NAME_11 As String = "その他"
    ''' <summary>計算レベル 12 差引支給額</summary>
    Public Const KEISAN_LEVEL_CODEKEY_12 As String = "12"
    ''' <summary>
    ''' Level "12", net pay, is the highest code. Parsed as integers, the levels form 1 to 12
    ''' without gaps.
    ''' </summary>
    Public Const KEISAN_LEVEL_NAME_12 As String = "差引支給額"
    ''' <summary>演算子区分 1 ＋ </summary>
    Public Const ENZANSI_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The operator names are display characters: ＋ (U+FF0B) and － (U+FF0D) are full-width, and ×
    ''' and ÷ are non-ASCII. Comparing a name to "+" or "-" fails, so branch on the codes "1" to "4"
    ''' instead.
    ''' </summary>
    Public Const ENZANSI_KUBUN_NAME_1 As String = "＋"
    ''' <summary>演算子区分 1 － </summary>
    Public Const ENZANSI_KUBUN_CODEKEY_2 As String = "2"
    Public Const ENZANSI_KUBUN_NAME_2 As String = "－"
    ''' <summary>演算子区分 1 × </summary>
    Public Const ENZANSI_KUBUN_CODEKEY_3 As String = "3"
    Public Const ENZANSI_KUBUN_NAME_3 As String = "×"
    ''' <summary>演算子区分 1 ÷ </summary>
    Public Const ENZANSI_KUBUN_CODEKEY_4 As String = "4"
    ''' <summary>
    ''' Taking the symbols at their usual meaning, a base of 1,000 and a parameter of 4 give 1,004,
    ''' 996, 4,000 and 250 under codes "1" to "4".
    ''' </summary>
    Public Const ENZANSI_KUBUN_NAME_4 As String = "÷"
    ''' <summary>パラメタ区分 1 固定値</summary>
    Public Const PARAMETA_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' A parameter is either a fixed value ("1") or a variable ("2"). There is no "0" code here.
    ''' </summary>
    Public Const PARAMETA_KUBUN_NAME_1 As String = "固定値"
    ''' <summary>パラメタ区分 2 変数</summary>
    Public Const PARAMETA_KUBUN_CODEKEY_2 As String = "2"
    Public Const PARAMETA_KUBUN_NAME_2 As String = "変数"
    ''' <summary>パラメタ項目区分 1 勤怠</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_1 As String = "勤怠"
    ''' <summary>パラメタ項目区分 2 単価</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_2 As String = "単価"
    ''' <summary>パラメタ項目区分 3 支給</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_3 As String = "支給"
    ''' <summary>パラメタ項目区分 4 控除</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_4 As String = "控除"
    ''' <summary>パラメタ項目区分 5 その他</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_5 As String = "5"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_5 As String = "その他"
    ''' <summary>パラメタ項目区分 6 有休</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_6 As String = "6"
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_6 As String = "有休"
    ''' <summary>パラメタ項目区分 9 内訳</summary>
    Public Const PARAMETAKOUMOKU_KUBUN_CODEKEY_9 As String = "9"
    ''' <summary>
    ''' Code "9" 内訳 follows "6" directly in the declared list, so these codes are not contiguous.
    ''' Its name equals STR_UCHIWAKE.
    ''' </summary>
    Public Const PARAMETAKOUMOKU_KUBUN_NAME_9 As String = "内訳"
    ''' <summary>所定労働区分 1 平均労働時間</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The six bases pair up: code n + 3 is the day version of the hour basis n. "1" 平均労働時間 pairs
    ''' with "4" 平均労働日数, "2" with "5", and "3" with "6".
    ''' </summary>
    Public Const SYOTEIROUDOU_KUBUN_NAME_1 As String = "平均労働時間"
    ''' <summary>所定労働区分 2 当月労働時間</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYOTEIROUDOU_KUBUN_NAME_2 As String = "当月労働時間"
    ''' <summary>所定労働区分 3 当月実績時間</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const SYOTEIROUDOU_KUBUN_NAME_3 As String = "当月実績時間"
    ''' <summary>所定労働区分 4 平均労働日数</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_4 As String = "4"
    Public Const SYOTEIROUDOU_KUBUN_NAME_4 As String = "平均労働日数"
    ''' <summary>所定労働区分 5 当月労働日数</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_5 As String = "5"
    Public Const SYOTEIROUDOU_KUBUN_NAME_5 As String = "当月労働日数"
    ''' <summary>所定労働区分 6 当月実績日数</summary>
    Public Const SYOTEIROUDOU_KUBUN_CODEKEY_6 As String = "6"
    Public Const SYOTEIROUDOU_KUBUN_NAME_6 As String = "当月実績日数"
    ''' <summary>単価端数単位 '0' 1円未満 </summary>
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The unit-price fraction unit equals the number of decimals kept in yen: "0" whole yen, "1"
    ''' tenths (10 sen), "2" hundredths (1 sen). With half-up rounding, 1234.567 becomes 1235,
    ''' 1234.6 and 1234.57 respectively.
    ''' </summary>
    Public Const TANKAHASUTANNI_SYORI_NAME_0 As String = "1円未満"
    ''' <summary>単価端数単位 '1' 10銭未満 </summary>
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_1 As String = "1"
    Public Const TANKAHASUTANNI_SYORI_NAME_1 As String = "10銭未満"
    ''' <summary>単価端数単位 '2' 1銭未満 </summary>
    Public Const TANKAHASUTANNI_SYORI_CODEKEY_2 As String = "2"
    Public Const TANKAHASUTANNI_SYORI_NAME_2 As String = "1銭未満"
    ''' <summary>単価端数処理区分 '0' 四捨五入 </summary>
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Unit-price rounding uses the same three names and codes as the payment, deduction and
    ''' insurance rounding groups: "0" 四捨五入, "1" 切り捨て, "2" 切り上げ.
    ''' </summary>
    Public Const TANKAHASUKUBUN_SYORI_NAME_0 As String = "四捨五入"
    ''' <summary>単価端数処理区分 '1' 切り捨て </summary>
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_1 As String = "1"
    Public Const TANKAHASUKUBUN_SYORI_NAME_1 As String = "切り捨て"
    ''' <summary>単価端数処理区分 '2' 切り上げ </summary>
    Public Const TANKAHASUKUBUN_SYORI_CODEKEY_2 As String = "2"
    Public Const TANKAHASUKUBUN_SYORI_NAME_2 As String = "切り上げ"
    ''' <summary>支給単価選択区分 '0' 残業単価 </summary>
    Public Const SIKYUSENTAKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Overtime is "0" and absence is "1" here. ZANGYOUHUSYUROU_KUBUN below gives the same two
    ''' choices codes one higher, so a value cannot be copied between the two groups unchanged.
    ''' </summary>
    Public Const SIKYUSENTAKU_KUBUN_NAME_0 As String = "残業単価"
    ''' <summary>支給単価選択区分 '0' 欠勤・不就労単価 </summary>
    Public Const SIKYUSENTAKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const SIKYUSENTAKU_KUBUN_NAME_1 As String = "欠勤・不就労単価"
    ''' <summary> 課税非課税区分選択区分 '0' 非課税 </summary>
    Public Const KAZEIHIKAZEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Tax treatment: "0" is non-taxable and "1" taxable.
    ''' </summary>
    Public Const KAZEIHIKAZEI_KUBUN_NAME_0 As String = "非課税"
    ''' <summary> 課税非課税区分選択区分 '1' 課税 </summary>
    Public Const KAZEIHIKAZEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAZEIHIKAZEI_KUBUN_NAME_1 As String = "課税"
    ''' <summary> 固定変動区分選択区分 '0' 固定 </summary>
    Public Const KOTEIHENDOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' There are two separate fixed/variable choices. KOTEIHENDOU labels "0" 固定 and "1" 変動, while
    ''' KOTEIGAKUHENDOU below says whether a fixed amount changes ("0" does not, "1" does).
    ''' </summary>
    Public Const KOTEIHENDOU_KUBUN_NAME_0 As String = "固定"
    ''' <summary> 固定変動区分選択区分 '0' 変動 </summary>
    Public Const KOTEIHENDOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOTEIHENDOU_KUBUN_NAME_1 As String = "変動"
    ''' <summary> 固定額変動区分選択区分 '0' 変動しない </summary>
    Public Const KOTEIGAKUHENDOU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_0 As String = "変動しない"
    ''' <summary> 固定額変動区分選択区分 '1' 変動する </summary>
    Public Const KOTEIGAKUHENDOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOTEIGAKUHENDOU_KUBUN_NAME_1 As String = "変動する"
    ''' <summary> 賃金集計対象区分選択区分 '0' 賃金に含めない </summary>
    Public Const TINGINSYUKEITAISYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The wage-total and remuneration-total groups both use "0" for excluded and "1" for included.
    ''' </summary>
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_0 As String = "賃金に含めない"
    ''' <summary> 賃金集計対象区分選択区分 '1' 賃金に含める </summary>
    Public Const TINGINSYUKEITAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TINGINSYUKEITAISYOU_KUBUN_NAME_1 As String = "賃金に含める"
    ''' <summary> 報酬集計対象区分選択区分 '0' 報酬に含めない</summary>
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_0 As String = "0"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_0 As String = "報酬に含めない"
    ''' <summary> 報酬集計対象区分選択区分 '1' 報酬に含める </summary>
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_1 As String = "報酬に含める"
    ''' <summary> 報酬集計対象区分選択区分 '2' 現物支給 </summary>
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_CODEKEY_2 As String = "2"
    ''' <summary>
    ''' Code "2" adds a third state, 現物支給, to the remuneration pair. A test written as code = "1"
    ''' for 'included' leaves "2" out, so that state has to be handled on its own.
    ''' </summary>
    Public Const HOUSYUSYUKEITAISYOU_KUBUN_NAME_2 As String = "現物支給"
    ''' <summary>残業不就労区分選択区分'0' 対象外</summary>
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' "0" is 対象外 here, so overtime is "1" and absence "2", one higher than the same choices in
    ''' SIKYUSENTAKU_KUBUN above.
    ''' </summary>
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_0 As String = "対象外"
    ''' <summary> 残業不就労選択区分 '1' 残業 </summary>
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_1 As String = "残業"
    ''' <summary> 残業不就労選択区分 '2' 欠勤・不就労 </summary>
    Public Const ZANGYOUHUSYUROU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ZANGYOUHUSYUROU_KUBUN_NAME_2 As String = "欠勤・不就労"
    ''' <summary> 残業単価対象区分選択区分 '0' 対象外 </summary>
    Public Const ZANGYOUTANKATAISYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The overtime and absence unit-price target flags both use "0" for 対象外 and "1" for 対象.
    ''' </summary>
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_0 As String = "対象外"
    ''' <summary> 残業単価対象区分選択区分 '1' 対象 </summary>
    Public Const ZANGYOUTANKATAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZANGYOUTANKATAISYOU_KUBUN_NAME_1 As String = "対象"
    ''' <summary> 不就労単価対象区分選択区分 '0' 対象外 </summary>
    Public Const HUSYUROUTANKATAISYOU_KUBUN_CODEKEY_0 As String = "0"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_0 As String = "対象外"
    ''' <summary> 不就労単価対象区分選択区分 '1' 対象 </summary>
    Public Const HUSYUROUTANKATAISYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUSYUROUTANKATAISYOU_KUBUN_NAME_1 As String = "対象"
    ''' <summary> 明細入力フラグ '0' 未入力 </summary>
    Public Const MEISAINYURYOKU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The detail-entry flag is "0" 未入力 or "1" 入力済.
    ''' </summary>
    Public Const MEISAINYURYOKU_FLAG_NAME_0 As String = "未入力"
    ''' <summary> 明細入力フラグ '1' 入力済 </summary>
    Public Const MEISAINYURYOKU_FLAG_CODEKEY_1 As String = "1"
    Public Const MEISAINYURYOKU_FLAG_NAME_1 As String = "入力済"
    ''' <summary> 項目計算区分 '1' 固定 </summary>
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Item calculation is a single choice among 固定 ("1"), 式 ("2") and 表 ("3"), with no "0" entry.
    ''' </summary>
    Public Const KOUMOKUKEISAN_KUBUN_NAME_1 As String = "固定"
    ''' <summary> 項目計算区分 '2' 式 </summary>
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUMOKUKEISAN_KUBUN_NAME_2 As String = "式"
    ''' <summary> 項目計算区分 '3' 表 </summary>
    Public Const KOUMOKUKEISAN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUMOKUKEISAN_KUBUN_NAME_3 As String = "表"
    ''' <summary> 住民税徴収区分 '0' 普通 </summary>
    Public Const ZYUMINZEITYOUSYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Resident-tax collection is "0" 普通 or "1" 特別.
    ''' </summary>
    Public Const ZYUMINZEITYOUSYU_KUBUN_NAME_0 As String = "普通"
    ''' <summary> 住民税徴収区分 '1' 特別 </summary>
    Public Const ZYUMINZEITYOUSYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZYUMINZEITYOUSYU_KUBUN_NAME_1 As String = "特別"
#End Region

#Region "P 現物支給月末単価設定"
    ''' <summary> 項目計算区分 '0' 性別 </summary>
    Public Const SEI_BETU_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The sex codes are "0" for 男 and "1" for 女; only these two values are declared.
    ''' </summary>
    Public Const SEI_BETU_NAME_0 As String = "男"
    ''' <summary> 項目計算区分 '1' 性別 </summary>
    Public Const SEI_BETU_CODEKEY_1 As String = "1"
    Public Const SEI_BETU_NAME_1 As String = "女"

#End Region

#Region "Q 給与計算処理"
    '2010/07/07 共通部品化対応 START =======================================
    ''' <summary> 支払区分選択区分 '0' 振込 </summary>
    Public Const SIHARAI_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The stored payment codes are "1" 振込, "2" 現金 and "3" その他, whatever the summaries above say;
    ''' none of the three is "0".
    ''' </summary>
    Public Const SIHARAI_KUBUN_NAME_1 As String = "振込"
    ''' <summary> 支払区分選択区分 '1' 現金 </summary>
    Public Const SIHARAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const SIHARAI_KUBUN_NAME_2 As String = "現金"
    ''' <summary> 支払区分選択区分 '2' その他 </summary>
    Public Const SIHARAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const SIHARAI_KUBUN_NAME_3 As String = "その他"

    ''' <summary> 就業状況選択区分 '0' 在職 </summary>
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Employment status runs "1" 在職, "2" 休職（給与なし）, "3" 退職, "4" 未就業, with no "0" entry.
    ''' </summary>
    Public Const SYUGYOU_ZYOUKYOU_NAME_1 As String = "在職"
    ''' <summary> 就業状況選択区分 '1' 休職 </summary>
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_2 As String = "2"
    Public Const SYUGYOU_ZYOUKYOU_NAME_2 As String = "休職（給与なし）"
    ''' <summary> 就業状況選択区分 '2' 退職 </summary>
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_3 As String = "3"
    Public Const SYUGYOU_ZYOUKYOU_NAME_3 As String = "退職"
    ''' <summary> 就業状況選択区分 '2' 未就業 </summary>
    Public Const SYUGYOU_ZYOUKYOU_CODEKEY_4 As String = "4"
    Public Const SYUGYOU_ZYOUKYOU_NAME_4 As String = "未就業"

    ''' <summary> 障害者区分 '0' 該当しない</summary>
    Public Const SYOUGAISYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The disability triad "0" 該当しない, "1" 障害者, "2" 特別障害者 is repeated for spouses and dependants
    ''' below. Those two groups add "3" 同居特別障害者.
    ''' </summary>
    Public Const SYOUGAISYA_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 障害者区分 '1' 障害者 </summary>
    Public Const SYOUGAISYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const SYOUGAISYA_KUBUN_NAME_1 As String = "障害者"
    ''' <summary> 障害者区分 '2' 特別障害者 </summary>
    Public Const SYOUGAISYA_KUBUN_CODEKEY_2 As String = "2"
    Public Const SYOUGAISYA_KUBUN_NAME_2 As String = "特別障害者"

    ''' <summary> 寡婦区分 '0' 該当しない</summary>
    Public Const KAHU_KUBUN_CODEKEY_0 As String = "0"
    Public Const KAHU_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 寡婦区分 '1' 寡婦 </summary>
    Public Const KAHU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KAHU_KUBUN_NAME_1 As String = "寡婦"
    ''' <summary> 寡婦区分 '2' 特別寡婦 </summary>
    Public Const KAHU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KAHU_KUBUN_NAME_2 As String = "特別寡婦"

    ''' <summary> 寡夫区分 '3' 寡夫 </summary>
    Public Const KAHU_KUBUN_CODEKEY_3 As String = "3"
    ''' <summary>
    ''' Codes "3" and "4" continue the KAHU_KUBUN series under the same prefix, so the series runs
    ''' "0" to "4". Codes "2" and "4" are distinct entries in one group.
    ''' </summary>
    Public Const KAHU_KUBUN_NAME_3 As String = "寡夫"

    ''' <summary> ひとり親区分 '4' ひとり親 </summary>
    Public Const KAHU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KAHU_KUBUN_NAME_4 As String = "ひとり親"

    ''' <summary> 学生区分 '0' 該当しない</summary>
    Public Const GAKUSEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The student flag is "0" 該当しない or "1" 該当する.
    ''' </summary>
    Public Const GAKUSEI_KUBUN_NAME_0 As String = "該当しない"

    ''' <summary> 学生区分 '1' 該当する</summary>
    Public Const GAKUSEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const GAKUSEI_KUBUN_NAME_1 As String = "該当する"

    ''' <summary> 税額表区分 '0' 適用しない</summary>
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Tax table: "0" 適用しない, "1" 甲欄, "2" 乙欄.
    ''' </summary>
    Public Const ZEIGAKUHYOU_KUBUN_NAME_0 As String = "適用しない"
    ''' <summary> 税額表区分 '1' 甲欄 </summary>
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const ZEIGAKUHYOU_KUBUN_NAME_1 As String = "甲欄"
    ''' <summary> 税額表区分 '2' 乙欄 </summary>
    Public Const ZEIGAKUHYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const ZEIGAKUHYOU_KUBUN_NAME_2 As String = "乙欄"

    ''' <summary> 通勤区分 '0' 固定 </summary>
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Commuting calculation has three states: "0" 固定, "1" 変動 and "2" 通勤費.
    ''' </summary>
    Public Const TUKINHIKEISAN_KUBUN_NAME_0 As String = "固定"
    ''' <summary> 通勤区分 '1' 変動 </summary>
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_1 As String = "1"
    Public Const TUKINHIKEISAN_KUBUN_NAME_1 As String = "変動"
    ''' <summary> 通勤区分 '2' 通勤費 </summary>
    Public Const TUKINHIKEISAN_KUBUN_CODEKEY_2 As String = "2"
    Public Const TUKINHIKEISAN_KUBUN_NAME_2 As String = "通勤費"

    ''' <summary> 給与賞与区分 '1' 給与 </summary>
    Public Const KYUYOSYOUYO_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The salary/bonus distinction is "1" 給与 and "2" 賞与, with no "0" entry.
    ''' </summary>
    Public Const KYUYOSYOUYO_KUBUN_NAME_1 As String = "給与"
    ''' <summary> 給与賞与区分 '2' 賞与 </summary>
    Public Const KYUYOSYOUYO_KUBUN_CODEKEY_2 As String = "2"
    Public Const KYUYOSYOUYO_KUBUN_NAME_2 As String = "賞与"

    ''' <summary> 口座種別区分 '1' 普通 </summary>
    Public Const KOUZA_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The declared account types are "1", "2" and "4". Counting from 1 to 4 reaches "3", which
    ''' matches none of them.
    ''' </summary>
    Public Const KOUZA_SYUBETU_NAME_1 As String = "普通"
    ''' <summary> 口座種別区分 '2' 当座 </summary>
    Public Const KOUZA_SYUBETU_CODEKEY_2 As String = "2"
    Public Const KOUZA_SYUBETU_NAME_2 As String = "当座"
    ''' <summary> 口座種別区分 '4' 貯蓄 </summary>
    Public Const KOUZA_SYUBETU_CODEKEY_4 As String = "4"
    Public Const KOUZA_SYUBETU_NAME_4 As String = "貯蓄"

    ''' <summary> 通勤定期支給区分 '0' 別支給 </summary>
    Public Const TUKINTEIKISIKYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Commuter-pass payment is "0" 別支給 or "1" 給与による支給.
    ''' </summary>
    Public Const TUKINTEIKISIKYU_KUBUN_NAME_0 As String = "別支給"
    ''' <summary> 通勤定期支給区分 '1' 給与による支給 </summary>
    Public Const TUKINTEIKISIKYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const TUKINTEIKISIKYU_KUBUN_NAME_1 As String = "給与による支給"

    ''' <summary> 配偶者区分 '0' なし</summary>
    Public Const HAIGUSYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The spouse-present flag uses "0" なし and "1" あり; the spouse-deduction pair below uses "0"
    ''' 控除対象外 and "1" 控除対象.
    ''' </summary>
    Public Const HAIGUSYA_KUBUN_NAME_0 As String = "なし"
    ''' <summary> 配偶者区分 '1' あり</summary>
    Public Const HAIGUSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYA_KUBUN_NAME_1 As String = "あり"

    ''' <summary> 配偶者控除区分 '0' 控除対象外 </summary>
    Public Const HAIGUSYAKOUZYO_KUBUN_CODEKEY_0 As String = "0"
    Public Const HAIGUSYAKOUZYO_KUBUN_NAME_0 As String = "控除対象外"
    ''' <summary> 配偶者控除区分 '1' 控除対象 </summary>
    Public Const HAIGUSYAKOUZYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYAKOUZYO_KUBUN_NAME_1 As String = "控除対象"

    ''' <summary> 配偶者老人区分 '0' 該当しない </summary>
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The code constants use the stem HAIGUSYAROUZIN and the name constants use HAIGUSYAKOUZIN. A
    ''' search by one stem finds only half of the pairs.
    ''' </summary>
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 配偶者老人区分 '1' 該当する </summary>
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_1 As String = "該当する"
    ''' <summary> 配偶者老人区分 '2' 該当する </summary>
    Public Const HAIGUSYAROUZIN_KUBUN_CODEKEY_2 As String = "2"
    ''' <summary>
    ''' Code "2" is 自動判断, a third state besides yes and no. The dependant groups below also offer
    ''' 自動判断, but there it is code "0".
    ''' </summary>
    Public Const HAIGUSYAKOUZIN_KUBUN_NAME_2 As String = "自動判断"

    ''' <summary> 配偶者障害区分 '0' 該当しない </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The spouse disability group goes up to "3" 同居特別障害者, one more state than SYOUGAISYA_KUBUN.
    ''' </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 配偶者障害区分 '1' 障害者 </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_1 As String = "1"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_1 As String = "障害者"
    ''' <summary> 配偶者障害区分 '2' 特別障害者 </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_2 As String = "特別障害者"
    ''' <summary> 配偶者障害区分 '3' 同居特別障害者 </summary>
    Public Const HAIGUSYASYOUGAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const HAIGUSYASYOUGAI_KUBUN_NAME_3 As String = "同居特別障害者"

    ''' <summary> 扶養者区分 '0' 自動判断 </summary>
    Public Const HUYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Dependant type uses "0" 自動判断, then "1" 一般, "2" 特定 and "3" 老人.
    ''' </summary>
    Public Const HUYOU_KUBUN_NAME_0 As String = "自動判断"
    ''' <summary> 扶養者区分 '1' 一般 </summary>
    Public Const HUYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOU_KUBUN_NAME_1 As String = "一般"
    ''' <summary> 扶養者区分 '0' 特定 </summary>
    Public Const HUYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOU_KUBUN_NAME_2 As String = "特定"
    ''' <summary> 扶養者区分 '0' 老人 </summary>
    Public Const HUYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOU_KUBUN_NAME_3 As String = "老人"

    ''' <summary> 扶養者老人同居区分 '0' 自動判断 </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Elderly-dependant living arrangement also starts with "0" 自動判断 and splits cohabiting elderly
    ''' into two codes, "1" and "2", before "3" 別居老人.
    ''' </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_0 As String = "自動判断"
    ''' <summary> 扶養者老人同居区分 '1' 同居老人 </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_1 As String = "同居老人（老親等）"
    ''' <summary> 扶養者老人同居区分 '2' 同居老人 </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_2 As String = "同居老人（老親等以外）"
    ''' <summary> 扶養者老人同居区分 '3' 別居老人 </summary>
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOUSYAROUZINDOUKYO_KUBUN_NAME_3 As String = "別居老人"

    ''' <summary> 扶養者障害区分 '0' 該当しない </summary>
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The dependant disability group has the same four codes and names as the spouse disability
    ''' group above.
    ''' </summary>
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 扶養者障害区分 '1' 障害者 </summary>
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_1 As String = "1"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_1 As String = "障害者"
    ''' <summary> 扶養者障害区分 '2' 特別障害者 </summary>
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_2 As String = "2"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_2 As String = "特別障害者"
    ''' <summary> 扶養者障害区分 '3' 同居特別障害者 </summary>
    Public Const HUYOUSYASYOUGAI_KUBUN_CODEKEY_3 As String = "3"
    Public Const HUYOUSYASYOUGAI_KUBUN_NAME_3 As String = "同居特別障害者"

    ''' <summary> 被保険者区分 '0' 該当しない </summary>
    Public Const HIHOKENSYA_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The insured-person flag is "0" 該当しない or "1" 該当する.
    ''' </summary>
    Public Const HIHOKENSYA_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 被保険者区分 '1' 該当する </summary>
    Public Const HIHOKENSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const HIHOKENSYA_KUBUN_NAME_1 As String = "該当する"

    ''' <summary> 資格取得区分 '1' 取得 </summary>
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Qualification status runs "1" 取得, "2" 免除, "3" 喪失, with no "0" entry.
    ''' </summary>
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_1 As String = "取得"
    ''' <summary> 資格取得区分 '2' 免除 </summary>
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_2 As String = "免除"
    ''' <summary> 資格取得区分 '3' 喪失 </summary>
    Public Const SIKAKUSYUTOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const SIKAKUSYUTOKU_KUBUN_NAME_3 As String = "喪失"

    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '0' （空白）</summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "0" displays the literal text （空白）, full-width brackets around the word for blank. It
    ''' is a visible label, not an empty string, so String.IsNullOrEmpty on this name returns False.
    ''' </summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '1' その他 </summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_1 As String = "その他"
    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '2' 死亡</summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_2 As String = "死亡"
    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '3' ７０歳到達選択</summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_3 As String = "７０歳到達"
    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '4' ７５歳到達選択</summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_4 As String = "７５歳到達"
    ''' <summary> 【健康保険】届出区分（資格喪失事由区分） '5' 障害認定選択 </summary>
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KENKOUHOKENSITUTODOKEGENIN_KUBUN_NAME_5 As String = "障害認定"

    ''' <summary> 【厚生年金】_国内居住者等であり、且つ、厚生年金保険法第9条第3号が該当する者等 '0' 該当しない</summary>
    Public Const KOUNAIIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The pension worker flag is "0" 該当しない or "1" 該当する, separate from the insurance-kind codes "3"
    ''' and "4".
    ''' </summary>
    Public Const KOUNAIIN_KUBUN_NAME_0 As String = "該当しない"
    ''' <summary> 【厚生年金】_国内居住者等であり、且つ、厚生年金保険法第9条第3号が該当する者等 '1' 該当する </summary>
    Public Const KOUNAIIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUNAIIN_KUBUN_NAME_1 As String = "該当する"

    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '0' （空白）</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The pension loss-reason names for "0" to "5" are identical to the health-insurance loss
    ''' reasons above; only the prefixes differ.
    ''' </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '1' その他 </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_1 As String = "その他"
    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '2' 死亡</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_2 As String = "死亡"
    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '3' ７０歳到達選択</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_3 As String = "７０歳到達"
    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '4' ７５歳到達選択</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_4 As String = "７５歳到達"
    ''' <summary> 【厚生年金】届出区分（資格喪失事由区分） '5' 障害認定選択 </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_5 As String = "障害認定"

    ''' <summary> 【厚生年金】届出区分（資格取得事由区分） '0' （空白）</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Pension acquisition reasons run "0" （空白） to "4" 船員.
    ''' </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【厚生年金】届出区分（資格取得事由区分） '1' 新規選択選択</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_1 As String = "新規"
    ''' <summary> 【厚生年金】届出区分（資格取得事由区分） '2' 再取得選択</summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_2 As String = "再取得"
    ''' <summary> 【厚生年金】届出区分（資格取得事由区分） '3' 共済組合員選択 </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_3 As String = "共済組合"
    ''' <summary> 【厚生年金】届出区分（資格取得事由区分） '4' 船員選択 </summary>
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOUSEINENKINHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_4 As String = "船員"

    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Wage payment unit at acquisition: "1" 月給 to "5" その他, with "0" as the （空白） label.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '1' 月給選択</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_1 As String = "月給"
    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '2' 週給選択</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_2 As String = "週給"
    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '3' 日給選択</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_3 As String = "日給"
    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '4' 時給選択</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_4 As String = "4"
    ''' <summary>
    ''' Code "4" is labelled 時間給, so matching on the shorter text 時給 does not find it.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_4 As String = "時間給"
    ''' <summary> 【雇用保険】届出区分（資格取得時賃金支払区分） '5' その他選択</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKESIKYU_KUBUN_NAME_5 As String = "その他"

    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Employment-insurance acquisition reasons run "0" to "5"; code "5" is the only one with a
    ''' parenthesised age condition.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '1' 新卒雇用</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_1 As String = "新卒雇用"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '2' 新規雇用</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_2 As String = "新規雇用"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '3' 日雇からの切替</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_3 As String = "日雇からの切替"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '4' その他</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_4 As String = "その他"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '5' 出向元への復帰（６５歳以上）</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKEGENIN_KUBUN_NAME_5 As String = "出向元への復帰（６５歳以上）"

    ''' <summary> 【雇用保険】届出区分（職種区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The occupation codes use all ten digits from "0" to "9", so every one-character digit string
    ''' maps to an entry.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（職種区分） '1' 専門職</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_1 As String = "専門職"
    ''' <summary> 【雇用保険】届出区分（職種区分） '2' 管理</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_2 As String = "管理"
    ''' <summary> 【雇用保険】届出区分（職種区分） '3' 事務</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_3 As String = "事務"
    ''' <summary> 【雇用保険】届出区分（職種区分） '4' 営業</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_4 As String = "営業"
    ''' <summary> 【雇用保険】届出区分（職種区分） '5' サービス</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_5 As String = "サービス"
    ''' <summary> 【雇用保険】届出区分（職種区分） '6' 保安</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_6 As String = "6"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_6 As String = "保安"
    ''' <summary> 【雇用保険】届出区分（職種区分） '7' 農林漁業</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_7 As String = "7"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_7 As String = "農林漁業"
    ''' <summary> 【雇用保険】届出区分（職種区分） '8' 運輸</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_8 As String = "8"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_8 As String = "運輸"
    ''' <summary> 【雇用保険】届出区分（職種区分） '9' 技術工</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_CODEKEY_9 As String = "9"
    Public Const KOYOUHOKENSYUTOKUTODOKESYOKUSYU_KUBUN_NAME_9 As String = "技術工"

    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The employment-form codes run "0" （空白） to "5" 季節労働者.
    ''' </summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分）  '1' 日雇</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_1 As String = "日雇"
    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分）  '2' 派遣</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_2 As String = "派遣"
    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分）  '3' パート</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_3 As String = "パート"
    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分）  '4' 契約労働者</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_4 As String = "4"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_4 As String = "契約労働者"
    ''' <summary> 【雇用保険】届出区分（被保険者雇用形態区分）  '5' 季節労働者</summary>
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_CODEKEY_5 As String = "5"
    Public Const KOYOUHOKENSYUTOKUTODOKEKOYOU_KUBUN_NAME_5 As String = "季節労働者"

    ''' <summary> 【雇用保険】届出区分（被保険資格喪失事由区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Employment-insurance loss reasons run "0" to "3".
    ''' </summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（被保険資格喪失事由区分） '1' 離職以外 </summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_1 As String = "離職以外"
    ''' <summary> 【雇用保険】届出区分（被保険資格喪失事由区分） '2' 事業主都合</summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_2 As String = "事業主都合"
    ''' <summary> 【雇用保険】届出区分（資格喪失事由区分） '3' その他選択</summary>
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_CODEKEY_3 As String = "3"
    Public Const KOYOUHOKENSOUSITUTODOKEGENIN_KUBUN_NAME_3 As String = "その他"

    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '0' （空白）</summary>
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Acquisition reasons here stop at "2" 再取得, a subset of the pension acquisition list above.
    ''' </summary>
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_0 As String = "（空白）"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '1' 新規選択選択</summary>
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_1 As String = "1"
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_1 As String = "新規"
    ''' <summary> 【雇用保険】届出区分（資格取得事由区分） '2' 再取得選択</summary>
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const KOYOUHOKENSOUSITUTODOKESYUTOKU_KUBUN_NAME_2 As String = "再取得"

    ''' <summary> 残業計算フラグ '0' なし</summary>
    Public Const ZANGYOUKEISAN_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The overtime and non-working calculation flags both use "0" なし and "1" あり.
    ''' </summary>
    Public Const ZANGYOUKEISAN_FLAG_NAME_0 As String = "なし"
    ''' <summary> 残業計算フラグ '1' あり</summary>
    Public Const ZANGYOUKEISAN_FLAG_CODEKEY_1 As String = "1"
    Public Const ZANGYOUKEISAN_FLAG_NAME_1 As String = "あり"

    ''' <summary> 不就労計算フラグ '0' なし</summary>
    Public Const HUSYUROUKEISAN_FLAG_CODEKEY_0 As String = "0"
    Public Const HUSYUROUKEISAN_FLAG_NAME_0 As String = "なし"
    ''' <summary> 不就労計算フラグ '1' あり</summary>
    Public Const HUSYUROUKEISAN_FLAG_CODEKEY_1 As String = "1"
    Public Const HUSYUROUKEISAN_FLAG_NAME_1 As String = "あり"

#End Region

#Region "Q 給与計算処理 2010.07.08"
    ''' <summary> 役職区分 '1' 役員 </summary>
    Public Const YAKUSYOKU_KUBUN_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Position type runs "1" 役員, "2" 社員, "3" 臨時員, with no "0" entry.
    ''' </summary>
    Public Const YAKUSYOKU_KUBUN_NAME_1 As String = "役員"
    ''' <summary> 役職区分 '2' 社員 </summary>
    Public Const YAKUSYOKU_KUBUN_CODEKEY_2 As String = "2"
    Public Const YAKUSYOKU_KUBUN_NAME_2 As String = "社員"
    ''' <summary> 役職区分 '3' 臨時員 </summary>
    Public Const YAKUSYOKU_KUBUN_CODEKEY_3 As String = "3"
    Public Const YAKUSYOKU_KUBUN_NAME_3 As String = "臨時員"
    ''' <summary> 自動計算対象外フラグ '0' 自動計算対象外としない </summary>
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "1" marks a record as excluded from automatic calculation; "0" leaves it included.
    ''' </summary>
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_NAME_0 As String = "自動計算対象外としない"
    ''' <summary> 自動計算対象外フラグ '1' 自動計算対象外とする </summary>
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_CODEKEY_1 As String = "1"
    Public Const ZIDOUKEISANTAISYOUGAI_FLAG_NAME_1 As String = "自動計算対象外とする"
    ''' <summary> ロックフラグ '0' ロックしない </summary>
    Public Const ROKU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The lock flag is "0" ロックしない or "1" ロックする.
    ''' </summary>
    Public Const ROKU_FLAG_NAME_0 As String = "ロックしない"
    ''' <summary> ロックフラグ '1' ロックする </summary>
    Public Const ROKU_FLAG_CODEKEY_1 As String = "1"
    Public Const ROKU_FLAG_NAME_1 As String = "ロックする"
#End Region

#Region " 2010.07.09 "
    ''' <summary> 算定区分 </summary>
    Public Const SANTEI_KUBUN_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The assessment type has three states: "0" 算定, "1" 月変, "2" 対象外.
    ''' </summary>
    Public Const SANTEI_KUBUN_NAME_0 As String = "算定"
    Public Const SANTEI_KUBUN_CODEKEY_1 As String = "1"
    Public Const SANTEI_KUBUN_NAME_1 As String = "月変"
    Public Const SANTEI_KUBUN_CODEKEY_2 As String = "2"
    Public Const SANTEI_KUBUN_NAME_2 As String = "対象外"
#End Region


#End Region

#Region "報告内容;(M0150) 共済組合会員マスタメンテナンス"

    ''' <summary> 社会保険種別  </summary>
    Public Const SYAHO_SYUBETU_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' The names use full-width digits, so "第１種" does not equal "第1種"; the codes "1" to "7" are
    ''' ASCII.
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

#End Region

#Region " 明細タイプ "
    ''' <summary> 明細タイプA(控除無し) </summary>
    Public Const MEISAI_TYPE_CODEKEY_1 As String = "1"
    ''' <summary>
    ''' Statement types run "1" to "3". The names use full-width Ａ and Ｂ, and "1" and "2" are both
    ''' type Ａ, split by whether deductions are shown.
    ''' </summary>
    Public Const MEISAI_TYPE_NAME_1 As String = "タイプＡ（控無）"
    ''' <summary> 明細タイプA </summary>
    Public Const MEISAI_TYPE_CODEKEY_2 As String = "2"
    Public Const MEISAI_TYPE_NAME_2 As String = "タイプＡ"
    ''' <summary> 明細タイプB </summary>
    Public Const MEISAI_TYPE_CODEKEY_3 As String = "3"
    Public Const MEISAI_TYPE_NAME_3 As String = "タイプＢ"
#End Region

#Region " 金種表 "
    ''' <summary> 金種表出力するか否か </summary>
    Public Const KINSHU_OUTPUT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The cash-denomination output flag is "0" しない or "1" する.
    ''' </summary>
    Public Const KINSHU_OUTPUT_FLG_NAME_0 As String = "しない"
    Public Const KINSHU_OUTPUT_FLG_CODEKEY_1 As String = "1"
    Public Const KINSHU_OUTPUT_FLG_NAME_1 As String = "する"
#End Region

#Region " 単価出力フラグ "
    ''' <summary> 単価出力フラグ </summary>
    Public Const TANKA_OUTPUT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The code constants use the stem TANKA_OUTPUT_FLG and the name constants use
    ''' TANKASYUTURYOKU_FLAG, so the two halves of a pair do not share a prefix.
    ''' </summary>
    Public Const TANKASYUTURYOKU_FLAG_NAME_0 As String = "しない"
    Public Const TANKA_OUTPUT_FLG_CODEKEY_1 As String = "1"
    Public Const TANKASYUTURYOKU_FLAG_NAME_1 As String = "する"
#End Region

#Region " 累計額印刷フラグ "
    ''' <summary> 累計額印刷フラグフラグ </summary>
    Public Const TOTAL_PRINT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The cumulative-amount print flag is "0" しない or "1" する.
    ''' </summary>
    Public Const TOTAL_PRINT_FLG_NAME_0 As String = "しない"
    Public Const TOTAL_PRINT_FLG_CODEKEY_1 As String = "1"
    Public Const TOTAL_PRINT_FLG_NAME_1 As String = "する"
#End Region

#Region " 支払者名 "
    ''' <summary> 支払者名 </summary>
    Public Const SHIHARAISHA_NAME_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "3" 屋号＋納税者名 joins the labels of "1" and "2" with a full-width plus sign.
    ''' </summary>
    Public Const SHIHARAISHA_NAME_FLG_NAME_0 As String = "顧問先名"
    Public Const SHIHARAISHA_NAME_FLG_CODEKEY_1 As String = "1"
    Public Const SHIHARAISHA_NAME_FLG_NAME_1 As String = "屋号・雅号"
    Public Const SHIHARAISHA_NAME_FLG_CODEKEY_2 As String = "2"
    Public Const SHIHARAISHA_NAME_FLG_NAME_2 As String = "納税者名"
    Public Const SHIHARAISHA_NAME_FLG_CODEKEY_3 As String = "3"
    Public Const SHIHARAISHA_NAME_FLG_NAME_3 As String = "屋号＋納税者名"
#End Region

#Region "賞与支給回数出力区分"
    ''' <summary>賞与支給回数出力区分</summary>
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Here "0" is する and "1" is しない, the reverse of JUMINZEINOUHU_KUBUN and the other する/しない
    ''' flags.
    ''' </summary>
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_NAME_0 As String = "する"
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_CODEKEY_1 As String = "1"
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_NAME_1 As String = "しない"
    '2012/08/01 賞与支給回数の追加 START
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_CODEKEY_2 As String = "2"
    ''' <summary>
    ''' Code "2" adds a third state that prints only the payment name, so a test for "0" alone does
    ''' not cover every output case.
    ''' </summary>
    Public Const SHOYOSHIKYUKAI_OUTPUT_FLG_NAME_2 As String = "支給名称のみ出力"
    '2012/08/01 賞与支給回数の追加 END
#End Region

#Region "ＦＢ改行フラグ"
    ''' <summary>ＦＢ改行フラグ</summary>
    Public Const FBKAIGYOU_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The FB line-break flag is "0" 改行しない or "1" 改行する.
    ''' </summary>
    Public Const FBKAIGYOU_FLAG_NAME_0 As String = "改行しない"
    Public Const FBKAIGYOU_FLAG_CODEKEY_1 As String = "1"
    Public Const FBKAIGYOU_FLAG_NAME_1 As String = "改行する"
#End Region

#Region "ＦＢ終端フラグ"
    ''' <summary>ＦＢ終端フラグ</summary>
    Public Const FBSYUTAN_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "1" adds an end-of-file marker and "0" does not. The names spell ＥＯＦ in full-width
    ''' letters.
    ''' </summary>
    Public Const FBSYUTAN_FLAG_NAME_0 As String = "ＥＯＦを追加しない"
    Public Const FBSYUTAN_FLAG_CODEKEY_1 As String = "1"
    Public Const FBSYUTAN_FLAG_NAME_1 As String = "ＥＯＦを追加する"
#End Region

#Region "出力様式"
    ''' <summary>出力様式</summary>
    Public Const OUTPUT_YOSIKI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Output format: "0" is the layout-specified form and "1" the fixed-layout form.
    ''' </summary>
    Public Const OUTPUT_YOSIKI_NAME_0 As String = "レイアウト指定様式"
    Public Const OUTPUT_YOSIKI_CODEKEY_1 As String = "1"
    Public Const OUTPUT_YOSIKI_NAME_1 As String = "レイアウト固定様式"
#End Region

#Region "集計単位"
    ''' <summary>集計単位</summary>
    Public Const SYUKEI_TANI_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Code "4" 雇用区分・部課 combines the labels of "3" and "2" in that order; "0" means no totalling
    ''' unit.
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
#End Region

#Region "集計項目出力フラグ"
    ''' <summary>集計項目出力フラ</summary>
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The total-item output flag is "0" しない or "1" する.
    ''' </summary>
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_NAME_0 As String = "しない"
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_CODEKEY_1 As String = "1"
    Public Const SYUKEIKOUMOKU_OUTPUT_FLAG_NAME_1 As String = "する"
#End Region

#Region "集計改ページフラグ "
    ''' <summary>集計改ページフラグ</summary>
    Public Const SYUKEIKAIPAGE_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The total page-break flag is "0" しない or "1" する.
    ''' </summary>
    Public Const SYUKEIKAIPAGE_FLAG_NAME_0 As String = "しない"
    Public Const SYUKEIKAIPAGE_FLAG_CODEKEY_1 As String = "1"
    Public Const SYUKEIKAIPAGE_FLAG_NAME_1 As String = "する"
#End Region

#Region "合計行網掛けフラグ "
    ''' <summary>合計行網掛けフラグフラグ</summary>
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The total-row shading flag is "0" しない or "1" する.
    ''' </summary>
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_NAME_0 As String = "しない"
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_CODEKEY_1 As String = "1"
    Public Const GOUKEIGYOU_MOUKAKE_FLAG_NAME_1 As String = "する"
#End Region

#Region "算定月変含めるか設定"
    ''' <summary>算定月変含めるか</summary>
    Public Const SANTEI_GETUHEN_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' These flags use いいえ/はい rather than しない/する, with "1" still the positive answer.
    ''' </summary>
    Public Const SANTEI_GETUHEN_FLAG_NAME_0 As String = "いいえ"
    Public Const SANTEI_GETUHEN_FLAG_CODEKEY_1 As String = "1"
    Public Const SANTEI_GETUHEN_FLAG_NAME_1 As String = "はい"
#End Region

    '2010/12/16 V4.5 EBFB対応 START =========================================
#Region "出力順序に事業所を含めるか設定"
    ''' <summary>出力順序に事業所を含めるか</summary>
    Public Const OUTPUT_ZYUNZYO_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' The flag for including the office in the output order has the same いいえ/はい codes as the
    ''' assessment flag above.
    ''' </summary>
    Public Const OUTPUT_ZYUNZYO_FLAG_NAME_0 As String = "いいえ"
    Public Const OUTPUT_ZYUNZYO_FLAG_CODEKEY_1 As String = "1"
    Public Const OUTPUT_ZYUNZYO_FLAG_NAME_1 As String = "はい"
#End Region

#Region "記名押印又は自筆による署名"
    ''' <summary>記名押印又は自筆による署名</summary>
    Public Const SYOMEI_FLAG_CODEKEY_0 As String = "0"
    ''' <summary>
    ''' Signature type: "0" 記名 and "1" 自筆による署名.
    ''' </summary>
    Public Const SYOMEI_FLAG_NAME_0 As String = "記名"
    Public Const SYOMEI_FLAG_CODEKEY_1 As String = "1"
    Public Const SYOMEI_FLAG_NAME_1 As String = "自筆による署名"
#End Region
    '2010/12/16 V4.5 EBFB対応 END ===========================================

    '2016/7/8 改正対応 標準レイアウト CSV出力項目設定対応 START ============
#Region "出力項目コード（出力順序設定CSVヘッダ）"
    ''' <summary>
    ''' The output item codes "001" to "015" are contiguous. Their names repeat fifteen OUTPUTSTYLE_
    ''' labels in the same order, skipping the three layout labels.
    ''' </summary>
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_001 As String = "001"
    Public Const OUTPUT_FORMAT_CODE_NAME_001 As String = "明細タイプ"
    Public Const OUTPUT_FORMAT_CODE_CODEKEY_002 As String = "002"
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
    ''' <summary>
    ''' Code "009" 集計単位 is the twelfth OUTPUTSTYLE_ label above. From here to "015", each code is
    ''' three lower than its label's position in that list.
    ''' </summary>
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
#End Region

#Region "出力様式種別"
    ''' <summary>
    ''' The output format type is "1" 給与賞与 or "2" 社会保険.
    ''' </summary>
    Public Const OUTPUT_FORMAT_TYPE_CODEKEY_1 As String = "1"
    Public Const OUTPUT_FORMAT_TYPE_NAME_1 As String = "給与賞与"
    Public Const OUTPUT_FORMAT_TYPE_CODEKEY_2 As String = "2"
    Public Const OUTPUT_FORMAT_TYPE_NAME_2 As String = "社会保険"
#End Region
    '2016/7/8 改正対応 標準レイアウト CSV出力項目設定対応 END ==============
    '2020年 対象者区分
#Region "労災保険加入"
    ''' <summary>
    ''' Industrial-accident insurance coverage is "0" 非対象者 or "1" 対象者.
    ''' </summary>
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_CODEKEY_0 As String = "0"
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_NAME_0 As String = "非対象者"
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_CODEKEY_1 As String = "1"
    Public Const ROUSAIHOKEN_TAISYOUSYA_KUBUN_NAME_1 As String = "対象者"
#End Region

#Region "クラウド給与対応対応 出力する対象"
    '（ALL：0[総合基本情報出力する]、NOT：1[総合基本情報出力しない]、総合基本情報ONLY：2]
    ''' <summary> 出力する (ALL：0[総合基本情報出力する]) </summary>
    Public Const CloudKyuyoOutputKbnAll As String = "0"
    ''' <summary> 出力する (NOT：1[総合基本情報出力しない]) </summary>
    Public Const CloudKyuyoOutputKbnNot As String = "1"
    ''' <summary> 出力する (総合基本情報ONLY：2]) </summary>
    Public Const CloudKyuyoOutputKbnOnly As String = "2"
#End Region

    '---【処理メニュー】
#Region "処理メニュー"
    ''' <summary>
    ''' Each menu NAME begins with its NUMBER and a full-width colon, so
    ''' NAME_JIZENTOROKU.StartsWith(NUMBER_JIZENTOROKU) is True. The numbers are two-digit strings
    ''' from "01" to "04".
    ''' </summary>
    Public Const NUMBER_JIZENTOROKU As String = "01"
    Public Const NAME_JIZENTOROKU As String = "01：事前登録処理"

    Public Const NUMBER_KYUYOSHORI As String = "02"
    Public Const NAME_KYUYOSHORI As String = "02：給与関連処理"

    Public Const NUMBER_SHOYOSHORI As String = "03"
    Public Const NAME_SHOYOSHORI As String = "03：賞与関連処理"

    Public Const NUMBER_SHAHOSHORI As String = "04"
    Public Const NAME_SHAHOSHORI As String = "04：社会保険・労働保険・所得拡大促進税制"
    ''' <summary>
    ''' NAME_SHAHOSHORI2022 shares the "04" prefix with NAME_SHAHOSHORI and differs only in the
    ''' tax-incentive wording, so both label the same menu number.
    ''' </summary>
    Public Const NAME_SHAHOSHORI2022 As String = "04：社会保険・労働保険・賃上げ促進税制"
#End Region

    ''' <summary>
    ''' Item codes are zero-padded three-digit strings from "001" to "012". They share their values
    ''' with the zone and output-style codes above but are separate constants.
    ''' </summary>
    Public Const KOUMO_CODE_001 As String = "001"
    Public Const KOUMO_CODE_002 As String = "002"
    Public Const KOUMO_CODE_003 As String = "003"
    Public Const KOUMO_CODE_004 As String = "004"
    Public Const KOUMO_CODE_005 As String = "005"
    Public Const KOUMO_CODE_006 As String = "006"
    Public Const KOUMO_CODE_007 As String = "007"
    Public Const KOUMO_CODE_008 As String = "008"
    Public Const KOUMO_CODE_009 As String = "009"
    Public Const KOUMO_CODE_010 As String = "010"
    Public Const KOUMO_CODE_011 As String = "011"
    ''' <summary>
    ''' This is the highest item code. n.ToString("000") for n = 12 reproduces it, and an ordinal
    ''' sort of the twelve codes keeps numeric order.
    ''' </summary>
    Public Const KOUMO_CODE_012 As String = "012"

    '所得拡大促進税制「適用するするしない」チェック初期値表示日付
    Public Const CHINAGESOKUSHIN_STARTYMD As Date = #4/1/2022#

End Class
