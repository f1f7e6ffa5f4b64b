Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Library

Public Class DateUtilTests

    ''' <summary>
    ''' The constructor runs before each test, so each test copies the config again; the overwrite
    ''' flag keeps a repeated copy from failing.
    ''' </summary>
    Public Sub New()
        ' DateUtil reads its era list from this fixed place; the file ships with 004.
        Dim folder As String = Environment.SystemDirectory & "\MelvoTo\ePAP"
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DateUtil.config"), folder & "\DateUtil.config", True)
    End Sub

    <Fact>
    Public Sub ConvertsBetweenChristianAndJapaneseEra()
        Dim util As New DateUtil()

        ' 1989-01-07 is the last day of Shōwa, so the year is 64, not Heisei 1.
        Dim lastShowa As JapaneseEra = util.ToJapaneseEra(New Date(1989, 1, 7))
        Assert.Equal("昭和", lastShowa.Era)
        Assert.Equal(64, lastShowa.Year)

        Dim reiwa As JapaneseEra = util.ToJapaneseEra(New Date(2020, 3, 31))
        Assert.Equal("令和2年3月31日", reiwa.Text)
        Assert.Equal(CInt(DateUtil.EraNumber.Reiwa), reiwa.EraNumber)

        ' Heisei 1, January 8 is the first day after Shōwa 64, January 7.
        Assert.Equal(New Date(1989, 1, 8), util.ToChristianEra(DateUtil.EraNumber.Heisei, 1, 1, 8))
        ' Heisei 31, April 30 is the last day of Heisei.
        Assert.Equal(New Date(2019, 4, 30), util.ToChristianEra(DateUtil.EraNumber.Heisei, 31, 4, 30))
    End Sub

    <Fact>
    Public Sub LastYearOfAnEraEndsTheDayBeforeTheNextEra()
        Dim util As New DateUtil()

        ' The ranges end where the era ends: Heisei at year 31, month 4; Shōwa 64, January at day
        ' 7.
        Assert.Equal(31, util.GetYearRange("平成").Max)
        Assert.Equal(4, util.GetMonthRange("平成", 31).Max)
        Assert.Equal(7, util.GetDayRange("昭和", 64, 1).Max)
    End Sub

End Class
