''' <summary>
''' Jobs of menu pages 02 (給与関連処理) and 03 (賞与関連処理), as the program runs them.
''' </summary>
Public Class Page02Tests

    ''' <summary>
    ''' J32 給与明細書出力 (and every print job): F9 hands the report engine the edit class by name
    ''' (NkyKyuyoMeisaiEdit), which it finds in the report assemblies beside the program.
    ''' </summary>
    <Fact>
    Public Sub PayslipEditClassIsFoundBesideTheProgram()
        Dim editType As Type = Jalnorex.Ixvorio.Framework.Report.Engine.ReportController.FindEditType("NkyKyuyoMeisaiEdit")
        Assert.NotNull(editType)
        Assert.Equal("Jalnorex.Ixvorio.Nky.Report.NkyKyuyoMeisaiEdit", editType.FullName)
    End Sub

    ''' <summary>
    ''' J20 テキストファイルコンバート (.xls import): CreateObject("Excel.Application") makes the Excel
    ''' stand-in beside the program, so the screen goes on to read the book instead of switching to CSV.
    ''' </summary>
    <Fact>
    Public Sub ExcelApplicationIsCreatedBesideTheProgram()
        Dim xlApp As Object = CreateObject("Excel.Application")
        Assert.NotNull(xlApp)
        Assert.Equal("Excel.Application", xlApp.GetType().FullName)
    End Sub

End Class
