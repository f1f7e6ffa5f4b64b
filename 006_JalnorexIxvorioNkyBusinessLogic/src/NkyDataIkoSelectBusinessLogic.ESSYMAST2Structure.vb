Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyDataIkoSelectBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>ESSYMAST2(提供レイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESSYMAST2
        ''' <summary>
        ''' Fields are read in declaration order. Each field's position in the record is the total
        ''' width of every field above it, so inserting, removing or reordering one shifts every
        ''' field after it.
        ''' </summary>
        <VBFixedString(3)> Dim SCODE As String          '[事業所コード]3
        <VBFixedString(6)> Dim SNO As String            '[社員№]6
        <VBFixedString(20)> Dim SNAME As String         '[社員名]20
        <VBFixedString(15)> Dim FURIGANE As String      '[社員名(カナ)]15
        ''' <summary>
        ''' Numeric fields carry no width attribute. Their width comes from the type: Byte 1, Short
        ''' 2, Integer 4.
        ''' </summary>
        Dim YUKYU_SYUTOKU As Short                      '[付与年月]4
        Dim YUKYU_CNV_FST_F As Byte                     '[年休初回フラグ]1
        ''' <summary>
        ''' DAMY1 holds nothing used here. Its 10 positions must stay so that the fields after it
        ''' land at the right offsets.
        ''' </summary>
        <VBFixedString(10)> Dim DAMY1 As String         '10
        Dim KAIGO_JIKKO_F As Byte                       '[介護健保(実行)]1
        Dim SYAHO_JIKKO_F As Byte                       '[社会健康(実行)]1
        Dim SYAHO_KENKOKU As Byte                       '[社保 健康区分]1
        Dim SYAHO_KOUSEIKU As Byte                      '[社保 厚生区分]1
        <VBFixedString(3)> Dim SYOKUI As String         '[職位]3
        <VBFixedString(24)> Dim ADRESS1 As String       '[住所1]24
        <VBFixedString(24)> Dim ADRESS2 As String       '[住所2]24
        <VBFixedString(6)> Dim TEL1 As String           '[TEL1]6
        <VBFixedString(4)> Dim TEL2 As String           '[TEL2]4
        <VBFixedString(4)> Dim TEL3 As String           '[TEL3]4
        Dim YOKINKUBUN As Short                         '[預金区分]2
        Dim SEIKU As Byte                               '[請求区分]1
        ''' <summary>
        ''' Each date is kept as separate strings: a 1-position lead field, then 2 positions each
        ''' for year, month and day. Nothing here combines them into a Date.
        ''' </summary>
        <VBFixedString(1)> Dim BURTH As String          '[生]1
        <VBFixedString(2)> Dim BURTHYEAR As String      '[生 年]2
        <VBFixedString(2)> Dim BURTHMONTH As String     '[生 月]2
        <VBFixedString(2)> Dim BURTHDAY As String       '[生 日]2
        <VBFixedString(1)> Dim NYUSYA As String         '[入社]1
        <VBFixedString(2)> Dim NYUSYAYEAR As String     '[入社 年]2
        <VBFixedString(2)> Dim NYUSYAMONTH As String    '[入社 月]2
        <VBFixedString(2)> Dim NYUSYADAY As String      '[入社 日]2
        <VBFixedString(1)> Dim TAISYA As String         '[退社]1
        <VBFixedString(2)> Dim TAISYAYEAR As String     '[退社 年]2
        <VBFixedString(2)> Dim TAISYAMONTH As String    '[退社 月]2
        <VBFixedString(2)> Dim TAISYADAY As String      '[退社 日]2
        <VBFixedString(3)> Dim T1 As String             '知決不定[T1]3
        <VBFixedString(4)> Dim T2 As String             '知決不定[T2]4
        <VBFixedString(34)> Dim BIKOU As String         '備考[BIKOU]34
        Dim DAMY3 As Byte                               '[ﾀﾞﾐｰ3]1
        Dim IRAIBUNKC As Integer                        '[依頼人 文字コード]4
        Dim FURIKOMIBUNKC As Integer                    '[振込 文字コード]4
        Dim FREECODE1 As Short                          '[フリーCODE1]2
        Dim FREECODE2 As Short                          '[フリーCODE2]2
        Dim FREECODE3 As Short                          '[フリーCODE3]2
        Dim FREECODE4 As Short                          '[フリーCODE4]2
        Dim FREECODE5 As Short                          '[フリーCODE5]2
        <VBFixedString(13)> Dim DAMY4 As String         '[ﾀﾞﾐｰ4]13
        <VBFixedString(10)> Dim KOUZANO As String       '[口座NO]10
        <VBFixedString(10)> Dim DAMY5 As String         '[ﾀﾞﾐｰ5]10
        Dim HOKENC As Integer                           '[保険数]4
        <VBFixedString(5)> Dim DAMY6 As String          '[ﾀﾞﾐｰ6]5
        Dim YAKSHC As Integer                           '[役職手当]4
        <VBFixedString(60)> Dim TEKIYO1 As String       '[摘要1]60
        <VBFixedString(60)> Dim TEKIYO2 As String       '[摘要2]60
        <VBFixedString(10)> Dim NENCHO_NAME1 As String  '[年調 申告マスタ 氏名]10
        <VBFixedString(10)> Dim NENCHO_NAME2 As String  '[年調 申告マスタ 氏名]10
        <VBFixedString(10)> Dim NENCHO_NAME3 As String  '[年調 申告マスタ 氏名]10
        <VBFixedString(10)> Dim NENCHO_NAME4 As String  '[年調 申告マスタ 氏名]10
        <VBFixedString(10)> Dim NENCHO_NAME5 As String  '[年調 申告マスタ 氏名]10
        <VBFixedString(10)> Dim NENCHO_NAME6 As String  '[年調 申告マスタ 氏名]10
        ''' <summary>
        ''' VBFixedArray(5) gives an upper bound of 5, so six Short elements (0 to 5), the same
        ''' count as NENCHO_NAME1 to NENCHO_NAME6. By type width that is 12 positions.
        ''' </summary>
        <VBFixedArray(5)> Dim NENCHO_ZOKUGARA() As Short    '[年調 申告マスタ 続柄]10
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME1 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME2 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME3 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME4 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME5 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(4)> Dim NENCHO_ZOKUNAME6 As String   '[年調 申告マスタ 続柄名]8→4
        <VBFixedString(20)> Dim dummy7 As String            '[ダミー7]20
        ''' <summary>
        ''' These six 1-position fields come before the year, month and day groups, as in the
        ''' employee's own birth date above.
        ''' </summary>
        <VBFixedString(1)> Dim NENCHO_BURTH1 As String      '[年調 申告マスタ 生]2
        <VBFixedString(1)> Dim NENCHO_BURTH2 As String      '[年調 申告マスタ 生]2
        <VBFixedString(1)> Dim NENCHO_BURTH3 As String      '[年調 申告マスタ 生]2
        <VBFixedString(1)> Dim NENCHO_BURTH4 As String      '[年調 申告マスタ 生]2
        <VBFixedString(1)> Dim NENCHO_BURTH5 As String      '[年調 申告マスタ 生]2
        <VBFixedString(1)> Dim NENCHO_BURTH6 As String      '[年調 申告マスタ 生]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR1 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR2 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR3 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR4 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR5 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHYEAR6 As String  '[年調 申告マスタ 生 年]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH1 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH2 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH3 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH4 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH5 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHMONTH6 As String '[年調 申告マスタ 生 月]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY1 As String   '[年調 申告マスタ 生 日]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY2 As String   '[年調 申告マスタ 生 日]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY3 As String   '[年調 申告マスタ 生 日]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY4 As String   '[年調 申告マスタ 生 日]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY5 As String   '[年調 申告マスタ 生 日]2
        <VBFixedString(2)> Dim NENCHO_BURTHDAY6 As String   '[年調 申告マスタ 生 日]2
        ''' <summary>
        ''' Five arrays with the same six-element layout as NENCHO_ZOKUGARA, read one after another.
        ''' </summary>
        <VBFixedArray(5)> Dim NENCHO_NENREI() As Short      '[年調 申告マスタ 年令]10
        <VBFixedArray(5)> Dim NENCHO_FUYO() As Short        '[年調 申告マスタ 扶養]10
        <VBFixedArray(5)> Dim NENCHO_DOKYO() As Short       '[年調 申告マスタ 同居]10
        <VBFixedArray(5)> Dim NENCHO_SYOGAI() As Short      '[年調 申告マスタ 障害]10
        <VBFixedArray(5)> Dim NENCHO_TENKIYO() As Short     '[年調 申告マスタ 転寄留]10
        <VBFixedString(20)> Dim NENCHO_BIKOU1 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(20)> Dim NENCHO_BIKOU2 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(20)> Dim NENCHO_BIKOU3 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(20)> Dim NENCHO_BIKOU4 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(20)> Dim NENCHO_BIKOU5 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(20)> Dim NENCHO_BIKOU6 As String     '[年調 申告マスタ 備考]8→20
        <VBFixedString(10)> Dim HAIGU_NENCHO_NAME As String '[年調 申告マスタ 配偶者 氏名]10
        ''' <summary>
        ''' A single Short, not an array, because there is only one spouse entry.
        ''' </summary>
        Dim HAIGU_NENCHO_ZOKUGARA As Short                  '[年調 申告マスタ 配偶者 続柄]5
        <VBFixedString(4)> Dim HAIGU_NENCHO_ZOKUNAME As String      '[年調 申告マスタ 配偶者 続柄名]8→4
        <VBFixedString(1)> Dim HAIGU_NENCHO_BURTH As String         '[年調 申告マスタ 配偶者 生]1
        <VBFixedString(2)> Dim HAIGU_NENCHO_BURTHYEAR As String     '[年調 申告マスタ 配偶者 生 年]2
        <VBFixedString(2)> Dim HAIGU_NENCHO_BURTHMONTH As String    '[年調 申告マスタ 配偶者 生 月]2
        <VBFixedString(2)> Dim HAIGU_NENCHO_BURTHDAY As String      '[年調 申告マスタ 配偶者 生 日]2
        Dim HAIGU_NENCHO_NENREI As Short                '[年調 申告マスタ 配偶者 年令]2
        Dim YUKYU_KOSINYM As Short                      'YUKYU_KOSINYM
        Dim YUKYU_GENDO As Short                        'YUKYU_GENDO
        Dim YUKYU_KOSINMM As Short                      'YUKYU_KOSINMM
        Dim YUKYU_MINUSKU As Short                      'YUKYU_MINUSKU
        Dim YUKYU_FUYOKU As Short                       'YUKYU_FUYOKU
        Dim YUKYU_KASAN As Short                        'YUKYU_KASAN
        ''' <summary>
        ''' Upper bound 2 gives three elements, matching TUKIN_BIKOU1 to TUKIN_BIKOU3.
        ''' </summary>
        <VBFixedArray(2)> Dim TUKIN_TUKISU() As Short       'TUKIN_TUKISU
        <VBFixedArray(2)> Dim TUKIN_SIKYUTUKI() As Short    'TUKIN_SIKYUTUKI
        <VBFixedArray(2)> Dim TUKIN_KINGAKU() As Integer    'TUKIN_KINGAKU
        <VBFixedString(30)> Dim TUKIN_BIKOU1 As String      'TUKIN_BIKOU
        <VBFixedString(30)> Dim TUKIN_BIKOU2 As String      'TUKIN_BIKOU
        <VBFixedString(30)> Dim TUKIN_BIKOU3 As String      'TUKIN_BIKOU

        ''' <summary>
        ''' A new structure value starts with Nothing strings and Nothing arrays. Initialize sets
        ''' each fixed string to exactly its declared width in spaces and sizes each array to its
        ''' declared bound, so the value matches the layout before it is read or written.
        ''' </summary>
        Friend Sub Initialize()
            SCODE = Space(3)
            SNO = Space(6)
            SNAME = Space(20)
            FURIGANE = Space(15)
            DAMY1 = Space(10)
            SYOKUI = Space(3)
            ADRESS1 = Space(24)
            ADRESS2 = Space(24)
            TEL1 = Space(6)
            TEL2 = Space(4)
            TEL3 = Space(4)
            BURTHYEAR = Space(2)
            BURTHMONTH = Space(2)
            BURTHDAY = Space(2)
            NYUSYAYEAR = Space(2)
            NYUSYAMONTH = Space(2)
            NYUSYADAY = Space(2)
            TAISYAYEAR = Space(2)
            TAISYAMONTH = Space(2)
            TAISYADAY = Space(2)
            T1 = Space(3)
            T2 = Space(4)
            BIKOU = Space(34)
            DAMY4 = Space(13)
            KOUZANO = Space(10)
            DAMY5 = Space(10)
            DAMY6 = Space(5)
            TEKIYO1 = Space(60)
            TEKIYO2 = Space(60)
            NENCHO_NAME1 = Space(10)
            NENCHO_NAME2 = Space(10)
            NENCHO_NAME3 = Space(10)
            NENCHO_NAME4 = Space(10)
            NENCHO_NAME5 = Space(10)
            NENCHO_NAME6 = Space(10)
            ' The ReDim bound must equal the VBFixedArray bound (5). ReDim X(5) allocates six
            ' elements, not five.
            ReDim NENCHO_ZOKUGARA(5)
            NENCHO_ZOKUNAME1 = Space(4)
            NENCHO_ZOKUNAME2 = Space(4)
            NENCHO_ZOKUNAME3 = Space(4)
            NENCHO_ZOKUNAME4 = Space(4)
            NENCHO_ZOKUNAME5 = Space(4)
            NENCHO_ZOKUNAME6 = Space(4)
            dummy7 = Space(20)
            NENCHO_BURTH1 = Space(1)
            NENCHO_BURTH2 = Space(1)
            NENCHO_BURTH3 = Space(1)
            NENCHO_BURTH4 = Space(1)
            NENCHO_BURTH5 = Space(1)
            NENCHO_BURTH6 = Space(1)
            NENCHO_BURTHYEAR1 = Space(2)
            NENCHO_BURTHYEAR2 = Space(2)
            NENCHO_BURTHYEAR3 = Space(2)
            NENCHO_BURTHYEAR4 = Space(2)
            NENCHO_BURTHYEAR5 = Space(2)
            NENCHO_BURTHYEAR6 = Space(2)
            NENCHO_BURTHMONTH1 = Space(2)
            NENCHO_BURTHMONTH2 = Space(2)
            NENCHO_BURTHMONTH3 = Space(2)
            NENCHO_BURTHMONTH4 = Space(2)
            NENCHO_BURTHMONTH5 = Space(2)
            NENCHO_BURTHMONTH6 = Space(2)
            NENCHO_BURTHDAY1 = Space(2)
            NENCHO_BURTHDAY2 = Space(2)
            NENCHO_BURTHDAY3 = Space(2)
            NENCHO_BURTHDAY4 = Space(2)
            NENCHO_BURTHDAY5 = Space(2)
            NENCHO_BURTHDAY6 = Space(2)
            ' Same bound 5 as the declarations of NENREI, FUYO, DOKYO, SYOGAI and TENKIYO.
            ReDim NENCHO_NENREI(5)
            ReDim NENCHO_FUYO(5)
            ReDim NENCHO_DOKYO(5)
            ReDim NENCHO_SYOGAI(5)
            ReDim NENCHO_TENKIYO(5)
            NENCHO_BIKOU1 = Space(20)
            NENCHO_BIKOU2 = Space(20)
            NENCHO_BIKOU3 = Space(20)
            NENCHO_BIKOU4 = Space(20)
            NENCHO_BIKOU5 = Space(20)
            NENCHO_BIKOU6 = Space(20)
            HAIGU_NENCHO_NAME = Space(10)
            HAIGU_NENCHO_ZOKUNAME = Space(4)
            HAIGU_NENCHO_BURTHYEAR = Space(2)
            HAIGU_NENCHO_BURTHMONTH = Space(2)
            HAIGU_NENCHO_BURTHDAY = Space(2)
            ' Bound 2, matching the TUKIN array declarations.
            ReDim TUKIN_TUKISU(2)
            ReDim TUKIN_SIKYUTUKI(2)
            ReDim TUKIN_KINGAKU(2)
            TUKIN_BIKOU1 = Space(30)
            TUKIN_BIKOU2 = Space(30)
            TUKIN_BIKOU3 = Space(30)

        End Sub
    End Structure
    ''' <summary>ESKYMAST2(データレイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESKYMAST2
        ''' <summary>
        ''' This record starts with the same SCODE and SNO pair as ESSYMAST2: 3 + 6 = 9 positions.
        ''' </summary>
        <VBFixedString(3)> Dim SCODE As String  '[事業所コード]3
        <VBFixedString(6)> Dim SNO As String    '[社員№]6
        Dim KYUYOKU As Byte                     '[給与区分]1
        Dim ZEIKU As Byte                       '[税区分]1
        Dim HAIGU As Byte                       '[配偶区分]1
        ''' <summary>
        ''' A 1-position filler that keeps TOKUFU and every later field at its offset.
        ''' </summary>
        <VBFixedString(1)> Dim DAMY1 As String  '###[ﾀﾞﾐｰ1]1
        Dim TOKUFU As Byte                      '[特扶]1
        Dim ROZIN As Byte                       '[老人]1
        Dim RDOKYO As Byte                      '[両扶・同居]1
        Dim SYOGAI As Byte                      '[障害]1
        Dim SDOKYO As Byte                      '[障扶・同居]1
        Dim TOKUSYO As Byte                     '[特障]1
        Dim TDOKYO As Byte                      '[特障・同居]1
        Dim HSYOGAI As Byte                     '[配偶障害]1
        Dim HTOKUSYO As Byte                    '[配偶特障]1
        Dim HRONEN As Byte                      '[配偶老年]1
        Dim HKAFU As Byte                       '[配偶家扶]1
        Dim HGAKUSEI As Byte                    '[配偶学生]1
        Dim HAISYOGAI As Byte                   '[配者障害]1
        Dim HAITOKUSYO As Byte                  '[配者特障]1
        ''' <summary>
        ''' A 1-position filler between the single-Byte flags and BASEKYU. Removing it moves all
        ''' amounts by one position.
        ''' </summary>
        <VBFixedString(1)> Dim DAMY2 As String  '###[ﾀﾞﾐｰ2]1
        Dim BASEKYU As Long                     '[基本給]4
        Dim HFTIMEOUT As Integer                '[法定時間]4
        Dim HSTIMEOUT As Integer                '[所定時間]4
        Dim KFTIMEOUT As Integer                '[家賃時間]4
        Dim KSTIMEOUT As Integer                '[控除時間]4
        Dim KEKKINTAN As Integer                '[欠勤単価]4
        Dim FUSYUROTAN As Integer               '[不就労単価]4
        Dim TUKINKU As Byte                     '[通勤区分]2
        Dim OTOFU As Byte                       '[音付区分]1
        Dim HYOZYUN As Integer                  '[標準報酬]4
        Dim KENHO As Integer                    '[健保]4
        Dim KOSEI As Integer                    '[厚生年金]4
        Dim NENKIN As Integer                   '[厚生年金 含む]4
        Dim KOYOKU As Byte                      '[雇用区分]1
        Dim ZYUMINZEI As Integer                '[住民税]4
        Dim ROKUSA As Integer                   '[労災]4
        Dim OTURAN As Integer                   '[音訳欄]4
        Dim IRAICODE As Integer                 '[依頼人 文字コード]4
        Dim FURIKOMICODE As Integer             '[振込 文字コード]4
        ''' <summary>
        ''' Bound 19 gives 20 elements. At 4 per Integer that is 80 positions each for TEATEKIN and
        ''' KOJOKIN.
        ''' </summary>
        <VBFixedArray(19)> Public TEATEKIN() As Integer                  '[手当金額]4
        <VBFixedArray(19)> Public KOJOKIN() As Integer                  '[控除金額]4
        Dim FUYO As Byte                        '[扶養家族]1
        ''' <summary>
        ''' Bound 11 gives 12 Short elements, 24 positions each for FUYOSOSU and SIKYU.
        ''' </summary>
        <VBFixedArray(11)> Public FUYOSOSU() As Short   '[扶養総数]2
        <VBFixedArray(11)> Public SIKYU() As Short      '[支給]2
        Dim YUKYU As Integer                    '[有給]4
        Dim TOKUFU2 As Byte                     '[特定扶養親族]1
        ''' <summary>
        ''' A 3-position filler that keeps SYUSEI and the fields after it aligned.
        ''' </summary>
        <VBFixedString(3)> Dim DAMY3 As String  '###[ﾀﾞﾐｰ3]3
        Dim SYUSEI As Integer                   '[修正処理]4
        Dim RDOKYO1 As Byte                     '[両扶 父]1
        Dim RDOKYO2 As Byte                     '[両扶 母]1
        Dim SEIKU As Byte                       '[請区]1
        Dim YUKYU_ZENYUKYUZAN As Integer           'YUKYU_ZENYUKYUZAN

        ''' <summary>
        ''' Bound 3 gives four Short elements each.
        ''' </summary>
        <VBFixedArray(3)> Public SYOYO_FUYOSOSU() As Short   '####[掲示住所]2
        <VBFixedArray(3)> Public SYOYO_SIKYU() As Short      '####[掲示住所]2


        ''' <summary>
        ''' Numeric fields already start at zero, so only the strings and arrays are set here.
        ''' </summary>
        Friend Sub Initialize()
            SCODE = Space(3)
            SNO = Space(6)
            DAMY1 = Space(1)
            DAMY2 = Space(1)
            ' These bounds must match the VBFixedArray bounds above: 19, 19, 11 and 11, then 3 and
            ' 3 for the SYOYO arrays.
            ReDim TEATEKIN(19)
            ReDim KOJOKIN(19)
            ReDim FUYOSOSU(11)
            ReDim SIKYU(11)
            DAMY3 = Space(3)
            ReDim SYOYO_FUYOSOSU(3)
            ReDim SYOYO_SIKYU(3)
        End Sub
    End Structure

    ''' <summary>ESKYUYO2(データレイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESKYUYO2
        <VBFixedString(3)> Dim SCODE As String  '[事業所コード]3
        <VBFixedString(6)> Dim SNO As String    '[社員№]6
        ''' <summary>
        ''' The pay record begins with the same 9-position SCODE and SNO pair as the master records.
        ''' </summary>
        Dim SIKYU As Short                  '[支給回数]2
        Dim KIHONKYU As Long                '[基本給]4
        Dim YUKYU As Integer                '[有給]4
        Dim YUKYUSYOU As Integer            '[有給相殺]4
        Dim YUKYU_KOSIN_F As Byte           '[年休更新フラグ]1
        Dim KOYOKU As Byte                  '[給与区分]1
        Dim TUKINKU As Byte                 '[通勤区分]1
        Dim TEIKI_BETUKIN As Integer        '[特定別通勤]4
        Dim ZANGYOTE As Integer             '[残業代]4
        Dim FUSYURO As Integer              '[不就労控除]4
        Dim SOSIKYU As Long                 '[総支給]4
        Dim KAZEISOGAK As Long              '[課税総額]4
        Dim YUKYUZAN As Integer             '[有給残]4
        Dim KENHO As Integer                '[健保]4
        Dim KOUSEI As Integer               '[厚生年金]4
        Dim KOUNEN As Integer               '[厚年含み]4
        Dim KOYOH As Integer                '[雇用保険]4
        ''' <summary>
        ''' An 8-position filler between KOYOH and SYOTOKUZEI. Its width, not its content, matters.
        ''' </summary>
        <VBFixedString(8)> Dim DAMY3 As String  '[ﾀﾞﾐｰ3]8
        Dim SYOTOKUZEI As Integer           '[所得税]4
        Dim ZYUMINZEI As Integer            '[住民税]4
        Dim TEIKI_KIN As Integer            '[定時決定金額]4
        Dim KOZYOKEI As Integer             '[控除額計]4
        Dim TYOSEIGAKU As Integer           '[調整額]4
        Dim SASIHIKI As Long                '[差引支給]4
        Dim SYUKKIN As Integer              '[出勤日]4
        Dim KEKKINHI As Byte                'YUKYU_KASAN
        Dim FUSYUROTIME As Integer          '[月休日数]4
        Dim ZEIKU As Byte                   '[税区分]1
        Dim OTURAN As Integer               '[音訳欄]4
        Dim HFZANGYO As Integer             '[法定残業時間]4
        Dim HSZANGYO As Integer             '[所定残業時間]4
        Dim KFZANGYO As Integer             '[係数法定残業]4
        Dim KSZANGYO As Integer             '[係数所定残業]4
        Dim FUYOSYASU As Byte               '[扶養者数]1
        Dim RODODAY As Byte                 '[労働日数]1
        Dim KYURYOKU As Byte                '[給料欄 文字コード]1
        Dim HIKAZEIKEI As Integer           '[非課税計]4
        Dim SOCHINGIN As Long               '[総賃銀]4
        ''' <summary>
        ''' A second 8-position filler. It is declared after DAMY3 but sits later in the record,
        ''' because position follows declaration order, not the name.
        ''' </summary>
        <VBFixedString(8)> Dim DAMY2 As String
        Dim HFZANMONEY As Integer           '[法残割増金額]4
        Dim HSZANMONEY As Integer           '[所残割増金額]4
        Dim KFZANMONEY As Integer           '[控除欄 法残]4
        Dim KSZANMONEY As Integer           '[控除欄 所残]4
        Dim IRAIBUNKC As Integer            '[依頼人 文字コード]4
        Dim FURIKOMIBUNKC As Integer        '[振込 文字コード]4
        Dim OTOFU As Byte                   '[音付]1
        Dim TH As Short                     '[T H]2
        Dim HASUMOTOKIN As Integer          '[端数元金]4
        ''' <summary>
        ''' Four parallel 20-element arrays. By type width that is 80 positions each, 320 in all.
        ''' </summary>
        <VBFixedArray(19)> Public TEATEKIN() As Integer    '[手当金額]4
        <VBFixedArray(19)> Public KOJOKIN() As Integer    '[控除金額]4
        <VBFixedArray(19)> Public TEATESURYO() As Integer    '[手当 数量]4
        <VBFixedArray(19)> Public KOJOSURYO() As Integer    '[控除 数量]4
        Dim TEATEKEI As Integer             '[手当 計]4
        Dim KOJOKEI As Integer              '[控除 計]4
        Dim HASUKIN As Integer              '[端数金]4
        Dim KEKKINTAN2 As Long               '[欠勤単価]4
        Dim FUSYUROTAN2 As Long              '[不就労単価]4
        Dim HFTIMEOUT2 As Long               '[法定時間]4
        Dim HSTIMEOUT2 As Long               '[所定時間]4
        Dim KFTIMEOUT2 As Long               '[家賃時間]4
        Dim KSTIMEOUT2 As Long               '[控除時間]4
        ''' <summary>
        ''' Three separately named fields rather than an array. Each occupies its own slot in
        ''' sequence.
        ''' </summary>
        Dim TUKINKU4_TEIKIGAKU1 As Integer  'TUKINKU4_TEIKIGAKU[1～3]４
        Dim TUKINKU4_TEIKIGAKU2 As Integer   'TUKINKU4_TEIKIGAKU[1～3]４
        Dim TUKINKU4_TEIKIGAKU3 As Integer   'TUKINKU4_TEIKIGAKU[1～3]４
        Dim TUKINKU4_TUKINHI1 As Integer    'TUKINKU4_TUKINHI[1～3]４
        Dim TUKINKU4_TUKINHI2 As Integer     'TUKINKU4_TUKINHI[1～3]４
        Dim TUKINKU4_TUKINHI3 As Integer     'TUKINKU4_TUKINHI[1～3]４
        Dim SYUKKINTOKI As Integer          'SYUKKINTOKI
        Dim KOYOTAISYOGAKU As Long          'KOYOTAISYOGAKU
        Dim YUKYU_F As Short                    'YUKYU_F
        Dim HIKAZEI_TEIKI As Integer        'HIKAZEI_TEIKI
        Dim KAIGO As Integer            'KAIGO
        ''' <summary>
        ''' Only SCODE, SNO, the two fillers and the four arrays need setting. Every other field is
        ''' numeric and starts at zero.
        ''' </summary>
        Friend Sub Initialize()
            SCODE = Space(3)
            SNO = Space(6)
            DAMY3 = Space(8)
            DAMY2 = Space(8)
            ' Bound 19 on all four, as declared above.
            ReDim TEATEKIN(19)
            ReDim KOJOKIN(19)
            ReDim TEATESURYO(19)
            ReDim KOJOSURYO(19)
        End Sub
    End Structure

    ''' <summary>ESSYOYO2(データレイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESSYOYO2
        ''' <summary>
        ''' The bonus record uses the same 9-position SCODE and SNO prefix.
        ''' </summary>
        <VBFixedString(3)> Dim SCODE As String  '[事業所コード]3
        <VBFixedString(6)> Dim SNO As String    '[従業員№]6
        Dim KOYOKU As Byte          '[雇用区分]1
        ''' <summary>
        ''' TH here follows KOYOKU, while in ESKYUYO2 it sits near the end. The two records share
        ''' field names but not offsets.
        ''' </summary>
        Dim TH As Short             'T H
        Dim DAMY1 As Byte           '[ﾀﾞﾐｰ1]1
        Dim SIKYU As Short          '支給
        Dim SYOYO As Integer        '[賞与]4
        ''' <summary>
        ''' Bound 3 gives four Integer elements. TEATE and KOZYO are separated by TOKUGEN, so they
        ''' are not contiguous.
        ''' </summary>
        <VBFixedArray(3)> Public TEATE() As Integer '[手当]12
        Dim TOKUGEN As Integer      '[特別減税額]4
        <VBFixedArray(3)> Public KOZYO() As Integer '[控除]12
        ''' <summary>
        ''' A 7-position filler before the two Byte flags.
        ''' </summary>
        <VBFixedString(7)> Dim DAMY2 As String       '####[ﾀﾞﾐｰ2]7
        Dim KENHOKUBUN As Byte      '[健保区分]1
        Dim KOUSEIKUBUN As Byte     '[厚生年金区分]1
        Dim SOSIKYU As Integer      '[総支給]4
        Dim KENHO As Integer        '[健保]4
        Dim KOUSEI As Integer       '[厚生年金]4
        Dim KOYO As Integer         '[雇用保険]4
        Dim SYOTOKU As Integer      '[所得税]4
        Dim KOZYOGAKU As Integer    '[控除額]4
        Dim TYOSEI As Integer       '[調整額]4
        Dim HASUKIN As Integer      '[端数金]4
        Dim SASIHIKI As Integer     '[差引支給]4
        Dim FUYO As Byte            '[扶養数]1
        Dim IRAIBUNKC As Integer   '[依頼人文字コード]4
        Dim FURIBUNKC As Integer   '[振込人氏文字コード]4
        Dim ZEIRITU As Integer      '[税率]4
        ''' <summary>
        ''' A 3-position filler before HYOJUN.
        ''' </summary>
        <VBFixedString(3)> Dim DAMY3 As String       '####[ﾀﾞﾐｰ3]3
        Dim HYOJUN As Integer       '[標準報酬]4
        Dim KOUNEN As Integer       '[厚年含む]4
        Dim KAIGO As Integer        '[介護]4
        Dim KOYOTAISYOGAKU As Long  '[雇用対象額]8
        ''' <summary>
        ''' The ReDim bounds (3) must equal the VBFixedArray bounds on TEATE and KOZYO.
        ''' </summary>
        Friend Sub Initialize()
            SCODE = Space(3)
            SNO = Space(6)
            ReDim TEATE(3)
            ReDim KOZYO(3)
            DAMY2 = Space(7)
            DAMY3 = Space(3)
        End Sub
    End Structure

    ''' <summary>ESBMAST(基本名称マスタ/データレイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESBMAST
        ''' <summary>
        ''' The declared widths add up to 74: 4 for GCODE, then 20 + 15 + 20 + 15 for the two name
        ''' and kana pairs.
        ''' </summary>
        Dim GCODE As Integer            '[名称コード]4
        <VBFixedString(20)> Dim GNAME1 As String            '[名称1]20
        <VBFixedString(15)> Dim GNAMEKANA1 As String        '[名称カナ1]15
        <VBFixedString(20)> Dim GNAME2 As String            '[名称2]20
        <VBFixedString(15)> Dim GNAMEKANA2 As String        '[名称カナ2]15
        ''' <summary>
        ''' GCODE is numeric and starts at zero, so only the four strings are set.
        ''' </summary>
        Friend Sub Initialize()
            GNAME1 = Space(20)
            GNAMEKANA1 = Space(15)
            GNAME2 = Space(20)
            GNAMEKANA2 = Space(15)
        End Sub
    End Structure
    ''' <summary>ESHTBL2(健保テーブル/データレイアウト)</summary>
    ''' <remarks>データ管理</remarks>
    Private Structure ESHTBL2
        ''' <summary>
        ''' The declared widths add up to 35: four Integers (16), the 13-position filler, then three
        ''' Shorts (6).
        ''' </summary>
        Dim HMANPERCENT As Integer                          '[男%]4
        Dim HWOMANPERCENT As Integer                        '[女%]4
        Dim STANDARDREWARDMONTHLYSUM_UNDER As Integer       '[標準報酬月額]4
        Dim STANDARDREWARDMONTHLYSUM_UPPER As Integer       '[標準報酬月額]4
        ''' <summary>
        ''' DAMY separates the four Integers from the date parts. The Shorts depend on it staying 13
        ''' positions.
        ''' </summary>
        <VBFixedString(13)> Dim DAMY As String              '[ﾀﾞﾐｰ]13
        ''' <summary>
        ''' The effective date is stored as three separate Shorts, not as a Date or a string.
        ''' </summary>
        Dim YEAR As Short                                 '[適用 年]2
        Dim MONTH As Short                                '[適用 月]2
        Dim DAY As Short                                  '[適用 日]2

        ''' <summary>
        ''' DAMY is the only string. The Integer and Short fields start at zero without
        ''' initialization.
        ''' </summary>
        Friend Sub Initialize()
            DAMY = Space(13)
        End Sub
    End Structure

End Class
