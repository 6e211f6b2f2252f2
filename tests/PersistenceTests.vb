' Round-trips rows through LINQ to SQL: each test writes through StandIn.Save or raw commands and
' then opens a fresh LegalesDataContext to read, edit or delete. The fresh context means values
' come from the database and not from a context's cache of objects. A corrective order is followed
' through its whole life, and two contexts editing one row must raise a change conflict. Parents
' must come back with their child lines, and report views are read column by column with their CLR
' types.
Imports System.Data.Linq

''' <summary>Rows saved and read back through New LegalesDataContext(), against the SQL Server stand-in.</summary>
<Collection("Legales")>
Public Class PersistenceTests
    Public Sub New(standIn As StandIn)
        standIn.EnsureDatabase()
    End Sub

    ''' <summary>
    ''' Saves an order with two lines and returns it with the ids that Save filled in. The time of
    ''' day is set so the read-back also checks that it survives.
    ''' </summary>
    Private Shared Function NewCorrectiveOrder() As mCorrectivo
        Dim orden As New mCorrectivo With {.idCoche = 12, .fecha = New Date(2026, 3, 4, 10, 30, 0), .informante = "Gomez",
                                           .finalizada = False, .fechaVencimiento = New Date(2026, 4, 1)}
        orden.mCorrectivoDetalle.Add(New mCorrectivoDetalle With {.observaciones = "Frenos", .finalizado = False})
        orden.mCorrectivoDetalle.Add(New mCorrectivoDetalle With {.observaciones = "Luces", .finalizado = False})
        StandIn.Save(orden)
        Return orden
    End Function

    <Fact>
    Public Sub CorrectiveOrderIsSavedReadEditedAndDeletedWithItsLines()
        Dim orden = NewCorrectiveOrder()
        Assert.True(orden.id > 0)
        Assert.All(orden.mCorrectivoDetalle, Sub(linea) Assert.Equal(orden.id, linea.idCorrectivo))
        ' Each line must get its own generated id as well as the order's id.
        Assert.NotEqual(orden.mCorrectivoDetalle(0).id, orden.mCorrectivoDetalle(1).id)

        Using db As New LegalesDataContext()
            Dim leida = db.mCorrectivo.Single(Function(o) o.id = orden.id)
            Assert.Equal(New Date(2026, 3, 4, 10, 30, 0), leida.fecha.Value)
            Assert.Equal(New Date(2026, 4, 1), leida.fechaVencimiento.Value)
            ' Row order from the database is not guaranteed, so the descriptions are sorted before
            ' comparing.
            Assert.Equal({"Frenos", "Luces"}, leida.mCorrectivoDetalle.Select(Function(l) l.observaciones).OrderBy(Function(o) o))
            leida.finalizada = True
            db.SubmitChanges()
        End Using
        Using db As New LegalesDataContext()
            Dim leida = db.mCorrectivo.Single(Function(o) o.id = orden.id)
            Assert.True(leida.finalizada)
            ' The lines are queued for deletion together with the order, so the last context finds
            ' neither.
            db.mCorrectivoDetalle.DeleteAllOnSubmit(leida.mCorrectivoDetalle)
            db.mCorrectivo.DeleteOnSubmit(leida)
            db.SubmitChanges()
        End Using
        Using db As New LegalesDataContext()
            Assert.False(db.mCorrectivo.Any(Function(o) o.id = orden.id))
            Assert.Equal(0, db.mCorrectivoDetalle.Count(Function(l) l.idCorrectivo = orden.id))
        End Using
    End Sub

    <Fact>
    Public Sub EditOfARowThatAnotherContextChangedIsAConflict()
        Dim orden = NewCorrectiveOrder()
        ' Each context tracks its own copy with the original values. The second context submits
        ' first, so the first one's update no longer matches the stored row and LINQ to SQL throws
        ' ChangeConflictException.
        Using primero As New LegalesDataContext(), segundo As New LegalesDataContext()
            Dim mia = primero.mCorrectivo.Single(Function(o) o.id = orden.id)
            Dim otra = segundo.mCorrectivo.Single(Function(o) o.id = orden.id)
            otra.informante = "Perez"
            segundo.SubmitChanges()
            mia.informante = "Lopez"
            Assert.Throws(Of ChangeConflictException)(Sub() primero.SubmitChanges())
        End Using
    End Sub

    <Fact>
    Public Sub CompanyIsReadBackWithItsLines()
        ' The company and line ids are given explicitly rather than generated, so the read-back
        ' can look them up by 7.
        Dim empresa As New tEmpresa With {.idEmpresa = 7, .Nombre = "Transportes del Sur", .NombreAbreviado = "TDS", .CodPostal = 1870}
        empresa.tLinea.Add(New tLinea With {.idLinea = 70, .Descripcion = "Linea 70"})
        empresa.tLinea.Add(New tLinea With {.idLinea = 71, .Descripcion = "Linea 71"})
        StandIn.Save(empresa)
        Using db As New LegalesDataContext()
            Dim leida = db.tEmpresa.Single(Function(e) e.idEmpresa = 7)
            Assert.Equal("TDS", leida.NombreAbreviado)
            ' CodPostal is a Short, so the expected value is cast to make Assert.Equal compare
            ' like types.
            Assert.Equal(CShort(1870), leida.CodPostal)
            Assert.Equal({"Linea 70", "Linea 71"}, leida.tLinea.Select(Function(l) l.Descripcion).OrderBy(Function(d) d))
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseNeedIsReadBackWithItsLines()
        Dim necesidad As New stNecesidadCompra With {.fecha = New Date(2026, 2, 1), .observaciones = "Mensual", .idDeposito = 2, .confirmada = True}
        necesidad.stNecesidadCompraDetalle.Add(New stNecesidadCompraDetalle With {.idArticulo = 100, .cantidad = 4})
        necesidad.stNecesidadCompraDetalle.Add(New stNecesidadCompraDetalle With {.idArticulo = 101, .cantidad = 6})
        StandIn.Save(necesidad)
        Using db As New LegalesDataContext()
            Dim leida = db.stNecesidadCompra.Single(Function(n) n.id = necesidad.id)
            Assert.Equal("Mensual", leida.observaciones)
            Assert.True(leida.confirmada)
            ' cantidad is a nullable Short, so .Value is taken after ordering by article to fix
            ' the order.
            Assert.Equal({CShort(4), CShort(6)}, leida.stNecesidadCompraDetalle.OrderBy(Function(d) d.idArticulo).Select(Function(d) d.cantidad.Value))
        End Using
    End Sub

    <Fact>
    Public Sub ReportViewsReadTheirColumnsWithTheirTypes()
        Using db As New LegalesDataContext()
            ' ExecuteCommand turns the {0}-style placeholders into parameters. Each value is
            ' passed with the CLR type that its view column should read back as.
            db.ExecuteCommand("INSERT INTO vStRepuestosConfirmados (idConfirmacion, accion, idUsuarioConfirmacion, cant, precioUltCompra, fechaCierre, enviadoReparar, Desc_Repuesto) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7})",
                              5, CByte(3), CShort(9), 14, 1234.56D, New Date(2026, 5, 6, 7, 8, 0), True, "Filtro de aceite")
            db.ExecuteCommand("INSERT INTO vStStockActual (codRepuesto, stock) VALUES ({0}, {1})", 77, 2.5)
        End Using
        Using db As New LegalesDataContext()
            ' Each assertion checks both the value and its type: Byte, Short, Integer, Decimal, a
            ' DateTime with time of day, Boolean and text.
            Dim fila = db.vStRepuestosConfirmados.Single(Function(v) v.idConfirmacion = 5)
            Assert.Equal(CByte(3), fila.accion)
            Assert.Equal(CShort(9), fila.idUsuarioConfirmacion)
            Assert.Equal(14, fila.cant)
            Assert.Equal(1234.56D, fila.precioUltCompra)
            Assert.Equal(New Date(2026, 5, 6, 7, 8, 0), fila.fechaCierre.Value)
            Assert.True(fila.enviadoReparar)
            Assert.Equal("Filtro de aceite", fila.Desc_Repuesto)
            Assert.Equal(2.5, db.vStStockActual.Single(Function(s) s.codRepuesto = 77).stock)
        End Using
    End Sub
End Class
