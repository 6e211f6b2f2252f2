' Adds read-only computed properties to rNovedades, marked for scaffolded display: a count of
' documents parsed from the documento string, and values read through the linked rReclamos and
' tTipoNovedad records, which must be set before those properties are read.
Imports System.ComponentModel.DataAnnotations

<MetadataType(GetType(novedadesMetadata))> _
Partial Public Class rNovedades


    <ScaffoldColumn(True)> _
    <UIHint("Text")> _
    Public ReadOnly Property cantDocs() As Integer
        Get
            ' VB's <> treats Nothing as equal to "", so a null or empty documento yields 0.
            If Me.documento <> "" Then
                ' Empty pieces are dropped, so "a//b//" and "//a//b" both count 2.
                Return Me.documento.Split(New String() {"//"}, StringSplitOptions.RemoveEmptyEntries).Count
            Else
                Return 0
            End If
        End Get
    End Property

    <ScaffoldColumn(True)> _
    Public ReadOnly Property nroSiniestro() As Integer
        Get
            ' Needs rReclamos and its pHeader set; a null SiniestroCia returns 0.
            Return Me.rReclamos.pHeader.SiniestroCia.GetValueOrDefault()
        End Get
    End Property

    <ScaffoldColumn(True)> _
    <UIHint("Text")> _
    Public ReadOnly Property idParte() As String
        Get
            Return CStr(Me.rReclamos.idParte.Value)
        End Get
    End Property

    <ScaffoldColumn(True)> _
    <UIHint("TextDisable")> _
    Public ReadOnly Property tituloReclamo() As String
        Get
            Return Me.rReclamos.titulo.ToString
        End Get
    End Property

    <ScaffoldColumn(True)> _
    <UIHint("TextDisable")> _
    Public ReadOnly Property rubro() As String
        Get
            Return Me.tTipoNovedad.Rubro
        End Get
    End Property


End Class
