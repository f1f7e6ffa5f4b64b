''' <summary>
''' How a report is put out (the caller's choice or the print dialog's). The engine reduces every
''' value to one of five outputs, see ReportController.OutputKindOf: preview (a PDF shown to the
''' user), print, PDF file, Excel book, CSV file.
''' </summary>
Public Enum OutputSyurui
    Preview = 0
    Print = 1
    Pdf = 2
    Excel = 3
    CSV = 4
    PrintPreview = 5
    Print_Preview = 6
    Praview = 7
    PREV = 8
    プレビュー = 9
    Screen = 10
    Report = 11
    Banner = 12
    Direct = 13
    DefaultPrinter = 14
    ClientReport = 15
End Enum

''' <summary>
''' The print kind the screen asks for; the editors read it through ReportCommonInfo.PrintSyurui
''' (e.g. Mizumasi selects the layers of the watermarked slip, ZENMEN the full-face form).
''' </summary>
Public Enum PrintSyurui
    Normal = 0
    Preview = 1
    Direct = 2
    Print = 3
    PrintOnly = 4
    NoPreview = 5
    PrevDisp = 6
    Report = 7
    Chouhyou = 8
    Layout = 9
    Landscape = 10
    Skin = 11
    Banner = 12
    Kanmatsu = 13
    Mishu = 14
    SAIHAKKOU = 15
    ALL = 16
    KariOutput = 17
    umu = 18
    ZENMEN = 19
    Mizumasi = 20
End Enum

''' <summary>The kind of report a screen hands over with OutputInfoCollection.add.</summary>
Public Enum ReportSyurui
    Report = 0
    Preview = 1
    Print = 2
    Pdf = 3
    Excel = 4
    ExcelReport = 5
    MultiReport = 6
    ServerReport = 7
    CrystalReport = 8
    Cr = 9
    REP = 10
    Screen = 11
    Detail = 12
    Seikyu = 13
    Nyuryoku = 14
    CreateNew = 15
    NkyList = 16
    NkyBankEdit = 17
    PaperBT = 18
    ZantenBanner = 19
    ebinfor_Report = 20
    kyotsuKoumokuReport = 21
    HOUKAIOU = 22
End Enum

''' <summary>Horizontal alignment of a text object (EngineBase.TextHAlign).</summary>
Public Enum HAlign
    Left = 0
    Center = 1
    Right = 2
End Enum

''' <summary>Era numbers as DateUtil.JapaneseEra.EraNumber gives them.</summary>
Public Enum EraNames
    Meiji = 1
    Taisho = 2
    Showa = 3
    Heisei = 4
End Enum

''' <summary>How My Numbers are printed, as chosen in the print dialog (frmFwkPrintShijiBase.GetMyNumberKbnSelect).</summary>
Public Enum MyNumberKbn
    ''' <summary>not printed</summary>
    None = 0
    ''' <summary>printed masked</summary>
    Visible = 1
    ''' <summary>printed as they are</summary>
    Output = 2
End Enum
