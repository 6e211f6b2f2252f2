' Maps three database tables to LINQ to SQL entity classes. mCorrectivo is a header row that owns
' an EntitySet of mCorrectivoDetalle rows, joined on the detail's idCorrectivo against the
' header's id. Each detail row also points at an mTareas row through two associations that share
' the single idTarea column. Every mapped setter raises PropertyChanging before it stores a new
' value and PropertyChanged after, so a DataContext that tracks these objects sees each edit.
' mDetalleTecnico stands alone, with no associations.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mCorrectivo")>  _
Public Class mCorrectivo
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and raised for every property, so a PropertyChanging listener is
	''' told that something is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idCoche As System.Nullable(Of Short)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuarioCreacion As System.Nullable(Of Short)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _idLinea As System.Nullable(Of Short)
	
	Private _idCabecera As System.Nullable(Of Short)
	
	Private _informante As String
	
	Private _fechaVencimiento As System.Nullable(Of Date)
	
	Private _confirmada As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Holds the detail rows whose idCorrectivo matches this id. It is created once in the
	''' constructor and never replaced.
	''' </summary>
	Private _mCorrectivoDetalle As EntitySet(Of mCorrectivoDetalle)
	
	Public Sub New()
		MyBase.New
		' The two callbacks keep both sides in step. Adding a detail to this set runs
		' attach_mCorrectivoDetalle, which points the detail back at this header. Removing one
		' runs detach_mCorrectivoDetalle, which clears that link.
		Me._mCorrectivoDetalle = New EntitySet(Of mCorrectivoDetalle)(AddressOf Me.attach_mCorrectivoDetalle, AddressOf Me.detach_mCorrectivoDetalle)
	End Sub
	
	''' <summary>
	''' The database generates the identity value. AutoSync.OnInsert copies it back into _id after
	''' an insert, so a new object holds the Integer default 0 until it is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			' Setting the same value again raises no events, so an unchanged property does not
			' mark the entity as modified.
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so clearing an already empty
			' idCoche does nothing. An empty value and 0 are different, so moving between them
			' does raise both events.
			If (Me._idCoche.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCoche = value
				Me.SendPropertyChanged("idCoche")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime stores times only to the minute, so seconds on a fecha value are not kept once
	''' it is saved.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioCreacion", DbType:="SmallInt")>  _
	Public Property idUsuarioCreacion() As System.Nullable(Of Short)
		Get
			Return Me._idUsuarioCreacion
		End Get
		Set
			If (Me._idUsuarioCreacion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioCreacion = value
				Me.SendPropertyChanged("idUsuarioCreacion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")>  _
	Public Property finalizada() As System.Nullable(Of Boolean)
		Get
			Return Me._finalizada
		End Get
		Set
			If (Me._finalizada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._finalizada = value
				Me.SendPropertyChanged("finalizada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idLinea = value
				Me.SendPropertyChanged("idLinea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCabecera = value
				Me.SendPropertyChanged("idCabecera")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_informante", DbType:="VarChar(100)")>  _
	Public Property informante() As String
		Get
			Return Me._informante
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares by ordinal, so
			' changing "abc" to "ABC" counts as a change.
			If (String.Equals(Me._informante, value) = false) Then
				Me.SendPropertyChanging
				Me._informante = value
				Me.SendPropertyChanged("informante")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This column is typed Date and keeps no time of day, unlike the SmallDateTime used for fecha.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaVencimiento", DbType:="Date")>  _
	Public Property fechaVencimiento() As System.Nullable(Of Date)
		Get
			Return Me._fechaVencimiento
		End Get
		Set
			If (Me._fechaVencimiento.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaVencimiento = value
				Me.SendPropertyChanged("fechaVencimiento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_confirmada", DbType:="Bit")>  _
	Public Property confirmada() As System.Nullable(Of Boolean)
		Get
			Return Me._confirmada
		End Get
		Set
			If (Me._confirmada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._confirmada = value
				Me.SendPropertyChanged("confirmada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCorrectivo_mCorrectivoDetalle", Storage:="_mCorrectivoDetalle", ThisKey:="id", OtherKey:="idCorrectivo")>  _
	Public Property mCorrectivoDetalle() As EntitySet(Of mCorrectivoDetalle)
		Get
			Return Me._mCorrectivoDetalle
		End Get
		Set
			' Assign copies value's items into the existing set instead of swapping in a new set,
			' so the attach and detach callbacks wired in the constructor remain active.
			Me._mCorrectivoDetalle.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called by each setter before it writes its field, and by the attach and detach callbacks,
	''' which change the related detail row rather than a column of this object.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Assigning the detail's mCorrectivo runs that setter, which also copies this id into the
	''' detail's idCorrectivo.
	''' </summary>
	Private Sub attach_mCorrectivoDetalle(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mCorrectivo = Me
	End Sub
	
	''' <summary>
	''' Setting the reference to Nothing makes the detail's setter reset its idCorrectivo to an
	''' empty Nullable.
	''' </summary>
	Private Sub detach_mCorrectivoDetalle(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mCorrectivo = Nothing
	End Sub
End Class

''' <summary>
''' A child row of mCorrectivo that also refers to an mTareas row. The foreign key fields and the
''' EntityRef fields hold the same link, and the setters below keep the two in agreement.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mCorrectivoDetalle")>  _
Public Class mCorrectivoDetalle
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idCorrectivo As System.Nullable(Of Integer)
	
	Private _idTarea As System.Nullable(Of Short)
	
	Private _finalizado As System.Nullable(Of Boolean)
	
	Private _observaciones As String
	
	Private _nroPlanilla As String
	
	Private _mCorrectivo As EntityRef(Of mCorrectivo)
	
	Private _mTareas As EntityRef(Of mTareas)
	
	Private _mTareas1 As EntityRef(Of mTareas)
	
	Public Sub New()
		MyBase.New
		' Each EntityRef starts with nothing loaded or assigned. Until that changes, the raw key
		' setters are allowed to write the key directly.
		Me._mCorrectivo = New EntityRef(Of mCorrectivo)
		Me._mTareas = New EntityRef(Of mTareas)
		Me._mTareas1 = New EntityRef(Of mTareas)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCorrectivo", DbType:="Int")>  _
	Public Property idCorrectivo() As System.Nullable(Of Integer)
		Get
			Return Me._idCorrectivo
		End Get
		Set
			If (Me._idCorrectivo.Equals(value) = false) Then
				' Once the header object has been loaded or assigned, the key can only change
				' through the mCorrectivo property. Writing idCorrectivo directly with a different
				' value throws ForeignKeyReferenceAlreadyHasValueException. Writing the same value
				' does not throw.
				If Me._mCorrectivo.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idCorrectivo = value
				Me.SendPropertyChanged("idCorrectivo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As System.Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				' idTarea backs both task associations, so a reference loaded or assigned on
				' either one blocks direct edits of the key.
				If (Me._mTareas.HasLoadedOrAssignedValue OrElse Me._mTareas1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idTarea = value
				Me.SendPropertyChanged("idTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizado", DbType:="Bit")>  _
	Public Property finalizado() As System.Nullable(Of Boolean)
		Get
			Return Me._finalizado
		End Get
		Set
			If (Me._finalizado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._finalizado = value
				Me.SendPropertyChanged("finalizado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observaciones", DbType:="VarChar(200)")>  _
	Public Property observaciones() As String
		Get
			Return Me._observaciones
		End Get
		Set
			If (String.Equals(Me._observaciones, value) = false) Then
				Me.SendPropertyChanging
				Me._observaciones = value
				Me.SendPropertyChanged("observaciones")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPlanilla", DbType:="VarChar(50)")>  _
	Public Property nroPlanilla() As String
		Get
			Return Me._nroPlanilla
		End Get
		Set
			If (String.Equals(Me._nroPlanilla, value) = false) Then
				Me.SendPropertyChanging
				Me._nroPlanilla = value
				Me.SendPropertyChanged("nroPlanilla")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCorrectivo_mCorrectivoDetalle", Storage:="_mCorrectivo", ThisKey:="idCorrectivo", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mCorrectivo() As mCorrectivo
		Get
			Return Me._mCorrectivo.Entity
		End Get
		Set
			Dim previousValue As mCorrectivo = Me._mCorrectivo.Entity
			' The body runs when the object changes, or when the reference has never been loaded
			' or assigned. That second case lets a first assignment of Nothing still mark the
			' reference as assigned and clear the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mCorrectivo.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					' The reference is cleared before Remove so that re-entry finds no work to do.
					' Remove calls the old header's detach callback, which sets mCorrectivo =
					' Nothing. That setter then sees previousValue Nothing, value Nothing and an
					' assigned reference, so it skips its body instead of looping.
					Me._mCorrectivo.Entity = Nothing
					previousValue.mCorrectivoDetalle.Remove(Me)
				End If
				Me._mCorrectivo.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					' Add calls the header's attach callback, which assigns this same header back
					' to the reference. That call matches the current value and does nothing, and
					' then the header's id is copied into the key.
					value.mCorrectivoDetalle.Add(Me)
					Me._idCorrectivo = value.id
				Else
					' Without a header, the key becomes an empty Nullable rather than 0.
					Me._idCorrectivo = New System.Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("mCorrectivo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mCorrectivoDetalle", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas() As mTareas
		Get
			Return Me._mTareas.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._mTareas.Entity = Nothing
					' This association uses the task's mCorrectivoDetalle collection. mTareas1
					' uses mCorrectivoDetalle1, so each association keeps its own back-collection.
					previousValue.mCorrectivoDetalle.Remove(Me)
				End If
				Me._mTareas.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.mCorrectivoDetalle.Add(Me)
					' mTareas and mTareas1 both write this same _idTarea field, so whichever
					' reference is set last decides the key that is stored.
					Me._idTarea = value.id
				Else
					Me._idTarea = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("mTareas")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mCorrectivoDetalle1", Storage:="_mTareas1", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas1() As mTareas
		Get
			Return Me._mTareas1.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mTareas1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._mTareas1.Entity = Nothing
					' The reference is cleared before removal, for the same re-entry reason as in
					' the mCorrectivo setter, but here it acts on the task's second collection.
					previousValue.mCorrectivoDetalle1.Remove(Me)
				End If
				Me._mTareas1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.mCorrectivoDetalle1.Add(Me)
					' Overwrites the key that mTareas may have set, without changing the mTareas
					' reference itself.
					Me._idTarea = value.id
				Else
					Me._idTarea = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("mTareas1")
			End If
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' A plain lookup row that holds a key and a text value, with no relations.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mDetalleTecnico")>  _
Public Class mDetalleTecnico
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Short
	
	Private _Detalle As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is not generated by the database, so callers must assign id before inserting. Two
	''' new rows left at the default 0 would share the same key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property id() As Short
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
	
	''' <summary>
	''' Holds up to 1000 characters. As in the other string setters, Nothing and an empty string
	''' count as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(1000)")>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new PropertyChangedEventArgs is built on each call so that listeners receive the name of
	''' the property that changed, unlike the shared arguments used for PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
