' Holds what one input-sheet result carries: fifteen typed data sets created with the object,
' three untyped DataSets, two further info objects, a calculation result and a list of modified
' KANRI ids; nkyTitle, the two info objects and the calculation result start as Nothing. Callers
' read and replace each part through its property, or fetch one of the fifteen typed sets by type
' name with FindDataset. The public constants fix index positions, grouped into ranges that each
' restart at zero. Dispose releases the typed sets, then the untyped DataSets, then the
' calculation result.
Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("10.2.0")> _
Public Class NkyShoyoInputSheetResultData
    Inherits ResultData
    Implements IDisposable

    ' 20111226 項目テーブルの設定値
    Public Const CONST_IDX_TITLE_JIMUSHOID As Integer = 0
    ''' <summary>
    ''' The TITLE indices run 0 to 6 without gaps, so a row read with them needs at least seven
    ''' columns for CONST_IDX_TITLE_KAGENKBN to be valid.
    ''' </summary>
    Public Const CONST_IDX_TITLE_NAIBUID As Integer = 1
    Public Const CONST_IDX_TITLE_KOUMOKULAYOUTID As Integer = 2
    Public Const CONST_IDX_TITLE_KOUMOKUKBN As Integer = 3
    Public Const CONST_IDX_TITLE_KOUMOKUID As Integer = 4
    Public Const CONST_IDX_TITLE_KOUMOKUNAME As Integer = 5
    Public Const CONST_IDX_TITLE_KAGENKBN As Integer = 6

    ' 20111226 入力シートの設定値
    Public Const CONST_IDX_JIMUSHOID As Integer = 0
    ''' <summary>
    ''' The input-sheet row begins with ids and flags at 0 to 5, followed by code and name pairs
    ''' from 6 to 17, where each MEISAI pair sits directly before its plain counterpart, for example
    ''' MEISAIJIGYOSHOCODE at 6 and JIGYOSHOCODE at 8.
    ''' </summary>
    Public Const CONST_IDX_NAIBUID As Integer = 1
    Public Const CONST_IDX_KANRIID As Integer = 2
    Public Const CONST_IDX_MEISAIKANRIID As Integer = 3
    ''' <summary>
    ''' LOCKFLG and JIDOTAISHOGAIFLG are the only flags ahead of the code and name pairs; UMUFLG
    ''' sits at the far end of the row instead.
    ''' </summary>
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

    ''' <summary>
    ''' The staff pairs follow the same pattern, MEISAISHAINCODE 14 and MEISAISHAINNAME 15 before
    ''' SHAINCODE 16 and SHAINNAME 17, and the item columns start immediately after at 18.
    ''' </summary>
    Public Const CONST_IDX_MEISAISHAINCODE As Integer = 14
    Public Const CONST_IDX_MEISAISHAINNAME As Integer = 15

    Public Const CONST_IDX_SHAINCODE As Integer = 16
    Public Const CONST_IDX_SHAINNAME As Integer = 17

    ''' <summary>
    ''' Items 01 to 19 each take three columns in three parallel blocks of nineteen: the setting
    ''' value at 17+n, the KOUMOKUKBN column at 36+n and the KOUMOKUID column at 55+n. For item 05
    ''' that is 22, 41 and 60. Adding a twentieth item would shift both later blocks and
    ''' CONST_IDX_UMUFLG.
    ''' </summary>
    Public Const CONST_IDX_KOUMOKUSETTEICHI01 As Integer = 18
    Public Const CONST_IDX_KOUMOKUSETTEICHI02 As Integer = 19
    Public Const CONST_IDX_KOUMOKUSETTEICHI03 As Integer = 20
    Public Const CONST_IDX_KOUMOKUSETTEICHI04 As Integer = 21
    Public Const CONST_IDX_KOUMOKUSETTEICHI05 As Integer = 22
    Public Const CONST_IDX_KOUMOKUSETTEICHI06 As Integer = 23
    Public Const CONST_IDX_KOUMOKUSETTEICHI07 As Integer = 24
    Public Const CONST_IDX_KOUMOKUSETTEICHI08 As Integer = 25
    Public Const CONST_IDX_KOUMOKUSETTEICHI09 As Integer = 26
    Public Const CONST_IDX_KOUMOKUSETTEICHI10 As Integer = 27
    Public Const CONST_IDX_KOUMOKUSETTEICHI11 As Integer = 28
    Public Const CONST_IDX_KOUMOKUSETTEICHI12 As Integer = 29
    Public Const CONST_IDX_KOUMOKUSETTEICHI13 As Integer = 30
    Public Const CONST_IDX_KOUMOKUSETTEICHI14 As Integer = 31
    Public Const CONST_IDX_KOUMOKUSETTEICHI15 As Integer = 32
    Public Const CONST_IDX_KOUMOKUSETTEICHI16 As Integer = 33
    Public Const CONST_IDX_KOUMOKUSETTEICHI17 As Integer = 34
    Public Const CONST_IDX_KOUMOKUSETTEICHI18 As Integer = 35
    Public Const CONST_IDX_KOUMOKUSETTEICHI19 As Integer = 36

    Public Const CONST_IDX_KOUMOKUKBN01 As Integer = 37
    Public Const CONST_IDX_KOUMOKUKBN02 As Integer = 38
    Public Const CONST_IDX_KOUMOKUKBN03 As Integer = 39
    Public Const CONST_IDX_KOUMOKUKBN04 As Integer = 40
    Public Const CONST_IDX_KOUMOKUKBN05 As Integer = 41
    Public Const CONST_IDX_KOUMOKUKBN06 As Integer = 42
    Public Const CONST_IDX_KOUMOKUKBN07 As Integer = 43
    Public Const CONST_IDX_KOUMOKUKBN08 As Integer = 44
    Public Const CONST_IDX_KOUMOKUKBN09 As Integer = 45
    Public Const CONST_IDX_KOUMOKUKBN10 As Integer = 46
    Public Const CONST_IDX_KOUMOKUKBN11 As Integer = 47
    Public Const CONST_IDX_KOUMOKUKBN12 As Integer = 48
    Public Const CONST_IDX_KOUMOKUKBN13 As Integer = 49
    Public Const CONST_IDX_KOUMOKUKBN14 As Integer = 50
    Public Const CONST_IDX_KOUMOKUKBN15 As Integer = 51
    Public Const CONST_IDX_KOUMOKUKBN16 As Integer = 52
    Public Const CONST_IDX_KOUMOKUKBN17 As Integer = 53
    Public Const CONST_IDX_KOUMOKUKBN18 As Integer = 54
    Public Const CONST_IDX_KOUMOKUKBN19 As Integer = 55

    Public Const CONST_IDX_KOUMOKUID01 As Integer = 56
    Public Const CONST_IDX_KOUMOKUID02 As Integer = 57
    Public Const CONST_IDX_KOUMOKUID03 As Integer = 58
    Public Const CONST_IDX_KOUMOKUID04 As Integer = 59
    Public Const CONST_IDX_KOUMOKUID05 As Integer = 60
    Public Const CONST_IDX_KOUMOKUID06 As Integer = 61
    Public Const CONST_IDX_KOUMOKUID07 As Integer = 62
    Public Const CONST_IDX_KOUMOKUID08 As Integer = 63
    Public Const CONST_IDX_KOUMOKUID09 As Integer = 64
    Public Const CONST_IDX_KOUMOKUID10 As Integer = 65
    Public Const CONST_IDX_KOUMOKUID11 As Integer = 66
    Public Const CONST_IDX_KOUMOKUID12 As Integer = 67
    Public Const CONST_IDX_KOUMOKUID13 As Integer = 68
    Public Const CONST_IDX_KOUMOKUID14 As Integer = 69
    Public Const CONST_IDX_KOUMOKUID15 As Integer = 70
    Public Const CONST_IDX_KOUMOKUID16 As Integer = 71
    Public Const CONST_IDX_KOUMOKUID17 As Integer = 72
    Public Const CONST_IDX_KOUMOKUID18 As Integer = 73
    Public Const CONST_IDX_KOUMOKUID19 As Integer = 74

    ''' <summary>
    ''' Follows the last id column, so a full input-sheet row spans indices 0 to 75, seventy-six
    ''' columns.
    ''' </summary>
    Public Const CONST_IDX_UMUFLG As Integer = 75

    ''' <summary>
    ''' The SHOYOMEISAI values run 0 to 34 without gaps, but the suffixes do not: _17 and _20 to _22
    ''' have no constant. Up to _16 suffix and value match, after which they diverge, so always use
    ''' the constant rather than a number derived from its name.
    ''' </summary>
    Public Const CONST_IDX_SHOYOMEISAI_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAI_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAI_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAI_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAI_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAI_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAI_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAI_7 As Integer = 7
    Public Const CONST_IDX_SHOYOMEISAI_8 As Integer = 8
    Public Const CONST_IDX_SHOYOMEISAI_9 As Integer = 9
    Public Const CONST_IDX_SHOYOMEISAI_10 As Integer = 10
    Public Const CONST_IDX_SHOYOMEISAI_11 As Integer = 11
    Public Const CONST_IDX_SHOYOMEISAI_12 As Integer = 12
    Public Const CONST_IDX_SHOYOMEISAI_13 As Integer = 13
    Public Const CONST_IDX_SHOYOMEISAI_14 As Integer = 14
    Public Const CONST_IDX_SHOYOMEISAI_15 As Integer = 15
    Public Const CONST_IDX_SHOYOMEISAI_16 As Integer = 16
    ''' <summary>
    ''' From here to _19 the value is the suffix minus one, for example _18 is 17.
    ''' </summary>
    Public Const CONST_IDX_SHOYOMEISAI_18 As Integer = 17
    Public Const CONST_IDX_SHOYOMEISAI_19 As Integer = 18

    ''' <summary>
    ''' From _23 on the value is the suffix minus four, ending with _38 at 34.
    ''' </summary>
    Public Const CONST_IDX_SHOYOMEISAI_23 As Integer = 19
    Public Const CONST_IDX_SHOYOMEISAI_24 As Integer = 20
    Public Const CONST_IDX_SHOYOMEISAI_25 As Integer = 21
    Public Const CONST_IDX_SHOYOMEISAI_26 As Integer = 22
    Public Const CONST_IDX_SHOYOMEISAI_27 As Integer = 23
    Public Const CONST_IDX_SHOYOMEISAI_28 As Integer = 24
    Public Const CONST_IDX_SHOYOMEISAI_29 As Integer = 25
    Public Const CONST_IDX_SHOYOMEISAI_30 As Integer = 26
    Public Const CONST_IDX_SHOYOMEISAI_31 As Integer = 27
    Public Const CONST_IDX_SHOYOMEISAI_32 As Integer = 28
    Public Const CONST_IDX_SHOYOMEISAI_33 As Integer = 29
    Public Const CONST_IDX_SHOYOMEISAI_34 As Integer = 30
    Public Const CONST_IDX_SHOYOMEISAI_35 As Integer = 31
    Public Const CONST_IDX_SHOYOMEISAI_36 As Integer = 32
    Public Const CONST_IDX_SHOYOMEISAI_37 As Integer = 33
    Public Const CONST_IDX_SHOYOMEISAI_38 As Integer = 34

    ' 20111226 勤怠
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_0 As Integer = 0
    ''' <summary>
    ''' This and each following group restart at zero: eight KINTAI, twelve YUUKYU, ten TANKA, ten
    ''' SHIKYU, eight KOJO and six SONOTA indices. An index therefore only has meaning within its
    ''' own group, and equal numbers from different groups must not be mixed.
    ''' </summary>
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAIKINTAI_7 As Integer = 7

    ' 2011-12-01 勤怠数を追加
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_7 As Integer = 7
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_8 As Integer = 8
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_9 As Integer = 9
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_10 As Integer = 10
    Public Const CONST_IDX_SHOYOMEISAIYUUKYU_11 As Integer = 11

    ' 20111226 単価
    Public Const CONST_IDX_SHOYOMEISAITANKA_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAITANKA_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAITANKA_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAITANKA_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAITANKA_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAITANKA_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAITANKA_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAITANKA_7 As Integer = 7
    Public Const CONST_IDX_SHOYOMEISAITANKA_8 As Integer = 8
    Public Const CONST_IDX_SHOYOMEISAITANKA_9 As Integer = 9

    ' 20111226 支給
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_7 As Integer = 7
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_8 As Integer = 8
    Public Const CONST_IDX_SHOYOMEISAISHIKYU_9 As Integer = 9

    ' 20111226 控除
    Public Const CONST_IDX_SHOYOMEISAIKOJO_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAIKOJO_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAIKOJO_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAIKOJO_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAIKOJO_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAIKOJO_5 As Integer = 5
    Public Const CONST_IDX_SHOYOMEISAIKOJO_6 As Integer = 6
    Public Const CONST_IDX_SHOYOMEISAIKOJO_7 As Integer = 7

    ' 20111226 その他
    Public Const CONST_IDX_SHOYOMEISAISONOTA_0 As Integer = 0
    Public Const CONST_IDX_SHOYOMEISAISONOTA_1 As Integer = 1
    Public Const CONST_IDX_SHOYOMEISAISONOTA_2 As Integer = 2
    Public Const CONST_IDX_SHOYOMEISAISONOTA_3 As Integer = 3
    Public Const CONST_IDX_SHOYOMEISAISONOTA_4 As Integer = 4
    Public Const CONST_IDX_SHOYOMEISAISONOTA_5 As Integer = 5


    ''' <summary>
    ''' The fifteen typed sets are created with the object, so getters and Dispose find an instance
    ''' unless a setter has assigned Nothing; these are exactly the sets FindDataset can return by
    ''' name.
    ''' </summary>
    Private nkyShoyoMeisai As New NkyShoyoMeisaiData
    Private nkyShoyoMeisaiShikyu As New NkyShoyoMeisaiShikyuData
    Private nkyShoyoMeisaiKojo As New NkyShoyoMeisaiKojoData
    Private nkyShoyoMeisaiSonota As New NkyShoyoMeisaiSonotaData
    Private nkyShoyoLayout As New NkyShoyoLayoutData
    Private nkyShoyoShikyu As New NkyShoyoShikyuData
    Private nkyShoyoKojo As New NkyShoyoKojoData
    Private nkyShoyoSonota As New NkyShoyoSonotaData
    Private nkyBasicInfo As New NkyBasicInfoData
    Private nkyKoyouKbn As New NkyKoyouKbnData
    Private nkyYakushoku As New NkyYakushokuData
    Private nkyJigyosho As New NkyJigyoshoData
    Private nkyBuka As New NkyBukaData
    Private nkyShoyoShikyubi As New NkyShoyoShikyubiData
    Private nkyShainInfo As New NkyShainInfoData


    ''' <summary>
    ''' These three untyped DataSets are reached only through their properties, not through
    ''' FindDataset; nkyTitle alone starts as Nothing, which is why Dispose checks it before
    ''' disposing.
    ''' </summary>
    Private nkyRyoristu As New DataSet
    Private nkyTitle As DataSet
    Private nkyInputSheet As New DataSet
    ''' <summary>
    ''' Nothing until TashokuShainInfoData is assigned; it is neither returned by FindDataset nor
    ''' released by Dispose.
    ''' </summary>
    Private m_TashokuShainInfo As NkyTashokuShainInfoData     ' 2012-01-30 他職員情報

    ''' <summary>
    ''' Like the field above, Nothing until its property is set, and outside both FindDataset and
    ''' Dispose.
    ''' </summary>
    Private m_NyushaMaeShainInfo As NkyNyushaMaeShainInfoData   '2014-05-15 入社前職員情報

    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Matches the key against the fifteen type names. There is no Case Else, so an unknown
        ' name falls out of the Select and the function returns Nothing, the default for its
        ' reference return type. The untyped sets, TashokuShainInfoData, NyushaMaeShainInfoData
        ' and the calculation result cannot be fetched this way.
        Select Case TypeDataSetId
            Case "NkyShoyoMeisaiData"
                Return nkyShoyoMeisai

            Case "NkyShoyoMeisaiShikyuData"
                Return nkyShoyoMeisaiShikyu

            Case "NkyShoyoMeisaiKojoData"
                Return nkyShoyoMeisaiKojo

            Case "NkyShoyoMeisaiSonotaData"
                Return nkyShoyoMeisaiSonota

            Case "NkyShoyoLayoutData"
                Return nkyShoyoLayout

            Case "NkyShoyoShikyuData"
                Return nkyShoyoShikyu

            Case "NkyShoyoKojoData"
                Return nkyShoyoKojo

            Case "NkyShoyoSonotaData"
                Return nkyShoyoSonota

            Case "NkyBasicInfoData"
                Return nkyBasicInfo

            Case "NkyKoyouKbnData"
                Return nkyKoyouKbn

            Case "NkyYakushokuData"
                Return nkyYakushoku

            Case "NkyJigyoshoData"
                Return nkyJigyosho

            Case "NkyBukaData"
                Return nkyBuka

            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubi

            Case "NkyShainInfoData"
                Return nkyShainInfo


        End Select

    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Disposes the current instance in every typed field, so an object handed in through a
        ' setter is disposed here too; each of these fields must hold an object when Dispose runs.
        nkyShoyoMeisai.Dispose()
        nkyShoyoMeisaiShikyu.Dispose()
        nkyShoyoMeisaiKojo.Dispose()
        nkyShoyoMeisaiSonota.Dispose()

        nkyShoyoLayout.Dispose()
        nkyShoyoShikyu.Dispose()
        nkyShoyoKojo.Dispose()
        nkyShoyoSonota.Dispose()
        nkyBasicInfo.Dispose()
        nkyKoyouKbn.Dispose()
        nkyYakushoku.Dispose()
        nkyJigyosho.Dispose()
        nkyBuka.Dispose()
        nkyShoyoShikyubi.Dispose()
        nkyShainInfo.Dispose()

        'add start 20111226
        If (Not nkyTitle Is Nothing) Then nkyTitle.Dispose()
        ' nkyInputSheet and nkyRyoristu are created with the object, unlike nkyTitle, so they are
        ' disposed without a Nothing check.
        nkyInputSheet.Dispose()
        nkyRyoristu.Dispose()
        'add end 20111226

        If (Not ShoyoCalcResultData Is Nothing) Then
            ' Disposing and then clearing the reference means a second Dispose call skips the
            ' calculation result instead of disposing it again.
            ShoyoCalcResultData.Dispose()
            ShoyoCalcResultData = Nothing
        End If
    End Sub

    Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
        Get
            Return nkyShoyoMeisai
        End Get
        Set(ByVal value As NkyShoyoMeisaiData)
            ' Each setter in this class replaces the reference without disposing the previous
            ' instance; the caller remains responsible for the old one, while the new one is what
            ' Dispose will release.
            nkyShoyoMeisai = value
        End Set
    End Property

    Public Property NkyShoyoMeisaiShikyuData() As NkyShoyoMeisaiShikyuData
        Get
            Return nkyShoyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyShoyoMeisaiShikyuData)
            nkyShoyoMeisaiShikyu = value
        End Set
    End Property

    Public Property NkyShoyoMeisaiKojoData() As NkyShoyoMeisaiKojoData
        Get
            Return nkyShoyoMeisaiKojo
        End Get
        Set(ByVal value As NkyShoyoMeisaiKojoData)
            nkyShoyoMeisaiKojo = value
        End Set
    End Property

    Public Property NkyShoyoMeisaiSonotaData() As NkyShoyoMeisaiSonotaData
        Get
            Return nkyShoyoMeisaiSonota
        End Get
        Set(ByVal value As NkyShoyoMeisaiSonotaData)
            nkyShoyoMeisaiSonota = value
        End Set
    End Property


    Public Property NkyShoyoLayoutData() As NkyShoyoLayoutData
        Get
            Return nkyShoyoLayout
        End Get
        Set(ByVal value As NkyShoyoLayoutData)
            nkyShoyoLayout = value
        End Set
    End Property

    Public Property NkyShoyoShikyuData() As NkyShoyoShikyuData
        Get
            Return nkyShoyoShikyu
        End Get
        Set(ByVal value As NkyShoyoShikyuData)
            nkyShoyoShikyu = value
        End Set
    End Property

    Public Property NkyShoyoKojoData() As NkyShoyoKojoData
        Get
            Return nkyShoyoKojo
        End Get
        Set(ByVal value As NkyShoyoKojoData)
            nkyShoyoKojo = value
        End Set
    End Property

    Public Property NkyShoyoSonotaData() As NkyShoyoSonotaData
        Get
            Return nkyShoyoSonota
        End Get
        Set(ByVal value As NkyShoyoSonotaData)
            nkyShoyoSonota = value
        End Set
    End Property

    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            nkyBasicInfo = value
        End Set
    End Property

    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return nkyKoyouKbn
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            nkyKoyouKbn = value
        End Set
    End Property

    Public Property NkyYakushokuData() As NkyYakushokuData
        Get
            Return nkyYakushoku
        End Get
        Set(ByVal value As NkyYakushokuData)
            nkyYakushoku = value
        End Set
    End Property

    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return nkyJigyosho
        End Get
        Set(ByVal value As NkyJigyoshoData)
            nkyJigyosho = value
        End Set
    End Property

    Public Property NkyBukaData() As NkyBukaData
        Get
            Return nkyBuka
        End Get
        Set(ByVal value As NkyBukaData)
            nkyBuka = value
        End Set
    End Property

    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return nkyShoyoShikyubi
        End Get
        Set(ByVal value As NkyShoyoShikyubiData)
            nkyShoyoShikyubi = value
        End Set
    End Property

    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            nkyShainInfo = value
        End Set
    End Property


    Public Property NkyRyoritsuData() As DataSet
        Get
            Return nkyRyoristu
        End Get
        Set(ByVal value As DataSet)
            ' NkyRyoritsuData reads and writes the field named nkyRyoristu.
            nkyRyoristu = value
        End Set
    End Property

    Public Property NkyTitleData() As DataSet
        Get
            Return nkyTitle
        End Get
        Set(ByVal value As DataSet)
            ' Assigning a set here is what makes nkyTitle non-Nothing, and Dispose then disposes
            ' it.
            nkyTitle = value
        End Set
    End Property

    Public Property NkyInputSheetData() As DataSet
        Get
            Return nkyInputSheet
        End Get
        Set(ByVal value As DataSet)
            nkyInputSheet = value
        End Set
    End Property

    ''' <summary>他職員情報</summary>
    ''' <history>
    '''   2012-01-30 : 作成
    ''' </history>
    Public Property TashokuShainInfoData() As NkyTashokuShainInfoData
        Get
            Return m_TashokuShainInfo
        End Get
        Set(value As NkyTashokuShainInfoData)
            ' Stored as given; Dispose does not release this object, so whoever supplied it keeps
            ' that duty.
            m_TashokuShainInfo = value
        End Set
    End Property

    'begin add 20140515
    Public Property NyushaMaeShainInfoData() As NkyNyushaMaeShainInfoData
        Get
            Return m_NyushaMaeShainInfo
        End Get
        Set(value As NkyNyushaMaeShainInfoData)
            m_NyushaMaeShainInfo = value
        End Set
    End Property
    'end add 20140515

    ''' <summary>
    ''' 昇給再計算結果
    ''' </summary>
    Private _ShoyoCalcResultData As NkyShoyoCalcResultData
    ''' <summary>
    ''' Nothing until assigned. Dispose disposes it and resets the field, so after Dispose this
    ''' getter returns Nothing.
    ''' </summary>
    Public Property ShoyoCalcResultData() As NkyShoyoCalcResultData
        Get
            Return _ShoyoCalcResultData
        End Get
        Set(ByVal value As NkyShoyoCalcResultData)
            _ShoyoCalcResultData = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty list, so callers can add ids without a null check. The setter swaps the
    ''' instance, so a reference taken earlier keeps pointing at the old list, and Dispose leaves
    ''' the list alone.
    ''' </summary>
    Private _ModifiedKanriIDList As New List(Of Integer)
    Public Property ModifiedKanriIDList() As List(Of Integer)
        Get
            Return _ModifiedKanriIDList
        End Get
        Set(ByVal value As List(Of Integer))
            _ModifiedKanriIDList = value
        End Set
    End Property
End Class
