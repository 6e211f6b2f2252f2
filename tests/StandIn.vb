Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports tellaZo.SqlServer

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) on the port that App.config names, with a fresh
''' data folder, so New LegalesDataContext() reaches it as it would reach SQL Server.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Private ReadOnly server As TdsServer
    Private ReadOnly setting As New SqlConnectionStringBuilder(
        ConfigurationManager.ConnectionStrings("tellaZo.My.MySettings.LegalesConnectionString1").ConnectionString)

    Public Sub New()
        Dim port = Integer.Parse(setting.DataSource.Split(","c)(1))
        server = New TdsServer(port, Path.Combine(Path.GetTempPath(), "tellaZo-tests-" & Guid.NewGuid().ToString("N")))
        server.Start()
        ' Mono's settings provider reads only the entry program's config file, and the test host has
        ' none, so the App.config entry is handed to My.Settings here.
        Global.tellaZo.My.MySettings.Default("LegalesConnectionString1") = setting.ConnectionString
    End Sub

    ''' <summary>Leaves the server with master alone, as a new one starts.</summary>
    Public Sub Empty()
        SqlConnection.ClearAllPools()
        If server.Exists(setting.InitialCatalog) Then server.Drop(setting.InitialCatalog)
    End Sub

    Public Sub EnsureDatabase()
        Using db As New LegalesDataContext()
            If Not db.DatabaseExists() Then db.CreateDatabase()
        End Using
    End Sub

    ''' <summary>Inserts the entities, with what they hold, in one SubmitChanges of a new context.</summary>
    Public Shared Sub Save(ParamArray entities As Object())
        Using db As New LegalesDataContext()
            For Each entity In entities
                db.GetTable(entity.GetType()).InsertOnSubmit(entity)
            Next
            db.SubmitChanges()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Stop()
    End Sub
End Class

<CollectionDefinition("Legales")>
Public Class LegalesCollection
    Implements ICollectionFixture(Of StandIn)
End Class
