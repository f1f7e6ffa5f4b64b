''' <summary>The database of the report tests, with the report list the print dialog reads (see StandInDatabase).</summary>
Public Class ReportDatabase
    Inherits StandInDatabase
End Class

<CollectionDefinition("Pap05DB_Report")>
Public Class ReportDatabaseCollection
    Implements ICollectionFixture(Of ReportDatabase)
End Class
