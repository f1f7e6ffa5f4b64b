''' <summary>
''' Year-end income tax adjustment (年末調整) of NkyGensenInputBusinessLogic.Calc, called as the
''' gateway NkyGensenInputBusinessLogicGW.Calc calls it: the screen's DataSet in, the same DataSet
''' with M_NkyGensen and M_NkyShainInfo filled out. Figures worked out by hand from the rules.
''' </summary>
Public Class GensenInputCalcTests

    Private Shared ReadOnly ShainColumns As String() = {"KanriID", "Birthday", "HonGakuseiKbn", "HonKafuKbn", "HonShogaiKbn", "NenchoCalcKbn", "NenchoCalcResultKbn", "NenchoHaiKojoKbn", "NenchoHaiKojoKbnResult", "NyushaYmd", "ShahoShinkokuKojo", "ShahoShokiboKyuyoKojo", "ShahoShokiboShinkokuKojo", "TaishokuYmd", "ZeigakuhyoKbn", "ZenshokuKaishaName", "ZenshokuSanshutsuZeigaku", "ZenshokuShakaiHokenryo", "ZenshokuSoshikyugaku", "ZenshokuTaishokuYmd"}
    Private Shared ReadOnly GensenColumns As String() = {"KanriID", "FuyoOtherSu", "FuyoOtherSuJu", "FuyoRojinSu", "FuyoRojinSuJu", "FuyoRojinSuUchi", "FuyoTokuteiSu", "FuyoTokuteiSuJu", "GensenChoshuZei", "HaiGokeiShotoku", "HaiKokugaiFuyoKbn", "HaiName", "HaiNameFurigana", "HaiTokubetsuKojo", "HiKyojushaSu", "HiKyojushaSuKbn", "JishinHokenKojo", "JutakuKariireKinTokubetsuKojo", "JutakuKariireKinTokubetsuKojoTekiyoSu", "JutakuKariireKinTokubetsuKojoTekiyoSuKbn", "KojoTaishoHaigushaUmu", "KyojuKaishiYmd1", "KyojuKaishiYmd2", "MiseinenKbn", "NenchoNenzeigaku", "NenshoSu", "NenshoSuKbn", "PrtGakuseiKbn", "PrtKafuKbn", "SanshutsuShotokuzeigaku", "SashihikiKafusokugaku", "SeimeiHokenKojo", "ShakaiHokenryo", "ShakaiHokenryoKbn", "ShakaiHokenryoUchi", "ShakaiHokenryoUchiKbn", "ShiboTaishokuKbn", "ShiharaiKingaku", "ShiharaiKingakuKbn", "ShogaiOtherSu", "ShogaiOtherSuKbn", "ShogaiTokubetsuSu", "ShogaiTokubetsuSuKbn", "ShogaiTokubetsuSuUchi", "ShogaiTokubetsuSuUchiKbn", "ShotokuKojoTotal", "ShotokuKojogoKingaku", "ShushokuKbn", "ShushokuYmd", "TaishokuKbn", "TaishokuYmd", "Tekiyo", "TekiyoKbn", "TekiyoZenshoku1", "TekiyoZenshoku2", "ZeigakuTotal"}
    Private Shared ReadOnly HaigushaColumns As String() = {"KanriID", "HaiKbn", "HaiKokugaiFuyoKbn", "HaiName", "HaiNameFurigana", "HaiRojinResultKbn", "HaiShogaiKbn"}
    Private Shared ReadOnly FuyoNinzuColumns As String() = {"KanriID", "FuyoRojinsu", "FuyoRoshinsu", "FuyoShogaiDotokuSu", "FuyoShogaiTokuSu", "FuyoShogaiTotal", "FuyoTokuteisu", "FuyoTotal", "Nenshosu"}
    Private Shared ReadOnly FuyoshaColumns As String() = {"KanriID", "FuyoID", "FuyoKokugaiFuyoKbn", "FuyoName", "FuyoResultKbn"}
    Private Shared ReadOnly MeisaiColumns As String() = {"KanriID", "KazeiTaisho", "ShahoKei"}
    Private Shared ReadOnly KojoColumns As String() = {"KanriID", "KoumokuKbn", "KoumokuZokuseiCode", "KoumokuSetteichi"}

    ''' <summary>One employee (KanriID 1) on the monthly table 甲, with salary rows of the given
    ''' taxable amounts, the given social insurance and the given withheld tax.</summary>
    Private Shared Function CreateData(ByVal kazeiTaisho As Decimal(), ByVal shahoKei As Decimal, ByVal gensenZei As Decimal) As DataSet
        Dim ds As New DataSet()
        AddTable(ds, "M_NkyShainInfo", ShainColumns)
        AddTable(ds, "M_NkyGensen", GensenColumns)
        AddTable(ds, "M_NkyShainHaigusha", HaigushaColumns)
        AddTable(ds, "M_NkyShainFuyoNinzu", FuyoNinzuColumns)
        AddTable(ds, "M_NkyShainFuyosha", FuyoshaColumns)
        AddTable(ds, "T_NkyKyuyoMeisai", MeisaiColumns)
        AddTable(ds, "T_NkyShoyoMeisai", MeisaiColumns)
        AddTable(ds, "T_NkyKyuyoMeisaiKojo", KojoColumns)
        AddTable(ds, "T_NkyShoyoMeisaiKojo", KojoColumns)

        AddRow(ds, "M_NkyShainInfo", "KanriID", 1, "NenchoCalcKbn", "1", "ZeigakuhyoKbn", "1", "NenchoHaiKojoKbn", "0")
        AddRow(ds, "M_NkyGensen", "KanriID", 1)
        AddRow(ds, "M_NkyShainHaigusha", "KanriID", 1, "HaiKbn", False)
        AddRow(ds, "M_NkyShainFuyoNinzu", "KanriID", 1, "FuyoRojinsu", 0, "FuyoRoshinsu", 0, "FuyoShogaiDotokuSu", 0, "FuyoShogaiTokuSu", 0, "FuyoShogaiTotal", 0, "FuyoTokuteisu", 0, "FuyoTotal", 0, "Nenshosu", 0)
        For i As Integer = 0 To kazeiTaisho.Length - 1
            AddRow(ds, "T_NkyKyuyoMeisai", "KanriID", 1, "KazeiTaisho", kazeiTaisho(i), "ShahoKei", If(i = 0, shahoKei, 0D))
        Next
        AddRow(ds, "T_NkyKyuyoMeisaiKojo", "KanriID", 1, "KoumokuKbn", "4", "KoumokuZokuseiCode", "007", "KoumokuSetteichi", gensenZei)
        Return ds
    End Function

    Private Shared Sub AddTable(ByVal ds As DataSet, ByVal name As String, ByVal columns As String())
        Dim table As DataTable = ds.Tables.Add(name)
        For Each c As String In columns
            table.Columns.Add(c, GetType(Object))
        Next
    End Sub

    Private Shared Sub AddRow(ByVal ds As DataSet, ByVal tableName As String, ByVal ParamArray values As Object())
        Dim row As DataRow = ds.Tables(tableName).NewRow()
        For i As Integer = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        ds.Tables(tableName).Rows.Add(row)
    End Sub

    Private Shared Function CreateContext() As NkyUserContextData
        Dim context As New NkyUserContextData()
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.FromJigyoNendo = New Date(2024, 1, 1)
        context.Komonsaki.ToJigyoNendo = New Date(2024, 12, 31)
        Return context
    End Function

    Private Shared Function Gensen(ByVal ds As DataSet) As DataRow
        Return ds.Tables("M_NkyGensen").Rows(0)
    End Function

    <Fact>
    Public Sub Calc_AnnualTax_TakesEmploymentDeductionBasicDeductionBracketAndSurtax()
        ' Pay 5,000,000 (two rows), social insurance 80,000, tax withheld 210,000.
        ' Employment income: 5,000,000 x 0.8 - 540,000 = 3,460,000.
        ' Deductions: 80,000 + basic 380,000 = 460,000; taxable 3,000,000 (whole thousands).
        ' Tax: 3,000,000 x 10% - 97,500 = 202,500; x 1.021 = 206,752.5, cut to hundreds: 206,700.
        ' Balance: 206,700 - 210,000 = -3,300 (refund).
        Dim ds As DataSet = CreateData({2500000D, 2500000D}, 80000D, 210000D)

        Dim result As DataSet = New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Dim row As DataRow = Gensen(result)
        Assert.Equal(5000000D, CDec(row("ShiharaiKingaku")))
        Assert.Equal(3460000D, CDec(row("ShotokuKojogoKingaku")))
        Assert.Equal(460000D, CDec(row("ShotokuKojoTotal")))
        Assert.Equal(202500D, CDec(row("SanshutsuShotokuzeigaku")))
        Assert.Equal(206700D, CDec(row("NenchoNenzeigaku")))
        Assert.Equal(206700D, CDec(row("GensenChoshuZei")))
        Assert.Equal(-3300D, CDec(row("SashihikiKafusokugaku")))
    End Sub

    <Theory>
    <InlineData(650999, 0)>
    <InlineData(651000, 1000)>
    <InlineData(1619999, 969000)>
    <InlineData(1625500, 974000)>
    <InlineData(3600000, 2340000)>
    Public Sub Calc_EmploymentIncome_RoundsPayDownToTheTableStepBeforeTheRate(ByVal pay As Integer, ByVal expected As Integer)
        ' 1,619,999 -> step 1,000 from 1,619,000 -> 1,619,000 x 0.6 - 2,400 = 969,000.
        ' 1,625,500 -> step 4,000 from 1,624,000 -> 1,624,000 x 0.6 - 400 = 974,000.
        ' 3,600,000 -> 3,600,000 x 0.8 - 540,000 = 2,340,000; 651,000 - 650,000 = 1,000.
        Dim ds As DataSet = CreateData({CDec(pay)}, 0D, 0D)

        Call New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Assert.Equal(CDec(expected), CDec(Gensen(ds)("ShotokuKojogoKingaku")))
    End Sub

    <Fact>
    Public Sub Calc_PayOver20Million_IsLeftOutOfTheAdjustment()
        ' Over 20,000,000 there is no year-end adjustment: the withheld tax stays as withheld.
        Dim ds As DataSet = CreateData({20000001D}, 0D, 4000000D)

        Call New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Assert.False(CBool(ds.Tables("M_NkyShainInfo").Rows(0)("NenchoCalcResultKbn")))
        Assert.Equal(0D, CDec(Gensen(ds)("NenchoNenzeigaku")))
        Assert.Equal(4000000D, CDec(Gensen(ds)("GensenChoshuZei")))
    End Sub

    <Fact>
    Public Sub Calc_SpouseIncome500000_GivesTheSpecialSpouseDeduction260000()
        ' Spouse income 380,001-759,999 gives the special deduction; 500,000-549,999 is 260,000.
        ' It is not the ordinary spouse deduction, so the slip's spouse box stays "0".
        Dim ds As DataSet = CreateData({3000000D}, 0D, 0D)
        ds.Tables("M_NkyShainHaigusha").Rows(0)("HaiKbn") = True
        Gensen(ds)("HaiGokeiShotoku") = 500000D

        Call New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Assert.Equal("1", CStr(ds.Tables("M_NkyShainInfo").Rows(0)("NenchoHaiKojoKbnResult")))
        Assert.Equal(260000D, CDec(Gensen(ds)("HaiTokubetsuKojo")))
        Assert.Equal("0", CStr(Gensen(ds)("KojoTaishoHaigushaUmu")))
    End Sub

    <Fact>
    Public Sub Calc_MonthlyTableOtsu_HasNoAdjustment()
        ' 乙欄 employees are never adjusted, whatever NenchoCalcKbn says.
        Dim ds As DataSet = CreateData({3000000D}, 0D, 90000D)
        ds.Tables("M_NkyShainInfo").Rows(0)("ZeigakuhyoKbn") = "2"

        Call New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Assert.False(CBool(ds.Tables("M_NkyShainInfo").Rows(0)("NenchoCalcResultKbn")))
        Assert.Equal(90000D, CDec(Gensen(ds)("GensenChoshuZei")))
    End Sub

    <Theory>
    <InlineData(1, False)>
    <InlineData(2, True)>
    Public Sub Calc_BornInJanuary2005_IsMinorOnlyWhenNot20ByTheYearEnd(ByVal day As Integer, ByVal minor As Boolean)
        ' Born 2005-01-01: 20 on 2024-12-31, the day before the birthday, so not a minor.
        ' Born 2005-01-02: 20 only on 2025-01-01, so still a minor at the year's end.
        Dim ds As DataSet = CreateData({3000000D}, 0D, 0D)
        ds.Tables("M_NkyShainInfo").Rows(0)("Birthday") = New Date(2005, 1, day)

        Call New NkyGensenInputBusinessLogic().Calc(CreateContext(), ds)

        Assert.Equal(minor, CBool(Gensen(ds)("MiseinenKbn")))
    End Sub

End Class
