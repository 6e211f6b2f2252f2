''' <summary>
''' Checks computed label properties on entities built only in memory, with their associations set
''' directly and nothing saved. Claim labels read report and type data through them, and tyre labels
''' join their parts with " - " or fall back to empty text. Document counts split the documento
''' field, and date display formats come from metadata classes. The checks include the empty cases:
''' a missing company, insurer number, tyre type or location.
''' </summary>
Public Class LabelsTests
    <Fact>
    Public Sub ClaimLabelsReadThroughTheirAssociations()
        Dim header As New pHeader With {.Idheader = 345, .SiniestroCia = 77,
                                        .tEmpresa = New tEmpresa With {.NombreAbreviado = "MOQ"}}
        Dim reclamo As New rReclamos With {.titulo = "Choque", .pHeader = header}
        Dim novedad As New rNovedades With {.rReclamos = reclamo,
                                            .tTipoNovedad = New tTipoNovedad With {.Rubro = "Apertura"}}
        Dim requisito As New rRequisitos With {.rReclamos = reclamo}
        Dim declaracion As New rDeclaracion With {.pHeader = header}

        Assert.Equal("MOQ", header.EmpresaAbreviada)
        Assert.Equal(77, novedad.nroSiniestro)
        ' The header id 345 comes back as the string "345" on events, requirements and
        ' declarations alike.
        Assert.Equal("345", novedad.idParte)
        Assert.Equal("Choque", novedad.tituloReclamo)
        Assert.Equal("Apertura", novedad.rubro)
        Assert.Equal("345", requisito.idParte)
        Assert.Equal("Choque", requisito.tituloReclamo)
        Assert.Equal("345", declaracion.idHeader)

        ' A report with no company yet, and a claim whose report has no insurer number yet.
        Dim nuevo As New pHeader
        ' A header with no company gives empty text, not Nothing. A claim whose header has no
        ' SiniestroCia gives 0.
        Assert.Equal("", nuevo.EmpresaAbreviada)
        Assert.Equal(0, New rNovedades With {.rReclamos = New rReclamos With {.pHeader = nuevo}}.nroSiniestro)
    End Sub

    <Fact>
    Public Sub TyreLabelsJoinTheirPartsOrGiveEmptyText()
        Dim tipo As New stTiposCubiertas With {.Marca = "Fate", .Rodado = "22.5", .Modelo = "R1"}
        Dim partida As New stPartidas With {.nroPartida = "A12", .stTiposCubiertas = tipo,
                                            .stEstado = New stEstado With {.Estado = "Nueva"}}
        Dim sinTipo As New stPartidas With {.nroPartida = "A13", .stEstado = New stEstado With {.Estado = "Nueva"}}
        Dim conUbicacion As New stOrdenGomeriaDetalle With {.stUbicaciones = New stUbicaciones With {.Ubicacion = "DD"}}

        Assert.Equal("Fate - 22.5 - R1", tipo.completo)
        Assert.Equal("A12 - Fate - 22.5 - R1 - Nueva", partida.completo)
        ' One missing part, here the tyre type, blanks the whole label rather than leaving out
        ' that piece.
        Assert.Equal("", sinTipo.completo)
        Assert.Equal("DD", conUbicacion.ubicacion)
        Assert.Equal("", New stOrdenGomeriaDetalle().ubicacion)
    End Sub

    <Fact>
    Public Sub DocumentCountsSkipEmptyPieces()
        ' Splitting "a.pdf//b.pdf//" on "//" yields a.pdf, b.pdf and an empty trailing piece. Only
        ' the two non-empty pieces count. Empty text and Nothing both count 0.
        For Each caso In {New With {.documento = "a.pdf//b.pdf//", .cantidad = 2},
                          New With {.documento = "", .cantidad = 0},
                          New With {.documento = CStr(Nothing), .cantidad = 0}}
            Assert.Equal(caso.cantidad, New rNovedades With {.documento = caso.documento}.cantDocs)
            Assert.Equal(caso.cantidad, New pNotas With {.documento = caso.documento}.cantDocs)
            Assert.Equal(caso.cantidad, New vRequisitos With {.documento = caso.documento}.cantDocs)
        Next
    End Sub

    <Fact>
    Public Sub DatesShowWithTheShortFormatOfTheirMetadata()
        For Each tipo In {GetType(pHeader), GetType(rNovedades)}
            ' Registering the provider lets TypeDescriptor see the attributes from each type's
            ' associated metadata class. Without it DisplayFormatAttribute would not be found. The
            ' registration is process-wide.
            TypeDescriptor.AddProviderTransparent(New AssociatedMetadataTypeTypeDescriptionProvider(tipo), tipo)
        Next
        Dim fechaSiniestro = TypeDescriptor.GetProperties(GetType(pHeader))("FechaSiniestro")
        Dim fecha = TypeDescriptor.GetProperties(GetType(rNovedades))("fecha")
        Assert.Equal("{0:d}", fechaSiniestro.Attributes.OfType(Of DisplayFormatAttribute)().Single().DataFormatString)
        Assert.Equal("{0:d}", fecha.Attributes.OfType(Of DisplayFormatAttribute)().Single().DataFormatString)
    End Sub
End Class
