''' <summary>Values that entities compute by querying the database themselves, through New LegalesDataContext().</summary>
<Collection("Legales")>
Public Class EntityLookupTests
    ''' <summary>
    ''' xUnit builds a new instance for every test, so EnsureDatabase runs before each test here.
    ''' StandIn.Save then has the schema in place.
    ''' </summary>
    Public Sub New(standIn As StandIn)
        standIn.EnsureDatabase()
    End Sub

    ''' <summary>
    ''' Only the type, date and amount matter to the computed claim values, so the other event
    ''' fields are left at their defaults.
    ''' </summary>
    Private Shared Function Evento(tipo As Integer, fecha As Date, monto As Decimal?) As rNovedades
        Return New rNovedades With {.idTipoNovedad = tipo, .fecha = fecha, .montoReclamado = monto}
    End Function

    <Fact>
    Public Sub ClaimTakesItsOpeningDateAmountAndInsurerFromTheDatabase()
        Dim reclamo As New rReclamos With {.titulo = "Choque en Av. Mitre", .pHeader = New pHeader With {.SiniestroCia = 501}}
        ' The expected values pin the rules. The opening date is the type-64 event's date, not the
        ' later type-5 one. The amount is the type-10 event's 250, not the 100 of type 1 or the
        ' 999 of type 64.
        For Each novedad In {Evento(1, New Date(2026, 1, 10), 100D), Evento(10, New Date(2026, 2, 10), 250D),
                             Evento(19, New Date(2026, 2, 20), 0D), Evento(64, New Date(2026, 3, 10), 999D),
                             Evento(5, New Date(2026, 4, 10), 777D)}
            reclamo.rNovedades.Add(novedad)
        Next
        ' This claim shares the report and has its own type-1 event of 555. The assertions show
        ' that it does not leak into the first claim's values, so lookups are per claim.
        Dim otro As New rReclamos With {.titulo = "Otro", .pHeader = reclamo.pHeader}
        otro.rNovedades.Add(Evento(1, New Date(2026, 5, 1), 555D))
        ' With no events at all, the claim reads Date.MinValue and 0 rather than failing or giving
        ' Nothing.
        Dim sinEventos As New rReclamos With {.titulo = "Sin eventos", .pHeader = reclamo.pHeader}
        Dim aseguradora As New tCiaDeSeguro With {.CiaDeSeguro = "La Segunda"}
        StandIn.Save(reclamo, otro, sinEventos, aseguradora)
        ' This needs the ids that the first Save filled in, so it must come after it. The insurer
        ' reaches the claim only through this rCiaDeSeguro row, whose idRecupero holds the claim
        ' id.
        StandIn.Save(New rCiaDeSeguro With {.idCiaDeSeguro = aseguradora.idCiaDeSeguro, .idRecupero = reclamo.idReclamo})

        ' As a screen's loop does: each value opens its own connection while the loop's is still open.
        Dim leidos As New Dictionary(Of Integer, Object())
        Using db As New LegalesDataContext()
            For Each r In db.rReclamos
                ' Both values are read inside the loop, while the enumeration is still pulling
                ' rows. They are stored in the dictionary because the entities are not used after
                ' the context closes.
                leidos(r.idReclamo) = {r.fechaUltApertura, r.montoReclamado}
            Next
        End Using
        Assert.Equal({New Date(2026, 3, 10), 250D}, leidos(reclamo.idReclamo))
        Assert.Equal({Date.MinValue, 0D}, leidos(sinEventos.idReclamo))
        ' These are read on the object that was saved, outside any context. The property must
        ' therefore query on its own. Without a link row it gives Nothing and 0.
        Assert.Equal("La Segunda", reclamo.ciaSeguro)
        Assert.Equal(aseguradora.idCiaDeSeguro, reclamo.idCiaSeguroMETA)
        Assert.Null(sinEventos.ciaSeguro)
        Assert.Equal(0, sinEventos.idCiaSeguroMETA)
    End Sub

    <Fact>
    Public Sub EventLoadsItsClaimReportAndTypeForItsLabels()
        Dim reclamo As New rReclamos With {.titulo = "Lesiones", .pHeader = New pHeader With {.SiniestroCia = 7788}}
        Dim novedad = Evento(42, New Date(2026, 6, 1), Nothing)
        reclamo.rNovedades.Add(novedad)
        ' The type row is saved in the same call. Its Rubro reaches the event only through the
        ' shared idTipoNovedad 42.
        StandIn.Save(reclamo, New tTipoNovedad With {.idTipoNovedad = 42, .Novedad = "Apertura judicial", .Rubro = "Judicial"})

        Using db As New LegalesDataContext()
            Dim leida = db.rNovedades.Single(Function(n) n.idNovedad = novedad.idNovedad)
            Assert.Equal(7788, leida.nroSiniestro)
            ' idParte is the report's id as text, so it is compared with CStr of Idheader.
            Assert.Equal(CStr(reclamo.pHeader.Idheader), leida.idParte)
            Assert.Equal("Lesiones", leida.tituloReclamo)
            Assert.Equal("Judicial", leida.rubro)
        End Using
    End Sub

    <Fact>
    Public Sub PreliminaryNoteNamesItsInjuredPartyByType()
        Dim lesionado As New pLesionados With {.ApellidoLesionado = "Diaz", .NombreLesionado = "Ana"}
        Dim vehiculo As New pVehiculo With {.NombreConductor = "Ruben Sosa"}
        Dim propiedad As New pPropiedad With {.NombrePropietario = "Kiosco Luz"}
        StandIn.Save(lesionado, vehiculo, propiedad)

        ' The type letter picks the table. L joins surname, a space and given name. V gives the
        ' driver and P gives the owner. Any other letter gives Nothing even when the id is valid.
        Assert.Equal("Diaz Ana", New pNotasPreliminares With {.tipoDamnificado = "L"c, .idDamnificado = lesionado.idRegistro}.Damnificado)
        Assert.Equal("Ruben Sosa", New pNotasPreliminares With {.tipoDamnificado = "V"c, .idDamnificado = vehiculo.idRegistro}.Damnificado)
        Assert.Equal("Kiosco Luz", New pNotasPreliminares With {.tipoDamnificado = "P"c, .idDamnificado = propiedad.idRegistro}.Damnificado)
        Assert.Null(New pNotasPreliminares With {.tipoDamnificado = "X"c, .idDamnificado = lesionado.idRegistro}.Damnificado)
        ' A note whose injured party has no id, or whose record is gone, names nobody.
        For Each tipo In "LVP"
            ' With idDamnificado left at its default, no record matches, and every type letter
            ' gives Nothing.
            Assert.Null(New pNotasPreliminares With {.tipoDamnificado = tipo}.Damnificado)
        Next
    End Sub

    ''' <summary>
    ''' Builds the chain of change, order line, order and depot. Nothing as the depot gives a chain
    ''' that ends without one.
    ''' </summary>
    Private Shared Function Cambio(deposito As stDepositos) As stCambioCubiertas
        Dim orden As New stOrdenGomeria With {.stDepositos = deposito}
        Return New stCambioCubiertas With {.stOrdenGomeriaDetalle = New stOrdenGomeriaDetalle With {.stOrdenGomeria = orden}}
    End Function

    <Fact>
    Public Sub TyreWriteOffFindsItsDepotInEachBranch()
        Dim central As New stDepositos With {.idDeposito = 11, .Deposito = "Central"}
        Dim norte As New stDepositos With {.idDeposito = 12, .Deposito = "Norte"}
        Dim sur As New stDepositos With {.idDeposito = 13, .Deposito = "Sur"}
        Dim oeste As New stDepositos With {.idDeposito = 14, .Deposito = "Oeste"}
        Dim coche As New mCoches With {.id = 40, .idCabecera = 5}
        Dim cabecera As New tDepositoCabecera With {.idCabecera = 5, .stDepositos = oeste}
        ' There are eight routes. A direct change leads to Central and a shipment's change to
        ' Norte. A "d" batch gives depot 13, Sur. A "b" batch goes from coach 40 through header 5
        ' to Oeste, 14. The other four find no depot.
        Dim bajas = {
            New stBajas With {.stCambioCubiertas = Cambio(central)},
            New stBajas With {.stEnvioCubiertas = New stEnvioCubiertas With {.stCambioCubiertas = Cambio(norte)}},
            New stBajas With {.stPartidas = New stPartidas With {.where = "d"c, .idWhere = sur.idDeposito}},
            New stBajas With {.stPartidas = New stPartidas With {.where = "b"c, .idWhere = coche.id}},
            New stBajas With {.stPartidas = New stPartidas With {.where = "d"c, .idWhere = 99}},
            New stBajas With {.stPartidas = New stPartidas With {.where = "x"c, .idWhere = 1}},
            New stBajas With {.stEnvioCubiertas = New stEnvioCubiertas()},
            New stBajas With {.stCambioCubiertas = Cambio(Nothing)}}
        StandIn.Save({central, norte, sur, oeste, coche, cabecera}.Concat(bajas).ToArray())

        Using db As New LegalesDataContext()
            ' Each row is read again by id in a new context, so the labels are computed from
            ' database rows and not from the objects built above.
            Dim leidas = bajas.Select(Function(b) db.stBajas.Single(Function(r) r.id = b.id)).ToList()
            Assert.Equal({"Central", "Norte", "Sur", "Oeste", "", "", "", ""}, leidas.Select(Function(b) b.Deposito))
            ' For "d" the id is given without looking the depot up; a tyre order with no depot gives -1.
            Assert.Equal({11, 12, 13, 14, 99, -1, -1, -1}, leidas.Select(Function(b) b.idDeposito))
        End Using
    End Sub

    <Fact>
    Public Sub AccidentReportIsSavedWithItsPartiesAndReadBack()
        Dim empresa As New tEmpresa With {.idEmpresa = 3, .Nombre = "Micro Omnibus Quilmes", .NombreAbreviado = "MOQ"}
        Dim parte As New pHeader With {.tEmpresa = empresa, .FechaSiniestro = New Date(2026, 7, 14), .SiniestroCia = 9001}
        parte.pVehiculo.Add(New pVehiculo With {.NombreConductor = "Luis Vera"})
        parte.pLesionados.Add(New pLesionados With {.ApellidoLesionado = "Paz", .NombreLesionado = "Eva"})
        parte.pPropiedad.Add(New pPropiedad With {.NombrePropietario = "Panaderia Sol"})
        parte.pTestigos.Add(New pTestigos With {.NombreTestigo = "Juan", .ApellidoTestigo = "Gil"})
        ' The trailing "//" leaves an empty piece, which is skipped, so cantDocs reads back as 1.
        parte.pNotas.Add(New pNotas With {.Nota = "Denuncia hecha", .documento = "acta.pdf//"})
        StandIn.Save(parte)
        Assert.True(parte.Idheader > 0)
        ' Save must fill in the generated header id and copy it into each child's key. The testigo
        ' key is named idheader and the note key idParte.
        Assert.Equal(parte.Idheader, parte.pVehiculo.Single().idHeader)
        Assert.Equal(parte.Idheader, parte.pLesionados.Single().idHeader)
        Assert.Equal(parte.Idheader, parte.pPropiedad.Single().idHeader)
        Assert.Equal(parte.Idheader, parte.pTestigos.Single().idheader)
        Assert.Equal(parte.Idheader, parte.pNotas.Single().idParte)

        Using db As New LegalesDataContext()
            Dim leido = db.pHeader.Single(Function(p) p.Idheader = parte.Idheader)
            ' EmpresaAbreviada comes through the company association, set up by idEmpresa 3.
            Assert.Equal("MOQ", leido.EmpresaAbreviada)
            Assert.Equal(New Date(2026, 7, 14), leido.FechaSiniestro.Value)
            Assert.Equal("Luis Vera", leido.pVehiculo.Single().NombreConductor)
            Assert.Equal("Paz", leido.pLesionados.Single().ApellidoLesionado)
            Assert.Equal("Panaderia Sol", leido.pPropiedad.Single().NombrePropietario)
            Assert.Equal("Gil", leido.pTestigos.Single().ApellidoTestigo)
            Assert.Equal(1, leido.pNotas.Single().cantDocs)
        End Using
    End Sub
End Class
