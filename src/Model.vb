' Three LINQ to SQL entity classes map the tables dbo.stRotacion, dbo.stTipoAccionRevision and
' dbo.stTipoMov, with fields mirroring columns and associations. Every property setter follows one
' pattern: it compares the new value with the old one, raises PropertyChanging, stores the value,
' then raises PropertyChanged. stRotacion is the child side of five foreign-key associations. Each
' of its reference setters keeps both ends in step by leaving the old parent's collection, joining
' the new one, and copying the parent's key. stTipoAccionRevision and stTipoMov are parent sides,
' whose EntitySet callbacks point each added or removed child's reference back here or to Nothing.
Option Strict Off
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Holds five foreign keys, each paired with a reference field. Once a reference has been loaded or
''' assigned, its scalar key can only change through that reference.
''' </summary>
<Table(Name:="dbo.stRotacion")>  _
Public Class stRotacion
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance, so no allocation is made per change. The empty property name tells
	''' PropertyChanging listeners only that the object is changing, not which member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idDetalleOrden As System.Nullable(Of Integer)
	
	Private _idUbicacion1 As System.Nullable(Of Short)
	
	Private _idUbicacion2 As System.Nullable(Of Short)
	
	Private _aceptada As System.Nullable(Of Boolean)
	
	Private _idPartida1 As System.Nullable(Of Integer)
	
	Private _idPartida2 As System.Nullable(Of Integer)
	
	''' <summary>
	''' EntityRef fields are structures holding a related entity that has been loaded or assigned.
	''' stPartidas and stPartidas1 share a target type, as do stUbicaciones and stUbicaciones1, but
	''' each pair follows a different key column.
	''' </summary>
	Private _stOrdenGomeriaDetalle As EntityRef(Of stOrdenGomeriaDetalle)
	
	Private _stPartidas As EntityRef(Of stPartidas)
	
	Private _stPartidas1 As EntityRef(Of stPartidas)
	
	Private _stUbicaciones As EntityRef(Of stUbicaciones)
	
	Private _stUbicaciones1 As EntityRef(Of stUbicaciones)
	
	Public Sub New()
		MyBase.New
		' CType(Nothing, ...) on a structure gives its default value, an empty EntityRef whose
		' HasLoadedOrAssignedValue is False. That leaves the scalar key setters free to run until
		' a reference is set.
		Me._stOrdenGomeriaDetalle = CType(Nothing,EntityRef(Of stOrdenGomeriaDetalle))
		Me._stPartidas = CType(Nothing,EntityRef(Of stPartidas))
		Me._stPartidas1 = CType(Nothing,EntityRef(Of stPartidas))
		Me._stUbicaciones = CType(Nothing,EntityRef(Of stUbicaciones))
		Me._stUbicaciones1 = CType(Nothing,EntityRef(Of stUbicaciones))
	End Sub
	
	''' <summary>
	''' The identity column is generated by the database, and AutoSync.OnInsert reads the new value
	''' back into _id after an insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			' Notifications fire only on a real change; setting 5 over 5 raises nothing.
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalleOrden", DbType:="Int")>  _
	Public Property idDetalleOrden() As System.Nullable(Of Integer)
		Get
			Return Me._idDetalleOrden
		End Get
		Set
			' Nullable.Equals treats Nothing and Nothing as equal, so clearing an already empty
			' key is a no-op, while Nothing to 3 counts as a change.
			If (Me._idDetalleOrden.Equals(value) = false) Then
				' If the stOrdenGomeriaDetalle reference is already loaded or assigned, changing
				' the key alone would leave key and reference disagreeing, so this throws. Change
				' the reference instead, which rewrites _idDetalleOrden itself.
				If Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idDetalleOrden = value
				Me.SendPropertyChanged("idDetalleOrden")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion1", DbType:="SmallInt")>  _
	Public Property idUbicacion1() As System.Nullable(Of Short)
		Get
			Return Me._idUbicacion1
		End Get
		Set
			If (Me._idUbicacion1.Equals(value) = false) Then
				' Same guard as idDetalleOrden, with _stUbicaciones guarding idUbicacion1.
				If Me._stUbicaciones.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUbicacion1 = value
				Me.SendPropertyChanged("idUbicacion1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion2", DbType:="SmallInt")>  _
	Public Property idUbicacion2() As System.Nullable(Of Short)
		Get
			Return Me._idUbicacion2
		End Get
		Set
			If (Me._idUbicacion2.Equals(value) = false) Then
				' _stUbicaciones1, not _stUbicaciones, guards idUbicacion2.
				If Me._stUbicaciones1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUbicacion2 = value
				Me.SendPropertyChanged("idUbicacion2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_aceptada", DbType:="Bit")>  _
	Public Property aceptada() As System.Nullable(Of Boolean)
		Get
			Return Me._aceptada
		End Get
		Set
			' There is no association on this column, so no reference guard is needed.
			If (Me._aceptada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._aceptada = value
				Me.SendPropertyChanged("aceptada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida1", DbType:="Int")>  _
	Public Property idPartida1() As System.Nullable(Of Integer)
		Get
			Return Me._idPartida1
		End Get
		Set
			If (Me._idPartida1.Equals(value) = false) Then
				' _stPartidas guards idPartida1.
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idPartida1 = value
				Me.SendPropertyChanged("idPartida1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida2", DbType:="Int")>  _
	Public Property idPartida2() As System.Nullable(Of Integer)
		Get
			Return Me._idPartida2
		End Get
		Set
			If (Me._idPartida2.Equals(value) = false) Then
				' _stPartidas1 guards idPartida2.
				If Me._stPartidas1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idPartida2 = value
				Me.SendPropertyChanged("idPartida2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The association matches this row's idDetalleOrden against the parent's id.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stRotacion", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idDetalleOrden", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stOrdenGomeriaDetalle() As stOrdenGomeriaDetalle
		Get
			Return Me._stOrdenGomeriaDetalle.Entity
		End Get
		Set
			Dim previousValue As stOrdenGomeriaDetalle = Me._stOrdenGomeriaDetalle.Entity
			' The branch runs for a different entity, or when the reference was never loaded or
			' assigned. For example, on a fresh object with idDetalleOrden 7, assigning Nothing
			' still runs: it marks the reference assigned and clears the key to Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before Remove. If the removal re-enters this setter
					' with Nothing, the equality test then finds nothing to change and stops.
					Me._stOrdenGomeriaDetalle.Entity = Nothing
					previousValue.stRotacion.Remove(Me)
				End If
				' The entity is stored before Add for the same reason. A re-entry that assigns
				' Me's parent again sees an equal, assigned value and returns.
				Me._stOrdenGomeriaDetalle.Entity = value
				If (Not (value) Is Nothing) Then
					value.stRotacion.Add(Me)
					' The key field is written directly. The idDetalleOrden setter would throw
					' here because the reference now has an assigned value, and it also raises no
					' separate notification for the key.
					Me._idDetalleOrden = CType(value.id,Integer)
				Else
					' Detaching from a parent also empties the foreign key.
					Me._idDetalleOrden = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stOrdenGomeriaDetalle")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This follows the same steps as stOrdenGomeriaDetalle, joining idPartida1 to the parent's id
	''' and using the parent's stRotacion collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stRotacion", Storage:="_stPartidas", ThisKey:="idPartida1", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas() As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stPartidas.Entity = Nothing
					previousValue.stRotacion.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If (Not (value) Is Nothing) Then
					value.stRotacion.Add(Me)
					Me._idPartida1 = CType(value.id,Integer)
				Else
					Me._idPartida1 = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stPartidas")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The parent's stRotacion1 collection is used here, separate from stRotacion, so rows linked
	''' through idPartida2 are listed apart from those linked through idPartida1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stRotacion1", Storage:="_stPartidas1", ThisKey:="idPartida2", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas1() As stPartidas
		Get
			Return Me._stPartidas1.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stPartidas1.Entity = Nothing
					previousValue.stRotacion1.Remove(Me)
				End If
				Me._stPartidas1.Entity = value
				If (Not (value) Is Nothing) Then
					value.stRotacion1.Add(Me)
					Me._idPartida2 = CType(value.id,Integer)
				Else
					Me._idPartida2 = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stPartidas1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The association joins idUbicacion1 to the parent's idUbicacion rather than to an id column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stRotacion", Storage:="_stUbicaciones", ThisKey:="idUbicacion1", OtherKey:="idUbicacion", IsForeignKey:=true)>  _
	Public Property stUbicaciones() As stUbicaciones
		Get
			Return Me._stUbicaciones.Entity
		End Get
		Set
			Dim previousValue As stUbicaciones = Me._stUbicaciones.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stUbicaciones.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stUbicaciones.Entity = Nothing
					previousValue.stRotacion.Remove(Me)
				End If
				Me._stUbicaciones.Entity = value
				If (Not (value) Is Nothing) Then
					value.stRotacion.Add(Me)
					' The key is SmallInt, so the parent's idUbicacion goes through CType to
					' Short. VB raises OverflowException there if a wider value falls outside the
					' Short range.
					Me._idUbicacion1 = CType(value.idUbicacion,Short)
				Else
					Me._idUbicacion1 = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("stUbicaciones")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the second link to stUbicaciones, through idUbicacion2 and the parent's stRotacion1
	''' collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stRotacion1", Storage:="_stUbicaciones1", ThisKey:="idUbicacion2", OtherKey:="idUbicacion", IsForeignKey:=true)>  _
	Public Property stUbicaciones1() As stUbicaciones
		Get
			Return Me._stUbicaciones1.Entity
		End Get
		Set
			Dim previousValue As stUbicaciones = Me._stUbicaciones1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stUbicaciones1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stUbicaciones1.Entity = Nothing
					previousValue.stRotacion1.Remove(Me)
				End If
				Me._stUbicaciones1.Entity = value
				If (Not (value) Is Nothing) Then
					value.stRotacion1.Add(Me)
					Me._idUbicacion2 = CType(value.idUbicacion,Short)
				Else
					Me._idUbicacion2 = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("stUbicaciones1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' This is raised before the field is overwritten, so a listener can capture the original
	''' values. The shared empty args carry no property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' This is raised after the store, with a fresh args object naming the changed property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' The parent side of four one-to-many associations, keyed by a TinyInt id that the database does
''' not generate.
''' </summary>
<Table(Name:="dbo.stTipoAccionRevision")>  _
Public Class stTipoAccionRevision
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Byte
	
	Private _Accion As String
	
	Private _cubiertas As System.Nullable(Of Boolean)
	
	Private _stCambioCubiertas As EntitySet(Of stCambioCubiertas)
	
	Private _stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
	
	Private _stPartidasParaEnviar As EntitySet(Of stPartidasParaEnviar)
	
	Private _stRepuestosConfirmados As EntitySet(Of stRepuestosConfirmados)
	
	Public Sub New()
		MyBase.New
		' Each EntitySet gets attach and detach callbacks, run as children are added to or removed
		' from it. They keep each child's back-reference in step with membership.
		Me._stCambioCubiertas = New EntitySet(Of stCambioCubiertas)(AddressOf Me.attach_stCambioCubiertas, AddressOf Me.detach_stCambioCubiertas)
		Me._stEnvioCubiertas = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
		Me._stPartidasParaEnviar = New EntitySet(Of stPartidasParaEnviar)(AddressOf Me.attach_stPartidasParaEnviar, AddressOf Me.detach_stPartidasParaEnviar)
		Me._stRepuestosConfirmados = New EntitySet(Of stRepuestosConfirmados)(AddressOf Me.attach_stRepuestosConfirmados, AddressOf Me.detach_stRepuestosConfirmados)
	End Sub
	
	''' <summary>
	''' There is no IsDbGenerated here, so the caller must set id within the Byte range 0 to 255
	''' before inserting.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property id() As Byte
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Accion", DbType:="VarChar(30)")>  _
	Public Property Accion() As String
		Get
			Return Me._Accion
		End Get
		Set
			' String.Equals handles Nothing on either side and compares ordinally, so "abc" to
			' "ABC" counts as a change.
			If (String.Equals(Me._Accion, value) = false) Then
				Me.SendPropertyChanging
				Me._Accion = value
				Me.SendPropertyChanged("Accion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cubiertas", DbType:="Bit")>  _
	Public Property cubiertas() As System.Nullable(Of Boolean)
		Get
			Return Me._cubiertas
		End Get
		Set
			If (Me._cubiertas.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cubiertas = value
				Me.SendPropertyChanged("cubiertas")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The children's Destino column holds this row's id.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stCambioCubiertas", Storage:="_stCambioCubiertas", ThisKey:="id", OtherKey:="Destino")>  _
	Public Property stCambioCubiertas() As EntitySet(Of stCambioCubiertas)
		Get
			Return Me._stCambioCubiertas
		End Get
		Set
			' Assign copies the given items into the existing EntitySet rather than replacing the
			' field. The same instance and its callbacks therefore stay in place.
			Me._stCambioCubiertas.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children reference this row through their idAccion column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="id", OtherKey:="idAccion")>  _
	Public Property stEnvioCubiertas() As EntitySet(Of stEnvioCubiertas)
		Get
			Return Me._stEnvioCubiertas
		End Get
		Set
			Me._stEnvioCubiertas.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children reference this row through their idAccion column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stPartidasParaEnviar", Storage:="_stPartidasParaEnviar", ThisKey:="id", OtherKey:="idAccion")>  _
	Public Property stPartidasParaEnviar() As EntitySet(Of stPartidasParaEnviar)
		Get
			Return Me._stPartidasParaEnviar
		End Get
		Set
			Me._stPartidasParaEnviar.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children reference this row through their accion column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stRepuestosConfirmados", Storage:="_stRepuestosConfirmados", ThisKey:="id", OtherKey:="accion")>  _
	Public Property stRepuestosConfirmados() As EntitySet(Of stRepuestosConfirmados)
		Get
			Return Me._stRepuestosConfirmados
		End Get
		Set
			Me._stRepuestosConfirmados.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' The parent raises PropertyChanging first, then points the added child's reference here so
	''' both ends of the association agree.
	''' </summary>
	Private Sub attach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Me
	End Sub
	
	''' <summary>
	''' A removed child has its reference cleared, after the parent signals a change.
	''' </summary>
	Private Sub detach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Nothing
	End Sub
	
	''' <summary>
	''' This is the same attach step for the stEnvioCubiertas collection.
	''' </summary>
	Private Sub attach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Me
	End Sub
	
	Private Sub detach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Nothing
	End Sub
	
	''' <summary>
	''' This is the same attach step for the stPartidasParaEnviar collection.
	''' </summary>
	Private Sub attach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Me
	End Sub
	
	Private Sub detach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Nothing
	End Sub
	
	''' <summary>
	''' This is the same attach step for the stRepuestosConfirmados collection.
	''' </summary>
	Private Sub attach_stRepuestosConfirmados(ByVal entity As stRepuestosConfirmados)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Me
	End Sub
	
	Private Sub detach_stRepuestosConfirmados(ByVal entity As stRepuestosConfirmados)
		Me.SendPropertyChanging
		entity.stTipoAccionRevision = Nothing
	End Sub
End Class

''' <summary>
''' The parent of stMovimientosStock rows, keyed by an Int that the database does not generate.
''' </summary>
<Table(Name:="dbo.stTipoMov")>  _
Public Class stTipoMov
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTipoMov As Integer
	
	Private _tipoMov As String
	
	Private _esIngreso As System.Nullable(Of Boolean)
	
	Private _stMovimientosStock As EntitySet(Of stMovimientosStock)
	
	Public Sub New()
		MyBase.New
		' The callbacks keep each movement's stTipoMov reference matching the set it is added to
		' or removed from.
		Me._stMovimientosStock = New EntitySet(Of stMovimientosStock)(AddressOf Me.attach_stMovimientosStock, AddressOf Me.detach_stMovimientosStock)
	End Sub
	
	''' <summary>
	''' The caller supplies idTipoMov; no identity or AutoSync is declared.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMov", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idTipoMov() As Integer
		Get
			Return Me._idTipoMov
		End Get
		Set
			If ((Me._idTipoMov = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idTipoMov = value
				Me.SendPropertyChanged("idTipoMov")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoMov", DbType:="VarChar(50)")>  _
	Public Property tipoMov() As String
		Get
			Return Me._tipoMov
		End Get
		Set
			' A case-sensitive ordinal comparison decides whether a change is raised.
			If (String.Equals(Me._tipoMov, value) = false) Then
				Me.SendPropertyChanging
				Me._tipoMov = value
				Me.SendPropertyChanged("tipoMov")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_esIngreso", DbType:="Bit")>  _
	Public Property esIngreso() As System.Nullable(Of Boolean)
		Get
			Return Me._esIngreso
		End Get
		Set
			' Nullable.Equals means Nothing to Nothing is no change, but Nothing to False is one.
			If (Me._esIngreso.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._esIngreso = value
				Me.SendPropertyChanged("esIngreso")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Both sides use a column named idTipoMov, so a movement's idTipoMov equals this row's key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoMov_stMovimientosStock", Storage:="_stMovimientosStock", ThisKey:="idTipoMov", OtherKey:="idTipoMov")>  _
	Public Property stMovimientosStock() As EntitySet(Of stMovimientosStock)
		Get
			Return Me._stMovimientosStock
		End Get
		Set
			' The contents are replaced in place; the EntitySet built in the constructor is kept.
			Me._stMovimientosStock.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Points the added movement back to this row after announcing the change.
	''' </summary>
	Private Sub attach_stMovimientosStock(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stTipoMov = Me
	End Sub
	
	''' <summary>
	''' Clears the removed movement's reference, leaving it with no stTipoMov.
	''' </summary>
	Private Sub detach_stMovimientosStock(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stTipoMov = Nothing
	End Sub
End Class
