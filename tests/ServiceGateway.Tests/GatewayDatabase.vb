''' <summary>The database of the gateway tests (see StandInDatabase).</summary>
Public Class GatewayDatabase
    Inherits StandInDatabase
End Class

<CollectionDefinition("Pap05DB_GW")>
Public Class GatewayDatabaseCollection
    Implements ICollectionFixture(Of GatewayDatabase)
End Class
