''' <summary>
''' Checks schema creation on an emptied database. The first context must find no database, create
''' it and then see it. A new context must then find all 225 mapped tables present and empty.
''' </summary>
<Collection("Legales")>
Public Class DatabaseTests
    Private ReadOnly standIn As StandIn

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    <Fact>
    Public Sub CreateDatabaseMakesEveryTableOfTheMapping()
        standIn.Empty()
        Using db As New LegalesDataContext()
            Assert.False(db.DatabaseExists())
            db.CreateDatabase()
            Assert.True(db.DatabaseExists())
        End Using
        Using db As New LegalesDataContext()
            Dim tables = db.Mapping.GetTables().ToList()
            Assert.Equal(225, tables.Count)
            For Each table In tables
                Assert.Empty(db.GetTable(table.RowType.Type).Cast(Of Object)().ToList())
            Next
        End Using
    End Sub
End Class
