' Maps each row of the dbo.pHeader table to an object that LINQ to SQL can query, track and save.
' Scalar columns sit in private fields behind properties whose setters act only on a real change,
' raising PropertyChanging before the write and PropertyChanged after it, so a listening change
' tracker can record the old value. Ten child collections are EntitySets whose attach and detach
' callbacks set each child's pHeader reference back to this header. Four reference properties keep
' an EntityRef in step with a key column and refuse direct key edits once the reference is loaded
' or assigned. Idheader also keys a one-to-one link from the table to itself, which pHeader1 and
' pHeader2 keep in step from both ends.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
''' <summary>
''' Mapped to dbo.pHeader. The data annotations for these properties, used for validation and
''' display, are read from pHeaderMetadata rather than from the properties declared here.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pHeader"), _
 MetadataTypeAttribute(GetType(pHeaderMetadata))>
Public Class pHeader
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing notification from every header. Its empty property
    ''' name tells a listener only that something on the object is about to change, not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Key value. It is 0 on a new object until the database identity assigns one on insert, or
    ''' until the pHeader2 setter copies another header's key into it.
    ''' </summary>
    Private _Idheader As Integer

    Private _SiniestroEmpresa As System.Nullable(Of Integer)

    Private _SiniestroCia As System.Nullable(Of Integer)

    Private _FechaParte As System.Nullable(Of Date)

    Private _FechaSiniestro As System.Nullable(Of Date)

    Private _HoraSiniestro As String

    ''' <summary>
    ''' Key behind the tEmpresa reference. The Empresa and tEmpresa setters keep this field and
    ''' _tEmpresa pointing at the same company.
    ''' </summary>
    Private _Empresa As System.Nullable(Of Integer)

    Private _Linea As System.Nullable(Of Short)

    Private _Interno As System.Nullable(Of Integer)

    Private _Patente As String

    Private _Legajo As System.Nullable(Of Integer)

    Private _Documento As String

    Private _Apellido As String

    Private _NumeroPoliza As String

    Private _TipoParte As System.Nullable(Of Short)

    Private _DaniosVehiculo As String

    Private _PuedeCircular As String

    ''' <summary>
    ''' Key behind the tCulpabilidad reference, kept in step with _tCulpabilidad by the two setters
    ''' that touch it.
    ''' </summary>
    Private _idCulpabilidad As System.Nullable(Of Integer)

    Private _RutaMapa As String

    Private _Declaracion As String

    Private _DeclaracionAdministrativa As String

    Private _Estado As System.Nullable(Of Short)

    Private _Marca As String

    Private _Modelo As String

    Private _Motor As String

    Private _Anio As String

    Private _Chasis As String

    Private _Usuario As String

    ''' <summary>
    ''' Key behind the tNormas reference, kept in step with _tNormas in the same way.
    ''' </summary>
    Private _idNormas As System.Nullable(Of Integer)

    Private _Declara As System.Nullable(Of Short)

    Private _idRamal As System.Nullable(Of Integer)

    Private _Direccion As System.Nullable(Of Short)

    ''' <summary>
    ''' A plain column with no mapped reference, unlike _idCulpabilidad, so nothing ties its value
    ''' to a loaded record.
    ''' </summary>
    Private _idCulpabilidadDos As System.Nullable(Of Integer)

    Private _estadoEnvioMasivo As System.Nullable(Of Short)

    Private _fechaEnvioMasivo As System.Nullable(Of Date)

    Private _errorEnvioMasivo As String

    Private _denunciaEnvioMasivo As System.Nullable(Of Integer)

    ''' <summary>
    ''' Child collections. Each is created once in the constructor with its callbacks and is kept
    ''' for the object's lifetime; the property setters refill it rather than replace it.
    ''' </summary>
    Private _pAccidente As EntitySet(Of pAccidente)

    ''' <summary>
    ''' Backs pHeader1, the side of the self-link that holds no key. The _pHeader field below backs
    ''' pHeader2, the side that owns Idheader.
    ''' </summary>
    Private _pHeader1 As EntityRef(Of pHeader)

    Private _pLesionados As EntitySet(Of pLesionados)

    Private _pNotas As EntitySet(Of pNotas)

    Private _pNotasPreliminares As EntitySet(Of pNotasPreliminares)

    Private _pPropiedad As EntitySet(Of pPropiedad)

    Private _pTestigos As EntitySet(Of pTestigos)

    Private _pVehiculo As EntitySet(Of pVehiculo)

    Private _rDeclaracion As EntitySet(Of rDeclaracion)

    Private _rReclamos As EntitySet(Of rReclamos)

    Private _pHeader As EntityRef(Of pHeader)

    Private _tCulpabilidad As EntityRef(Of tCulpabilidad)

    Private _tEmpresa As EntityRef(Of tEmpresa)

    Private _tNormas As EntityRef(Of tNormas)

    ''' <summary>
    ''' Wires each EntitySet to its attach and detach pair, so adding a child to a collection points
    ''' that child back here and removing it clears the pointer. Every EntityRef starts empty, with
    ''' HasLoadedOrAssignedValue False, which is what lets the key setters accept direct edits on a
    ''' fresh object.
    ''' </summary>
    Public Sub New()

        MyBase.New()
        Me._pAccidente = New EntitySet(Of pAccidente)(AddressOf Me.attach_pAccidente, AddressOf Me.detach_pAccidente)
        Me._pHeader1 = New EntityRef(Of pHeader)
        Me._pLesionados = New EntitySet(Of pLesionados)(AddressOf Me.attach_pLesionados, AddressOf Me.detach_pLesionados)
        Me._pNotas = New EntitySet(Of pNotas)(AddressOf Me.attach_pNotas, AddressOf Me.detach_pNotas)
        Me._pNotasPreliminares = New EntitySet(Of pNotasPreliminares)(AddressOf Me.attach_pNotasPreliminares, AddressOf Me.detach_pNotasPreliminares)
        Me._pPropiedad = New EntitySet(Of pPropiedad)(AddressOf Me.attach_pPropiedad, AddressOf Me.detach_pPropiedad)
        Me._pTestigos = New EntitySet(Of pTestigos)(AddressOf Me.attach_pTestigos, AddressOf Me.detach_pTestigos)
        Me._pVehiculo = New EntitySet(Of pVehiculo)(AddressOf Me.attach_pVehiculo, AddressOf Me.detach_pVehiculo)
        Me._rDeclaracion = New EntitySet(Of rDeclaracion)(AddressOf Me.attach_rDeclaracion, AddressOf Me.detach_rDeclaracion)
        Me._rReclamos = New EntitySet(Of rReclamos)(AddressOf Me.attach_rReclamos, AddressOf Me.detach_rReclamos)
        ' EntityRef is a structure, so assigning Nothing gives its default empty state, the same
        ' state that New gives _pHeader1 above.
        Me._pHeader = Nothing
        Me._tCulpabilidad = Nothing
        Me._tEmpresa = Nothing
        Me._tNormas = Nothing

    End Sub

    ''' <summary>
    ''' With IsDbGenerated and AutoSync.OnInsert, LINQ to SQL leaves this column out of the insert
    ''' and reads the identity value back afterwards, so a value set on a new object before saving
    ''' is replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idheader", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True) _
    >
    Public Property Idheader() As Integer
        Get
            Return Me._Idheader
        End Get

        Set(ByVal value As Integer)

            ' Writing the value the field already holds does nothing: no events are raised and no
            ' exception is thrown, even when pHeader2 is loaded.
            If ((Me._Idheader = value) _
                        = False) Then

                ' Idheader is also the key of the self-link pHeader2. Once pHeader2 is loaded or assigned, the
                ' key follows that link and can only change by assigning pHeader2.
                If Me._pHeader.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If

                ' The changing notification goes out before the field is written, so a listener
                ' still sees the old value at that moment.
                Me.SendPropertyChanging()

                Me._Idheader = value

                Me.SendPropertyChanged("Idheader")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SiniestroEmpresa", DbType:="Int") _
    >
    Public Property SiniestroEmpresa() As System.Nullable(Of Integer)
        Get
            Return Me._SiniestroEmpresa
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty
            ' value raises no events, while writing 5 over Nothing counts as a change.
            If Me._SiniestroEmpresa.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._SiniestroEmpresa = value

                Me.SendPropertyChanged("SiniestroEmpresa")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SiniestroCia", DbType:="Int") _
    >
    Public Property SiniestroCia() As System.Nullable(Of Integer)
        Get
            Return Me._SiniestroCia
        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If Me._SiniestroCia.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._SiniestroCia = value

                Me.SendPropertyChanged("SiniestroCia")

            End If

        End Set

    End Property

    ''' <summary>
    ''' The column is SmallDateTime, which keeps time only to the minute, so seconds set here do not
    ''' survive a save and reload.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaParte", DbType:="SmallDateTime") _
    >
    Public Property FechaParte() As System.Nullable(Of Date)
        Get
            Return Me._FechaParte
        End Get

        Set(ByVal value As System.Nullable(Of Date))

            If Me._FechaParte.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._FechaParte = value

                Me.SendPropertyChanged("FechaParte")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaSiniestro", DbType:="SmallDateTime") _
    >
    Public Property FechaSiniestro() As System.Nullable(Of Date)

        Get

            Return Me._FechaSiniestro

        End Get

        Set(ByVal value As System.Nullable(Of Date))

            If Me._FechaSiniestro.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._FechaSiniestro = value

                Me.SendPropertyChanged("FechaSiniestro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as text of up to 11 characters rather than as a time type. The setter checks neither
    ''' the format nor the length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HoraSiniestro", DbType:="VarChar(11)") _
    >
    Public Property HoraSiniestro() As String

        Get
            Return Me._HoraSiniestro

        End Get
        Set(ByVal value As String)

            ' String.Equals here is ordinal and case-sensitive. Nothing and an empty string
            ' differ, so replacing Nothing with an empty string raises both events.
            If String.Equals(Me._HoraSiniestro, value) = False Then


                Me.SendPropertyChanging()

                Me._HoraSiniestro = value

                Me.SendPropertyChanged("HoraSiniestro")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="Int") _
    >
    Public Property Empresa() As System.Nullable(Of Integer)

        Get
            Return Me._Empresa

        End Get
        Set(ByVal value As System.Nullable(Of Integer))

            If Me._Empresa.Equals(value) = False Then

                ' Empresa and tEmpresa describe the same link. Once tEmpresa is loaded or
                ' assigned, change the company through tEmpresa, which also moves this header
                ' between the companies' collections. Writing the number here then throws.
                If Me._tEmpresa.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._Empresa = value

                Me.SendPropertyChanged("Empresa")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Linea", DbType:="SmallInt") _
    >
    Public Property Linea() As System.Nullable(Of Short)

        Get
            Return Me._Linea

        End Get
        Set(ByVal value As System.Nullable(Of Short))

            If Me._Linea.Equals(value) = False Then


                Me.SendPropertyChanging()

                Me._Linea = value

                Me.SendPropertyChanged("Linea")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="Int") _
    >
    Public Property Interno() As System.Nullable(Of Integer)

        Get
            Return Me._Interno

        End Get
        Set(ByVal value As System.Nullable(Of Integer))

            If Me._Interno.Equals(value) = False Then


                Me.SendPropertyChanging()

                Me._Interno = value

                Me.SendPropertyChanged("Interno")

            End If

        End Set

    End Property

    ''' <summary>
    ''' The VarChar lengths in these DbType settings are not checked by any setter in this class;
    ''' the value is held as given until it is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Patente", DbType:="VarChar(10)") _
    >
    Public Property Patente() As String

        Get
            Return Me._Patente

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Patente, value) = False Then

                Me.SendPropertyChanging()

                Me._Patente = value

                Me.SendPropertyChanged("Patente")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Legajo", DbType:="Int") _
    >
    Public Property Legajo() As System.Nullable(Of Integer)

        Get
            Return Me._Legajo

        End Get
        Set(ByVal value As System.Nullable(Of Integer))

            If Me._Legajo.Equals(value) = False Then


                Me.SendPropertyChanging()

                Me._Legajo = value

                Me.SendPropertyChanged("Legajo")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="VarChar(30)") _
    >
    Public Property Documento() As String

        Get
            Return Me._Documento

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Documento, value) = False Then

                Me.SendPropertyChanging()

                Me._Documento = value

                Me.SendPropertyChanged("Documento")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(50)") _
    >
    Public Property Apellido() As String

        Get
            Return Me._Apellido

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Apellido, value) = False Then

                Me.SendPropertyChanging()

                Me._Apellido = value

                Me.SendPropertyChanged("Apellido")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumeroPoliza", DbType:="VarChar(20)") _
    >
    Public Property NumeroPoliza() As String

        Get
            Return Me._NumeroPoliza

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._NumeroPoliza, value) = False Then

                Me.SendPropertyChanging()

                Me._NumeroPoliza = value

                Me.SendPropertyChanged("NumeroPoliza")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoParte", DbType:="SmallInt") _
    >
    Public Property TipoParte() As System.Nullable(Of Short)

        Get
            Return Me._TipoParte

        End Get
        Set(ByVal value As System.Nullable(Of Short))

            If Me._TipoParte.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._TipoParte = value

                Me.SendPropertyChanged("TipoParte")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DaniosVehiculo", DbType:="VarChar(300)") _
    >
    Public Property DaniosVehiculo() As String

        Get
            Return Me._DaniosVehiculo

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._DaniosVehiculo, value) = False Then

                Me.SendPropertyChanging()

                Me._DaniosVehiculo = value

                Me.SendPropertyChanged("DaniosVehiculo")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PuedeCircular", DbType:="VarChar(2)") _
    >
    Public Property PuedeCircular() As String

        Get
            Return Me._PuedeCircular

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._PuedeCircular, value) = False Then

                Me.SendPropertyChanging()

                Me._PuedeCircular = value

                Me.SendPropertyChanged("PuedeCircular")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCulpabilidad", DbType:="Int") _
    >
    Public Property idCulpabilidad() As System.Nullable(Of Integer)

        Get

            Return Me._idCulpabilidad

        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            If Me._idCulpabilidad.Equals(value) = False Then

                ' Same rule as Empresa: once tCulpabilidad is loaded or assigned, the key can
                ' change only by assigning tCulpabilidad.
                If Me._tCulpabilidad.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If
                Me.SendPropertyChanging()

                Me._idCulpabilidad = value

                Me.SendPropertyChanged("idCulpabilidad")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RutaMapa", DbType:="VarChar(100)") _
    >
    Public Property RutaMapa() As String
        Get
            Return Me._RutaMapa

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._RutaMapa, value) = False Then
                Me.SendPropertyChanging()

                Me._RutaMapa = value
                Me.SendPropertyChanged("RutaMapa")

            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Declaracion", DbType:="VarChar(1000)") _
    >
    Public Property Declaracion() As String

        Get
            Return Me._Declaracion

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Declaracion, value) = False Then

                Me.SendPropertyChanging()

                Me._Declaracion = value

                Me.SendPropertyChanged("Declaracion")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclaracionAdministrativa", DbType:="VarChar(1000)") _
    >
    Public Property DeclaracionAdministrativa() As String

        Get
            Return Me._DeclaracionAdministrativa

        End Get
        Set(ByVal value As String)


            If String.Equals(Me._DeclaracionAdministrativa, value) = False Then

                Me.SendPropertyChanging()

                Me._DeclaracionAdministrativa = value

                Me.SendPropertyChanged("DeclaracionAdministrativa")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="SmallInt") _
    >
    Public Property Estado() As System.Nullable(Of Short)

        Get
            Return Me._Estado

        End Get
        Set(ByVal value As System.Nullable(Of Short))

            If Me._Estado.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._Estado = value

                Me.SendPropertyChanged("Estado")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Marca", DbType:="VarChar(25)") _
    >
    Public Property Marca() As String

        Get
            Return Me._Marca

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Marca, value) = False Then

                Me.SendPropertyChanging()

                Me._Marca = value

                Me.SendPropertyChanged("Marca")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modelo", DbType:="VarChar(25)") _
    >
    Public Property Modelo() As String

        Get
            Return Me._Modelo

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Modelo, value) = False Then

                Me.SendPropertyChanging()

                Me._Modelo = value

                Me.SendPropertyChanged("Modelo")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Motor", DbType:="VarChar(25)") _
    >
    Public Property Motor() As String

        Get
            Return Me._Motor

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Motor, value) = False Then

                Me.SendPropertyChanging()

                Me._Motor = value

                Me.SendPropertyChanged("Motor")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Anio", DbType:="VarChar(5)") _
    >
    Public Property Anio() As String

        Get
            Return Me._Anio

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Anio, value) = False Then

                Me.SendPropertyChanging()

                Me._Anio = value

                Me.SendPropertyChanged("Anio")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Chasis", DbType:="VarChar(30)") _
    >
    Public Property Chasis() As String

        Get
            Return Me._Chasis

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Chasis, value) = False Then

                Me.SendPropertyChanging()

                Me._Chasis = value

                Me.SendPropertyChanged("Chasis")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Usuario", DbType:="VarChar(20)") _
    >
    Public Property Usuario() As String

        Get
            Return Me._Usuario

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._Usuario, value) = False Then

                Me.SendPropertyChanging()

                Me._Usuario = value

                Me.SendPropertyChanged("Usuario")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNormas", DbType:="Int") _
    >
    Public Property idNormas() As System.Nullable(Of Integer)

        Get
            Return Me._idNormas

        End Get
        Set(ByVal value As System.Nullable(Of Integer))

            If Me._idNormas.Equals(value) = False Then

                ' Same rule for the tNormas reference: change the record through tNormas once it
                ' is loaded or assigned.
                If Me._tNormas.HasLoadedOrAssignedValue Then

                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException

                End If

                Me.SendPropertyChanging()

                Me._idNormas = value

                Me.SendPropertyChanged("idNormas")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Declara", DbType:="SmallInt") _
    >
    Public Property Declara() As System.Nullable(Of Short)

        Get
            Return Me._Declara

        End Get
        Set(ByVal value As System.Nullable(Of Short))

            If Me._Declara.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._Declara = value

                Me.SendPropertyChanged("Declara")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRamal", DbType:="Int") _
    >
    Public Property idRamal() As System.Nullable(Of Integer)

        Get
            Return Me._idRamal

        End Get
        Set(ByVal value As System.Nullable(Of Integer))

            If Me._idRamal.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._idRamal = value

                Me.SendPropertyChanged("idRamal")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Direccion", DbType:="SmallInt") _
    >
    Public Property Direccion() As System.Nullable(Of Short)

        Get
            Return Me._Direccion

        End Get
        Set(ByVal value As System.Nullable(Of Short))

            If Me._Direccion.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._Direccion = value

                Me.SendPropertyChanged("Direccion")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCulpabilidadDos", DbType:="Int") _
    >
    Public Property idCulpabilidadDos() As System.Nullable(Of Integer)

        Get

            Return Me._idCulpabilidadDos

        End Get

        Set(ByVal value As System.Nullable(Of Integer))

            ' No reference is checked before this write, so the value can change at any time,
            ' whatever else is loaded.
            If Me._idCulpabilidadDos.Equals(value) = False Then


                Me.SendPropertyChanging()

                Me._idCulpabilidadDos = value

                Me.SendPropertyChanged("idCulpabilidadDos")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estadoEnvioMasivo", DbType:="SmallInt") _
    >
    Public Property estadoEnvioMasivo() As System.Nullable(Of Short)

        Get
            Return Me._estadoEnvioMasivo

        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' The four EnvioMasivo columns are plain values. They follow the same change check and
            ' notifications as the other scalar columns and touch no reference.
            If Me._estadoEnvioMasivo.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._estadoEnvioMasivo = value

                Me.SendPropertyChanged("estadoEnvioMasivo")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaEnvioMasivo", DbType:="SmallDateTime") _
    >
    Public Property fechaEnvioMasivo() As System.Nullable(Of Date)

        Get

            Return Me._fechaEnvioMasivo

        End Get
        Set(ByVal value As System.Nullable(Of Date))

            If Me._fechaEnvioMasivo.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._fechaEnvioMasivo = value

                Me.SendPropertyChanged("fechaEnvioMasivo")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_errorEnvioMasivo", DbType:="VarChar(500)") _
    >
    Public Property errorEnvioMasivo() As String

        Get
            Return Me._errorEnvioMasivo

        End Get
        Set(ByVal value As String)

            If String.Equals(Me._errorEnvioMasivo, value) = False Then

                Me.SendPropertyChanging()

                Me._errorEnvioMasivo = value

                Me.SendPropertyChanged("errorEnvioMasivo")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_denunciaEnvioMasivo", DbType:="Int") _
    >
    Public Property denunciaEnvioMasivo() As System.Nullable(Of Integer)

        Get
            Return Me._denunciaEnvioMasivo

        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._denunciaEnvioMasivo.Equals(value) = False Then

                Me.SendPropertyChanging()

                Me._denunciaEnvioMasivo = value

                Me.SendPropertyChanged("denunciaEnvioMasivo")

            End If

        End Set

    End Property

    ''' <summary>
    ''' One-to-many: the pAccidente rows whose idHeader equals this header's Idheader. When deferred
    ''' loading is on, the first read of the set can query the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pAccidente", Storage:="_pAccidente", ThisKey:="Idheader", OtherKey:="idHeader") _
    >
    Public Property pAccidente() As EntitySet(Of pAccidente)

        Get

            Return Me._pAccidente

        End Get
        Set(ByVal value As EntitySet(Of pAccidente))
            ' Assign refills the existing set instead of swapping in the new one, so the attach
            ' and detach callbacks stay wired and each child's back-reference is updated.
            Me._pAccidente.Assign(value)
        End Set

    End Property

    ''' <summary>
    ''' One-to-one self-link on Idheader. This side holds no key (IsForeignKey False) and mirrors pHeader2,
    ''' which owns it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pHeader", Storage:="_pHeader1", ThisKey:="Idheader", OtherKey:="Idheader", IsUnique:=True, IsForeignKey:=False) _
    >
    Public Property pHeader1() As pHeader
        Get
            Return Me._pHeader1.Entity
        End Get

        Set(ByVal value As pHeader)

            Dim previousValue As pHeader = Me._pHeader1.Entity

            ' The second test lets the setter run when the value is unchanged but nothing was ever
            ' assigned. Assigning Nothing to a fresh object therefore still marks the reference as
            ' assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._pHeader1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then

                    ' This side is cleared first. When previousValue.pHeader2 then calls back into
                    ' pHeader1 with Nothing, that call finds Nothing already assigned and stops,
                    ' so the two setters do not keep calling each other.
                    Me._pHeader1.Entity = Nothing

                    previousValue.pHeader2 = Nothing

                End If

                ' Stored before value.pHeader2 is set, because that setter calls back into
                ' pHeader1 with Me and stops only when it finds Me already here.
                Me._pHeader1.Entity = value

                If (value IsNot Nothing) Then

                    ' Through the pHeader2 setter, value takes this header's Idheader as its own key. The
                    ' two records stay linked only while they share the same Idheader.
                    value.pHeader2 = Me

                End If

                Me.SendPropertyChanged("pHeader1")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pLesionados", Storage:="_pLesionados", ThisKey:="Idheader", OtherKey:="idHeader") _
    >
    Public Property pLesionados() As EntitySet(Of pLesionados)
        Get
            Return Me._pLesionados
        End Get

        Set(ByVal value As EntitySet(Of pLesionados))

            Me._pLesionados.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Notes match this Idheader on the child's idParte column, not idHeader. pNotasPreliminares,
    ''' rDeclaracion and rReclamos use idParte as well.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pNotas", Storage:="_pNotas", ThisKey:="Idheader", OtherKey:="idParte") _
    >
    Public Property pNotas() As EntitySet(Of pNotas)
        Get

            Return Me._pNotas

        End Get
        Set(ByVal value As EntitySet(Of pNotas))
            Me._pNotas.Assign(value)
        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pNotasPreliminares", Storage:="_pNotasPreliminares", ThisKey:="Idheader", OtherKey:="idParte") _
    >
    Public Property pNotasPreliminares() As EntitySet(Of pNotasPreliminares)

        Get
            Return Me._pNotasPreliminares
        End Get

        Set(ByVal value As EntitySet(Of pNotasPreliminares))
            Me._pNotasPreliminares.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pPropiedad", Storage:="_pPropiedad", ThisKey:="Idheader", OtherKey:="idHeader") _
    >
    Public Property pPropiedad() As EntitySet(Of pPropiedad)

        Get
            Return Me._pPropiedad

        End Get
        Set(ByVal value As EntitySet(Of pPropiedad))
            Me._pPropiedad.Assign(value)
        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pTestigos", Storage:="_pTestigos", ThisKey:="Idheader", OtherKey:="idheader") _
    >
    Public Property pTestigos() As EntitySet(Of pTestigos)
        Get
            Return Me._pTestigos
        End Get
        Set(ByVal value As EntitySet(Of pTestigos))
            Me._pTestigos.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pVehiculo", Storage:="_pVehiculo", ThisKey:="Idheader", OtherKey:="idHeader") _
    >
    Public Property pVehiculo() As EntitySet(Of pVehiculo)
        Get

            Return Me._pVehiculo

        End Get

        Set(ByVal value As EntitySet(Of pVehiculo))

            Me._pVehiculo.Assign(value)

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_rDeclaracion", Storage:="_rDeclaracion", ThisKey:="Idheader", OtherKey:="idParte") _
    >
    Public Property rDeclaracion() As EntitySet(Of rDeclaracion)
        Get
            Return Me._rDeclaracion

        End Get

        Set(ByVal value As EntitySet(Of rDeclaracion))
            Me._rDeclaracion.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_rReclamos", Storage:="_rReclamos", ThisKey:="Idheader", OtherKey:="idParte") _
    >
    Public Property rReclamos() As EntitySet(Of rReclamos)
        Get
            Return Me._rReclamos
        End Get

        Set(ByVal value As EntitySet(Of rReclamos))
            Me._rReclamos.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The end of the self-link with IsForeignKey True. Its setter is the one that writes
    ''' _Idheader, so the key follows whichever header is assigned here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pHeader", Storage:="_pHeader", ThisKey:="Idheader", OtherKey:="Idheader", IsForeignKey:=True) _
    >
    Public Property pHeader2() As pHeader

        Get
            Return Me._pHeader.Entity

        End Get

        Set(ByVal value As pHeader)

            Dim previousValue As pHeader = Me._pHeader.Entity

            ' The same test as in pHeader1: it passes on a real change or on a first assignment,
            ' even when that assignment is Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._pHeader.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (previousValue IsNot Nothing) Then
                    ' The reference is cleared before previousValue.pHeader1 is reset. The
                    ' reciprocal call back into pHeader2 then finds it already empty and does not come
                    ' back here.
                    Me._pHeader.Entity = Nothing
                    previousValue.pHeader1 = Nothing
                End If

                ' Stored before value.pHeader1 runs, because that setter calls back into pHeader2
                ' with value. The call must find value already here to stop.
                Me._pHeader.Entity = value

                If (value IsNot Nothing) Then
                    value.pHeader1 = Me
                    ' Written to the field directly, so neither the Idheader guard nor an Idheader
                    ' change event runs. For example, linking to a header whose Idheader is 57
                    ' makes this header's Idheader 57.
                    Me._Idheader = value.Idheader
                Else
                    ' Unlinking resets the key to 0, the value a new, unsaved header has, because
                    ' the field is a non-nullable Integer.
                    Me._Idheader = 0
                End If
                Me.SendPropertyChanged("pHeader2")

            End If
        End Set

    End Property

    ''' <summary>
    ''' Many-to-one: this header belongs to at most one tCulpabilidad, matched on idCulpabilidad on
    ''' both sides.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCulpabilidad_pHeader", Storage:="_tCulpabilidad", ThisKey:="idCulpabilidad", OtherKey:="idCulpabilidad", IsForeignKey:=True) _
    >
    Public Property tCulpabilidad() As tCulpabilidad
        Get
            Return Me._tCulpabilidad.Entity
        End Get


        Set(ByVal value As tCulpabilidad)
            Dim previousValue As tCulpabilidad = Me._tCulpabilidad.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tCulpabilidad.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                ' The field is cleared before Remove, so any call that Remove makes back into this
                ' setter with Nothing sees no change and returns.
                If (previousValue IsNot Nothing) Then
                    Me._tCulpabilidad.Entity = Nothing
                    previousValue.pHeader.Remove(Me)
                End If

                Me._tCulpabilidad.Entity = value

                If (value IsNot Nothing) Then
                    value.pHeader.Add(Me)
                    ' For example, a tCulpabilidad whose idCulpabilidad is 3 sets this header's
                    ' key to 3 without going through the guarded idCulpabilidad setter, so no
                    ' exception and no idCulpabilidad event occur.
                    Me._idCulpabilidad = value.idCulpabilidad
                Else
                    ' Nothing rather than 0, because the column is nullable. Unlinking therefore
                    ' stores NULL.
                    Me._idCulpabilidad = Nothing
                End If

                Me.SendPropertyChanged("tCulpabilidad")

            End If

        End Set
    End Property

    ''' <summary>
    ''' Matched on this header's Empresa against the company's idEmpresa. The names differ, but they
    ''' hold the same number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tEmpresa_pHeader", Storage:="_tEmpresa", ThisKey:="Empresa", OtherKey:="idEmpresa", IsForeignKey:=True) _
    >
    Public Property tEmpresa() As tEmpresa
        Get
            Return Me._tEmpresa.Entity
        End Get


        Set(ByVal value As tEmpresa)
            Dim previousValue As tEmpresa = Me._tEmpresa.Entity

            If ((Object.Equals(previousValue, value) = False) _
                            OrElse (Me._tEmpresa.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                ' Cleared first for the same reason as in tCulpabilidad: a call back from Remove
                ' with Nothing finds nothing to change.
                If (previousValue IsNot Nothing) Then

                    Me._tEmpresa.Entity = Nothing
                    previousValue.pHeader.Remove(Me)

                End If

                Me._tEmpresa.Entity = value

                If (value IsNot Nothing) Then

                    value.pHeader.Add(Me)
                    ' For example, assigning a company whose idEmpresa is 12 sets Empresa to 12
                    ' directly, bypassing the guard that would otherwise throw now that _tEmpresa
                    ' holds a value.
                    Me._Empresa = value.idEmpresa

                Else

                    Me._Empresa = Nothing

                End If

                Me.SendPropertyChanged("tEmpresa")

            End If

        End Set
    End Property

    ''' <summary>
    ''' Matched on idNormas on both sides, with the same pattern as tCulpabilidad and tEmpresa.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tNormas_pHeader", Storage:="_tNormas", ThisKey:="idNormas", OtherKey:="idNormas", IsForeignKey:=True) _
    >
    Public Property tNormas() As tNormas
        Get
            Return Me._tNormas.Entity
        End Get


        Set(ByVal value As tNormas)
            Dim previousValue As tNormas = Me._tNormas.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tNormas.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (previousValue IsNot Nothing) Then

                    Me._tNormas.Entity = Nothing
                    previousValue.pHeader.Remove(Me)

                End If

                Me._tNormas.Entity = value

                If (value IsNot Nothing) Then

                    value.pHeader.Add(Me)
                    ' The key is copied from the assigned record. Assigning Nothing below stores
                    ' NULL.
                    Me._idNormas = value.idNormas

                Else

                    Me._idNormas = Nothing

                End If

                Me.SendPropertyChanged("tNormas")

            End If

        End Set

    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Sends the shared empty-name args, so listeners learn only that this object is about to
    ''' change. The test on PropertyChangingEvent, the backing field VB creates for the event, skips
    ''' raising it when nobody is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds fresh args carrying the name, which for reference setters is the association name,
    ''' such as pHeader2 or tEmpresa, rather than the key column it also changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when a pAccidente is added to this header's set. The header is marked as about to
    ''' change, and then the child's pHeader reference is pointed here. Only PropertyChanging is
    ''' raised; no PropertyChanged follows a collection change.
    ''' </summary>
    Private Sub attach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    ''' <summary>
    ''' Runs when a pAccidente leaves the set and clears the child's pHeader reference.
    ''' </summary>
    Private Sub detach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    ''' <summary>
    ''' The attach and detach pairs that follow repeat the pAccidente pattern, one pair per child
    ''' collection, and differ only in the child type.
    ''' </summary>
    Private Sub attach_pLesionados(ByVal entity As pLesionados)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pLesionados(ByVal entity As pLesionados)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_pNotas(ByVal entity As pNotas)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pNotas(ByVal entity As pNotas)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_pNotasPreliminares(ByVal entity As pNotasPreliminares)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pNotasPreliminares(ByVal entity As pNotasPreliminares)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_pPropiedad(ByVal entity As pPropiedad)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pPropiedad(ByVal entity As pPropiedad)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_pTestigos(ByVal entity As pTestigos)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pTestigos(ByVal entity As pTestigos)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    Private Sub attach_rDeclaracion(ByVal entity As rDeclaracion)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    Private Sub detach_rDeclaracion(ByVal entity As rDeclaracion)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    ''' <summary>
    ''' Attach for rReclamos, whose rows match this header on idParte, as the association above
    ''' declares.
    ''' </summary>
    Private Sub attach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging()
        entity.pHeader = Me
    End Sub

    ''' <summary>
    ''' Detach for rReclamos clears the child's pHeader reference; what that does to the child's key
    ''' is decided in the child's own setter.
    ''' </summary>
    Private Sub detach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging()
        entity.pHeader = Nothing
    End Sub

    ''' <summary>
    ''' Not a mapped column, so it is never stored or queried. ScaffoldColumn and UIHint make
    ''' scaffolded pages list it and show it as text.
    ''' </summary>
    <ScaffoldColumn(True), UIHint("Text")> _
    Public ReadOnly Property EmpresaAbreviada As String
        Get
            ' Reads through tEmpresa, so a header with no company loaded or assigned, for example
            ' with Empresa set to Nothing, returns empty text.
            If Me.tEmpresa Is Nothing Then
                Return String.Empty
            End If
            ' Reading tEmpresa can load the company from the database when deferred loading is on.
            ' NombreAbreviado is returned as the company holds it, so it can still be Nothing.
            Return Me.tEmpresa.NombreAbreviado


        End Get
    End Property

End Class
