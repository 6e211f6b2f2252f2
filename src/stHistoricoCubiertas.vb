' Maps a row of dbo.stHistoricoCubiertas for LINQ to SQL, with scalar columns and five references
' to parent rows. Each reference is paired with a key field, and the two are kept consistent from
' both sides. Assigning a reference copies the parent's key into the field, while setting the key
' property is refused once the reference has been loaded or assigned. Reference setters also move
' this row from the old parent's child set to the new one. The parents' callbacks then call back
' into the same setter, which finds nothing left to change. Every write raises PropertyChanging
' first and PropertyChanged after.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Table(Name:="dbo.stHistoricoCubiertas")>  _
Public Class stHistoricoCubiertas
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' The empty property name signals that the object as a whole is about to change. One instance
	''' serves every raise.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idCubierta As Integer
	
	Private _nroInterno As System.Nullable(Of Short)
	
	Private _idUbicacion As System.Nullable(Of Short)
	
	Private _fechaInicio As System.Nullable(Of Date)
	
	Private _fechaFin As System.Nullable(Of Date)
	
	Private _idTipoMov As System.Nullable(Of Short)
	
	Private _kmsIniciales As System.Nullable(Of Integer)
	
	Private _kmsFinales As System.Nullable(Of Integer)
	
	Private _idCamibioIn As System.Nullable(Of Integer)
	
	Private _idCambioOut As System.Nullable(Of Integer)
	
	Private _idEstado As System.Nullable(Of Short)
	
	Private _bajaXerror As System.Nullable(Of Boolean)
	
	Private _idCubiertaBajaXerror As System.Nullable(Of Integer)
	
	Private _verificar As System.Nullable(Of Boolean)
	
	''' <summary>
	''' stCambioCubiertas and stCambioCubiertas1 point at the same parent type through different
	''' keys: idCamibioIn and idCambioOut respectively.
	''' </summary>
	Private _stCambioCubiertas As EntityRef(Of stCambioCubiertas)
	
	Private _stCambioCubiertas1 As EntityRef(Of stCambioCubiertas)
	
	Private _stEstado As EntityRef(Of stEstado)
	
	Private _stPartidas As EntityRef(Of stPartidas)
	
	Private _stUbicaciones As EntityRef(Of stUbicaciones)
	
	Public Sub New()
		MyBase.New
		Me._stCambioCubiertas = New EntityRef(Of stCambioCubiertas)
		Me._stCambioCubiertas1 = New EntityRef(Of stCambioCubiertas)
		Me._stEstado = New EntityRef(Of stEstado)
		Me._stPartidas = New EntityRef(Of stPartidas)
		Me._stUbicaciones = New EntityRef(Of stUbicaciones)
	End Sub
	
	''' <summary>
	''' The database assigns this identity. AutoSync.OnInsert copies the generated value back into
	''' _id after the insert, so a new instance holds 0 until changes are submitted.
	''' </summary>
	<Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id As Integer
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
	
	<Column(Storage:="_idCubierta", DbType:="Int NOT NULL")>  _
	Public Property idCubierta As Integer
		Get
			Return Me._idCubierta
		End Get
		Set
			If ((Me._idCubierta = value)  _
						= false) Then
				' Changing the key while stPartidas holds a loaded or assigned parent would make
				' the key and the reference name different rows, so the setter throws. To switch
				' parents, assign stPartidas, which writes _idCubierta itself.
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				' PropertyChanging goes out before the field changes so the tracker can record the
				' original value first.
				Me.SendPropertyChanging
				Me._idCubierta = value
				Me.SendPropertyChanged("idCubierta")
			End If
		End Set
	End Property
	
	<Column(Storage:="_nroInterno", DbType:="SmallInt")>  _
	Public Property nroInterno As System.Nullable(Of Short)
		Get
			Return Me._nroInterno
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a value as
			' different. Setting Nothing to 0 raises both events; setting Nothing again raises
			' none.
			If ((Me._nroInterno.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._nroInterno = value
				Me.SendPropertyChanged("nroInterno")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idUbicacion", DbType:="SmallInt")>  _
	Public Property idUbicacion As System.Nullable(Of Short)
		Get
			Return Me._idUbicacion
		End Get
		Set
			If ((Me._idUbicacion.Equals(value) = false)  _
						= true) Then
				' This follows the same rule as idCubierta, guarded here by the stUbicaciones
				' reference.
				If Me._stUbicaciones.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idUbicacion = value
				Me.SendPropertyChanged("idUbicacion")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fechaInicio", DbType:="SmallDateTime")>  _
	Public Property fechaInicio As System.Nullable(Of Date)
		Get
			Return Me._fechaInicio
		End Get
		Set
			If ((Me._fechaInicio.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fechaInicio = value
				Me.SendPropertyChanged("fechaInicio")
			End If
		End Set
	End Property
	
	<Column(Storage:="_fechaFin", DbType:="SmallDateTime")>  _
	Public Property fechaFin As System.Nullable(Of Date)
		Get
			Return Me._fechaFin
		End Get
		Set
			If ((Me._fechaFin.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._fechaFin = value
				Me.SendPropertyChanged("fechaFin")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idTipoMov", DbType:="SmallInt")>  _
	Public Property idTipoMov As System.Nullable(Of Short)
		Get
			Return Me._idTipoMov
		End Get
		Set
			If ((Me._idTipoMov.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._idTipoMov = value
				Me.SendPropertyChanged("idTipoMov")
			End If
		End Set
	End Property
	
	<Column(Storage:="_kmsIniciales", DbType:="Int")>  _
	Public Property kmsIniciales As System.Nullable(Of Integer)
		Get
			Return Me._kmsIniciales
		End Get
		Set
			If ((Me._kmsIniciales.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._kmsIniciales = value
				Me.SendPropertyChanged("kmsIniciales")
			End If
		End Set
	End Property
	
	<Column(Storage:="_kmsFinales", DbType:="Int")>  _
	Public Property kmsFinales As System.Nullable(Of Integer)
		Get
			Return Me._kmsFinales
		End Get
		Set
			If ((Me._kmsFinales.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._kmsFinales = value
				Me.SendPropertyChanged("kmsFinales")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idCamibioIn", DbType:="Int")>  _
	Public Property idCamibioIn As System.Nullable(Of Integer)
		Get
			Return Me._idCamibioIn
		End Get
		Set
			If ((Me._idCamibioIn.Equals(value) = false)  _
						= true) Then
				' This is guarded by stCambioCubiertas, whose association uses idCamibioIn as its
				' key.
				If Me._stCambioCubiertas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idCamibioIn = value
				Me.SendPropertyChanged("idCamibioIn")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idCambioOut", DbType:="Int")>  _
	Public Property idCambioOut As System.Nullable(Of Integer)
		Get
			Return Me._idCambioOut
		End Get
		Set
			If ((Me._idCambioOut.Equals(value) = false)  _
						= true) Then
				' This is guarded by stCambioCubiertas1, whose association uses idCambioOut as its
				' key.
				If Me._stCambioCubiertas1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idCambioOut = value
				Me.SendPropertyChanged("idCambioOut")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idEstado", DbType:="SmallInt")>  _
	Public Property idEstado As System.Nullable(Of Short)
		Get
			Return Me._idEstado
		End Get
		Set
			If ((Me._idEstado.Equals(value) = false)  _
						= true) Then
				' Example: assigning stEstado = Nothing on a fresh instance marks the reference as
				' assigned, so a later idEstado = 3 throws.
				If Me._stEstado.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idEstado = value
				Me.SendPropertyChanged("idEstado")
			End If
		End Set
	End Property
	
	<Column(Storage:="_bajaXerror", DbType:="Bit")>  _
	Public Property bajaXerror As System.Nullable(Of Boolean)
		Get
			Return Me._bajaXerror
		End Get
		Set
			If ((Me._bajaXerror.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._bajaXerror = value
				Me.SendPropertyChanged("bajaXerror")
			End If
		End Set
	End Property
	
	<Column(Storage:="_idCubiertaBajaXerror", DbType:="Int")>  _
	Public Property idCubiertaBajaXerror As System.Nullable(Of Integer)
		Get
			Return Me._idCubiertaBajaXerror
		End Get
		Set
			If ((Me._idCubiertaBajaXerror.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._idCubiertaBajaXerror = value
				Me.SendPropertyChanged("idCubiertaBajaXerror")
			End If
		End Set
	End Property
	
	<Column(Storage:="_verificar", DbType:="Bit")>  _
	Public Property verificar As System.Nullable(Of Boolean)
		Get
			Return Me._verificar
		End Get
		Set
			If ((Me._verificar.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._verificar = value
				Me.SendPropertyChanged("verificar")
			End If
		End Set
	End Property
	
	<Association(Name:="stCambioCubiertas_stHistoricoCubiertas", Storage:="_stCambioCubiertas", ThisKey:="idCamibioIn", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stCambioCubiertas As stCambioCubiertas
		Get
			Return Me._stCambioCubiertas.Entity
		End Get
		Set
			Dim previousValue As stCambioCubiertas = Me._stCambioCubiertas.Entity
			' The body runs when the parent differs, or when the reference was never loaded or
			' assigned. The second case lets assigning Nothing to a fresh instance still mark the
			' reference as assigned and clear the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stCambioCubiertas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old parent's set is told. A callback
					' from that set that assigns this property again therefore finds Nothing
					' stored and makes no change.
					Me._stCambioCubiertas.Entity = Nothing
					previousValue.stHistoricoCubiertas.Remove(Me)
				End If
				' The new parent is stored before it is added to its set. A callback that assigns
				' the same parent back then sees equal values and skips the body.
				Me._stCambioCubiertas.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stHistoricoCubiertas.Add(Me)
					' The key field is written directly, bypassing the idCamibioIn property, which
					' would throw now that the reference is assigned. As a result no
					' PropertyChanged is raised for the key itself.
					Me._idCamibioIn = value.id
				Else
					Me._idCamibioIn = Nothing
				End If
				Me.SendPropertyChanged("stCambioCubiertas")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This follows the same pattern as stCambioCubiertas, but uses the parent's second child set,
	''' stHistoricoCubiertas1, and the idCambioOut key.
	''' </summary>
	<Association(Name:="stCambioCubiertas_stHistoricoCubiertas1", Storage:="_stCambioCubiertas1", ThisKey:="idCambioOut", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stCambioCubiertas1 As stCambioCubiertas
		Get
			Return Me._stCambioCubiertas1.Entity
		End Get
		Set
			Dim previousValue As stCambioCubiertas = Me._stCambioCubiertas1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stCambioCubiertas1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stCambioCubiertas1.Entity = Nothing
					previousValue.stHistoricoCubiertas1.Remove(Me)
				End If
				Me._stCambioCubiertas1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stHistoricoCubiertas1.Add(Me)
					Me._idCambioOut = value.id
				Else
					Me._idCambioOut = Nothing
				End If
				Me.SendPropertyChanged("stCambioCubiertas1")
			End If
		End Set
	End Property
	
	<Association(Name:="stEstado_stHistoricoCubiertas", Storage:="_stEstado", ThisKey:="idEstado", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stEstado As stEstado
		Get
			Return Me._stEstado.Entity
		End Get
		Set
			' Trace with stEstado's callbacks: assigning estado A calls
			' A.stHistoricoCubiertas.Add. Its attach_stHistoricoCubiertas sets stEstado = A again,
			' and because A is already stored and assigned, that inner call skips its body.
			Dim previousValue As stEstado = Me._stEstado.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stEstado.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Removing this row from the old parent runs detach_stHistoricoCubiertas,
					' which sets stEstado = Nothing. The Entity is already Nothing here, so that
					' call leaves _idEstado alone.
					Me._stEstado.Entity = Nothing
					previousValue.stHistoricoCubiertas.Remove(Me)
				End If
				Me._stEstado.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stHistoricoCubiertas.Add(Me)
					' Example: a parent with id 7 sets _idEstado to 7. Assigning Nothing leaves
					' idEstado without a value.
					Me._idEstado = value.id
				Else
					Me._idEstado = Nothing
				End If
				Me.SendPropertyChanged("stEstado")
			End If
		End Set
	End Property
	
	''' <summary>
	''' idCubierta is matched against the parent's id column. The setter keeps the same
	''' remove-then-add order as the references above.
	''' </summary>
	<Association(Name:="stPartidas_stHistoricoCubiertas", Storage:="_stPartidas", ThisKey:="idCubierta", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stPartidas.Entity = Nothing
					previousValue.stHistoricoCubiertas.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stHistoricoCubiertas.Add(Me)
					Me._idCubierta = value.id
				Else
					Me._idCubierta = Nothing
				End If
				Me.SendPropertyChanged("stPartidas")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This association matches idUbicacion on both sides. The copied key therefore comes from the
	''' parent's idUbicacion, not from an id column.
	''' </summary>
	<Association(Name:="stUbicaciones_stHistoricoCubiertas", Storage:="_stUbicaciones", ThisKey:="idUbicacion", OtherKey:="idUbicacion", IsForeignKey:=true)>  _
	Public Property stUbicaciones As stUbicaciones
		Get
			Return Me._stUbicaciones.Entity
		End Get
		Set
			Dim previousValue As stUbicaciones = Me._stUbicaciones.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stUbicaciones.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stUbicaciones.Entity = Nothing
					previousValue.stHistoricoCubiertas.Remove(Me)
				End If
				Me._stUbicaciones.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stHistoricoCubiertas.Add(Me)
					Me._idUbicacion = value.idUbicacion
				Else
					Me._idUbicacion = Nothing
				End If
				Me.SendPropertyChanged("stUbicaciones")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The event is raised only when a handler is attached. The method is Overridable, so derived
	''' types can change how notification happens.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call creates new args carrying the name. Reference setters pass the reference's name,
	''' not the name of the key field they also wrote.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
