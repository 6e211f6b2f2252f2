Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rNovedades")>  _
Partial Public Class rNovedades
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _idNovedad As Integer
    
    Private _idReclamo As System.Nullable(Of Integer)
    
    Private _idTipoNovedad As System.Nullable(Of Integer)
    
    Private _Detalle As String
    
    Private _documento As String
    
    Private _fecha As System.Nullable(Of Date)
    
    Private _titulo As String
    
    Private _idMediador As System.Nullable(Of Integer)
    
    Private _idAbogadoEmpresa As System.Nullable(Of Integer)
    
    Private _idAbogadoDamnificado As System.Nullable(Of Integer)
    
    Private _docRequisitosMateriales As String
    
    Private _idJuzgado As System.Nullable(Of Integer)
    
    Private _docDemanda As String
    
    Private _docContestacionDemanda As String
    
    Private _importeDesde As System.Nullable(Of Decimal)
    
    Private _importeHasta As System.Nullable(Of Decimal)
    
    Private _idFormaDePago As System.Nullable(Of Integer)
    
    Private _plazo As System.Nullable(Of Integer)
    
    Private _docCartaReconsideracion As String
    
    Private _importeTotal As System.Nullable(Of Decimal)
    
    Private _detallePago As String
    
    Private _docConvenio As String
    
    Private _docSentencia As String
    
    Private _docLiquidacion As String
    
    Private _camara As String
    
    Private _docApelacion As String
    
    Private _docPresupuesto As String
    
    Private _docCDEnviadas As String
    
    Private _docNotaRecepcion As String
    
    Private _docNotaRecepcionSeguro As String
    
    Private _docNotaReconsideracion As String
    
    Private _idFormaDeCobro As System.Nullable(Of Integer)
    
    Private _idMotivoBaja As System.Nullable(Of Integer)
    
    Private _novedadCerrada As System.Nullable(Of Boolean)
    
    Private _honorarios As System.Nullable(Of Decimal)
    
    Private _idUsuarioBaja As System.Nullable(Of Integer)
    
    Private _fechaBaja As System.Nullable(Of Date)
    
    Private _idUsuarioAlta As System.Nullable(Of Short)
    
    Private _fechaAlta As System.Nullable(Of Date)
    
    Private _montoReclamado As System.Nullable(Of Decimal)
    
    Private _montoEstimado As System.Nullable(Of Decimal)
    
    Private _honAbogado As System.Nullable(Of Decimal)
    
    Private _honMediador As System.Nullable(Of Decimal)
    
    Private _guardadaOK As System.Nullable(Of Boolean)
    
    Private _rReclamos As EntityRef(Of rReclamos)
    
    Private _tAbogados As EntityRef(Of tAbogados)
    
    Private _tAbogados1 As EntityRef(Of tAbogados)
    
    Private _tFormaDeCobro As EntityRef(Of tFormaDeCobro)
    
    Private _tFormaDePago As EntityRef(Of tFormaDePago)
    
    Private _tJuzgado As EntityRef(Of tJuzgado)
    
    Private _tMediador As EntityRef(Of tMediador)
    
    Private _tMotivoBaja As EntityRef(Of tMotivoBaja)
    
    Private _tTipoNovedad As EntityRef(Of tTipoNovedad)
    
    Private _tUsuario As EntityRef(Of tUsuario)
    
    Public Sub New()
        MyBase.New
        Me._rReclamos = CType(Nothing,EntityRef(Of rReclamos))
        Me._tAbogados = CType(Nothing,EntityRef(Of tAbogados))
        Me._tAbogados1 = CType(Nothing,EntityRef(Of tAbogados))
        Me._tFormaDeCobro = CType(Nothing,EntityRef(Of tFormaDeCobro))
        Me._tFormaDePago = CType(Nothing,EntityRef(Of tFormaDePago))
        Me._tJuzgado = CType(Nothing,EntityRef(Of tJuzgado))
        Me._tMediador = CType(Nothing,EntityRef(Of tMediador))
        Me._tMotivoBaja = CType(Nothing,EntityRef(Of tMotivoBaja))
        Me._tTipoNovedad = CType(Nothing,EntityRef(Of tTipoNovedad))
        Me._tUsuario = CType(Nothing,EntityRef(Of tUsuario))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNovedad", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property idNovedad() As Integer
        Get
            Return Me._idNovedad
        End Get
        Set
            If ((Me._idNovedad = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idNovedad = value
                Me.SendPropertyChanged("idNovedad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idReclamo", DbType:="Int")>  _
    Public Property idReclamo() As System.Nullable(Of Integer)
        Get
            Return Me._idReclamo
        End Get
        Set
            If (Me._idReclamo.Equals(value) = false) Then
                If Me._rReclamos.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idReclamo = value
                Me.SendPropertyChanged("idReclamo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoNovedad", DbType:="Int")>  _
    Public Property idTipoNovedad() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoNovedad
        End Get
        Set
            If (Me._idTipoNovedad.Equals(value) = false) Then
                If Me._tTipoNovedad.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idTipoNovedad = value
                Me.SendPropertyChanged("idTipoNovedad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(MAX)")>  _
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set
            If (String.Equals(Me._Detalle, value) = false) Then
                Me.SendPropertyChanging
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_documento", DbType:="VarChar(100)")>  _
    Public Property documento() As String
        Get
            Return Me._documento
        End Get
        Set
            If (String.Equals(Me._documento, value) = false) Then
                Me.SendPropertyChanging
                Me._documento = value
                Me.SendPropertyChanged("documento")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            If (Me._fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_titulo", DbType:="VarChar(200)")>  _
    Public Property titulo() As String
        Get
            Return Me._titulo
        End Get
        Set
            If (String.Equals(Me._titulo, value) = false) Then
                Me.SendPropertyChanging
                Me._titulo = value
                Me.SendPropertyChanged("titulo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMediador", DbType:="Int")>  _
    Public Property idMediador() As System.Nullable(Of Integer)
        Get
            Return Me._idMediador
        End Get
        Set
            If (Me._idMediador.Equals(value) = false) Then
                If Me._tMediador.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idMediador = value
                Me.SendPropertyChanged("idMediador")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAbogadoEmpresa", DbType:="Int")>  _
    Public Property idAbogadoEmpresa() As System.Nullable(Of Integer)
        Get
            Return Me._idAbogadoEmpresa
        End Get
        Set
            If (Me._idAbogadoEmpresa.Equals(value) = false) Then
                If Me._tAbogados.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idAbogadoEmpresa = value
                Me.SendPropertyChanged("idAbogadoEmpresa")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAbogadoDamnificado", DbType:="Int")>  _
    Public Property idAbogadoDamnificado() As System.Nullable(Of Integer)
        Get
            Return Me._idAbogadoDamnificado
        End Get
        Set
            If (Me._idAbogadoDamnificado.Equals(value) = false) Then
                If Me._tAbogados1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idAbogadoDamnificado = value
                Me.SendPropertyChanged("idAbogadoDamnificado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docRequisitosMateriales", DbType:="VarChar(1000)")>  _
    Public Property docRequisitosMateriales() As String
        Get
            Return Me._docRequisitosMateriales
        End Get
        Set
            If (String.Equals(Me._docRequisitosMateriales, value) = false) Then
                Me.SendPropertyChanging
                Me._docRequisitosMateriales = value
                Me.SendPropertyChanged("docRequisitosMateriales")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idJuzgado", DbType:="Int")>  _
    Public Property idJuzgado() As System.Nullable(Of Integer)
        Get
            Return Me._idJuzgado
        End Get
        Set
            If (Me._idJuzgado.Equals(value) = false) Then
                If Me._tJuzgado.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idJuzgado = value
                Me.SendPropertyChanged("idJuzgado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docDemanda", DbType:="VarChar(1000)")>  _
    Public Property docDemanda() As String
        Get
            Return Me._docDemanda
        End Get
        Set
            If (String.Equals(Me._docDemanda, value) = false) Then
                Me.SendPropertyChanging
                Me._docDemanda = value
                Me.SendPropertyChanged("docDemanda")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docContestacionDemanda", DbType:="VarChar(1000)")>  _
    Public Property docContestacionDemanda() As String
        Get
            Return Me._docContestacionDemanda
        End Get
        Set
            If (String.Equals(Me._docContestacionDemanda, value) = false) Then
                Me.SendPropertyChanging
                Me._docContestacionDemanda = value
                Me.SendPropertyChanged("docContestacionDemanda")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_importeDesde", DbType:="Decimal(18,2)")>  _
    Public Property importeDesde() As System.Nullable(Of Decimal)
        Get
            Return Me._importeDesde
        End Get
        Set
            If (Me._importeDesde.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._importeDesde = value
                Me.SendPropertyChanged("importeDesde")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_importeHasta", DbType:="Decimal(18,2)")>  _
    Public Property importeHasta() As System.Nullable(Of Decimal)
        Get
            Return Me._importeHasta
        End Get
        Set
            If (Me._importeHasta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._importeHasta = value
                Me.SendPropertyChanged("importeHasta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idFormaDePago", DbType:="Int")>  _
    Public Property idFormaDePago() As System.Nullable(Of Integer)
        Get
            Return Me._idFormaDePago
        End Get
        Set
            If (Me._idFormaDePago.Equals(value) = false) Then
                If Me._tFormaDePago.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idFormaDePago = value
                Me.SendPropertyChanged("idFormaDePago")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_plazo", DbType:="Int")>  _
    Public Property plazo() As System.Nullable(Of Integer)
        Get
            Return Me._plazo
        End Get
        Set
            If (Me._plazo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._plazo = value
                Me.SendPropertyChanged("plazo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docCartaReconsideracion", DbType:="VarChar(100)")>  _
    Public Property docCartaReconsideracion() As String
        Get
            Return Me._docCartaReconsideracion
        End Get
        Set
            If (String.Equals(Me._docCartaReconsideracion, value) = false) Then
                Me.SendPropertyChanging
                Me._docCartaReconsideracion = value
                Me.SendPropertyChanged("docCartaReconsideracion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_importeTotal", DbType:="Decimal(18,2)")>  _
    Public Property importeTotal() As System.Nullable(Of Decimal)
        Get
            Return Me._importeTotal
        End Get
        Set
            If (Me._importeTotal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._importeTotal = value
                Me.SendPropertyChanged("importeTotal")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detallePago", DbType:="VarChar(5000)")>  _
    Public Property detallePago() As String
        Get
            Return Me._detallePago
        End Get
        Set
            If (String.Equals(Me._detallePago, value) = false) Then
                Me.SendPropertyChanging
                Me._detallePago = value
                Me.SendPropertyChanged("detallePago")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docConvenio", DbType:="VarChar(100)")>  _
    Public Property docConvenio() As String
        Get
            Return Me._docConvenio
        End Get
        Set
            If (String.Equals(Me._docConvenio, value) = false) Then
                Me.SendPropertyChanging
                Me._docConvenio = value
                Me.SendPropertyChanged("docConvenio")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docSentencia", DbType:="VarChar(100)")>  _
    Public Property docSentencia() As String
        Get
            Return Me._docSentencia
        End Get
        Set
            If (String.Equals(Me._docSentencia, value) = false) Then
                Me.SendPropertyChanging
                Me._docSentencia = value
                Me.SendPropertyChanged("docSentencia")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docLiquidacion", DbType:="VarChar(100)")>  _
    Public Property docLiquidacion() As String
        Get
            Return Me._docLiquidacion
        End Get
        Set
            If (String.Equals(Me._docLiquidacion, value) = false) Then
                Me.SendPropertyChanging
                Me._docLiquidacion = value
                Me.SendPropertyChanged("docLiquidacion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_camara", DbType:="VarChar(100)")>  _
    Public Property camara() As String
        Get
            Return Me._camara
        End Get
        Set
            If (String.Equals(Me._camara, value) = false) Then
                Me.SendPropertyChanging
                Me._camara = value
                Me.SendPropertyChanged("camara")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docApelacion", DbType:="VarChar(100)")>  _
    Public Property docApelacion() As String
        Get
            Return Me._docApelacion
        End Get
        Set
            If (String.Equals(Me._docApelacion, value) = false) Then
                Me.SendPropertyChanging
                Me._docApelacion = value
                Me.SendPropertyChanged("docApelacion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docPresupuesto", DbType:="VarChar(100)")>  _
    Public Property docPresupuesto() As String
        Get
            Return Me._docPresupuesto
        End Get
        Set
            If (String.Equals(Me._docPresupuesto, value) = false) Then
                Me.SendPropertyChanging
                Me._docPresupuesto = value
                Me.SendPropertyChanged("docPresupuesto")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docCDEnviadas", DbType:="VarChar(100)")>  _
    Public Property docCDEnviadas() As String
        Get
            Return Me._docCDEnviadas
        End Get
        Set
            If (String.Equals(Me._docCDEnviadas, value) = false) Then
                Me.SendPropertyChanging
                Me._docCDEnviadas = value
                Me.SendPropertyChanged("docCDEnviadas")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docNotaRecepcion", DbType:="VarChar(100)")>  _
    Public Property docNotaRecepcion() As String
        Get
            Return Me._docNotaRecepcion
        End Get
        Set
            If (String.Equals(Me._docNotaRecepcion, value) = false) Then
                Me.SendPropertyChanging
                Me._docNotaRecepcion = value
                Me.SendPropertyChanged("docNotaRecepcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docNotaRecepcionSeguro", DbType:="VarChar(100)")>  _
    Public Property docNotaRecepcionSeguro() As String
        Get
            Return Me._docNotaRecepcionSeguro
        End Get
        Set
            If (String.Equals(Me._docNotaRecepcionSeguro, value) = false) Then
                Me.SendPropertyChanging
                Me._docNotaRecepcionSeguro = value
                Me.SendPropertyChanged("docNotaRecepcionSeguro")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_docNotaReconsideracion", DbType:="VarChar(100)")>  _
    Public Property docNotaReconsideracion() As String
        Get
            Return Me._docNotaReconsideracion
        End Get
        Set
            If (String.Equals(Me._docNotaReconsideracion, value) = false) Then
                Me.SendPropertyChanging
                Me._docNotaReconsideracion = value
                Me.SendPropertyChanged("docNotaReconsideracion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idFormaDeCobro", DbType:="Int")>  _
    Public Property idFormaDeCobro() As System.Nullable(Of Integer)
        Get
            Return Me._idFormaDeCobro
        End Get
        Set
            If (Me._idFormaDeCobro.Equals(value) = false) Then
                If Me._tFormaDeCobro.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idFormaDeCobro = value
                Me.SendPropertyChanged("idFormaDeCobro")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivoBaja", DbType:="Int")>  _
    Public Property idMotivoBaja() As System.Nullable(Of Integer)
        Get
            Return Me._idMotivoBaja
        End Get
        Set
            If (Me._idMotivoBaja.Equals(value) = false) Then
                If Me._tMotivoBaja.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idMotivoBaja = value
                Me.SendPropertyChanged("idMotivoBaja")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_novedadCerrada", DbType:="Bit")>  _
    Public Property novedadCerrada() As System.Nullable(Of Boolean)
        Get
            Return Me._novedadCerrada
        End Get
        Set
            If (Me._novedadCerrada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._novedadCerrada = value
                Me.SendPropertyChanged("novedadCerrada")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_honorarios", DbType:="Decimal(18,2)")>  _
    Public Property honorarios() As System.Nullable(Of Decimal)
        Get
            Return Me._honorarios
        End Get
        Set
            If (Me._honorarios.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._honorarios = value
                Me.SendPropertyChanged("honorarios")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioBaja", DbType:="Int")>  _
    Public Property idUsuarioBaja() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioBaja
        End Get
        Set
            If (Me._idUsuarioBaja.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioBaja = value
                Me.SendPropertyChanged("idUsuarioBaja")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaBaja", DbType:="SmallDateTime")>  _
    Public Property fechaBaja() As System.Nullable(Of Date)
        Get
            Return Me._fechaBaja
        End Get
        Set
            If (Me._fechaBaja.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaBaja = value
                Me.SendPropertyChanged("fechaBaja")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAlta", DbType:="SmallInt")>  _
    Public Property idUsuarioAlta() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioAlta
        End Get
        Set
            If (Me._idUsuarioAlta.Equals(value) = false) Then
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuarioAlta = value
                Me.SendPropertyChanged("idUsuarioAlta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAlta", DbType:="SmallDateTime")>  _
    Public Property fechaAlta() As System.Nullable(Of Date)
        Get
            Return Me._fechaAlta
        End Get
        Set
            If (Me._fechaAlta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaAlta = value
                Me.SendPropertyChanged("fechaAlta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_montoReclamado", DbType:="Decimal(18,2)")>  _
    Public Property montoReclamado() As System.Nullable(Of Decimal)
        Get
            Return Me._montoReclamado
        End Get
        Set
            If (Me._montoReclamado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._montoReclamado = value
                Me.SendPropertyChanged("montoReclamado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_montoEstimado", DbType:="Decimal(18,2)")>  _
    Public Property montoEstimado() As System.Nullable(Of Decimal)
        Get
            Return Me._montoEstimado
        End Get
        Set
            If (Me._montoEstimado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._montoEstimado = value
                Me.SendPropertyChanged("montoEstimado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_honAbogado", DbType:="Decimal(18,2)")>  _
    Public Property honAbogado() As System.Nullable(Of Decimal)
        Get
            Return Me._honAbogado
        End Get
        Set
            If (Me._honAbogado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._honAbogado = value
                Me.SendPropertyChanged("honAbogado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_honMediador", DbType:="Decimal(18,2)")>  _
    Public Property honMediador() As System.Nullable(Of Decimal)
        Get
            Return Me._honMediador
        End Get
        Set
            If (Me._honMediador.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._honMediador = value
                Me.SendPropertyChanged("honMediador")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_guardadaOK", DbType:="Bit")>  _
    Public Property guardadaOK() As System.Nullable(Of Boolean)
        Get
            Return Me._guardadaOK
        End Get
        Set
            If (Me._guardadaOK.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._guardadaOK = value
                Me.SendPropertyChanged("guardadaOK")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rReclamos_rNovedades", Storage:="_rReclamos", ThisKey:="idReclamo", OtherKey:="idReclamo", IsForeignKey:=true)>  _
    Public Property rReclamos() As rReclamos
        Get
            Return Me._rReclamos.Entity
        End Get
        Set
            Dim previousValue As rReclamos = Me._rReclamos.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._rReclamos.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._rReclamos.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._rReclamos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idReclamo = value.idReclamo
                Else
                    Me._idReclamo = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("rReclamos")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tAbogados_rNovedades", Storage:="_tAbogados", ThisKey:="idAbogadoEmpresa", OtherKey:="idAbogado", IsForeignKey:=true)>  _
    Public Property tAbogados() As tAbogados
        Get
            Return Me._tAbogados.Entity
        End Get
        Set
            Dim previousValue As tAbogados = Me._tAbogados.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tAbogados.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tAbogados.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tAbogados.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idAbogadoEmpresa = value.idAbogado
                Else
                    Me._idAbogadoEmpresa = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tAbogados")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tAbogados_rNovedades1", Storage:="_tAbogados1", ThisKey:="idAbogadoDamnificado", OtherKey:="idAbogado", IsForeignKey:=true)>  _
    Public Property tAbogados1() As tAbogados
        Get
            Return Me._tAbogados1.Entity
        End Get
        Set
            Dim previousValue As tAbogados = Me._tAbogados1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tAbogados1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tAbogados1.Entity = Nothing
                    previousValue.rNovedades1.Remove(Me)
                End If
                Me._tAbogados1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades1.Add(Me)
                    Me._idAbogadoDamnificado = value.idAbogado
                Else
                    Me._idAbogadoDamnificado = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tAbogados1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tFormaDeCobro_rNovedades", Storage:="_tFormaDeCobro", ThisKey:="idFormaDeCobro", OtherKey:="idFormaDeCobro", IsForeignKey:=true)>  _
    Public Property tFormaDeCobro() As tFormaDeCobro
        Get
            Return Me._tFormaDeCobro.Entity
        End Get
        Set
            Dim previousValue As tFormaDeCobro = Me._tFormaDeCobro.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tFormaDeCobro.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tFormaDeCobro.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tFormaDeCobro.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idFormaDeCobro = value.idFormaDeCobro
                Else
                    Me._idFormaDeCobro = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tFormaDeCobro")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tFormaDePago_rNovedades", Storage:="_tFormaDePago", ThisKey:="idFormaDePago", OtherKey:="idFormaPago", IsForeignKey:=true)>  _
    Public Property tFormaDePago() As tFormaDePago
        Get
            Return Me._tFormaDePago.Entity
        End Get
        Set
            Dim previousValue As tFormaDePago = Me._tFormaDePago.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tFormaDePago.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tFormaDePago.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tFormaDePago.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idFormaDePago = value.idFormaPago
                Else
                    Me._idFormaDePago = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tFormaDePago")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tJuzgado_rNovedades", Storage:="_tJuzgado", ThisKey:="idJuzgado", OtherKey:="idJuzgado", IsForeignKey:=true)>  _
    Public Property tJuzgado() As tJuzgado
        Get
            Return Me._tJuzgado.Entity
        End Get
        Set
            Dim previousValue As tJuzgado = Me._tJuzgado.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tJuzgado.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tJuzgado.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tJuzgado.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idJuzgado = value.idJuzgado
                Else
                    Me._idJuzgado = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tJuzgado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tMediador_rNovedades", Storage:="_tMediador", ThisKey:="idMediador", OtherKey:="idMediador", IsForeignKey:=true)>  _
    Public Property tMediador() As tMediador
        Get
            Return Me._tMediador.Entity
        End Get
        Set
            Dim previousValue As tMediador = Me._tMediador.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tMediador.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tMediador.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tMediador.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idMediador = value.idMediador
                Else
                    Me._idMediador = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tMediador")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tMotivoBaja_rNovedades", Storage:="_tMotivoBaja", ThisKey:="idMotivoBaja", OtherKey:="idMotivoBaja", IsForeignKey:=true)>  _
    Public Property tMotivoBaja() As tMotivoBaja
        Get
            Return Me._tMotivoBaja.Entity
        End Get
        Set
            Dim previousValue As tMotivoBaja = Me._tMotivoBaja.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tMotivoBaja.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tMotivoBaja.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tMotivoBaja.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idMotivoBaja = value.idMotivoBaja
                Else
                    Me._idMotivoBaja = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tMotivoBaja")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tTipoNovedad_rNovedades", Storage:="_tTipoNovedad", ThisKey:="idTipoNovedad", OtherKey:="idTipoNovedad", IsForeignKey:=true)>  _
    Public Property tTipoNovedad() As tTipoNovedad
        Get
            Return Me._tTipoNovedad.Entity
        End Get
        Set
            Dim previousValue As tTipoNovedad = Me._tTipoNovedad.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tTipoNovedad.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tTipoNovedad.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tTipoNovedad.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idTipoNovedad = value.idTipoNovedad
                Else
                    Me._idTipoNovedad = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tTipoNovedad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_rNovedades", Storage:="_tUsuario", ThisKey:="idUsuarioAlta", OtherKey:="idUser", IsForeignKey:=true)>  _
    Public Property tUsuario() As tUsuario
        Get
            Return Me._tUsuario.Entity
        End Get
        Set
            Dim previousValue As tUsuario = Me._tUsuario.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tUsuario.Entity = Nothing
                    previousValue.rNovedades.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rNovedades.Add(Me)
                    Me._idUsuarioAlta = value.idUser
                Else
                    Me._idUsuarioAlta = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
