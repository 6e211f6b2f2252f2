Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTareasConjuntos")>  _
Public Class mTareasConjuntos
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTarea As Short
	
	Private _idConjunto As Short
	
	Private _mConjuntos As EntityRef(Of mConjuntos)
	
	Private _mTareas As EntityRef(Of mTareas)
	
	Public Sub New()
		MyBase.New
		Me._mConjuntos = CType(Nothing,EntityRef(Of mConjuntos))
		Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idTarea() As Short
		Get
			Return Me._idTarea
		End Get
		Set
			If ((Me._idTarea = value)  _
						= false) Then
				If Me._mTareas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTarea = value
				Me.SendPropertyChanged("idTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idConjunto", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idConjunto() As Short
		Get
			Return Me._idConjunto
		End Get
		Set
			If ((Me._idConjunto = value)  _
						= false) Then
				If Me._mConjuntos.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idConjunto = value
				Me.SendPropertyChanged("idConjunto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mConjuntos_mTareasConjuntos", Storage:="_mConjuntos", ThisKey:="idConjunto", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mConjuntos() As mConjuntos
		Get
			Return Me._mConjuntos.Entity
		End Get
		Set
			Dim previousValue As mConjuntos = Me._mConjuntos.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mConjuntos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mConjuntos.Entity = Nothing
					previousValue.mTareasConjuntos.Remove(Me)
				End If
				Me._mConjuntos.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasConjuntos.Add(Me)
					Me._idConjunto = value.id
				Else
					Me._idConjunto = Nothing
				End If
				Me.SendPropertyChanged("mConjuntos")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareasConjuntos", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas() As mTareas
		Get
			Return Me._mTareas.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mTareas.Entity = Nothing
					previousValue.mTareasConjuntos.Remove(Me)
				End If
				Me._mTareas.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasConjuntos.Add(Me)
					Me._idTarea = value.id
				Else
					Me._idTarea = Nothing
				End If
				Me.SendPropertyChanged("mTareas")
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTareasDescarte")>  _
Public Class mTareasDescarte
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTarea As Short
	
	Private _idCoche As Short
	
	Private _mCoches As EntityRef(Of mCoches)
	
	Private _mTareas As EntityRef(Of mTareas)
	
	Public Sub New()
		MyBase.New
		Me._mCoches = CType(Nothing,EntityRef(Of mCoches))
		Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idTarea() As Short
		Get
			Return Me._idTarea
		End Get
		Set
			If ((Me._idTarea = value)  _
						= false) Then
				If Me._mTareas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTarea = value
				Me.SendPropertyChanged("idTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idCoche() As Short
		Get
			Return Me._idCoche
		End Get
		Set
			If ((Me._idCoche = value)  _
						= false) Then
				If Me._mCoches.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idCoche = value
				Me.SendPropertyChanged("idCoche")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mTareasDescarte", Storage:="_mCoches", ThisKey:="idCoche", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mCoches() As mCoches
		Get
			Return Me._mCoches.Entity
		End Get
		Set
			Dim previousValue As mCoches = Me._mCoches.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mCoches.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mCoches.Entity = Nothing
					previousValue.mTareasDescarte.Remove(Me)
				End If
				Me._mCoches.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasDescarte.Add(Me)
					Me._idCoche = value.id
				Else
					Me._idCoche = Nothing
				End If
				Me.SendPropertyChanged("mCoches")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareasDescarte", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas() As mTareas
		Get
			Return Me._mTareas.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mTareas.Entity = Nothing
					previousValue.mTareasDescarte.Remove(Me)
				End If
				Me._mTareas.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasDescarte.Add(Me)
					Me._idTarea = value.id
				Else
					Me._idTarea = Nothing
				End If
				Me.SendPropertyChanged("mTareas")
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTareasTopes")>  _
Public Class mTareasTopes
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Short
	
	Private _idTarea As Nullable(Of Short)
	
	Private _idChasis As Nullable(Of Short)
	
	Private _idTipoMant As Nullable(Of Short)
	
	Private _controlDias As Nullable(Of Boolean)
	
	Private _frecuencia As Nullable(Of Integer)
	
	Private _kmsDecision As Nullable(Of Integer)
	
	Private _toleranciaAbajo As Nullable(Of Integer)
	
	Private _toleranciaArriba As Nullable(Of Integer)
	
	Private _mChasis As EntityRef(Of mChasis)
	
	Private _mTipoMantenimiento As EntityRef(Of mTipoMantenimiento)
	
	Public Sub New()
		MyBase.New
		Me._mChasis = CType(Nothing,EntityRef(Of mChasis))
		Me._mTipoMantenimiento = CType(Nothing,EntityRef(Of mTipoMantenimiento))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idTarea = value
				Me.SendPropertyChanged("idTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idChasis", DbType:="SmallInt")>  _
	Public Property idChasis() As Nullable(Of Short)
		Get
			Return Me._idChasis
		End Get
		Set
			If (Me._idChasis.Equals(value) = false) Then
				If Me._mChasis.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idChasis = value
				Me.SendPropertyChanged("idChasis")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMant", DbType:="SmallInt")>  _
	Public Property idTipoMant() As Nullable(Of Short)
		Get
			Return Me._idTipoMant
		End Get
		Set
			If (Me._idTipoMant.Equals(value) = false) Then
				If Me._mTipoMantenimiento.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTipoMant = value
				Me.SendPropertyChanged("idTipoMant")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_controlDias", DbType:="Bit")>  _
	Public Property controlDias() As Nullable(Of Boolean)
		Get
			Return Me._controlDias
		End Get
		Set
			If (Me._controlDias.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._controlDias = value
				Me.SendPropertyChanged("controlDias")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_frecuencia", DbType:="Int")>  _
	Public Property frecuencia() As Nullable(Of Integer)
		Get
			Return Me._frecuencia
		End Get
		Set
			If (Me._frecuencia.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._frecuencia = value
				Me.SendPropertyChanged("frecuencia")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDecision", DbType:="Int")>  _
	Public Property kmsDecision() As Nullable(Of Integer)
		Get
			Return Me._kmsDecision
		End Get
		Set
			If (Me._kmsDecision.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsDecision = value
				Me.SendPropertyChanged("kmsDecision")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_toleranciaAbajo", DbType:="Int")>  _
	Public Property toleranciaAbajo() As Nullable(Of Integer)
		Get
			Return Me._toleranciaAbajo
		End Get
		Set
			If (Me._toleranciaAbajo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._toleranciaAbajo = value
				Me.SendPropertyChanged("toleranciaAbajo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_toleranciaArriba", DbType:="Int")>  _
	Public Property toleranciaArriba() As Nullable(Of Integer)
		Get
			Return Me._toleranciaArriba
		End Get
		Set
			If (Me._toleranciaArriba.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._toleranciaArriba = value
				Me.SendPropertyChanged("toleranciaArriba")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mChasis_mTareasTopes", Storage:="_mChasis", ThisKey:="idChasis", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mChasis() As mChasis
		Get
			Return Me._mChasis.Entity
		End Get
		Set
			Dim previousValue As mChasis = Me._mChasis.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mChasis.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mChasis.Entity = Nothing
					previousValue.mTareasTopes.Remove(Me)
				End If
				Me._mChasis.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasTopes.Add(Me)
					Me._idChasis = value.id
				Else
					Me._idChasis = Nothing
				End If
				Me.SendPropertyChanged("mChasis")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoMantenimiento_mTareasTopes", Storage:="_mTipoMantenimiento", ThisKey:="idTipoMant", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTipoMantenimiento() As mTipoMantenimiento
		Get
			Return Me._mTipoMantenimiento.Entity
		End Get
		Set
			Dim previousValue As mTipoMantenimiento = Me._mTipoMantenimiento.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._mTipoMantenimiento.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mTipoMantenimiento.Entity = Nothing
					previousValue.mTareasTopes.Remove(Me)
				End If
				Me._mTipoMantenimiento.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareasTopes.Add(Me)
					Me._idTipoMant = value.id
				Else
					Me._idTipoMant = Nothing
				End If
				Me.SendPropertyChanged("mTipoMantenimiento")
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
