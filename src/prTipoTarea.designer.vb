Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.prTipoTarea")>  _
Public Class prTipoTarea
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Byte
	
	Private _TipoTarea As String
	
	Private _kmsAlerta As Global.System.Nullable(Of Integer)
	
	Private _idTipoTareaGomeria As Global.System.Nullable(Of Integer)
	
	Private _prPeriodicidad As EntitySet(Of prPeriodicidad)
	
	Private _prTipoInconveniente As EntitySet(Of prTipoInconveniente)
	
	Public Sub New()
		MyBase.New
		Me._prPeriodicidad = New EntitySet(Of prPeriodicidad)(AddressOf Me.attach_prPeriodicidad, AddressOf Me.detach_prPeriodicidad)
		Me._prTipoInconveniente = New EntitySet(Of prTipoInconveniente)(AddressOf Me.attach_prTipoInconveniente, AddressOf Me.detach_prTipoInconveniente)
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoTarea", DbType:="VarChar(30)")>  _
	Public Property TipoTarea() As String
		Get
			Return Me._TipoTarea
		End Get
		Set
			If (String.Equals(Me._TipoTarea, value) = false) Then
				Me.SendPropertyChanging
				Me._TipoTarea = value
				Me.SendPropertyChanged("TipoTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlerta", DbType:="Int")>  _
	Public Property kmsAlerta() As Global.System.Nullable(Of Integer)
		Get
			Return Me._kmsAlerta
		End Get
		Set
			If Not (Me._kmsAlerta.Equals(value)) Then
				Me.SendPropertyChanging
				Me._kmsAlerta = value
				Me.SendPropertyChanged("kmsAlerta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoTareaGomeria", DbType:="Int")>  _
	Public Property idTipoTareaGomeria() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoTareaGomeria
		End Get
		Set
			If Not (Me._idTipoTareaGomeria.Equals(value)) Then
				Me.SendPropertyChanging
				Me._idTipoTareaGomeria = value
				Me.SendPropertyChanged("idTipoTareaGomeria")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoTarea_prPeriodicidad", Storage:="_prPeriodicidad", ThisKey:="id", OtherKey:="idTipoTarea")>  _
	Public Property prPeriodicidad() As EntitySet(Of prPeriodicidad)
		Get
			Return Me._prPeriodicidad
		End Get
		Set
			Me._prPeriodicidad.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoTarea_prTipoInconveniente", Storage:="_prTipoInconveniente", ThisKey:="id", OtherKey:="idTipoTarea")>  _
	Public Property prTipoInconveniente() As EntitySet(Of prTipoInconveniente)
		Get
			Return Me._prTipoInconveniente
		End Get
		Set
			Me._prTipoInconveniente.Assign(value)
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
	
	Private Sub attach_prPeriodicidad(ByVal entity As prPeriodicidad)
		Me.SendPropertyChanging
		entity.prTipoTarea = Me
	End Sub
	
	Private Sub detach_prPeriodicidad(ByVal entity As prPeriodicidad)
		Me.SendPropertyChanging
		entity.prTipoTarea = Nothing
	End Sub
	
	Private Sub attach_prTipoInconveniente(ByVal entity As prTipoInconveniente)
		Me.SendPropertyChanging
		entity.prTipoTarea = Me
	End Sub
	
	Private Sub detach_prTipoInconveniente(ByVal entity As prTipoInconveniente)
		Me.SendPropertyChanging
		entity.prTipoTarea = Nothing
	End Sub
End Class
