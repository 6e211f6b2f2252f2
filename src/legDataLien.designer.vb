#Disable Warning BC42016 ' La conversión de "Integer" a "Short" puede producir un error de desbordamiento.

Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stOrdenEntrega")>  _
Public Class stOrdenEntrega
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _idOrden As Integer
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _deposito As System.Nullable(Of Integer)
	
	Private _fechaConfeccion As System.Nullable(Of Date)
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _idUsuarioPanol As System.Nullable(Of Integer)
	
	Private _idUsuarioMecanico As System.Nullable(Of Integer)
	
	Private _idEmpresa As System.Nullable(Of Integer)
	
	Private _linea As System.Nullable(Of Integer)
	
	Private _interno As System.Nullable(Of Integer)
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _observaciones As String
	
	Private _stDetalleOrdenEntrega As System.Data.Linq.EntitySet(Of stDetalleOrdenEntrega)
	
	Public Sub New()
		Me._stDetalleOrdenEntrega = New System.Data.Linq.EntitySet(Of stDetalleOrdenEntrega)(AddressOf Me.attach_stDetalleOrdenEntrega, AddressOf Me.detach_stDetalleOrdenEntrega)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idOrden() As Integer
		Get
			Return Me._idOrden
		End Get
		Set
			If ((Me._idOrden = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idOrden = value
				Me.SendPropertyChanged("idOrden")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOrden", DbType:="Int")>  _
	Public Property nroOrden() As System.Nullable(Of Integer)
		Get
			Return Me._nroOrden
		End Get
		Set
			If (Me._nroOrden.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._nroOrden = value
				Me.SendPropertyChanged("nroOrden")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_deposito", DbType:="Int")>  _
	Public Property deposito() As System.Nullable(Of Integer)
		Get
			Return Me._deposito
		End Get
		Set
			If (Me._deposito.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._deposito = value
				Me.SendPropertyChanged("deposito")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaConfeccion", DbType:="SmallDateTime")>  _
	Public Property fechaConfeccion() As System.Nullable(Of Date)
		Get
			Return Me._fechaConfeccion
		End Get
		Set
			If (Me._fechaConfeccion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaConfeccion = value
				Me.SendPropertyChanged("fechaConfeccion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaCierre = value
				Me.SendPropertyChanged("fechaCierre")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioPanol", DbType:="Int")>  _
	Public Property idUsuarioPanol() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioPanol
		End Get
		Set
			If (Me._idUsuarioPanol.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioPanol = value
				Me.SendPropertyChanged("idUsuarioPanol")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioMecanico", DbType:="Int")>  _
	Public Property idUsuarioMecanico() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioMecanico
		End Get
		Set
			If (Me._idUsuarioMecanico.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioMecanico = value
				Me.SendPropertyChanged("idUsuarioMecanico")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="Int")>  _
	Public Property idEmpresa() As System.Nullable(Of Integer)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idEmpresa = value
				Me.SendPropertyChanged("idEmpresa")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_linea", DbType:="Int")>  _
	Public Property linea() As System.Nullable(Of Integer)
		Get
			Return Me._linea
		End Get
		Set
			If (Me._linea.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._linea = value
				Me.SendPropertyChanged("linea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_interno", DbType:="Int")>  _
	Public Property interno() As System.Nullable(Of Integer)
		Get
			Return Me._interno
		End Get
		Set
			If (Me._interno.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._interno = value
				Me.SendPropertyChanged("interno")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_guardada", DbType:="Bit")>  _
	Public Property guardada() As System.Nullable(Of Boolean)
		Get
			Return Me._guardada
		End Get
		Set
			If (Me._guardada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._guardada = value
				Me.SendPropertyChanged("guardada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observaciones", DbType:="VarChar(3000)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenEntrega_stDetalleOrdenEntrega", Storage:="_stDetalleOrdenEntrega", ThisKey:="idOrden", OtherKey:="idOrden")>  _
	Public Property stDetalleOrdenEntrega() As System.Data.Linq.EntitySet(Of stDetalleOrdenEntrega)
		Get
			Return Me._stDetalleOrdenEntrega
		End Get
		Set
			Me._stDetalleOrdenEntrega.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_stDetalleOrdenEntrega(ByVal entity As stDetalleOrdenEntrega)
		Me.SendPropertyChanging
		entity.stOrdenEntrega = Me
	End Sub
	
	Private Sub detach_stDetalleOrdenEntrega(ByVal entity As stDetalleOrdenEntrega)
		Me.SendPropertyChanging
		entity.stOrdenEntrega = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stOrdenGomeria")>  _
Public Class stOrdenGomeria
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _interno As System.Nullable(Of Short)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _idUsuarioGenero As System.Nullable(Of Short)
	
	Private _cerrada As System.Nullable(Of Boolean)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _Observaciones As String
	
	Private _preventivo As System.Nullable(Of Boolean)
	
	Private _kmsCoche As System.Nullable(Of Integer)
	
	Private _stOrdenGomeriaDetalle As System.Data.Linq.EntitySet(Of stOrdenGomeriaDetalle)
	
	Private _stReajuste As System.Data.Linq.EntitySet(Of stReajuste)
	
	Private _stReparacion As System.Data.Linq.EntitySet(Of stReparacion)
	
	Private _stDepositos As System.Data.Linq.EntityRef(Of stDepositos)
	
	Private _tUsuario As System.Data.Linq.EntityRef(Of tUsuario)
	
	Private _tUsuario1 As System.Data.Linq.EntityRef(Of tUsuario)
	
	Public Sub New()
		Me._stOrdenGomeriaDetalle = New System.Data.Linq.EntitySet(Of stOrdenGomeriaDetalle)(AddressOf Me.attach_stOrdenGomeriaDetalle, AddressOf Me.detach_stOrdenGomeriaDetalle)
		Me._stReajuste = New System.Data.Linq.EntitySet(Of stReajuste)(AddressOf Me.attach_stReajuste, AddressOf Me.detach_stReajuste)
		Me._stReparacion = New System.Data.Linq.EntitySet(Of stReparacion)(AddressOf Me.attach_stReparacion, AddressOf Me.detach_stReparacion)
		Me._stDepositos = CType(Nothing, System.Data.Linq.EntityRef(Of stDepositos))
		Me._tUsuario = CType(Nothing, System.Data.Linq.EntityRef(Of tUsuario))
		Me._tUsuario1 = CType(Nothing, System.Data.Linq.EntityRef(Of tUsuario))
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_interno", DbType:="SmallInt")>  _
	Public Property interno() As System.Nullable(Of Short)
		Get
			Return Me._interno
		End Get
		Set
			If (Me._interno.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._interno = value
				Me.SendPropertyChanged("interno")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOrden", DbType:="Int")>  _
	Public Property nroOrden() As System.Nullable(Of Integer)
		Get
			Return Me._nroOrden
		End Get
		Set
			If (Me._nroOrden.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._nroOrden = value
				Me.SendPropertyChanged("nroOrden")
			End If
		End Set
	End Property
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")>  _
	Public Property idUsuario() As System.Nullable(Of Short)
		Get
			Return Me._idUsuario
		End Get
		Set
			If (Me._idUsuario.Equals(value) = false) Then
				If Me._tUsuario1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUsuario = value
				Me.SendPropertyChanged("idUsuario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_guardada", DbType:="Bit")>  _
	Public Property guardada() As System.Nullable(Of Boolean)
		Get
			Return Me._guardada
		End Get
		Set
			If (Me._guardada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._guardada = value
				Me.SendPropertyChanged("guardada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioGenero", DbType:="SmallInt")>  _
	Public Property idUsuarioGenero() As System.Nullable(Of Short)
		Get
			Return Me._idUsuarioGenero
		End Get
		Set
			If (Me._idUsuarioGenero.Equals(value) = false) Then
				If Me._tUsuario.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUsuarioGenero = value
				Me.SendPropertyChanged("idUsuarioGenero")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cerrada", DbType:="Bit")>  _
	Public Property cerrada() As System.Nullable(Of Boolean)
		Get
			Return Me._cerrada
		End Get
		Set
			If (Me._cerrada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cerrada = value
				Me.SendPropertyChanged("cerrada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				If Me._stDepositos.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idDeposito = value
				Me.SendPropertyChanged("idDeposito")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Observaciones", DbType:="VarChar(500)")>  _
	Public Property Observaciones() As String
		Get
			Return Me._Observaciones
		End Get
		Set
			If (String.Equals(Me._Observaciones, value) = false) Then
				Me.SendPropertyChanging
				Me._Observaciones = value
				Me.SendPropertyChanged("Observaciones")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_preventivo", DbType:="Bit")>  _
	Public Property preventivo() As System.Nullable(Of Boolean)
		Get
			Return Me._preventivo
		End Get
		Set
			If (Me._preventivo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._preventivo = value
				Me.SendPropertyChanged("preventivo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCoche", DbType:="Int")>  _
	Public Property kmsCoche() As System.Nullable(Of Integer)
		Get
			Return Me._kmsCoche
		End Get
		Set
			If (Me._kmsCoche.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsCoche = value
				Me.SendPropertyChanged("kmsCoche")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stOrdenGomeriaDetalle", Storage:="_stOrdenGomeriaDetalle", ThisKey:="id", OtherKey:="idOrden")>  _
	Public Property stOrdenGomeriaDetalle() As System.Data.Linq.EntitySet(Of stOrdenGomeriaDetalle)
		Get
			Return Me._stOrdenGomeriaDetalle
		End Get
		Set
			Me._stOrdenGomeriaDetalle.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stReajuste", Storage:="_stReajuste", ThisKey:="id", OtherKey:="idOrden")>  _
	Public Property stReajuste() As System.Data.Linq.EntitySet(Of stReajuste)
		Get
			Return Me._stReajuste
		End Get
		Set
			Me._stReajuste.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stReparacion", Storage:="_stReparacion", ThisKey:="id", OtherKey:="idOrden")>  _
	Public Property stReparacion() As System.Data.Linq.EntitySet(Of stReparacion)
		Get
			Return Me._stReparacion
		End Get
		Set
			Me._stReparacion.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stOrdenGomeria", Storage:="_stDepositos", ThisKey:="idDeposito", OtherKey:="idDeposito", IsForeignKey:=true)>  _
	Public Property stDepositos() As stDepositos
		Get
			Return Me._stDepositos.Entity
		End Get
		Set
			Dim previousValue As stDepositos = Me._stDepositos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stDepositos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._stDepositos.Entity = Nothing
					previousValue.stOrdenGomeria.Remove(Me)
				End If
				Me._stDepositos.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stOrdenGomeria.Add(Me)
					Me._idDeposito = value.idDeposito
				Else
					Me._idDeposito = Nothing
				End If
				Me.SendPropertyChanged("stDepositos")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stOrdenGomeria", Storage:="_tUsuario", ThisKey:="idUsuarioGenero", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
		Get
			Return Me._tUsuario.Entity
		End Get
		Set
			Dim previousValue As tUsuario = Me._tUsuario.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._tUsuario.Entity = Nothing
					previousValue.stOrdenGomeria.Remove(Me)
				End If
				Me._tUsuario.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stOrdenGomeria.Add(Me)
					Me._idUsuarioGenero = value.idUser
				Else
					Me._idUsuarioGenero = Nothing
				End If
				Me.SendPropertyChanged("tUsuario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stOrdenGomeria1", Storage:="_tUsuario1", ThisKey:="idUsuario", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario1() As tUsuario
		Get
			Return Me._tUsuario1.Entity
		End Get
		Set
			Dim previousValue As tUsuario = Me._tUsuario1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tUsuario1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._tUsuario1.Entity = Nothing
					previousValue.stOrdenGomeria1.Remove(Me)
				End If
				Me._tUsuario1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stOrdenGomeria1.Add(Me)
					Me._idUsuario = value.idUser
				Else
					Me._idUsuario = Nothing
				End If
				Me.SendPropertyChanged("tUsuario1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Me
	End Sub
	
	Private Sub detach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Nothing
	End Sub
	
	Private Sub attach_stReajuste(ByVal entity As stReajuste)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Me
	End Sub
	
	Private Sub detach_stReajuste(ByVal entity As stReajuste)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Nothing
	End Sub
	
	Private Sub attach_stReparacion(ByVal entity As stReparacion)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Me
	End Sub
	
	Private Sub detach_stReparacion(ByVal entity As stReparacion)
		Me.SendPropertyChanging
		entity.stOrdenGomeria = Nothing
	End Sub
End Class
