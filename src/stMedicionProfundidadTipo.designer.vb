Option Strict On
Option Explicit On


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stMedicionProfundidadTipo")>  _
Public Class stMedicionProfundidadTipo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Byte
	
	Private _TipoMedicion As String
	
	Private _stMedicionProfundidad As System.Data.Linq.EntitySet(Of stMedicionProfundidad)
	
	Public Sub New()
		MyBase.New
		Me._stMedicionProfundidad = New System.Data.Linq.EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoMedicion", DbType:="VarChar(10)")>  _
	Public Property TipoMedicion() As String
		Get
			Return Me._TipoMedicion
		End Get
		Set
			If (String.Equals(Me._TipoMedicion, value) = false) Then
				Me.SendPropertyChanging
				Me._TipoMedicion = value
				Me.SendPropertyChanged("TipoMedicion")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stMedicionProfundidadTipo_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="id", OtherKey:="tipoMedicion")>  _
	Public Property stMedicionProfundidad() As System.Data.Linq.EntitySet(Of stMedicionProfundidad)
		Get
			Return Me._stMedicionProfundidad
		End Get
		Set
			Me._stMedicionProfundidad.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.stMedicionProfundidadTipo = Me
	End Sub
	
	Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.stMedicionProfundidadTipo = Nothing
	End Sub
End Class
