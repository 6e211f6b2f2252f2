Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.prTipoInconveniente")>  _
Public Class prTipoInconveniente
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Byte
	
	Private _Tipo As String
	
	Private _idTipoTarea As Global.System.Nullable(Of Byte)
	
	Private _prAlertas As EntitySet(Of prAlertas)
	
	Private _stMedicionProfundidad As EntitySet(Of stMedicionProfundidad)
	
	Private _stReparacion As EntitySet(Of stReparacion)
	
	Private _prTipoTarea As EntityRef(Of prTipoTarea)
	
	Public Sub New()
		MyBase.New
		Me._prAlertas = New EntitySet(Of prAlertas)(AddressOf Me.attach_prAlertas, AddressOf Me.detach_prAlertas)
		Me._stMedicionProfundidad = New EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
		Me._stReparacion = New EntitySet(Of stReparacion)(AddressOf Me.attach_stReparacion, AddressOf Me.detach_stReparacion)
		Me._prTipoTarea = CType(Nothing, EntityRef(Of prTipoTarea))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tipo", DbType:="VarChar(50)")>  _
	Public Property Tipo() As String
		Get
			Return Me._Tipo
		End Get
		Set
			If (String.Equals(Me._Tipo, value) = false) Then
				Me.SendPropertyChanging
				Me._Tipo = value
				Me.SendPropertyChanged("Tipo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoTarea", DbType:="TinyInt")>  _
	Public Property idTipoTarea() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idTipoTarea
		End Get
		Set
			If Not (Me._idTipoTarea.Equals(value)) Then
				If Me._prTipoTarea.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idTipoTarea = value
				Me.SendPropertyChanged("idTipoTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoInconveniente_prAlertas", Storage:="_prAlertas", ThisKey:="id", OtherKey:="idTipoInc")>  _
	Public Property prAlertas() As EntitySet(Of prAlertas)
		Get
			Return Me._prAlertas
		End Get
		Set
			Me._prAlertas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoInconveniente_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="id", OtherKey:="idInconveniente")>  _
	Public Property stMedicionProfundidad() As EntitySet(Of stMedicionProfundidad)
		Get
			Return Me._stMedicionProfundidad
		End Get
		Set
			Me._stMedicionProfundidad.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoInconveniente_stReparacion", Storage:="_stReparacion", ThisKey:="id", OtherKey:="idInconveniente")>  _
	Public Property stReparacion() As EntitySet(Of stReparacion)
		Get
			Return Me._stReparacion
		End Get
		Set
			Me._stReparacion.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoTarea_prTipoInconveniente", Storage:="_prTipoTarea", ThisKey:="idTipoTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property prTipoTarea() As prTipoTarea
		Get
			Return Me._prTipoTarea.Entity
		End Get
		Set
			Dim previousValue As prTipoTarea = Me._prTipoTarea.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._prTipoTarea.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._prTipoTarea.Entity = Nothing
					previousValue.prTipoInconveniente.Remove(Me)
				End If
				Me._prTipoTarea.Entity = value
				If (Not (value) Is Nothing) Then
					value.prTipoInconveniente.Add(Me)
					Me._idTipoTarea = value.id
				Else
					Me._idTipoTarea = CType(Nothing, Global.System.Nullable(Of Byte))
				End If
				Me.SendPropertyChanged("prTipoTarea")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal [propertyName] As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([propertyName]))
		End If
	End Sub
	
	Private Sub attach_prAlertas(ByVal entity As prAlertas)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Me
	End Sub
	
	Private Sub detach_prAlertas(ByVal entity As prAlertas)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Nothing
	End Sub
	
	Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Me
	End Sub
	
	Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Nothing
	End Sub
	
	Private Sub attach_stReparacion(ByVal entity As stReparacion)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Me
	End Sub
	
	Private Sub detach_stReparacion(ByVal entity As stReparacion)
		Me.SendPropertyChanging
		entity.prTipoInconveniente = Nothing
	End Sub
End Class
