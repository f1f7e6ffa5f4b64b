Imports Jalnorex.Ixvorio.Framework.Library

Public Class StringsTests

    <Fact>
    Public Sub MidB2DoesNotSplitADoubleByteCharacter()
        ' Bytes are counted as "a" = 1 and each kana = 2; four bytes from byte 1 would cut い in
        ' half, so it is left out and NextByte 4 points at the start of い.
        Dim first As Strings.MidB2Result = Strings.MidB2("aあいう", 1, 4)

        Assert.Equal("aあ", first.Value)
        Assert.Equal(4, first.NextByte)
        ' A length of 0 reads to the end of the string.
        Assert.Equal("いう", Strings.MidB2("aあいう", first.NextByte, 0).Value)
    End Sub

    <Fact>
    Public Sub RSetFormatRightAlignsTheFormattedNumber()
        Assert.Equal("  1,234", Strings.RSetFormat(1234, "#,##0", 7))
        ' "###" formats zero as nothing, so only the padding is left.
        Assert.Equal("   ", Strings.RSetFormat(0, "###", 3))
        Assert.Equal("05", Strings.RSetFormat(5, "00", 2))
    End Sub

End Class
