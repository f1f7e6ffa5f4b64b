Imports Jalnorex.Ixvorio.Framework.Library

Public Class NullReplaceTests

    <Fact>
    Public Sub DBNullBecomesTheEmptyValueOfEachType()
        ' DBNull becomes "", 0, 0D or False, depending on the target type.
        Assert.Equal("", NullReplace.NStr(DBNull.Value))
        Assert.Equal(0, NullReplace.NInt(DBNull.Value))
        Assert.Equal(0D, NullReplace.NDec(DBNull.Value))
        Assert.False(NullReplace.NBool(DBNull.Value))
        ' "12.7" is rounded up to 13, not truncated to 12.
        Assert.Equal(13, NullReplace.NInt("12.7"))
    End Sub

End Class
