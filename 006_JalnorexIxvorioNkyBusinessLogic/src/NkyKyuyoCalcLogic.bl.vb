Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' The constants, codes and small helpers of the salary calculation that its pieces name and no
''' piece declares. Codes are the values the pieces compare the calculation tables' columns with;
''' column keys are the column names themselves.
''' </summary>
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "定数"

    ''' <summary>勤怠項目名「公休残数」(the comment item of the remaining public holidays).</summary>
    Private Const _COMMENT_KINTAI_KOMOKU_KOKYUZANSU As String = "公休残数"
    ''' <summary>未設定の整数値.</summary>
    Private Const DefaultInteger As Integer = 0
    ''' <summary>計算式の計算種別: 支給.</summary>
    Private Const KEISAN_SHIKI_CALC_TYPE_SHIKYU As String = "1"
    ''' <summary>退職処理区分: 適用する.</summary>
    Private Const TAISHOKU_SHORI_TEKIYO As String = "1"
    ''' <summary>指定締め日数: 支給日の当月締め.</summary>
    Private Const ShiteiShikyuShimeNissu_Shikyubi_Kintsuki As Integer = 0
    ''' <summary>指定請求締め日数: 支給日の当月締め.</summary>
    Private Const ShiteiSeikyuShimeNissu_Shikyubi_Kintsuki As Integer = 0
    ''' <summary>退職年月日: 退職していない.</summary>
    Private Const taisyokuDateNo As String = "99999999"
    ''' <summary>退職年月日: 未設定.</summary>
    Private Const taisyokuDateMisettei As String = ""
    ''' <summary>退職年月日: 削除済み.</summary>
    Private Const taisyokuDateSakujo As String = "00000000"
    ''' <summary>適用終了日の初期値 (open end).</summary>
    Private Const END_DATE_INIT_VAL As String = "99999999"
    ''' <summary>最大の適用終了年月日 (open end).</summary>
    Private Const MaxDate As String = "99999999"
    ''' <summary>控除マスタの摘要「合計差額」.</summary>
    Private Const ko_Abstract_Gokeisagaku As String = "合計差額"
    ''' <summary>集計地区区分: システム.</summary>
    Private Const ConstKeisanShikiChikuSystem As Integer = 0
    ''' <summary>社会保険区分: 健康保険.</summary>
    Private Const ShahoKbnKenkoHoken As String = "1"
    ''' <summary>支給控除区分: 控除.</summary>
    Private Const KBN_KOJO As Integer = 2
    ''' <summary>実施計算対象区分: 取得時の端数処理のみ.</summary>
    Private Const KBN_JISSHI_KEISANTAISYO_SYUTOKU_HASU As Integer = 2

    ''' <summary>有休の換算対象となる項目番号.</summary>
    Private ReadOnly kanzanItemNo As String() = {}

    ''' <summary>通勤区分 (set by the commuting allowance step).</summary>
    Private tsukinKbn_ As Integer

#End Region

#Region "区分"

    Friend Enum NkyKyuyoKind As Integer
        Normal = 1
    End Enum

    Friend NotInheritable Class Query
        Friend Enum KyuyoKeisanHoushiki As Integer
            TeigakuGendogaku = 3
        End Enum
    End Class

    Friend Enum InvalidFlag As Integer
        Enable = 0
    End Enum

    Friend Enum NkyFukugyouKbn As Integer
        Hon = 0
    End Enum

    Friend Enum NkyKyuugyouKbn As Integer
        Ippan = 1
        Iryou = 2
    End Enum

    Friend Enum NkyKekkinKbn1 As Integer
        ShufuTeaheanteahe = 1
        KawasakiDineya = 9
        NenmatuNensi1 = 10
        NenmatuNensi2 = 11
        YuukyuShunojyo = 12
    End Enum

    Friend Enum NkyKekkinKbn2 As Integer
        PaternityLeave = 1
        MaternityLeave = 3
    End Enum

    Friend Enum NkyKekkinKbn4 As Integer
        KaigoKyuugyo = 1
    End Enum

    Friend Enum NkyKekkinKbn10 As Integer
        IryoteacheBirthA = 1
        IryoteacheBirthB = 2
        AmbulanceA = 3
        AmbulanceB = 4
        TyusaKaijyo = 5
        IdouIsei1KettyouriyuClose = 6
        IdouIsei3 = 8
    End Enum

    Friend Enum NkyKekkinKbn11 As Integer
        KekkinAri = 1
    End Enum

    Friend NotInheritable Class NkyDay
        ''' <summary>日付欄の記号「有休」.</summary>
        Public Const Ydd As String = "有"
    End Class

    Friend NotInheritable Class Formats
        Public Const YearMonth As String = "yyyy/MM"
        Public Const Ymd As String = "yyyyMMdd"
    End Class

    Friend NotInheritable Class CNkyCommon
        Public Const KEISAN_KBN_YUKYU_TUKI As Integer = 2
        Public Const KEISAN_KBN_YUKYU As Integer = 1
        Public Const KCK_KOMOKU_ZENGETSU_KURIKOSHI As Integer = 1
        Public Const KCK_KOMOKU_TOGETSU_HASSEI As Integer = 2
        Public Const KCK_KOMOKU_ZENGETSU_FURIKAE As Integer = 3
        Public Const KCK_KOMOKU_TOGETSU_FURIKAE As Integer = 4
    End Class

    Friend NotInheritable Class CNkyYukyuKankanDetail
        Public Const NkyYukyuCalcKomokuShisaki As String = "YUKYU"
    End Class

    Friend NotInheritable Class CNkyHanteiKbn
        Public Const KbnB As String = "B"
    End Class

    Friend NotInheritable Class CNkyKyuyoShikyu
        Public Const ToriatsukaiKbn1 As String = "1"
        Public Const ToriatsukaiKbn3 As String = "3"
        Public Const MinYuusennJyun As Integer = 1
        Public Const MaxYuusennJyun As Integer = 99
    End Class

    Friend Enum C_KEISANKOUMOKUKBN As Integer
        SHIKYU = 1
        KOJYO = 2
        KINYABI = 3
    End Enum

    Friend Enum C_KakuteiShouninKbn As Integer
        NONE = 0
    End Enum

    Friend Enum C_ShoriKbn As Integer
        NenMatu = 2
    End Enum

    Friend NotInheritable Class ComValues
        Friend Enum ShikyuKbn As Integer
            ShikyuGaku = 1
            ShikyuRitsu = 2
            Kingaku = 3
        End Enum
        Friend Enum KeisanKbn As Integer
            KojoTaisho = 1
            Kekka = 2
            GetsugakuKeisan = 3
        End Enum
        Friend Enum TekiyoLstKbn As Integer
            Tekiyo = 1
        End Enum
        Friend Enum DefaultFlg As Integer
            Hyoujunchi = 1
        End Enum
    End Class

    Friend NotInheritable Class CommonConst
        ''' <summary>Column of the employee key in the attendance rows.</summary>
        Public Const CommonKanriNo As String = "KanriID"
    End Class

    Friend NotInheritable Class ConstClass
        Friend Enum DataShubetsu As Integer
            Indy = 1
        End Enum
        Friend Enum KazeiKozuKbn As Integer
            Anbun = 1
        End Enum
    End Class

    Friend NotInheritable Class ConstKoumokuKbn
        Public Const Kintai As String = "1"
    End Class

    Friend NotInheritable Class ConstShikiTable
        Public Const ConstKintai As String = "1"
        Public Const ConstKintaiKomoku As String = "2"
        Public Const ConstShikiShugiKbn As String = "0"
    End Class

    Friend NotInheritable Class ConstTaniKbn
        Public Const Jikan As String = "2"
    End Class

    Friend NotInheritable Class ConstValue
        Friend Enum KojoKbn As Integer
            Sonota = 9
        End Enum
    End Class

    Friend NotInheritable Class KYUUZITU_TEATE_KOUMOKU
        Public Const ChoKaShikiVal As Integer = 1
    End Class

    Friend NotInheritable Class KoumokuKbn
        ''' <summary>項目区分: 単価 (the holiday allowance is a rate item).</summary>
        Public Const KyuujituTeate As String = "2"
    End Class

    Friend NotInheritable Class KanriID
        Public Const HokenryoVal As Integer = 1
        Public Const KaigoHokenryoNum As Integer = 2
        Public Const TokyoSalarymanHokenryo_Kai As Integer = 3
    End Class

    Friend Enum KyuyoShikyuKbns As Integer
        Trial = 8
        TrialDaikyu = 9
    End Enum

    Friend NotInheritable Class ClearKbns
        Public Const Uncleared As String = "0"
    End Class

    Friend Enum UpdateKbns As Integer
        RetroactiveChanged = 1
        RetroactivePaymentChanged = 2
    End Enum

    Friend NotInheritable Class NkyConst
        Friend NotInheritable Class HaigoHantei
            Public Const ChushiKanryo As String = "9"
        End Class
        Friend NotInheritable Class Kyuyo
            Friend NotInheritable Class TaniInputKbn
                Public Const Ten As String = "1"
            End Class
            Friend NotInheritable Class KyuyoKeisanKbn
                Public Const Average As String = "1"
                Public Const Fix As String = "2"
            End Class
            Friend NotInheritable Class InputFlg
                Public Const UpdateKyuyo As String = "1"
            End Class
        End Class
    End Class

    Friend NotInheritable Class NkyKojoData
        Public Const ID_TOKUBETSU_CHOSHU As Integer = 1
    End Class

    Friend Enum NkyKyuyoCalcKeikazeiJoutai As Integer
        FirstMonth = 1
    End Enum

    Friend NotInheritable Class NkyKyuyoKakuteiSumKeisanType
        Public Const KintaiFlag As String = "1"
    End Class

    Friend NotInheritable Class curFunc
        Public Const CalcSagaku As String = "SAGAKU"
    End Class

    Friend NotInheritable Class NkyCalculateKeys
        ''' <summary>Column names of the withholding special-case rows.</summary>
        Friend NotInheritable Class Key
            Public Const ClearKbn As String = "ClearKbn"
            Public Const KanriID As String = "KanriID"
            Public Const TaishoNen As String = "TaishoNen"
            Public Const TaishoTsuki As String = "TaishoTsuki"
            Public Const KojoTaishoNen As String = "KojoTaishoNen"
            Public Const KojoTaishoTsuki As String = "KojoTaishoTsuki"
            Public Const SeisankiID As String = "SeisankiID"
            Public Const KojoDateKijun As String = "KojoDateKijun"
            Public Const SeisanKikanKbn As String = "SeisanKikanKbn"
            Public Const KojoID As String = "KojoID"
        End Class
    End Class

    Friend NotInheritable Class TokureiKeisanKeys
        ''' <summary>Keys of the parameters of the special-case calculation.</summary>
        Friend NotInheritable Class Key
            Public Const HI_KANRI_ID As String = "HI_KANRI_ID"
            Public Const HI_GYO_ID As String = "HI_GYO_ID"
            Public Const HI_KOJO_TAISHO_NEN As String = "HI_KOJO_TAISHO_NEN"
            Public Const HI_KOJO_TAISHO_TSUKI As String = "HI_KOJO_TAISHO_TSUKI"
            Public Const HI_SEISANKI_ID As String = "HI_SEISANKI_ID"
            Public Const HI_KOJO_DATE_KIJUN As String = "HI_KOJO_DATE_KIJUN"
            Public Const KYUYO_GENGAKU_GAKU As String = "KYUYO_GENGAKU_GAKU"
            Public Const KEISANSHIKI As String = "KEISANSHIKI"
            Public Const KEISANKEKKA As String = "KEISANKEKKA"
        End Class
    End Class

#End Region

#Region "判定"

    ''' <summary>True when tekiyoDate (yyyyMMdd) lies within startDate..endDate; an empty end is open.</summary>
    Private Shared Function IsTekiyoByDate(ByVal startDate As Object, ByVal endDate As Object, ByVal tekiyoDate As String) As Boolean
        Dim fromYmd As String = NStr(startDate)
        Dim toYmd As String = NStr(endDate)
        Return fromYmd <= tekiyoDate AndAlso (toYmd = String.Empty OrElse tekiyoDate <= toYmd)
    End Function

    ''' <summary>True when the period bound is empty (open) or holds a date (yyyyMMdd or other date text).</summary>
    Private Shared Function IsValidDate(ByVal tekiyoDate As String, ByVal bound As Object) As Boolean
        Dim ymd As String = NStr(bound)
        If ymd = String.Empty Then
            Return True
        End If
        Dim d As Date
        Return Date.TryParseExact(ymd, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(ymd, d)
    End Function

#End Region

End Class
