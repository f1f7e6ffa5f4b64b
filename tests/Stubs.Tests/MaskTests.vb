Imports GrapeCity.Win.Input

''' <summary>The InputMan stand-in's mask, as 61 社員情報's 郵便番号 takes a zip code.</summary>
Public Class MaskTests

    ''' <summary>
    ''' A zip code typed into the mask "\D{3}-\D{4}" takes its hyphen, as the screens
    ''' store its Text and 04 → 62 prints it (Substring(4, 4)); Value is the input without it.
    ''' </summary>
    <Fact>
    Public Sub TypedZipCodeTakesTheLiteralOfItsPattern()
        Using zip As New TypedMask()
            zip.Format = New MaskFormat("\D{3}-\D{4}", "", "")
            Assert.Null(zip.Value)
            zip.Type("1600023")
            Assert.Equal("160-0023", zip.Text)
            Assert.Equal("1600023", zip.Value)
        End Using
    End Sub

    ''' <summary>The mask, with the keys typed into it.</summary>
    Private Class TypedMask
        Inherits Mask

        Public Sub Type(ByVal keys As String)
            For Each c As Char In keys
                OnKeyPress(New KeyPressEventArgs(c))
            Next
        End Sub
    End Class

End Class
