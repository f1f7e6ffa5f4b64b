''' <summary>
''' 給与、賞与入力結果データ情報クラスTableへのアクセス機能を提供する。
''' </summary>
''' <vsdoc>
''' <class>
''' </class>
''' <remarks>
''' TableAdapatorClassは自動生成し改修を行わない。
''' </remarks>
''' <history>
''' *****************************************************************************
''' </history>
<Framework.Library.Attribute.ClassVersion("10.2.0")> _
Public Class NkyKyuyoMeisaiInputResultData
    Inherits Framework.Data.ResultData
    Implements IDisposable

    ''' <summary>
    ''' The CONST_IDX_* constants are plain zero-based integer positions. This first group runs 0 to
    ''' 17 without a gap and then jumps to 24, 25 and 26. Several groups below restart at 0, so a
    ''' value only has meaning when it is used with the table its group was written for. Shifting a
    ''' column in that table means changing the matching constant here.
    ''' </summary>
    Public Const CONST_IDX_JIMUSHOID As Integer = 0
    Public Const CONST_IDX_NAIBUID As Integer = 1
    Public Const CONST_IDX_KANRIID As Integer = 2
    Public Const CONST_IDX_MEISAIKANRIID As Integer = 3
    Public Const CONST_IDX_LOCKFLG As Integer = 4
    Public Const CONST_IDX_JIDOTAISHOGAIFLG As Integer = 5
    Public Const CONST_IDX_MEISAIJIGYOSHOCODE As Integer = 6
    Public Const CONST_IDX_MEISAIJIGYOSHONAME As Integer = 7
    Public Const CONST_IDX_JIGYOSHOCODE As Integer = 8
    Public Const CONST_IDX_JIGYOSHONAME As Integer = 9
    Public Const CONST_IDX_MEISAIBUKACODE As Integer = 10
    Public Const CONST_IDX_MEISAIBUKANAME As Integer = 11
    Public Const CONST_IDX_BUKACODE As Integer = 12
    Public Const CONST_IDX_BUKANAME As Integer = 13
    Public Const CONST_IDX_MEISAISHAINCODE As Integer = 14
    Public Const CONST_IDX_MEISAISHAINNAME As Integer = 15
    Public Const CONST_IDX_SHAINCODE As Integer = 16
    Public Const CONST_IDX_SHAINNAME As Integer = 17
    ''' <summary>
    ''' The numeric suffix in these three names repeats their values, 24 to 26. Positions 18 to 23
    ''' have no constant in this group. The same three values also appear as CONST_IDX_MEISAI_24 to
    ''' CONST_IDX_MEISAI_26 further down.
    ''' </summary>
    Public Const CONST_IDX_YUUKYUFURIKAEKBN_24 As Integer = 24
    Public Const CONST_IDX_JYUMINZEICHOSHUKBN_25 As Integer = 25
    Public Const CONST_IDX_YUUKYUKANZANJIKAN_26 As Integer = 26
    ''' <summary>
    ''' The MEISAI group restarts at 0, and each name's suffix equals its value. It runs without a
    ''' gap from 0 to 40. After that only 44 is defined, so positions 41 to 43 have no named
    ''' constant.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_0 As Integer = 0
    Public Const CONST_IDX_MEISAI_1 As Integer = 1
    Public Const CONST_IDX_MEISAI_2 As Integer = 2
    Public Const CONST_IDX_MEISAI_3 As Integer = 3
    Public Const CONST_IDX_MEISAI_4 As Integer = 4
    Public Const CONST_IDX_MEISAI_5 As Integer = 5
    Public Const CONST_IDX_MEISAI_6 As Integer = 6
    Public Const CONST_IDX_MEISAI_7 As Integer = 7
    Public Const CONST_IDX_MEISAI_8 As Integer = 8
    Public Const CONST_IDX_MEISAI_9 As Integer = 9
    Public Const CONST_IDX_MEISAI_10 As Integer = 10
    Public Const CONST_IDX_MEISAI_11 As Integer = 11
    Public Const CONST_IDX_MEISAI_12 As Integer = 12
    Public Const CONST_IDX_MEISAI_13 As Integer = 13
    Public Const CONST_IDX_MEISAI_14 As Integer = 14
    Public Const CONST_IDX_MEISAI_15 As Integer = 15
    Public Const CONST_IDX_MEISAI_16 As Integer = 16
    Public Const CONST_IDX_MEISAI_17 As Integer = 17
    Public Const CONST_IDX_MEISAI_18 As Integer = 18
    Public Const CONST_IDX_MEISAI_19 As Integer = 19
    Public Const CONST_IDX_MEISAI_20 As Integer = 20
    Public Const CONST_IDX_MEISAI_21 As Integer = 21
    Public Const CONST_IDX_MEISAI_22 As Integer = 22
    Public Const CONST_IDX_MEISAI_23 As Integer = 23
    Public Const CONST_IDX_MEISAI_24 As Integer = 24
    Public Const CONST_IDX_MEISAI_25 As Integer = 25
    Public Const CONST_IDX_MEISAI_26 As Integer = 26
    Public Const CONST_IDX_MEISAI_27 As Integer = 27
    Public Const CONST_IDX_MEISAI_28 As Integer = 28
    Public Const CONST_IDX_MEISAI_29 As Integer = 29
    Public Const CONST_IDX_MEISAI_30 As Integer = 30
    Public Const CONST_IDX_MEISAI_31 As Integer = 31
    Public Const CONST_IDX_MEISAI_32 As Integer = 32
    Public Const CONST_IDX_MEISAI_33 As Integer = 33
    Public Const CONST_IDX_MEISAI_34 As Integer = 34
    Public Const CONST_IDX_MEISAI_35 As Integer = 35
    Public Const CONST_IDX_MEISAI_36 As Integer = 36
    Public Const CONST_IDX_MEISAI_37 As Integer = 37
    Public Const CONST_IDX_MEISAI_38 As Integer = 38
    Public Const CONST_IDX_MEISAI_39 As Integer = 39
    Public Const CONST_IDX_MEISAI_40 As Integer = 40
    ''' <summary>
    ''' This is the only MEISAI constant above 40. Code that loops from CONST_IDX_MEISAI_0 to
    ''' CONST_IDX_MEISAI_40 never reaches it, so it has to be addressed on its own.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_44 As Integer = 44
    ''' <summary>
    ''' The KINTAITANKA group is the only one that names every position without a gap, from 0 to 23.
    ''' Identifying columns come first, then item settings and rounding settings. The row-version
    ''' and last-update columns come last.
    ''' </summary>
    Public Const CONST_IDX_KINTAITANKA_JIMUSHOID As Integer = 0
    Public Const CONST_IDX_KINTAITANKA_NAIBUID As Integer = 1
    Public Const CONST_IDX_KINTAITANKA_TSUKI As Integer = 2
    Public Const CONST_IDX_KINTAITANKA_KAI As Integer = 3
    Public Const CONST_IDX_KINTAITANKA_KANRIID As Integer = 4
    Public Const CONST_IDX_KINTAITANKA_KOYOUKBNID As Integer = 5
    Public Const CONST_IDX_KINTAITANKA_KOUMOKULAYOUTID As Integer = 6
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUKBN As Integer = 7
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUID As Integer = 8
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUDISPLAYNAME As Integer = 9
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUSETTEICHI As Integer = 10
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUSETTEICHIKBN As Integer = 11
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUZOKUSEICODE As Integer = 12
    Public Const CONST_IDX_KINTAITANKA_KINTAIINPUTKBN As Integer = 13
    Public Const CONST_IDX_KINTAITANKA_KAGENKBN As Integer = 14
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUKEISANKBN As Integer = 15
    Public Const CONST_IDX_KINTAITANKA_KOUMOKUKEISANSHIKI As Integer = 16
    Public Const CONST_IDX_KINTAITANKA_TANKAHASUSHORITANNI As Integer = 17
    Public Const CONST_IDX_KINTAITANKA_TANKAHASUSHORIKBN As Integer = 18
    Public Const CONST_IDX_KINTAITANKA_TITLEPRINTKBN As Integer = 19
    Public Const CONST_IDX_KINTAITANKA_HIKAZEI As Integer = 20
    ''' <summary>
    ''' These three are the final positions, 21 to 23. A column added before them in the table would
    ''' push all three along by one.
    ''' </summary>
    Public Const CONST_IDX_KINTAITANKA_ROWVERSION As Integer = 21
    Public Const CONST_IDX_KINTAITANKA_LASTUPDATEUSERID As Integer = 22
    Public Const CONST_IDX_KINTAITANKA_LASTUPDATETIME As Integer = 23
    ''' <summary>
    ''' The MEISAIKINTAI group covers positions 0 to 7. It restarts numbering, so its values overlap
    ''' the other groups and are only valid against its own table.
    ''' </summary>
    Public Const CONST_IDX_MEISAIKINTAI_0 As Integer = 0
    Public Const CONST_IDX_MEISAIKINTAI_1 As Integer = 1
    Public Const CONST_IDX_MEISAIKINTAI_2 As Integer = 2
    Public Const CONST_IDX_MEISAIKINTAI_3 As Integer = 3
    Public Const CONST_IDX_MEISAIKINTAI_4 As Integer = 4
    Public Const CONST_IDX_MEISAIKINTAI_5 As Integer = 5
    Public Const CONST_IDX_MEISAIKINTAI_6 As Integer = 6
    Public Const CONST_IDX_MEISAIKINTAI_7 As Integer = 7
    ''' <summary>
    ''' The MEISAIYUUKYU group covers positions 0 to 11 and restarts at zero like the other MEISAI*
    ''' groups.
    ''' </summary>
    Public Const CONST_IDX_MEISAIYUUKYU_0 As Integer = 0
    Public Const CONST_IDX_MEISAIYUUKYU_1 As Integer = 1
    Public Const CONST_IDX_MEISAIYUUKYU_2 As Integer = 2
    Public Const CONST_IDX_MEISAIYUUKYU_3 As Integer = 3
    Public Const CONST_IDX_MEISAIYUUKYU_4 As Integer = 4
    Public Const CONST_IDX_MEISAIYUUKYU_5 As Integer = 5
    Public Const CONST_IDX_MEISAIYUUKYU_6 As Integer = 6
    Public Const CONST_IDX_MEISAIYUUKYU_7 As Integer = 7
    Public Const CONST_IDX_MEISAIYUUKYU_8 As Integer = 8
    Public Const CONST_IDX_MEISAIYUUKYU_9 As Integer = 9
    Public Const CONST_IDX_MEISAIYUUKYU_10 As Integer = 10
    Public Const CONST_IDX_MEISAIYUUKYU_11 As Integer = 11
    ''' <summary>
    ''' The MEISAITANKA group covers positions 0 to 9.
    ''' </summary>
    Public Const CONST_IDX_MEISAITANKA_0 As Integer = 0
    Public Const CONST_IDX_MEISAITANKA_1 As Integer = 1
    Public Const CONST_IDX_MEISAITANKA_2 As Integer = 2
    Public Const CONST_IDX_MEISAITANKA_3 As Integer = 3
    Public Const CONST_IDX_MEISAITANKA_4 As Integer = 4
    Public Const CONST_IDX_MEISAITANKA_5 As Integer = 5
    Public Const CONST_IDX_MEISAITANKA_6 As Integer = 6
    Public Const CONST_IDX_MEISAITANKA_7 As Integer = 7
    Public Const CONST_IDX_MEISAITANKA_8 As Integer = 8
    Public Const CONST_IDX_MEISAITANKA_9 As Integer = 9
    ''' <summary>
    ''' The MEISAISHIKYU group covers positions 0 to 10.
    ''' </summary>
    Public Const CONST_IDX_MEISAISHIKYU_0 As Integer = 0
    Public Const CONST_IDX_MEISAISHIKYU_1 As Integer = 1
    Public Const CONST_IDX_MEISAISHIKYU_2 As Integer = 2
    Public Const CONST_IDX_MEISAISHIKYU_3 As Integer = 3
    Public Const CONST_IDX_MEISAISHIKYU_4 As Integer = 4
    Public Const CONST_IDX_MEISAISHIKYU_5 As Integer = 5
    Public Const CONST_IDX_MEISAISHIKYU_6 As Integer = 6
    Public Const CONST_IDX_MEISAISHIKYU_7 As Integer = 7
    Public Const CONST_IDX_MEISAISHIKYU_8 As Integer = 8
    Public Const CONST_IDX_MEISAISHIKYU_9 As Integer = 9
    Public Const CONST_IDX_MEISAISHIKYU_10 As Integer = 10
    ''' <summary>
    ''' The MEISAIKOJO group covers positions 0 to 8.
    ''' </summary>
    Public Const CONST_IDX_MEISAIKOJO_0 As Integer = 0
    Public Const CONST_IDX_MEISAIKOJO_1 As Integer = 1
    Public Const CONST_IDX_MEISAIKOJO_2 As Integer = 2
    Public Const CONST_IDX_MEISAIKOJO_3 As Integer = 3
    Public Const CONST_IDX_MEISAIKOJO_4 As Integer = 4
    Public Const CONST_IDX_MEISAIKOJO_5 As Integer = 5
    Public Const CONST_IDX_MEISAIKOJO_6 As Integer = 6
    Public Const CONST_IDX_MEISAIKOJO_7 As Integer = 7
    Public Const CONST_IDX_MEISAIKOJO_8 As Integer = 8
    ''' <summary>
    ''' The MEISAISONOTA group covers positions 0 to 5. It is the last group, so nothing follows it
    ''' at position 6 or above.
    ''' </summary>
    Public Const CONST_IDX_MEISAISONOTA_0 As Integer = 0
    Public Const CONST_IDX_MEISAISONOTA_1 As Integer = 1
    Public Const CONST_IDX_MEISAISONOTA_2 As Integer = 2
    Public Const CONST_IDX_MEISAISONOTA_3 As Integer = 3
    Public Const CONST_IDX_MEISAISONOTA_4 As Integer = 4
    Public Const CONST_IDX_MEISAISONOTA_5 As Integer = 5

    ''' <summary>明細データ情報</summary>
    Private nkyKyuyoMeisai As New NkyKyuyoMeisaiData
    ''' <summary>明細出勤数データ情報</summary>
    Private nkyKyuyoMeisaiKintai As New NkyKyuyoMeisaiKintaiData
    ''' <summary>明細単価データ情報</summary>
    Private nkyKyuyoMeisaiTanka As New NkyKyuyoMeisaiTankaData
    ''' <summary>明細支給データ情報</summary>
    Private nkyKyuyoMeisaiShikyu As New NkyKyuyoMeisaiShikyuData
    ''' <summary>明細控除データ情報</summary>
    Private nkyKyuyoMeisaiKojo As New NkyKyuyoMeisaiKojoData
    ''' <summary>明細その他データ情報</summary>
    Private nkyKyuyoMeisaiSonota As New NkyKyuyoMeisaiSonotaData

    '給与項目表示レイアウト(追加行位置管理)
    Private nkyKyuyoLayout As New NkyKyuyoLayoutData
    '給与出勤数項目単価
    Private nkyKyuyoKintai As New NkyKyuyoKintaiData
    '給与単価項目単価
    Private nkyKyuyoTanka As New NkyKyuyoTankaData
    '給与休暇項目単価
    Private nkyKyuyoYuukyu As New NkyKyuyoYuukyuData
    '給与支給項目単価
    Private nkyKyuyoShikyu As New NkyKyuyoShikyuData
    '給与控除項目単価
    Private nkyKyuyoKojo As New NkyKyuyoKojoData
    '給与その他単価
    Private nkyKyuyoSonota As New NkyKyuyoSonotaData
    ''' <summary>給与項目属性データ情報</summary>
    Private nkyKyuyoKoumokuZokusei As New NkyKyuyoKoumokuZokuseiData
    ''' <summary>時間割増単価-基本ファイル単価取得用に在</summary>
    Private nkyBasicInfo As New NkyBasicInfoData
    ''' <summary>給与支給日テーブル</summary>
    Private nkyKyuyoShikyubi As New NkyKyuyoShikyubiData

    ''' <summary>社員情報データ情報</summary>
    Private nkyShainInfo As New NkyShainInfoData
    ''' <summary>その他扶養人数データ情報</summary>
    Private nkyShainFuyoNinzu As New NkyShainFuyoNinzuData

    ''' <summary>社員給与単価データ情報</summary>
    Private nkyShainKyuyoTanka As New NkyShainKyuyoTankaData
    ''' <summary>社員給与支給データ情報</summary>
    Private nkyShainKyuyoShikyu As New NkyShainKyuyoShikyuData
    ''' <summary>社員給与控除額データ情報</summary>
    Private nkyShainKyuyoKojo As New NkyShainKyuyoKojoData

    ''' <summary>社員台帳情報データ情報</summary>
    Private nkyShain As New DataSet
    ''' <summary>社員給与情報データ情報</summary>
    Private nkyShainKyuyoInfo As New DataSet
    ''' <summary>給与料率情報データ情報</summary>
    Private nkyRyoristu As New DataSet
    ''' <summary>シート出力定義情報データ情報</summary>
    Private nkyNkyOutputStyleInfo As NkyOutputStyleData

    ''' <summary>禁終設定データ情報</summary>
    Private nkyKinshuInfo As NkyKinshuData

    ''' <summary>給与計算用計算式設定からdatasetに変換して保持する</summary>
    Public NkyKyuyoKeisanShikiInfoData As DataSet


    ''' <summary>
    ''' 型付きDataSetのIDに対応するデータ情報を返します。
    ''' </summary>
    ''' <param name="TypeDataSetId"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' FindDataset maps a string ID to one of the holder fields. Each key is spelled exactly
        ' like the type name of the field it returns, so "NkyKyuyoTankaData" yields the
        ' nkyKyuyoTanka object. The method returns whatever the field holds at call time, so an
        ' object swapped in through a property setter is what callers get here afterwards.
        Select Case TypeDataSetId
            Case "NkyKyuyoMeisaiData"
                Return nkyKyuyoMeisai
            Case "NkyKyuyoMeisaiKintaiData"
                Return nkyKyuyoMeisaiKintai
            Case "NkyKyuyoMeisaiTankaData"
                Return nkyKyuyoMeisaiTanka
            Case "NkyKyuyoMeisaiShikyuData"
                Return nkyKyuyoMeisaiShikyu
            Case "NkyKyuyoMeisaiKojoData"
                Return nkyKyuyoMeisaiKojo
            Case "NkyKyuyoMeisaiSonotaData"
                Return nkyKyuyoMeisaiSonota
            Case "NkyKyuyoLayoutData"
                Return nkyKyuyoLayout
            Case "NkyKyuyoKintaiData"
                Return nkyKyuyoKintai
            Case "NkyKyuyoTankaData"
                Return nkyKyuyoTanka
            Case "NkyKyuyoYuukyuData"
                Return nkyKyuyoYuukyu
            Case "NkyKyuyoShikyuData"
                Return nkyKyuyoShikyu
            Case "NkyKyuyoKojoData"
                Return nkyKyuyoKojo
            Case "NkyKyuyoSonotaData"
                Return nkyKyuyoSonota
            Case "NkyKyuyoKoumokuZokuseiData"
                Return nkyKyuyoKoumokuZokusei
            Case "NkyBasicInfoData"
                Return nkyBasicInfo
            Case "NkyKyuyoShikyubiData"
                Return nkyKyuyoShikyubi
            Case "NkyShainInfoData"
                Return nkyShainInfo
            Case "NkyShainFuyoNinzuData"
                Return nkyShainFuyoNinzu
            Case "NkyShainKyuyoTankaData"
                Return nkyShainKyuyoTanka
            Case "NkyShainKyuyoShikyuData"
                Return nkyShainKyuyoShikyu
            Case "NkyShainKyuyoKojoData"
                Return nkyShainKyuyoKojo
            ' An unmatched ID falls out of the Select with no Return, so VB hands back Nothing.
            ' Only 21 names are matched. The three plain DataSet fields, the output-style and
            ' kinshu holders, the previous-month holder, the calculation result and
            ' NkyKyuyoKeisanShikiInfoData can only be reached through their own members. Callers
            ' must check the result for Nothing before using it.
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' オブジェクトの解放機能を提供します。
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' *****************************************************************************
    ''' </history>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Dispose calls Dispose directly on each holder created with New. Each call therefore
        ' needs its field to be non-Nothing at that moment. The objects released are whatever the
        ' fields hold now, so objects assigned through setters are released and the ones they
        ' replaced are not. nkyNkyOutputStyleInfo, nkyKinshuInfo and NkyKyuyoKeisanShikiInfoData
        ' are not touched here.
        nkyKyuyoMeisai.Dispose()
        nkyBasicInfo.Dispose()
        nkyKyuyoMeisaiKintai.Dispose()
        nkyKyuyoMeisaiTanka.Dispose()
        nkyKyuyoMeisaiShikyu.Dispose()
        nkyKyuyoMeisaiKojo.Dispose()
        nkyKyuyoMeisaiSonota.Dispose()
        nkyKyuyoLayout.Dispose()
        nkyKyuyoKintai.Dispose()
        nkyKyuyoTanka.Dispose()
        nkyKyuyoYuukyu.Dispose()
        nkyKyuyoShikyu.Dispose()
        nkyKyuyoKojo.Dispose()
        nkyKyuyoSonota.Dispose()
        nkyKyuyoKoumokuZokusei.Dispose()
        nkyKyuyoShikyubi.Dispose()
        nkyShainInfo.Dispose()
        nkyShainFuyoNinzu.Dispose()
        nkyShainKyuyoTanka.Dispose()
        nkyShainKyuyoShikyu.Dispose()
        nkyShainKyuyoKojo.Dispose()
        ' These three are untyped DataSet instances, created with New at declaration. They are
        ' released the same way as the typed holders.
        nkyShain.Dispose()
        nkyShainKyuyoInfo.Dispose()
        nkyRyoristu.Dispose()
        ' The previous-month holder is declared further down the class, but it is released here
        ' along with the others. Its field also starts as a New instance, so it is expected to be
        ' set.
        Call m_nkyZenYukyuZanData.Dispose()
        ' The calculation result has no initializer and may never be assigned, so it alone is
        ' checked for Nothing. Clearing the field afterwards means a repeated Dispose skips it.
        ' The property then also reports Nothing instead of a released object.
        If KyuyoCalcResultData IsNot Nothing Then
            Call KyuyoCalcResultData.Dispose() '給与賞与計算結果データクラスの追加。 2015.1.19
            KyuyoCalcResultData = Nothing '2015.3.27
        End If
    End Sub


    ''' <summary>
    ''' 明細データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            ' The getter returns the live object, not a copy. Rows a caller fills into it
            ' therefore become this container's data and are released by Dispose.
            Return nkyKyuyoMeisai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            ' The setter only replaces the reference. The previous object is neither disposed nor
            ' reachable from this class afterwards. The new one becomes what FindDataset and
            ' Dispose act on.
            nkyKyuyoMeisai = value
        End Set
    End Property

    ''' <summary>
    ''' 明細出勤数データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiKintaiData() As NkyKyuyoMeisaiKintaiData
        Get
            ' This getter returns the current-month holder. It is a different instance from
            ' NkyZenYukyuZanData even though both have the same type.
            Return nkyKyuyoMeisaiKintai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            nkyKyuyoMeisaiKintai = value
        End Set
    End Property

    ''' <summary>
    ''' 明細単価データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiTankaData() As NkyKyuyoMeisaiTankaData
        Get
            Return nkyKyuyoMeisaiTanka
        End Get
        Set(ByVal value As NkyKyuyoMeisaiTankaData)
            nkyKyuyoMeisaiTanka = value
        End Set
    End Property

    ''' <summary>
    ''' 明細支給データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiShikyuData() As NkyKyuyoMeisaiShikyuData
        Get
            Return nkyKyuyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyKyuyoMeisaiShikyuData)
            nkyKyuyoMeisaiShikyu = value
        End Set
    End Property

    ''' <summary>
    ''' 明細控除データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiKojoData() As NkyKyuyoMeisaiKojoData
        Get
            Return nkyKyuyoMeisaiKojo
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKojoData)
            nkyKyuyoMeisaiKojo = value
        End Set
    End Property

    ''' <summary>
    ''' 明細その他データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoMeisaiSonotaData() As NkyKyuyoMeisaiSonotaData
        Get
            Return nkyKyuyoMeisaiSonota
        End Get
        Set(ByVal value As NkyKyuyoMeisaiSonotaData)
            nkyKyuyoMeisaiSonota = value
        End Set
    End Property

    ''' <summary>
    ''' 給与項目表示レイアウトデータ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoLayoutData() As NkyKyuyoLayoutData
        Get
            ' This getter returns the layout holder. The field comment above describes it as
            ' managing added-row positions.
            Return nkyKyuyoLayout
        End Get
        Set(ByVal value As NkyKyuyoLayoutData)
            nkyKyuyoLayout = value
        End Set
    End Property

    ''' <summary>
    ''' 給与出勤数項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoKintaiData() As NkyKyuyoKintaiData
        Get
            Return nkyKyuyoKintai
        End Get
        Set(ByVal value As NkyKyuyoKintaiData)
            nkyKyuyoKintai = value
        End Set
    End Property

    ''' <summary>
    ''' 給与単価項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoTankaData() As NkyKyuyoTankaData
        Get
            Return nkyKyuyoTanka
        End Get
        Set(ByVal value As NkyKyuyoTankaData)
            nkyKyuyoTanka = value
        End Set
    End Property

    ''' <summary>
    ''' 給与休暇項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoYuukyuData() As NkyKyuyoYuukyuData
        Get
            Return nkyKyuyoYuukyu
        End Get
        Set(ByVal value As NkyKyuyoYuukyuData)
            nkyKyuyoYuukyu = value
        End Set
    End Property

    ''' <summary>
    ''' 給与支給項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoShikyuData() As NkyKyuyoShikyuData
        Get
            Return nkyKyuyoShikyu
        End Get
        Set(ByVal value As NkyKyuyoShikyuData)
            nkyKyuyoShikyu = value
        End Set
    End Property

    ''' <summary>
    ''' 給与控除項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoKojoData() As NkyKyuyoKojoData
        Get
            Return nkyKyuyoKojo
        End Get
        Set(ByVal value As NkyKyuyoKojoData)
            nkyKyuyoKojo = value
        End Set
    End Property

    ''' <summary>
    ''' 給与その他項目単価情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoSonotaData() As NkyKyuyoSonotaData
        Get
            Return nkyKyuyoSonota
        End Get
        Set(ByVal value As NkyKyuyoSonotaData)
            nkyKyuyoSonota = value
        End Set
    End Property

    ''' <summary>
    ''' 給与項目属性データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoKoumokuZokuseiData() As NkyKyuyoKoumokuZokuseiData
        Get
            Return nkyKyuyoKoumokuZokusei
        End Get
        Set(ByVal value As NkyKyuyoKoumokuZokuseiData)
            nkyKyuyoKoumokuZokusei = value
        End Set
    End Property


    ''' <summary>
    ''' 共通基本情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            ' This getter returns the shared basic-info holder. The field comment above ties it to
            ' reading rates from the basic file for time premiums.
            Return nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            nkyBasicInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 給与支給日データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return nkyKyuyoShikyubi
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            nkyKyuyoShikyubi = value
        End Set
    End Property


    ''' <summary>
    ''' 社員情報データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            nkyShainInfo = value
        End Set
    End Property

    ''' <summary>
    ''' その他扶養人数データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainFuyoNinzuData() As NkyShainFuyoNinzuData
        Get
            Return nkyShainFuyoNinzu
        End Get
        Set(ByVal value As NkyShainFuyoNinzuData)
            nkyShainFuyoNinzu = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与単価データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainKyuyoTankaData() As NkyShainKyuyoTankaData
        Get
            Return nkyShainKyuyoTanka
        End Get
        Set(ByVal value As NkyShainKyuyoTankaData)
            nkyShainKyuyoTanka = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与支給データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainKyuyoShikyuData() As NkyShainKyuyoShikyuData
        Get
            Return nkyShainKyuyoShikyu
        End Get
        Set(ByVal value As NkyShainKyuyoShikyuData)
            nkyShainKyuyoShikyu = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与控除額データ情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainKyuyoKojoData() As NkyShainKyuyoKojoData
        Get
            Return nkyShainKyuyoKojo
        End Get
        Set(ByVal value As NkyShainKyuyoKojoData)
            nkyShainKyuyoKojo = value
        End Set
    End Property



    ''' <summary>
    ''' 社員台帳情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainData() As DataSet
        Get
            ' This getter returns an untyped DataSet. FindDataset has no key for it, so this
            ' property is the only way in.
            Return nkyShain
        End Get
        Set(ByVal value As DataSet)
            nkyShain = value
        End Set
    End Property

    ''' <summary>
    ''' 社員給与情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyShainKyuyoInfoData() As DataSet
        Get
            Return nkyShainKyuyoInfo
        End Get
        Set(ByVal value As DataSet)
            nkyShainKyuyoInfo = value
        End Set
    End Property
    ''' <summary>
    ''' 給与料率情報 マップクラスを保持します。
    ''' </summary>
    Public Property NkyRyoritsuData() As DataSet
        Get
            Return nkyRyoristu
        End Get
        Set(ByVal value As DataSet)
            nkyRyoristu = value
        End Set
    End Property
    ''' <summary>
    ''' シート出力定義情報マップクラスを保持します。
    ''' </summary>
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            ' The backing field has no initializer, so this getter returns Nothing until a value
            ' is assigned. Dispose leaves whatever is assigned here alone.
            Return nkyNkyOutputStyleInfo
        End Get
        Set(ByVal value As NkyOutputStyleData)
            nkyNkyOutputStyleInfo = value
        End Set
    End Property
    ''' <summary>
    ''' 禁終設定マップクラスを保持します。
    ''' </summary>
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            ' Like the output-style holder, this starts as Nothing and is never disposed by this
            ' class.
            Return nkyKinshuInfo
        End Get
        Set(ByVal value As NkyKinshuData)
            nkyKinshuInfo = value
        End Set
    End Property
    ''' <summary>
    ''' This is a separate New instance of the same type as nkyKyuyoMeisaiKintai, so previous-month
    ''' rows never mix with current-month rows. FindDataset's "NkyKyuyoMeisaiKintaiData" key returns
    ''' the current-month object, never this one.
    ''' </summary>
    Private m_nkyZenYukyuZanData As New NkyKyuyoMeisaiKintaiData
    ''' <summary>
    ''' 前月入力結果情報マップクラスを保持します。
    ''' </summary>
    Public Property NkyZenYukyuZanData() As NkyKyuyoMeisaiKintaiData
        Get
            ' This getter returns the previous-month holder that Dispose releases unconditionally.
            Return m_nkyZenYukyuZanData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            m_nkyZenYukyuZanData = value
        End Set
    End Property
    ''' <summary>
    ''' 給与賞与　計算結果マップクラスを保持します。
    ''' </summary>
    Private _KyuyoCalcResultData As NkyKyuyoCalcResultData

#Region "給与賞与計算特例項目のプロパティを追加する"
    ''' <summary>
    ''' This Boolean defaults to False. It is stored and returned only; no member of this class
    ''' reads it to change behaviour.
    ''' </summary>
    Private m_IsKoteikyuHendoCalc As Boolean
    ''' <summary>
    ''' 給与賞与が定期変動月の計算であることを保持します。
    ''' </summary>
    Public Property IsKoteikyuHendoCalc() As Boolean
        Get
            ' This getter returns False unless a caller has set the flag.
            Return m_IsKoteikyuHendoCalc
        End Get
        Set(ByVal value As Boolean)
            m_IsKoteikyuHendoCalc = value
        End Set
    End Property

    ''' <summary>
    ''' 給与賞与　計算結果マップクラスを保持します。
    ''' </summary>
    Public Property KyuyoCalcResultData() As NkyKyuyoCalcResultData
        Get
            ' This getter returns Nothing until a result object is assigned. After Dispose it
            ' returns Nothing again, because Dispose clears the field.
            Return _KyuyoCalcResultData
        End Get
        Set(value As NkyKyuyoCalcResultData)
            ' Assigning a new result drops the previous one without disposing it. Only the object
            ' held when Dispose runs gets released.
            _KyuyoCalcResultData = value
        End Set
    End Property

#End Region
End Class
