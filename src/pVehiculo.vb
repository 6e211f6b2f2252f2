' Holds one row of the dbo.pVehiculo table as a LINQ to SQL entity: scalar properties map columns,
' and six EntityRef-backed properties map foreign-key associations to other entities. Every setter
' first compares the new value with the current one, and only on a change raises PropertyChanging,
' stores the value, then raises PropertyChanged; a change-tracking context learns of edits this
' way. Each foreign-key column shares state with its association. The key setter refuses a change
' once the matching reference is loaded or assigned. The association setter moves this object
' between the other side's pVehiculo collections and copies that side's key into the backing
' field. So once a reference is in play, a relationship is changed through the association
' property, not through the key.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The Table attribute binds this class to dbo.pVehiculo, and the two notification interfaces are
''' what the setters below report through.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pVehiculo")>  _
Public Class pVehiculo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise.
	''' Handlers learn that something on this object is about to change, but not which property, and
	''' no event args are allocated per set.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the identity primary key; filled by the database, see the idRegistro
	''' attribute.
	''' </summary>
	Private _idRegistro As Integer
	
	''' <summary>
	''' Key column for the pHeader association; kept in step with _pHeader by both setters.
	''' </summary>
	Private _idHeader As System.Nullable(Of Integer)
	
	Private _NombreConductor As String
	
	Private _EdadConductor As System.Nullable(Of Short)
	
	Private _RegistroConductor As System.Nullable(Of Integer)
	
	Private _VtoRegisto As System.Nullable(Of Date)
	
	Private _TipoDoc As System.Nullable(Of Short)
	
	Private _Documento As System.Nullable(Of Long)
	
	Private _DomicilioConductor As String
	
	Private _Patente As String
	
	Private _VehiculoMarca As String
	
	Private _VehiculoAnio As System.Nullable(Of Integer)
	
	Private _Telefono As String
	
	Private _EmpresaQueTrabaja As String
	
	Private _TelefonoEmpresa As String
	
	Private _DireccionEmpresa As String
	
	Private _NombreTitular As String
	
	Private _DomicilioTitular As String
	
	Private _TelefonoTitular As String
	
	Private _TieneSeguro As System.Nullable(Of Boolean)
	
	Private _idTipoDeVehiculo As System.Nullable(Of Integer)
	
	Private _IdCiaSeguro As System.Nullable(Of Integer)
	
	Private _idTipoDeDanio As System.Nullable(Of Integer)
	
	Private _Poliza As String
	
	Private _DetalleDanios As String
	
	Private _OtroDetalle As String
	
	Private _ImprimeParte As System.Nullable(Of Boolean)
	
	Private _idResponsabilidad As System.Nullable(Of Integer)
	
	Private _idNivelGravedad As System.Nullable(Of Integer)
	
	Private _DNITITULAR As System.Nullable(Of Long)
	
	Private _VehiculoModelo As String
	
	Private _VehiculoColor As String
	
	Private _ExcluyeDamnificado As System.Nullable(Of Boolean)
	
	''' <summary>
	''' These holders start as default EntityRef values. They report HasLoadedOrAssignedValue as
	''' False until a value is loaded or a setter assigns one, and every key setter below depends on
	''' that flag.
	''' </summary>
	Private _pHeader As EntityRef(Of pHeader)
	
	Private _tVehiculoTipo As EntityRef(Of tVehiculoTipo)
	
	Private _tCiaDeSeguro As EntityRef(Of tCiaDeSeguro)
	
	Private _tDanio As EntityRef(Of tDanio)
	
	Private _tNivelGravedad As EntityRef(Of tNivelGravedad)
	
	Private _tResponsabilidad As EntityRef(Of tResponsabilidad)
	
	''' <summary>
	''' Only the association holders need setting up; every scalar field starts at Nothing, so a new
	''' row has all nullable columns empty.
	''' </summary>
	Public Sub New()
		MyBase.New
		' CType(Nothing, EntityRef(...)) yields the structure's default value, an empty reference
		' with nothing loaded or assigned, which leaves the key properties free to be set directly
		' on a new object.
		Me._pHeader = CType(Nothing,EntityRef(Of pHeader))
		Me._tVehiculoTipo = CType(Nothing,EntityRef(Of tVehiculoTipo))
		Me._tCiaDeSeguro = CType(Nothing,EntityRef(Of tCiaDeSeguro))
		Me._tDanio = CType(Nothing,EntityRef(Of tDanio))
		Me._tNivelGravedad = CType(Nothing,EntityRef(Of tNivelGravedad))
		Me._tResponsabilidad = CType(Nothing,EntityRef(Of tResponsabilidad))
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the value comes from the IDENTITY column and is
	''' written back into this property after an insert is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRegistro", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idRegistro() As Integer
		Get
			Return Me._idRegistro
		End Get
		Set
			' Plain Integer comparison; reassigning the same id skips both events.
			If ((Me._idRegistro = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idRegistro = value
				Me.SendPropertyChanged("idRegistro")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable key for the pHeader association; Nothing means the row is attached to no header.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idHeader", DbType:="Int")>  _
	Public Property idHeader() As System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' different, so clearing a set key does raise events.
			If (Me._idHeader.Equals(value) = false) Then
				' Once pHeader has been loaded or assigned, the key may only move through the
				' pHeader property, which updates reference, key and collections together. A
				' direct change here would let key and reference disagree, so it throws instead.
				' Re-setting the same value still passes, because the Equals check runs first.
				If Me._pHeader.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idHeader = value
				Me.SendPropertyChanged("idHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreConductor", DbType:="VarChar(50)")>  _
	Public Property NombreConductor() As String
		Get
			Return Me._NombreConductor
		End Get
		Set
			' Shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
			' side. Nothing and an empty string count as different, and changing only the letter
			' case raises events.
			If (String.Equals(Me._NombreConductor, value) = false) Then
				Me.SendPropertyChanging
				Me._NombreConductor = value
				Me.SendPropertyChanged("NombreConductor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EdadConductor", DbType:="SmallInt")>  _
	Public Property EdadConductor() As System.Nullable(Of Short)
		Get
			Return Me._EdadConductor
		End Get
		Set
			' Same change test as the other nullable scalars; going from 30 to Nothing is a
			' change, Nothing to Nothing is not.
			If (Me._EdadConductor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EdadConductor = value
				Me.SendPropertyChanged("EdadConductor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegistroConductor", DbType:="Int")>  _
	Public Property RegistroConductor() As System.Nullable(Of Integer)
		Get
			Return Me._RegistroConductor
		End Get
		Set
			If (Me._RegistroConductor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RegistroConductor = value
				Me.SendPropertyChanged("RegistroConductor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VtoRegisto", DbType:="SmallDateTime")>  _
	Public Property VtoRegisto() As System.Nullable(Of Date)
		Get
			Return Me._VtoRegisto
		End Get
		Set
			' Date equality includes the time of day, so two values on the same day but at
			' different times count as a change.
			If (Me._VtoRegisto.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._VtoRegisto = value
				Me.SendPropertyChanged("VtoRegisto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoDoc", DbType:="SmallInt")>  _
	Public Property TipoDoc() As System.Nullable(Of Short)
		Get
			Return Me._TipoDoc
		End Get
		Set
			If (Me._TipoDoc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TipoDoc = value
				Me.SendPropertyChanged("TipoDoc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' BigInt maps to Long, so document numbers beyond the Integer range fit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="BigInt")>  _
	Public Property Documento() As System.Nullable(Of Long)
		Get
			Return Me._Documento
		End Get
		Set
			If (Me._Documento.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Documento = value
				Me.SendPropertyChanged("Documento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DomicilioConductor", DbType:="VarChar(50)")>  _
	Public Property DomicilioConductor() As String
		Get
			Return Me._DomicilioConductor
		End Get
		Set
			If (String.Equals(Me._DomicilioConductor, value) = false) Then
				Me.SendPropertyChanging
				Me._DomicilioConductor = value
				Me.SendPropertyChanged("DomicilioConductor")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The VarChar(10) width is declared only in the mapping; this setter neither trims nor checks
	''' length.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Patente", DbType:="VarChar(10)")>  _
	Public Property Patente() As String
		Get
			Return Me._Patente
		End Get
		Set
			If (String.Equals(Me._Patente, value) = false) Then
				Me.SendPropertyChanging
				Me._Patente = value
				Me.SendPropertyChanged("Patente")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VehiculoMarca", DbType:="VarChar(30)")>  _
	Public Property VehiculoMarca() As String
		Get
			Return Me._VehiculoMarca
		End Get
		Set
			If (String.Equals(Me._VehiculoMarca, value) = false) Then
				Me.SendPropertyChanging
				Me._VehiculoMarca = value
				Me.SendPropertyChanged("VehiculoMarca")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VehiculoAnio", DbType:="Int")>  _
	Public Property VehiculoAnio() As System.Nullable(Of Integer)
		Get
			Return Me._VehiculoAnio
		End Get
		Set
			If (Me._VehiculoAnio.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._VehiculoAnio = value
				Me.SendPropertyChanged("VehiculoAnio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefono", DbType:="VarChar(30)")>  _
	Public Property Telefono() As String
		Get
			Return Me._Telefono
		End Get
		Set
			If (String.Equals(Me._Telefono, value) = false) Then
				Me.SendPropertyChanging
				Me._Telefono = value
				Me.SendPropertyChanged("Telefono")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmpresaQueTrabaja", DbType:="VarChar(30)")>  _
	Public Property EmpresaQueTrabaja() As String
		Get
			Return Me._EmpresaQueTrabaja
		End Get
		Set
			If (String.Equals(Me._EmpresaQueTrabaja, value) = false) Then
				Me.SendPropertyChanging
				Me._EmpresaQueTrabaja = value
				Me.SendPropertyChanged("EmpresaQueTrabaja")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelefonoEmpresa", DbType:="VarChar(30)")>  _
	Public Property TelefonoEmpresa() As String
		Get
			Return Me._TelefonoEmpresa
		End Get
		Set
			If (String.Equals(Me._TelefonoEmpresa, value) = false) Then
				Me.SendPropertyChanging
				Me._TelefonoEmpresa = value
				Me.SendPropertyChanged("TelefonoEmpresa")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DireccionEmpresa", DbType:="VarChar(50)")>  _
	Public Property DireccionEmpresa() As String
		Get
			Return Me._DireccionEmpresa
		End Get
		Set
			If (String.Equals(Me._DireccionEmpresa, value) = false) Then
				Me.SendPropertyChanging
				Me._DireccionEmpresa = value
				Me.SendPropertyChanged("DireccionEmpresa")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreTitular", DbType:="VarChar(50)")>  _
	Public Property NombreTitular() As String
		Get
			Return Me._NombreTitular
		End Get
		Set
			If (String.Equals(Me._NombreTitular, value) = false) Then
				Me.SendPropertyChanging
				Me._NombreTitular = value
				Me.SendPropertyChanged("NombreTitular")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DomicilioTitular", DbType:="VarChar(50)")>  _
	Public Property DomicilioTitular() As String
		Get
			Return Me._DomicilioTitular
		End Get
		Set
			If (String.Equals(Me._DomicilioTitular, value) = false) Then
				Me.SendPropertyChanging
				Me._DomicilioTitular = value
				Me.SendPropertyChanged("DomicilioTitular")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelefonoTitular", DbType:="VarChar(30)")>  _
	Public Property TelefonoTitular() As String
		Get
			Return Me._TelefonoTitular
		End Get
		Set
			If (String.Equals(Me._TelefonoTitular, value) = false) Then
				Me.SendPropertyChanging
				Me._TelefonoTitular = value
				Me.SendPropertyChanged("TelefonoTitular")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Tri-state flag: Nothing, True and False are three distinct values, so moving from Nothing to
	''' False raises events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TieneSeguro", DbType:="Bit")>  _
	Public Property TieneSeguro() As System.Nullable(Of Boolean)
		Get
			Return Me._TieneSeguro
		End Get
		Set
			If (Me._TieneSeguro.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TieneSeguro = value
				Me.SendPropertyChanged("TieneSeguro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeVehiculo", DbType:="Int")>  _
	Public Property idTipoDeVehiculo() As System.Nullable(Of Integer)
		Get
			Return Me._idTipoDeVehiculo
		End Get
		Set
			' Same pattern as idHeader: once tVehiculoTipo is loaded or assigned, only that
			' property may change this key.
			If (Me._idTipoDeVehiculo.Equals(value) = false) Then
				If Me._tVehiculoTipo.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTipoDeVehiculo = value
				Me.SendPropertyChanged("idTipoDeVehiculo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdCiaSeguro", DbType:="Int")>  _
	Public Property IdCiaSeguro() As System.Nullable(Of Integer)
		Get
			Return Me._IdCiaSeguro
		End Get
		Set
			If (Me._IdCiaSeguro.Equals(value) = false) Then
				' Guarded by the tCiaDeSeguro reference; clear or reassign that property instead
				' of editing the key once it is in use.
				If Me._tCiaDeSeguro.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._IdCiaSeguro = value
				Me.SendPropertyChanged("IdCiaSeguro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeDanio", DbType:="Int")>  _
	Public Property idTipoDeDanio() As System.Nullable(Of Integer)
		Get
			Return Me._idTipoDeDanio
		End Get
		Set
			If (Me._idTipoDeDanio.Equals(value) = false) Then
				' Throws if tDanio already holds a loaded or assigned entity, keeping key and
				' reference consistent.
				If Me._tDanio.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTipoDeDanio = value
				Me.SendPropertyChanged("idTipoDeDanio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Poliza", DbType:="VarChar(20)")>  _
	Public Property Poliza() As String
		Get
			Return Me._Poliza
		End Get
		Set
			If (String.Equals(Me._Poliza, value) = false) Then
				Me.SendPropertyChanging
				Me._Poliza = value
				Me.SendPropertyChanged("Poliza")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to 150 characters by the mapping; equality is the same ordinal test as the other strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetalleDanios", DbType:="VarChar(150)")>  _
	Public Property DetalleDanios() As String
		Get
			Return Me._DetalleDanios
		End Get
		Set
			If (String.Equals(Me._DetalleDanios, value) = false) Then
				Me.SendPropertyChanging
				Me._DetalleDanios = value
				Me.SendPropertyChanged("DetalleDanios")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OtroDetalle", DbType:="VarChar(150)")>  _
	Public Property OtroDetalle() As String
		Get
			Return Me._OtroDetalle
		End Get
		Set
			If (String.Equals(Me._OtroDetalle, value) = false) Then
				Me.SendPropertyChanging
				Me._OtroDetalle = value
				Me.SendPropertyChanged("OtroDetalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImprimeParte", DbType:="Bit")>  _
	Public Property ImprimeParte() As System.Nullable(Of Boolean)
		Get
			Return Me._ImprimeParte
		End Get
		Set
			If (Me._ImprimeParte.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ImprimeParte = value
				Me.SendPropertyChanged("ImprimeParte")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idResponsabilidad", DbType:="Int")>  _
	Public Property idResponsabilidad() As System.Nullable(Of Integer)
		Get
			Return Me._idResponsabilidad
		End Get
		Set
			If (Me._idResponsabilidad.Equals(value) = false) Then
				' Guarded by _tResponsabilidad, whose association matches this key against
				' idRegistro on the other side.
				If Me._tResponsabilidad.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idResponsabilidad = value
				Me.SendPropertyChanged("idResponsabilidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNivelGravedad", DbType:="Int")>  _
	Public Property idNivelGravedad() As System.Nullable(Of Integer)
		Get
			Return Me._idNivelGravedad
		End Get
		Set
			If (Me._idNivelGravedad.Equals(value) = false) Then
				' Guarded by _tNivelGravedad, likewise joined on the other side's idRegistro.
				If Me._tNivelGravedad.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idNivelGravedad = value
				Me.SendPropertyChanged("idNivelGravedad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Second BigInt document column, for the owner; no link to Documento is enforced here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DNITITULAR", DbType:="BigInt")>  _
	Public Property DNITITULAR() As System.Nullable(Of Long)
		Get
			Return Me._DNITITULAR
		End Get
		Set
			If (Me._DNITITULAR.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DNITITULAR = value
				Me.SendPropertyChanged("DNITITULAR")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VehiculoModelo", DbType:="VarChar(30)")>  _
	Public Property VehiculoModelo() As String
		Get
			Return Me._VehiculoModelo
		End Get
		Set
			If (String.Equals(Me._VehiculoModelo, value) = false) Then
				Me.SendPropertyChanging
				Me._VehiculoModelo = value
				Me.SendPropertyChanged("VehiculoModelo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VehiculoColor", DbType:="VarChar(30)")>  _
	Public Property VehiculoColor() As String
		Get
			Return Me._VehiculoColor
		End Get
		Set
			If (String.Equals(Me._VehiculoColor, value) = false) Then
				Me.SendPropertyChanging
				Me._VehiculoColor = value
				Me.SendPropertyChanged("VehiculoColor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExcluyeDamnificado", DbType:="Bit")>  _
	Public Property ExcluyeDamnificado() As System.Nullable(Of Boolean)
		Get
			Return Me._ExcluyeDamnificado
		End Get
		Set
			' Last scalar column; same guard and event order as the others.
			If (Me._ExcluyeDamnificado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ExcluyeDamnificado = value
				Me.SendPropertyChanged("ExcluyeDamnificado")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey idHeader is matched to Idheader on pHeader. The CASCADE DeleteRule is mapping
	''' metadata for the database relationship; this setter deletes nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pVehiculo", Storage:="_pHeader", ThisKey:="idHeader", OtherKey:="Idheader", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property pHeader() As pHeader
		Get
			Return Me._pHeader.Entity
		End Get
		Set
			Dim previousValue As pHeader = Me._pHeader.Entity
			' Runs when the entity differs, or when the reference was never loaded or assigned.
			' For example, on a new object with idHeader set to 5, assigning Nothing still enters
			' here: the reference is marked assigned and idHeader becomes Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._pHeader.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Detach first: the reference is cleared, then this object is taken out of the
				' previous entity's pVehiculo collection, so the old side stops listing it.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._pHeader.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				' Attach: set the reference, then add this object to the new entity's collection
				' so both sides agree.
				Me._pHeader.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					' The key is written to the field, not through idHeader, whose guard would
					' throw now that the reference is assigned. Observers therefore see one
					' pHeader change, not a separate idHeader event.
					Me._idHeader = value.Idheader
				Else
					' Detaching to Nothing also clears the key, matching a null column.
					Me._idHeader = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("pHeader")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Both sides name the key idTipoDeVehiculo; the setter follows the same detach, attach and
	''' key-copy order as pHeader.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tVehiculoTipo_pVehiculo", Storage:="_tVehiculoTipo", ThisKey:="idTipoDeVehiculo", OtherKey:="idTipoDeVehiculo", IsForeignKey:=true)>  _
	Public Property tVehiculoTipo() As tVehiculoTipo
		Get
			Return Me._tVehiculoTipo.Entity
		End Get
		Set
			Dim previousValue As tVehiculoTipo = Me._tVehiculoTipo.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tVehiculoTipo.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tVehiculoTipo.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				Me._tVehiculoTipo.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					Me._idTipoDeVehiculo = value.idTipoDeVehiculo
				Else
					Me._idTipoDeVehiculo = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tVehiculoTipo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Keys differ in spelling: IdCiaSeguro here against idCiaDeSeguro there. Switching from a
	''' company whose idCiaDeSeguro is 3 to one with 7 raises Changing, removes this row from the
	''' first company's collection, adds it to the second, sets _IdCiaSeguro to 7, then raises
	''' Changed for tCiaDeSeguro.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCiaDeSeguro_pVehiculo", Storage:="_tCiaDeSeguro", ThisKey:="IdCiaSeguro", OtherKey:="idCiaDeSeguro", IsForeignKey:=true)>  _
	Public Property tCiaDeSeguro() As tCiaDeSeguro
		Get
			Return Me._tCiaDeSeguro.Entity
		End Get
		Set
			Dim previousValue As tCiaDeSeguro = Me._tCiaDeSeguro.Entity
			' The HasLoadedOrAssignedValue test lets the first assignment go through even when it
			' equals the current Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tCiaDeSeguro.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tCiaDeSeguro.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				Me._tCiaDeSeguro.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					Me._IdCiaSeguro = value.idCiaDeSeguro
				Else
					Me._IdCiaSeguro = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tCiaDeSeguro")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Joined on idTipoDeDanio on both sides; same order of steps as the other associations.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tDanio_pVehiculo", Storage:="_tDanio", ThisKey:="idTipoDeDanio", OtherKey:="idTipoDeDanio", IsForeignKey:=true)>  _
	Public Property tDanio() As tDanio
		Get
			Return Me._tDanio.Entity
		End Get
		Set
			Dim previousValue As tDanio = Me._tDanio.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tDanio.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tDanio.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				Me._tDanio.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					Me._idTipoDeDanio = value.idTipoDeDanio
				Else
					Me._idTipoDeDanio = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tDanio")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the other lookups, the other side's key is its idRegistro, so idNivelGravedad holds
	''' that entity's idRegistro.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tNivelGravedad_pVehiculo", Storage:="_tNivelGravedad", ThisKey:="idNivelGravedad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tNivelGravedad() As tNivelGravedad
		Get
			Return Me._tNivelGravedad.Entity
		End Get
		Set
			Dim previousValue As tNivelGravedad = Me._tNivelGravedad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tNivelGravedad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tNivelGravedad.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				Me._tNivelGravedad.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					' Copies the other entity's idRegistro; if that entity is not yet saved, the
					' value copied is whatever its idRegistro holds at this moment.
					Me._idNivelGravedad = value.idRegistro
				Else
					Me._idNivelGravedad = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tNivelGravedad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Also keyed on the other side's idRegistro, through idResponsabilidad.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tResponsabilidad_pVehiculo", Storage:="_tResponsabilidad", ThisKey:="idResponsabilidad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tResponsabilidad() As tResponsabilidad
		Get
			Return Me._tResponsabilidad.Entity
		End Get
		Set
			Dim previousValue As tResponsabilidad = Me._tResponsabilidad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tResponsabilidad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tResponsabilidad.Entity = Nothing
					previousValue.pVehiculo.Remove(Me)
				End If
				' Reference set before the collection add, so the new entity sees this object
				' already pointing at it.
				Me._tResponsabilidad.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.pVehiculo.Add(Me)
					Me._idResponsabilidad = value.idRegistro
				Else
					Me._idResponsabilidad = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tResponsabilidad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before a stored value changes; the args never name the property.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a change with the property's name; association setters report the association
	''' name, never the key's.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived class can add work or suppress notification; every setter calls
	''' this before touching its field.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field VB declares for the event; with no
		' handlers, nothing is raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Allocates new args per call, carrying the name passed by the setter.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Same no-listener test as above, against the PropertyChanged event's hidden delegate
		' field.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
