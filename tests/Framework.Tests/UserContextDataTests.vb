Imports Jalnorex.Ixvorio.Framework.Data

Public Class FwkConstTests

    <Fact>
    Public Sub MessageLevelKeepsItsStoredNumbers()
        Assert.Equal(5, CInt(MessageLevel.QuestionCancel))
    End Sub

End Class
