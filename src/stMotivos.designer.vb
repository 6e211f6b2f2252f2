Option Strict On
Option Explicit On


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stMotivos")>  _
Public Class stMotivos
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _idMotivo As Short
	
	Private _Motivo As String
	
	Private _tipoAccion As String
	
	Private _stRepuestosConfirmados As System.Data.Linq.EntitySet(Of stRepuestosConfirmados)
	
	Public Sub New()
		MyBase.New
		Me._stRepuestosConfirmados = New System.Data.Linq.EntitySet(Of stRepuestosConfirmados)(AddressOf Me.attach_stRepuestosConfirmados, AddressOf Me.detach_stRepuestosConfirmados)
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivo", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idMotivo() As Short
		Get
			Return Me._idMotivo
		End Get
		Set
			If ((Me._idMotivo = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idMotivo = value
				Me.SendPropertyChanged("idMotivo")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Motivo", DbType:="VarChar(50)")>  _
	Public Property Motivo() As String
		Get
			Return Me._Motivo
		End Get
		Set
			If (String.Equals(Me._Motivo, value) = false) Then
				Me.SendPropertyChanging
				Me._Motivo = value
				Me.SendPropertyChanged("Motivo")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoAccion", DbType:="Char(2)")>  _
	Public Property tipoAccion() As String
		Get
			Return Me._tipoAccion
		End Get
		Set
			If (String.Equals(Me._tipoAccion, value) = false) Then
				Me.SendPropertyChanging
				Me._tipoAccion = value
				Me.SendPropertyChanged("tipoAccion")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stMotivos_stRepuestosConfirmados", Storage:="_stRepuestosConfirmados", ThisKey:="idMotivo", OtherKey:="idMotivo")>  _
	Public Property stRepuestosConfirmados() As System.Data.Linq.EntitySet(Of stRepuestosConfirmados)
		Get
			Return Me._stRepuestosConfirmados
		End Get
		Set
			Me._stRepuestosConfirmados.Assign(value)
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
	
	Private Sub attach_stRepuestosConfirmados(ByVal entity As stRepuestosConfirmados)
		Me.SendPropertyChanging
		entity.stMotivos = Me
	End Sub
	
	Private Sub detach_stRepuestosConfirmados(ByVal entity As stRepuestosConfirmados)
		Me.SendPropertyChanging
		entity.stMotivos = Nothing
	End Sub
End Class
