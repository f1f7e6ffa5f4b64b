' Holds the set of datasets used for bonus detail input as one result object. It covers the
' detail, deduction, payment and other rows, employee and basic info, office and department lists,
' conversion rates, withholding tables and payment dates, along with index constants that give
' column positions inside those rows. Callers reach each dataset through its typed property, or,
' for the eighteen typed datasets, by passing the type name to FindDataset; both return the same
' held instance. The typed datasets and the two plain DataSets are created with the object, while
' output style, kinshu and calc result start as Nothing until assigned. Dispose releases the typed
' datasets and the calc result.
Imports System
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
'''  賞与画面 一覧・明細情報テーブル
''' </summary>
<ClassVersion("10.2.0")>
Public Class NkyShoyoMeisaiInputResultData
    Inherits ResultData
    Implements IDisposable

    '一覧情報のインデックス
    '事業所ID
    Public Const CONST_IDX_JIMUSHOID As Integer = 0
    '内部ID
    Public Const CONST_IDX_NAIBUID As Integer = 1
    '賞与管理ID
    Public Const CONST_IDX_KANRIID As Integer = 2
    '賞与明細管理ID
    Public Const CONST_IDX_MEISAIKANRIID As Integer = 3
    'ロックフラグ
    Public Const CONST_IDX_LOCKFLG As Integer = 4
    '自動対象外フラグ
    Public Const CONST_IDX_JIDOTAISHOGAIFLG As Integer = 5
    '明細事業所コード
    Public Const CONST_IDX_MEISAIJIGYOSHOCODE As Integer = 6
    '明細事業所名
    Public Const CONST_IDX_MEISAIJIGYOSHONAME As Integer = 7
    '事業所コード
    Public Const CONST_IDX_JIGYOSHOCODE As Integer = 8
    '事業所名
    Public Const CONST_IDX_JIGYOSHONAME As Integer = 9
    '明細部課コード
    Public Const CONST_IDX_MEISAIBUKACODE As Integer = 10
    '明細部課名
    Public Const CONST_IDX_MEISAIBUKANAME As Integer = 11
    '部課コード
    Public Const CONST_IDX_BUKACODE As Integer = 12
    '部課名
    Public Const CONST_IDX_BUKANAME As Integer = 13
    '明細社員コード
    Public Const CONST_IDX_MEISAISHAINCODE As Integer = 14
    '明細社員名
    Public Const CONST_IDX_MEISAISHAINNAME As Integer = 15
    '社員コード
    Public Const CONST_IDX_SHAINCODE As Integer = 16
    '社員名
    Public Const CONST_IDX_SHAINNAME As Integer = 17

    '所用期間月数
    Public Const CONST_IDX_SHOYOKIKANTSUKISU_24 As Integer = 24

    '明細のインデックス
    Public Const CONST_IDX_MEISAI_0 As Integer = 0      '（支給）労基法
    ''' <summary>
    ''' Values run consecutively from 0, so each constant is a column position in the detail row.
    ''' Removing or reordering an entry shifts every later position and breaks code that reads by
    ''' these indices.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_1 As Integer = 1      '（支給）月給換算の基（未使用）
    Public Const CONST_IDX_MEISAI_2 As Integer = 2      '（支給）月額給与
    Public Const CONST_IDX_MEISAI_3 As Integer = 3      '（支給）計
    Public Const CONST_IDX_MEISAI_4 As Integer = 4      '（支給）計１０１
    Public Const CONST_IDX_MEISAI_5 As Integer = 5      '（支給）月額
    Public Const CONST_IDX_MEISAI_6 As Integer = 6      '（支給）計３４０
    Public Const CONST_IDX_MEISAI_7 As Integer = 7      '（支給）計４５０
    Public Const CONST_IDX_MEISAI_8 As Integer = 8      '（支給）計４６０
    Public Const CONST_IDX_MEISAI_9 As Integer = 9      '（支給）所用期間上限
    Public Const CONST_IDX_MEISAI_10 As Integer = 10    '（支給）現金払上限
    Public Const CONST_IDX_MEISAI_11 As Integer = 11    '（支給）未払
    Public Const CONST_IDX_MEISAI_12 As Integer = 12    '（支給）支給総額
    Public Const CONST_IDX_MEISAI_13 As Integer = 13    '（支給）課税対象額（社保、雇保、課所得）
    Public Const CONST_IDX_MEISAI_14 As Integer = 14    '（支給）非課税対象額
    Public Const CONST_IDX_MEISAI_15 As Integer = 15    '（支給）控除後差引支給額
    Public Const CONST_IDX_MEISAI_16 As Integer = 16   '（支給）社会保険算定基礎賞与額
    ''' <summary>
    ''' From here on, the number in a constant's name no longer equals its value.
    ''' CONST_IDX_MEISAI_18 is 17 and CONST_IDX_MEISAI_24 is 20, so code must use the constant
    ''' itself as the position, never the number in its name.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_18 As Integer = 17   '（控除）健康保険料（介護保険料）
    Public Const CONST_IDX_MEISAI_19 As Integer = 18   '（控除）健康保険料（介護未該当）
    Public Const CONST_IDX_MEISAI_23 As Integer = 19   '（控除）前月控除分
    Public Const CONST_IDX_MEISAI_24 As Integer = 20   '（控除）厚生年金保険料
    Public Const CONST_IDX_MEISAI_25 As Integer = 21   '（控除）雇用保険料
    Public Const CONST_IDX_MEISAI_26 As Integer = 22   '（控除）課税所得額
    Public Const CONST_IDX_MEISAI_27 As Integer = 23   '（控除）所得税
    Public Const CONST_IDX_MEISAI_28 As Integer = 24   '（控除）初回年末調整額
    ''' <summary>
    ''' Position 25 lies between the first year-end adjustment column (24) and the resident tax
    ''' column (26) and has no label here.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_29 As Integer = 25
    Public Const CONST_IDX_MEISAI_30 As Integer = 26   '（控除）住民税
    Public Const CONST_IDX_MEISAI_31 As Integer = 27   '（控除）社内貸付金
    Public Const CONST_IDX_MEISAI_32 As Integer = 28   '（控除）社外貸付金
    Public Const CONST_IDX_MEISAI_33 As Integer = 29   '（控除）掛金
    Public Const CONST_IDX_MEISAI_34 As Integer = 30   '（控除）立替金
    Public Const CONST_IDX_MEISAI_35 As Integer = 31   '（その他）その他

    ''' <summary>
    ''' Values continue at 32 straight after 31, although the name suffix jumps from 35 to 37. The
    ''' detail row therefore has positions 0 to 35 with no gaps.
    ''' </summary>
    Public Const CONST_IDX_MEISAI_37 As Integer = 32   '（その他）賞与基本額
    Public Const CONST_IDX_MEISAI_38 As Integer = 33   '（その他）保険対象賞与AB額
    Public Const CONST_IDX_MEISAI_39 As Integer = 34   '（その他）保険対象賞与BC額
    Public Const CONST_IDX_MEISAI_40 As Integer = 35   '（その他）保険対象賞与CB額

    '勤怠情報のインデックス
    Public Const CONST_IDX_MEISAIKINTAI_0 As Integer = 0   '勤怠月
    ''' <summary>
    ''' Attendance positions 0 to 7 are consecutive. Month, date, category and kind come first, then
    ''' count, time and amount.
    ''' </summary>
    Public Const CONST_IDX_MEISAIKINTAI_1 As Integer = 1  '勤怠年月日
    Public Const CONST_IDX_MEISAIKINTAI_2 As Integer = 2   '区分
    Public Const CONST_IDX_MEISAIKINTAI_3 As Integer = 3   '種類
    Public Const CONST_IDX_MEISAIKINTAI_4 As Integer = 4   '回数
    Public Const CONST_IDX_MEISAIKINTAI_5 As Integer = 5   '時間
    Public Const CONST_IDX_MEISAIKINTAI_6 As Integer = 6   '金額
    ''' <summary>
    ''' Index 7 is the last attendance position, which gives eight columns in all.
    ''' </summary>
    Public Const CONST_IDX_MEISAIKINTAI_7 As Integer = 7         '内部フラグ枝番

    '有休情報のインデックス
    Public Const CONST_IDX_MEISAIYUUKYU_0 As Integer = 0
    ''' <summary>
    ''' Paid-leave positions run from 0 to 11 with no gaps, twelve columns in all, each constant
    ''' equal to its name's number.
    ''' </summary>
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

    '単価情報のインデックス
    Public Const CONST_IDX_MEISAITANKA_0 As Integer = 0
    ''' <summary>
    ''' Unit-price positions run from 0 to 9 with no gaps, ten columns in all, each constant equal
    ''' to its name's number.
    ''' </summary>
    Public Const CONST_IDX_MEISAITANKA_1 As Integer = 1
    Public Const CONST_IDX_MEISAITANKA_2 As Integer = 2
    Public Const CONST_IDX_MEISAITANKA_3 As Integer = 3
    Public Const CONST_IDX_MEISAITANKA_4 As Integer = 4
    Public Const CONST_IDX_MEISAITANKA_5 As Integer = 5
    Public Const CONST_IDX_MEISAITANKA_6 As Integer = 6
    Public Const CONST_IDX_MEISAITANKA_7 As Integer = 7
    Public Const CONST_IDX_MEISAITANKA_8 As Integer = 8
    Public Const CONST_IDX_MEISAITANKA_9 As Integer = 9

    '支給明細
    '支給インデックス
    '支給控除管理ID
    Public Const CONST_IDX_MEISAISHIKYU_0 As Integer = 0
    '支給内部ID枝番号
    Public Const CONST_IDX_MEISAISHIKYU_1 As Integer = 1
    '支給項目番号
    Public Const CONST_IDX_MEISAISHIKYU_2 As Integer = 2
    '支給項目名
    Public Const CONST_IDX_MEISAISHIKYU_3 As Integer = 3
    '支給区分
    Public Const CONST_IDX_MEISAISHIKYU_4 As Integer = 4
    '支給金額
    Public Const CONST_IDX_MEISAISHIKYU_5 As Integer = 5
    '支給対象外フラグ
    Public Const CONST_IDX_MEISAISHIKYU_6 As Integer = 6
    '支給１０１対象外フラグ
    Public Const CONST_IDX_MEISAISHIKYU_7 As Integer = 7
    '計３４０集計対象外フラグ
    Public Const CONST_IDX_MEISAISHIKYU_8 As Integer = 8
    '上限額テーブル使用区分
    Public Const CONST_IDX_MEISAISHIKYU_9 As Integer = 9
    '自動計算区分
    Public Const CONST_IDX_MEISAISHIKYU_10 As Integer = 10

    '控除明細
    '控除インデックス
    '支給控除管理ID
    Public Const CONST_IDX_MEISAIKOJO_0 As Integer = 0
    '内部ID枝番号
    Public Const CONST_IDX_MEISAIKOJO_1 As Integer = 1
    '項目番号
    Public Const CONST_IDX_MEISAIKOJO_2 As Integer = 2
    '支給項目名
    Public Const CONST_IDX_MEISAIKOJO_3 As Integer = 3
    '支給区分
    Public Const CONST_IDX_MEISAIKOJO_4 As Integer = 4
    '支給金額
    Public Const CONST_IDX_MEISAIKOJO_5 As Integer = 5
    '在籍出向使用フラグ
    Public Const CONST_IDX_MEISAIKOJO_6 As Integer = 6
    '控除金額の上限下限チェック区分
    Public Const CONST_IDX_MEISAIKOJO_7 As Integer = 7
    '現金払無し区分
    Public Const CONST_IDX_MEISAIKOJO_8 As Integer = 8

    '支給明細その他情報のインデックス
    ''' <summary>　内部ID　</summary>
    Public Const CONST_IDX_MEISAISONOTA_0 As Integer = 0

    ''' <summary>　保険計　</summary>
    Public Const CONST_IDX_MEISAISONOTA_1 As Integer = 1

    ''' <summary>　1月　</summary>
    Public Const CONST_IDX_MEISAISONOTA_2 As Integer = 2

    ''' <summary>　2月　</summary>
    Public Const CONST_IDX_MEISAISONOTA_3 As Integer = 3

    ''' <summary>　3月　</summary>
    Public Const CONST_IDX_MEISAISONOTA_4 As Integer = 4

    ''' <summary>　4月　</summary>
    Public Const CONST_IDX_MEISAISONOTA_5 As Integer = 5

#Region "メンバ変数"

    ''' <summary>賞与明細</summary>
    Private nkyShoyoMeisai As NkyShoyoMeisaiData = New NkyShoyoMeisaiData

    ''' <summary>賞与明細控除</summary>
    Private nkyShoyoMeisaiKojo As NkyShoyoMeisaiKojoData = New NkyShoyoMeisaiKojoData

    ''' <summary>賞与明細支給</summary>
    Private nkyShoyoMeisaiShikyu As NkyShoyoMeisaiShikyuData = New NkyShoyoMeisaiShikyuData

    ''' <summary>賞与明細その他</summary>
    Private nkyShoyoMeisaiSonota As NkyShoyoMeisaiSonotaData = New NkyShoyoMeisaiSonotaData

    ''' <summary>社員情報</summary>
    Private nkyShainInfo As NkyShainInfoData = New NkyShainInfoData

    ''' <summary>基本情報</summary>
    Private nkyBasicInfo As NkyBasicInfoData = New NkyBasicInfoData

    ''' <summary>事業所リスト</summary>
    Private nkyJigyosho As NkyJigyoshoData = New NkyJigyoshoData

    ''' <summary>部課リスト</summary>
    Private nkyBuka As NkyBukaData = New NkyBukaData

    ''' <summary>賞与支給</summary>
    Private nkyShoyoShikyu As NkyShoyoShikyuData = New NkyShoyoShikyuData

    ''' <summary>賞与控除</summary>
    Private nkyShoyoKojo As NkyShoyoKojoData = New NkyShoyoKojoData

    ''' <summary>賞与その他</summary>
    Private nkyShoyoSonota As NkyShoyoSonotaData = New NkyShoyoSonotaData

    ''' <summary>月給換算率</summary>
    Private nkyCommonRyoritsu As NkyCommonRyoritsuData = New NkyCommonRyoritsuData

    ''' <summary>賞与源泉課税</summary>
    Private nkyShoyoGensenKouran As NkyShoyoGensenKouranData = New NkyShoyoGensenKouranData

    ''' <summary>賞与源泉非課税</summary>
    Private nkyShoyoGensenOtsuran As NkyShoyoGensenOtsuranData = New NkyShoyoGensenOtsuranData

    ''' <summary>給与計算結果源泉非課税</summary>
    Private nkyKyuyoGensenOtsuran As NkyKyuyoGensenOtsuranData = New NkyKyuyoGensenOtsuranData

    ''' <summary>賞与支給日</summary>
    Private nkyShoyoShikyubi As NkyShoyoShikyubiData = New NkyShoyoShikyubiData

    ''' <summary>社員扶養控除人数</summary>
    Private nkyShainFuyoNinzu As NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData

    ''' <summary>社員賞与支給日</summary>
    Private nkyShainShoyoShikyubi As NkyShainShoyoShikyubiData = New NkyShainShoyoShikyubiData

    ''' <summary>対象社員情報</summary>
    Private nkyShain As New DataSet

    '''<summary>賞与所得情報</summary>
    Private nkyShainShoyoInfo As New DataSet

    ''' <summary>出力様式情報</summary>
    Private nkyNkyOutputStyleInfo As NkyOutputStyleData

    '''<summary>金種情報</summary>
    Private nkyKinshuInfo As NkyKinshuData

    '''<summary>賞与計算結果</summary>
    Private _ShoyoCalcResultData As NkyShoyoCalcResultData

#End Region 'メンバ変数


#Region "メソッド"
    ''' <summary>
    ''' Maps a type name to the field holding a dataset of that type by exact string match. It
    ''' covers only the eighteen typed datasets; NkyShainData, NkyShainShoyoInfoData, output style,
    ''' kinshu and calc result cannot be reached through it. Because it returns the current field, a
    ''' dataset stored through a property setter is the one handed back.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        Select Case TypeDataSetId
            ' Each case string is the class name of the field's type. For example, "NkyBukaData"
            ' returns nkyBuka, the same instance as the NkyBukaData property.
            Case "NkyShoyoMeisaiData"
                Return nkyShoyoMeisai
            Case "NkyShoyoMeisaiKojoData"
                Return nkyShoyoMeisaiKojo
            Case "NkyShoyoMeisaiShikyuData"
                Return nkyShoyoMeisaiShikyu
            Case "NkyShoyoMeisaiSonotaData"
                Return nkyShoyoMeisaiSonota
            Case "NkyShainInfoData"
                Return nkyShainInfo
            Case "NkyBasicInfoData"
                Return nkyBasicInfo
            Case "NkyJigyoshoData"
                Return nkyJigyosho
            Case "NkyBukaData"
                Return nkyBuka
            Case "NkyShoyoShikyuData"
                Return nkyShoyoShikyu
            Case "NkyShoyoKojoData"
                Return nkyShoyoKojo
            Case "NkyShoyoSonotaData"
                Return nkyShoyoSonota
            Case "NkyCommonRyoritsuData"
                Return nkyCommonRyoritsu
            Case "NkyShoyoGensenKouranData"
                Return nkyShoyoGensenKouran
            Case "NkyShoyoGensenOtsuranData"
                Return nkyShoyoGensenOtsuran
            Case "NkyKyuyoGensenOtsuranData"
                Return nkyKyuyoGensenOtsuran
            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubi
            Case "NkyShainFuyoNinzuData"
                Return nkyShainFuyoNinzu
            Case "NkyShainShoyoShikyubiData"
                ' After the last case, an unmatched id reaches End Function, and a VB Function
                ' then returns its default value, Nothing. Callers passing an unknown id must
                ' check for Nothing before use.
                Return nkyShainShoyoShikyubi
        End Select
    End Function

    ''' <summary>
    ''' リソース解放
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        'すべてのデータセットを解放
        nkyShoyoMeisai.Dispose()
        ' These calls release the same eighteen typed datasets that FindDataset exposes, in
        ' declaration order. Each call expects its field not to be Nothing, which holds from
        ' construction unless a setter stored Nothing.
        nkyShoyoMeisaiKojo.Dispose()
        nkyShoyoMeisaiShikyu.Dispose()
        nkyShoyoMeisaiSonota.Dispose()
        nkyShainInfo.Dispose()
        nkyBasicInfo.Dispose()
        nkyJigyosho.Dispose()
        nkyBuka.Dispose()
        nkyShoyoShikyu.Dispose()
        nkyShoyoKojo.Dispose()
        nkyShoyoSonota.Dispose()
        nkyCommonRyoritsu.Dispose()
        nkyShoyoGensenKouran.Dispose()
        nkyShoyoGensenOtsuran.Dispose()
        nkyKyuyoGensenOtsuran.Dispose()
        nkyShoyoShikyubi.Dispose()
        nkyShainFuyoNinzu.Dispose()
        ' The plain DataSets nkyShain and nkyShainShoyoInfo, along with output style and kinshu
        ' data, are not disposed here. Whoever supplies those objects keeps the job of releasing
        ' them.
        nkyShainShoyoShikyubi.Dispose()

        ' The calc result field has no initializer and starts as Nothing, so it alone is guarded.
        ' Clearing it after disposal means a second Dispose call skips it instead of disposing it
        ' again.
        If Not Me.ShoyoCalcResultData Is Nothing Then
            Me.ShoyoCalcResultData.Dispose()
            Me.ShoyoCalcResultData = Nothing
        End If

    End Sub
#End Region 'メソッド

#Region "プロパティ"

    ''' <summary>賞与明細DATA</summary>
    Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
        Get
            ' The getter returns the held instance itself, so rows a caller fills are the same
            ' data that FindDataset returns and Dispose releases.
            Return nkyShoyoMeisai
        End Get
        Set(ByVal value As NkyShoyoMeisaiData)
            ' The setter only swaps the reference and does not dispose the previous dataset; after
            ' the swap Dispose no longer reaches it. The newly assigned dataset is the one Dispose
            ' will release.
            nkyShoyoMeisai = value
        End Set
    End Property

    ''' <summary>賞与明細控除DATA</summary>
    Public Property NkyShoyoMeisaiKojoData() As NkyShoyoMeisaiKojoData
        Get
            ' The deduction detail rows read through this property are addressed by the
            ' CONST_IDX_MEISAIKOJO_ positions 0 to 8.
            Return nkyShoyoMeisaiKojo
        End Get
        Set(ByVal value As NkyShoyoMeisaiKojoData)
            nkyShoyoMeisaiKojo = value
        End Set
    End Property

    ''' <summary>賞与明細支給DATA</summary>
    Public Property NkyShoyoMeisaiShikyuData() As NkyShoyoMeisaiShikyuData
        Get
            ' The payment detail rows read through this property are addressed by the
            ' CONST_IDX_MEISAISHIKYU_ positions 0 to 10.
            Return nkyShoyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyShoyoMeisaiShikyuData)
            nkyShoyoMeisaiShikyu = value
        End Set
    End Property

    ''' <summary>賞与明細その他DATA</summary>
    Public Property NkyShoyoMeisaiSonotaData() As NkyShoyoMeisaiSonotaData
        Get
            ' The other detail rows are addressed by the CONST_IDX_MEISAISONOTA_ positions 0 to 5.
            Return nkyShoyoMeisaiSonota
        End Get
        Set(ByVal value As NkyShoyoMeisaiSonotaData)
            nkyShoyoMeisaiSonota = value
        End Set
    End Property

    ''' <summary>社員情報DATA</summary>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            ' Shares its instance with FindDataset("NkyShainInfoData"), so a change made through
            ' either path is visible through the other.
            Return nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            nkyShainInfo = value
        End Set
    End Property

    ''' <summary>基本情報DATA</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            nkyBasicInfo = value
        End Set
    End Property

    ''' <summary>事業所リストDATA</summary>
    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return nkyJigyosho
        End Get
        Set(ByVal value As NkyJigyoshoData)
            nkyJigyosho = value
        End Set
    End Property

    ''' <summary>部課リストDATA</summary>
    Public Property NkyBukaData() As NkyBukaData
        Get
            ' Department list data, created empty with the object; it stays empty until a caller
            ' loads rows into it.
            Return nkyBuka
        End Get
        Set(ByVal value As NkyBukaData)
            nkyBuka = value
        End Set
    End Property

    ''' <summary>賞与支給一覧DATA</summary>
    Public Property NkyShoyoShikyuData() As NkyShoyoShikyuData
        Get
            Return nkyShoyoShikyu
        End Get
        Set(ByVal value As NkyShoyoShikyuData)
            nkyShoyoShikyu = value
        End Set
    End Property

    ''' <summary>賞与控除一覧DATA</summary>
    Public Property NkyShoyoKojoData() As NkyShoyoKojoData
        Get
            Return nkyShoyoKojo
        End Get
        Set(ByVal value As NkyShoyoKojoData)
            nkyShoyoKojo = value
        End Set
    End Property

    ''' <summary>賞与その他一覧DATA</summary>
    Public Property NkyShoyoSonotaData() As NkyShoyoSonotaData
        Get
            Return nkyShoyoSonota
        End Get
        Set(ByVal value As NkyShoyoSonotaData)
            nkyShoyoSonota = value
        End Set
    End Property

    ''' <summary>月給換算率DATA</summary>
    Public Property NkyCommonRyoritsuData() As NkyCommonRyoritsuData
        Get
            ' Conversion rate data, reachable through this property or through
            ' FindDataset("NkyCommonRyoritsuData"); both return the same held instance.
            Return nkyCommonRyoritsu
        End Get
        Set(ByVal value As NkyCommonRyoritsuData)
            nkyCommonRyoritsu = value
        End Set
    End Property

    ''' <summary>賞与源泉課税DATA</summary>
    Public Property NkyShoyoGensenKouranData() As NkyShoyoGensenKouranData
        Get
            Return nkyShoyoGensenKouran
        End Get
        Set(ByVal value As NkyShoyoGensenKouranData)
            nkyShoyoGensenKouran = value
        End Set
    End Property

    ''' <summary>賞与源泉非課税DATA</summary>
    Public Property NkyShoyoGensenOtsuranData() As NkyShoyoGensenOtsuranData
        Get
            Return nkyShoyoGensenOtsuran
        End Get
        Set(ByVal value As NkyShoyoGensenOtsuranData)
            nkyShoyoGensenOtsuran = value
        End Set
    End Property

    ''' <summary>給与計算結果源泉非課税DATA</summary>
    Public Property NkyKyuyoGensenOtsuranData() As NkyKyuyoGensenOtsuranData
        Get
            ' Payroll withholding data kept apart from the bonus withholding sets above; it is a
            ' separate field and a separate instance.
            Return nkyKyuyoGensenOtsuran
        End Get
        Set(ByVal value As NkyKyuyoGensenOtsuranData)
            nkyKyuyoGensenOtsuran = value
        End Set
    End Property

    ''' <summary>賞与支給日DATA</summary>
    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            ' Bonus payment date data; replacing it through the setter leaves the earlier instance
            ' undisposed.
            Return nkyShoyoShikyubi
        End Get
        Set(ByVal value As NkyShoyoShikyubiData)
            nkyShoyoShikyubi = value
        End Set
    End Property

    ''' <summary>社員扶養控除人数DATA</summary>
    Public Property NkyShainFuyoNinzuData() As NkyShainFuyoNinzuData
        Get
            Return nkyShainFuyoNinzu
        End Get
        Set(ByVal value As NkyShainFuyoNinzuData)
            nkyShainFuyoNinzu = value
        End Set
    End Property

    ''' <summary>社員賞与支給日DATA</summary>
    Public Property NkyShainShoyoShikyubiData() As NkyShainShoyoShikyubiData
        Get
            Return nkyShainShoyoShikyubi
        End Get
        Set(ByVal value As NkyShainShoyoShikyubiData)
            nkyShainShoyoShikyubi = value
        End Set
    End Property

    ''' <summary>対象社員データ</summary>
    Public Property NkyShainData() As DataSet
        Get
            ' A plain DataSet created empty with the object. Unlike the typed datasets, it is
            ' neither returned by FindDataset nor released by Dispose.
            Return nkyShain
        End Get
        Set(ByVal value As DataSet)
            ' Assigning a different DataSet drops the reference to the one created at construction
            ' without disposing it.
            nkyShain = value
        End Set
    End Property

    ''' <summary>賞与所得データ</summary>
    Public Property NkyShainShoyoInfoData() As DataSet
        Get
            ' Also a plain DataSet created empty with the object, outside both FindDataset and
            ' Dispose.
            Return nkyShainShoyoInfo
        End Get
        Set(ByVal value As DataSet)
            nkyShainShoyoInfo = value
        End Set
    End Property

    ''' <summary>出力様式情報</summary>
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            ' The field has no initializer, so this returns Nothing until a caller assigns output
            ' style data.
            Return nkyNkyOutputStyleInfo
        End Get
        Set(ByVal value As NkyOutputStyleData)
            nkyNkyOutputStyleInfo = value
        End Set
    End Property

    '''<summary>金種情報</summary>
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            ' Likewise returns Nothing until assigned. Dispose does not touch it, so its lifetime
            ' rests with whoever supplies it.
            Return nkyKinshuInfo
        End Get
        Set(ByVal value As NkyKinshuData)
            nkyKinshuInfo = value
        End Set
    End Property

    '''<summary>賞与計算結果</summary>
    Public Property ShoyoCalcResultData() As NkyShoyoCalcResultData
        Get
            ' Dispose reads the result through this property, disposes it, and then clears it
            ' through the setter below.
            Return _ShoyoCalcResultData

        End Get
        Set(ByVal value As NkyShoyoCalcResultData)
            ' Assigning a new calc result does not dispose the previous one. Only the instance
            ' held when Dispose runs is released.
            _ShoyoCalcResultData = value
        End Set
    End Property

#End Region 'プロパティ

End Class
