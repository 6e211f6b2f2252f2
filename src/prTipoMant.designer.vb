Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.prTipoMant")>  _
Public Class prTipoMant
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Byte
	
	Private _tipo As String
	
	Private _prCocheTipoMant As EntitySet(Of prCocheTipoMant)
	
	Private _prPeriodicidad As EntitySet(Of prPeriodicidad)
	
	Public Sub New()
		MyBase.New
		Me._prCocheTipoMant = New EntitySet(Of prCocheTipoMant)(AddressOf Me.attach_prCocheTipoMant, AddressOf Me.detach_prCocheTipoMant)
		Me._prPeriodicidad = New EntitySet(Of prPeriodicidad)(AddressOf Me.attach_prPeriodicidad, AddressOf Me.detach_prPeriodicidad)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipo", DbType:="Char(30)")>  _
	Public Property tipo() As String
		Get
			Return Me._tipo
		End Get
		Set
			If (String.Equals(Me._tipo, value) = false) Then
				Me.SendPropertyChanging
				Me._tipo = value
				Me.SendPropertyChanged("tipo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoMant_prCocheTipoMant", Storage:="_prCocheTipoMant", ThisKey:="id", OtherKey:="idTipoMant")>  _
	Public Property prCocheTipoMant() As EntitySet(Of prCocheTipoMant)
		Get
			Return Me._prCocheTipoMant
		End Get
		Set
			Me._prCocheTipoMant.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoMant_prPeriodicidad", Storage:="_prPeriodicidad", ThisKey:="id", OtherKey:="idTipoMant")>  _
	Public Property prPeriodicidad() As EntitySet(Of prPeriodicidad)
		Get
			Return Me._prPeriodicidad
		End Get
		Set
			Me._prPeriodicidad.Assign(value)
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
	
	Private Sub attach_prCocheTipoMant(ByVal entity As prCocheTipoMant)
		Me.SendPropertyChanging
		entity.prTipoMant = Me
	End Sub
	
	Private Sub detach_prCocheTipoMant(ByVal entity As prCocheTipoMant)
		Me.SendPropertyChanging
		entity.prTipoMant = Nothing
	End Sub
	
	Private Sub attach_prPeriodicidad(ByVal entity As prPeriodicidad)
		Me.SendPropertyChanging
		entity.prTipoMant = Me
	End Sub
	
	Private Sub detach_prPeriodicidad(ByVal entity As prPeriodicidad)
		Me.SendPropertyChanging
		entity.prTipoMant = Nothing
	End Sub
End Class
