''' <summary>
''' A gateway of part 005 reaches its business logic (006), which reads the database through its
''' data access class (008).
''' </summary>
<Collection("Pap05DB_GW")>
Public Class NkyGatewayDatabaseTests

    <Fact>
    Public Sub MenuControlRowsComeThroughTheGatewayFromTheDatabase()
        Dim context As New UserContextData
        context.JimushoID = "Jalnorex00"
        context.SubSystemID = "Nky"

        Dim data As NkyMenuControlData = New NkyMenuControlLogicGW().GetMenuControlData(context)

        Dim rows As DataRow() = data.M_NkyMenuControl.Select("MenuID = 'mnuGensenInput'")
        Assert.Equal(1, rows.Length)
        Assert.Equal("給与所得の源泉徴収票入力", rows(0)("MenuName"))
    End Sub

End Class
