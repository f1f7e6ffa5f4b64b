' Holds the settings for one output run and the datasets that run produces.
' NkyGensenOutputCustomInfo carries the chosen sort order, the selection mode with its code ranges
' or explicit ID list, and the print flags. Its defaults select all records, start KanriIdList as
' a zero-length array, and turn IsShikyuNothingOutput and OnceFlag on. NkyGensenOutputResultData
' keeps thirteen typed datasets as separate properties, hands one out by its type name through
' FindDataset, and releases them all through Dispose. Both classes inherit the framework's
' ResultData, so either can be passed wherever that base type is expected.
Imports System.Linq

''' <summary>
''' ł捞傪擸崌偝偣傞
''' </summary>
Public Class NkyGensenOutputCustomInfo
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>
    ''' ˆ珇
    ''' </summary>
    Public Enum OutputJunjo
        ''' <summary>
        ''' Members without an explicit value are numbered from zero, so BukaShainCodeJun is 0 and
        ''' ShainCodeJun is 1.
        ''' </summary>
        BukaShainCodeJun    '' 敔RER’ˆ
        ShainCodeJun        '' ’ˆ
        ''' <summary>
        ''' ShozokuKbn and ShainCodeJyunjyo reuse the values 0 and 1, so each pair compares equal.
        ''' ToString on such a value may return either name of its pair, so code should compare
        ''' values rather than names.
        ''' </summary>
        ShozokuKbn = BukaShainCodeJun
        ShainCodeJyunjyo = ShainCodeJun
        ''' <summary>
        ''' Numbering resumes after the last explicit member, ShainCodeJyunjyo = 1, so KanaKijun is
        ''' 2. It is therefore the third and last distinct order the enum can hold.
        ''' </summary>
        KanaKijun
    End Enum
    ''' <summary>
    ''' ͈͎w
    ''' </summary>
    Public Enum OutputShitei
        ''' <summary>
        ''' ALL is 0, Range is 1 and Individual is 2. The four named members below only reuse these
        ''' values, so a setting can take just three distinct selections.
        ''' </summary>
        ALL
        Range       '' ͈͎w
        Individual  '' ʎw
        ''' <summary>
        ''' Syozoku equals Range (1), Sentaku and KanriIdShitei equal Individual (2), and
        ''' SyuruiShitei equals ALL (0). For example, a setting of KanriIdShitei tests equal to both
        ''' Individual and Sentaku.
        ''' </summary>
        Syozoku = Range
        Sentaku = Individual
        SyuruiShitei = ALL
        KanriIdShitei = Individual
    End Enum
    ''' <summary>
    ''' ˆ珇敾
    ''' </summary>
    ''' <remarks>敾</remarks>
    Public Property OutputJunjoKbn As OutputJunjo
    ''' <summary>
    ''' t§o͗L
    ''' </summary>
    ''' <remarks>ϋL</remarks>
    Public Property IsKafusokuOutput As Boolean
    ''' <summary>
    ''' 婂Wo͗L
    ''' </summary>
    ''' <remarks>ϋL</remarks>
    Public Property IsKisaiFuyoOutput As Boolean
    ''' <summary>
    ''' x‚o͗L
    ''' </summary>
    ''' <remarks>x‚ϋL</remarks>
    Public Property IsShiharaiNumberOutput As Boolean
    ''' <summary>
    ''' x݂Ȃo͗L
    ''' </summary>
    ''' <remarks>x݂Ȃϋ</remarks>
    Public Property IsShikyuNothingOutput As Boolean = True
    ''' <summary>
    ''' SҁEySҌ"Dقۈ󊯉敪
    ''' </summary>
    ''' <remarks>SҁEySҕۈ󊯉敪=ށ-č̋ۈ󊯉敪SҁEySҌ"Dقۈ󊯉敪=ށ-閼ۈ󊯉敪SҁEySҗߍ@ċۈ󊯉敪SҁEySҌ"Dقۈ󊯉敪=ށ-č́Aۈ󊯉敪</remarks>
    Public Property NameInyoKbn As String
    ''' <summary>
    ''' ZۈKۈۈ󊯉敪
    ''' </summary>
    ''' <remarks>ZۈKۈۈ󊯉敪=ށ-čZۈSۈۈ󊯉敪ZۈKۈۈ󊯉敪=ށ-閼ۈ󊯉敪ZۈKۈۈ󊯉敪=ށ-čȃZۈʂ̂܂܏o͈żTۈ󊯉敪=ށ-čAۈKۈۈ󊯉敪</remarks>
    Public Property AddressInyoKbn As String
    ''' <summary>
    ''' ͈͎w
    ''' </summary>
    ''' <remarks>͈͎w</remarks>
    Public Property OutputShiteiKbn As OutputShitei = OutputShitei.ALL
    ''' <summary>
    ''' Ǝ҃R[hFROM
    ''' </summary>
    Public Property JigyoshoCodeFrom As String
    ''' <summary>
    ''' Ǝ҃R[hTo
    ''' </summary>
    Public Property JigyoshoCodeTo As String
    ''' <summary>
    ''' 敔R[hFrom
    ''' </summary>
    Public Property BukaCodeFrom As String
    ''' <summary>
    ''' 敔R[hTo
    ''' </summary>
    Public Property BukaCodeTo As String
    ''' <summary>
    ''' RҁEySҏڔԁ@From
    ''' </summary>
    ''' <remarks>v[g͈̓XgŎw肳ꂽꍇ͖</remarks>
    Public Property ShainCodeFrom As String
    ''' <summary>
    ''' RҁEySҏڔԁ@To
    ''' </summary>
    ''' <remarks>v[g͈̓XgŎw肳ꂽꍇ͖</remarks>
    Public Property ShainCodeTo As String
    ''' <summary>
    ''' ێҁEySғR[h
    ''' </summary>
    ''' <remarks>IɎw肳ꂽꍇ̂</remarks>
    Public Property KanriIdList As String() = New String(-1) {}
    ''' <summary>
    ''' CloudƗps тo͋敪
    ''' </summary>
    Public Property CloudKyuyoOutputKbn As String
    ''' <summary>
    ''' 񂾂
    ''' </summary>
    ''' <remarks>w񂾂x</remarks>
    Public Property OnceFlag As Boolean = True
    ''' <summary>
    ''' @1ۂ̕\ő吔
    ''' </summary>
    ''' <value>@1ۂ̕\ő吔</value>
    ''' <returns>򍷎@1ۂ̕\ő吔</returns>
    ''' <remarks>db</remarks>
    Public Property JyukyushaKofuMaxDataPerPage As Integer
    ''' <summary>
    ''' ĝvoꂽ@ł邩
    ''' </summary>
    Public Property IsCloud As Boolean = False

End Class

''' <summary>
''' விϋŏTBuebv
''' </summary>
Public Class NkyGensenOutputResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData


    ''' <summary>
    ''' R҃_[^
    ''' </summary>
    Public Property CmmKomonsakiInfo As CmmKomonsakiInfoData
    ''' <summary>
    ''' RҊÕf[^
    ''' </summary>
    Public Property NkyBasicInfo As NkyBasicInfoData
    ''' <summary>
    ''' 敔f[^
    ''' </summary>
    Public Property NkyBuka As NkyBukaData
    ''' <summary>
    ''' E\f[^
    ''' </summary>
    Public Property NkyYakushoku As NkyYakushokuData
    ''' <summary>
    ''' Co^f[^
    ''' </summary>
    Public Property NkyShainInfo As NkyShainInfoData
    ''' <summary>
    ''' Rږf[^
    ''' </summary>
    Public Property NkyShainHaigusha As NkyShainHaigushaData
    ''' <summary>
    ''' R̈˕ەƎҏf[^
    ''' </summary>
    Public Property NkyShainFuyosha As NkyShainFuyoshaData
    ''' <summary>
    ''' R̈˗lf[^
    ''' </summary>
    Public Property NkyShainFuyoNinzu As NkyShainFuyoNinzuData
    ''' <summary>
    ''' Rїm׃f[^
    ''' </summary>
    Public Property NkyKyuyoMeisai As NkyKyuyoMeisaiData

    ''' <summary>
    ''' Rїm׍f[^
    ''' </summary>
    Public Property NkyKyuyoMeisaiKojo As NkyKyuyoMeisaiKojoData
    ''' <summary>
    ''' R㗘m׃f[^
    ''' </summary>
    Public Property NkyShoyoMeisai As NkyShoyoMeisaiData
    ''' <summary>
    ''' R㗘m׍f[^
    ''' </summary>
    Public Property NkyShoyoMeisaiKojo As NkyShoyoMeisaiKojoData
    ''' <summary>
    ''' ł捞f[^
    ''' </summary>
    Public Property NkyGensen As NkyGensenData


    ''' <summary>
    ''' f[^Zbg
    ''' </summary>
    ''' <param name="typeDataSetId">wf[^Zbhָb</param>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' The argument is matched against the type names of the thirteen dataset properties, and
        ' the matching property is returned as it currently stands. A recognised name still yields
        ' Nothing if its property was never set or has been cleared by Dispose.
        Select Case typeDataSetId
            Case "CmmKomonsakiInfoData"
                Return Me.CmmKomonsakiInfo
            Case "NkyBasicInfoData"
                Return Me.NkyBasicInfo
            Case "NkyBukaData"
                Return Me.NkyBuka
            Case "NkyYakushokuData"
                Return Me.NkyYakushoku
            Case "NkyShainInfoData"
                Return Me.NkyShainInfo
            Case "NkyShainHaigushaData"
                Return Me.NkyShainHaigusha
            Case "NkyShainFuyoshaData"
                Return Me.NkyShainFuyosha
            Case "NkyShainFuyoNinzuData"
                Return Me.NkyShainFuyoNinzu
            Case "NkyKyuyoMeisaiData"
                Return Me.NkyKyuyoMeisai
            Case "NkyKyuyoMeisaiKojoData"
                Return Me.NkyKyuyoMeisaiKojo
            Case "NkyShoyoMeisaiData"
                Return Me.NkyShoyoMeisai
            Case "NkyShoyoMeisaiKojoData"
                Return Me.NkyShoyoMeisaiKojo
            Case "NkyGensenData"
                Return Me.NkyGensen
            ' An unrecognised name also ends in Nothing rather than an exception, so a caller
            ' cannot tell a misspelt type name from an empty property.
            Case Else
                Return Nothing
        End Select

    End Function

    '' <summary>
    '' fXgN^
    '' </summary>
    '' <remarks>tB[hStỐőɌĂяo</remarks>
    Public Sub Dispose()

        ' Each property is tested for Nothing first, so datasets that were never filled are
        ' skipped. It is then cleared, so calling this method again skips it, and FindDataset
        ' returns Nothing for it afterwards.
        If Not Me.CmmKomonsakiInfo Is Nothing Then
            Me.CmmKomonsakiInfo.Dispose()
            Me.CmmKomonsakiInfo = Nothing
        End If
        If Not Me.NkyBasicInfo Is Nothing Then
            Me.NkyBasicInfo.Dispose()
            Me.NkyBasicInfo = Nothing
        End If
        If Not Me.NkyBuka Is Nothing Then
            Me.NkyBuka.Dispose()
            Me.NkyBuka = Nothing
        End If
        If Not Me.NkyYakushoku Is Nothing Then
            Me.NkyYakushoku.Dispose()
            Me.NkyYakushoku = Nothing
        End If
        If Not Me.NkyShainInfo Is Nothing Then
            Me.NkyShainInfo.Dispose()
            Me.NkyShainInfo = Nothing
        End If
        If Not Me.NkyShainHaigusha Is Nothing Then
            Me.NkyShainHaigusha.Dispose()
            Me.NkyShainHaigusha = Nothing
        End If
        If Not Me.NkyShainFuyosha Is Nothing Then
            Me.NkyShainFuyosha.Dispose()
            Me.NkyShainFuyosha = Nothing
        End If
        If Not Me.NkyShainFuyoNinzu Is Nothing Then
            Me.NkyShainFuyoNinzu.Dispose()
            Me.NkyShainFuyoNinzu = Nothing
        End If
        If Not Me.NkyKyuyoMeisai Is Nothing Then
            Me.NkyKyuyoMeisai.Dispose()
            Me.NkyKyuyoMeisai = Nothing
        End If
        If Not Me.NkyKyuyoMeisaiKojo Is Nothing Then
            Me.NkyKyuyoMeisaiKojo.Dispose()
            Me.NkyKyuyoMeisaiKojo = Nothing
        End If
        If Not Me.NkyShoyoMeisai Is Nothing Then
            Me.NkyShoyoMeisai.Dispose()
            Me.NkyShoyoMeisai = Nothing
        End If
        If Not Me.NkyShoyoMeisaiKojo Is Nothing Then
            Me.NkyShoyoMeisaiKojo.Dispose()
            Me.NkyShoyoMeisaiKojo = Nothing
        End If
        ' The datasets are released in declaration order. If one Dispose call throws, the
        ' properties after it keep their references and are left undisposed.
        If Not Me.NkyGensen Is Nothing Then
            Me.NkyGensen.Dispose()
            Me.NkyGensen = Nothing
        End If

    End Sub
End Class
