Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stDepositos")>  _
Public Class stDepositos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idDeposito As Integer
	
	Private _Deposito As String
	
	Private _stCambioCubiertas As EntitySet(Of stCambioCubiertas)
	
	Private _stMedicionProfundidad As EntitySet(Of stMedicionProfundidad)
	
	Private _stMovimientosStock As EntitySet(Of stMovimientosStock)
	
	Private _stMovimientosStock1 As EntitySet(Of stMovimientosStock)
	
	Private _stOrdenGomeria As EntitySet(Of stOrdenGomeria)
	
	Private _stPartidasParaEnviar As EntitySet(Of stPartidasParaEnviar)
	
	Private _tDepositoCabecera As EntitySet(Of tDepositoCabecera)
	
	Public Sub New()
		MyBase.New
		Me._stCambioCubiertas = New EntitySet(Of stCambioCubiertas)(AddressOf Me.attach_stCambioCubiertas, AddressOf Me.detach_stCambioCubiertas)
		Me._stMedicionProfundidad = New EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
		Me._stMovimientosStock = New EntitySet(Of stMovimientosStock)(AddressOf Me.attach_stMovimientosStock, AddressOf Me.detach_stMovimientosStock)
		Me._stMovimientosStock1 = New EntitySet(Of stMovimientosStock)(AddressOf Me.attach_stMovimientosStock1, AddressOf Me.detach_stMovimientosStock1)
		Me._stOrdenGomeria = New EntitySet(Of stOrdenGomeria)(AddressOf Me.attach_stOrdenGomeria, AddressOf Me.detach_stOrdenGomeria)
		Me._stPartidasParaEnviar = New EntitySet(Of stPartidasParaEnviar)(AddressOf Me.attach_stPartidasParaEnviar, AddressOf Me.detach_stPartidasParaEnviar)
		Me._tDepositoCabecera = New EntitySet(Of tDepositoCabecera)(AddressOf Me.attach_tDepositoCabecera, AddressOf Me.detach_tDepositoCabecera)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idDeposito() As Integer
		Get
			Return Me._idDeposito
		End Get
		Set
			If ((Me._idDeposito = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idDeposito = value
				Me.SendPropertyChanged("idDeposito")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Deposito", DbType:="VarChar(100)")>  _
	Public Property Deposito() As String
		Get
			Return Me._Deposito
		End Get
		Set
			If (String.Equals(Me._Deposito, value) = false) Then
				Me.SendPropertyChanging
				Me._Deposito = value
				Me.SendPropertyChanged("Deposito")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stCambioCubiertas", Storage:="_stCambioCubiertas", ThisKey:="idDeposito", OtherKey:="nuevoDeposito")>  _
	Public Property stCambioCubiertas() As EntitySet(Of stCambioCubiertas)
		Get
			Return Me._stCambioCubiertas
		End Get
		Set
			Me._stCambioCubiertas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="idDeposito", OtherKey:="idDeposito")>  _
	Public Property stMedicionProfundidad() As EntitySet(Of stMedicionProfundidad)
		Get
			Return Me._stMedicionProfundidad
		End Get
		Set
			Me._stMedicionProfundidad.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMovimientosStock", Storage:="_stMovimientosStock", ThisKey:="idDeposito", OtherKey:="idDepositoOut")>  _
	Public Property stMovimientosStock() As EntitySet(Of stMovimientosStock)
		Get
			Return Me._stMovimientosStock
		End Get
		Set
			Me._stMovimientosStock.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMovimientosStock1", Storage:="_stMovimientosStock1", ThisKey:="idDeposito", OtherKey:="idDepositoIn")>  _
	Public Property stMovimientosStock1() As EntitySet(Of stMovimientosStock)
		Get
			Return Me._stMovimientosStock1
		End Get
		Set
			Me._stMovimientosStock1.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stOrdenGomeria", Storage:="_stOrdenGomeria", ThisKey:="idDeposito", OtherKey:="idDeposito")>  _
	Public Property stOrdenGomeria() As EntitySet(Of stOrdenGomeria)
		Get
			Return Me._stOrdenGomeria
		End Get
		Set
			Me._stOrdenGomeria.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stPartidasParaEnviar", Storage:="_stPartidasParaEnviar", ThisKey:="idDeposito", OtherKey:="idDeposito")>  _
	Public Property stPartidasParaEnviar() As EntitySet(Of stPartidasParaEnviar)
		Get
			Return Me._stPartidasParaEnviar
		End Get
		Set
			Me._stPartidasParaEnviar.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_tDepositoCabecera", Storage:="_tDepositoCabecera", ThisKey:="idDeposito", OtherKey:="idDeposito")>  _
	Public Property tDepositoCabecera() As EntitySet(Of tDepositoCabecera)
		Get
			Return Me._tDepositoCabecera
		End Get
		Set
			Me._tDepositoCabecera.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
	
	Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
	
	Private Sub attach_stMovimientosStock(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_stMovimientosStock(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
	
	Private Sub attach_stMovimientosStock1(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stDepositos1 = Me
	End Sub
	
	Private Sub detach_stMovimientosStock1(ByVal entity As stMovimientosStock)
		Me.SendPropertyChanging
		entity.stDepositos1 = Nothing
	End Sub
	
	Private Sub attach_stOrdenGomeria(ByVal entity As stOrdenGomeria)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_stOrdenGomeria(ByVal entity As stOrdenGomeria)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
	
	Private Sub attach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
	
	Private Sub attach_tDepositoCabecera(ByVal entity As tDepositoCabecera)
		Me.SendPropertyChanging
		entity.stDepositos = Me
	End Sub
	
	Private Sub detach_tDepositoCabecera(ByVal entity As tDepositoCabecera)
		Me.SendPropertyChanging
		entity.stDepositos = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stDetalleOrdenEntrega")>  _
Public Class stDetalleOrdenEntrega
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idDetalle As Integer
	
	Private _idOrden As Global.System.Nullable(Of Integer)
	
	Private _codRepuesto As Global.System.Nullable(Of Integer)
	
	Private _nroPartida As Global.System.Nullable(Of Integer)
	
	Private _cant As Global.System.Nullable(Of Integer)
	
	Private _precioUltCompra As Global.System.Nullable(Of Decimal)
	
	Private _codProveedor As String
	
	Private _codUbicacion As Global.System.Nullable(Of Integer)
	
	Private _enviadoReparar As Global.System.Nullable(Of Boolean)
	
	Private _pendienteReparacion As Global.System.Nullable(Of Boolean)
	
	Private _devolucion As Global.System.Nullable(Of Boolean)
	
	Private _kmsAlCierre As Global.System.Nullable(Of Decimal)
	
	Private _kmsDesdeUltCambio As Global.System.Nullable(Of Decimal)
	
	Private _idUsuario As Global.System.Nullable(Of Integer)
	
	Private _stOrdenEntrega As EntityRef(Of stOrdenEntrega)
	
	Public Sub New()
		MyBase.New
		Me._stOrdenEntrega = CType(Nothing,EntityRef(Of stOrdenEntrega))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalle", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idDetalle() As Integer
		Get
			Return Me._idDetalle
		End Get
		Set
			If ((Me._idDetalle = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idDetalle = value
				Me.SendPropertyChanged("idDetalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
	Public Property idOrden() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idOrden
		End Get
		Set
			If (Me._idOrden.Equals(value) = false) Then
				If Me._stOrdenEntrega.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idOrden = value
				Me.SendPropertyChanged("idOrden")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")>  _
	Public Property codRepuesto() As Global.System.Nullable(Of Integer)
		Get
			Return Me._codRepuesto
		End Get
		Set
			If (Me._codRepuesto.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._codRepuesto = value
				Me.SendPropertyChanged("codRepuesto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")>  _
	Public Property nroPartida() As Global.System.Nullable(Of Integer)
		Get
			Return Me._nroPartida
		End Get
		Set
			If (Me._nroPartida.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._nroPartida = value
				Me.SendPropertyChanged("nroPartida")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")>  _
	Public Property cant() As Global.System.Nullable(Of Integer)
		Get
			Return Me._cant
		End Get
		Set
			If (Me._cant.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cant = value
				Me.SendPropertyChanged("cant")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>  _
	Public Property precioUltCompra() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._precioUltCompra
		End Get
		Set
			If (Me._precioUltCompra.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._precioUltCompra = value
				Me.SendPropertyChanged("precioUltCompra")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codProveedor", DbType:="VarChar(200)")>  _
	Public Property codProveedor() As String
		Get
			Return Me._codProveedor
		End Get
		Set
			If (String.Equals(Me._codProveedor, value) = false) Then
				Me.SendPropertyChanging
				Me._codProveedor = value
				Me.SendPropertyChanged("codProveedor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codUbicacion", DbType:="Int")>  _
	Public Property codUbicacion() As Global.System.Nullable(Of Integer)
		Get
			Return Me._codUbicacion
		End Get
		Set
			If (Me._codUbicacion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._codUbicacion = value
				Me.SendPropertyChanged("codUbicacion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviadoReparar", DbType:="Bit")>  _
	Public Property enviadoReparar() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._enviadoReparar
		End Get
		Set
			If (Me._enviadoReparar.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._enviadoReparar = value
				Me.SendPropertyChanged("enviadoReparar")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_pendienteReparacion", DbType:="Bit")>  _
	Public Property pendienteReparacion() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._pendienteReparacion
		End Get
		Set
			If (Me._pendienteReparacion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._pendienteReparacion = value
				Me.SendPropertyChanged("pendienteReparacion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_devolucion", DbType:="Bit")>  _
	Public Property devolucion() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._devolucion
		End Get
		Set
			If (Me._devolucion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._devolucion = value
				Me.SendPropertyChanged("devolucion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>  _
	Public Property kmsAlCierre() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._kmsAlCierre
		End Get
		Set
			If (Me._kmsAlCierre.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsAlCierre = value
				Me.SendPropertyChanged("kmsAlCierre")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>  _
	Public Property kmsDesdeUltCambio() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._kmsDesdeUltCambio
		End Get
		Set
			If (Me._kmsDesdeUltCambio.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsDesdeUltCambio = value
				Me.SendPropertyChanged("kmsDesdeUltCambio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="Int")>  _
	Public Property idUsuario() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idUsuario
		End Get
		Set
			If (Me._idUsuario.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuario = value
				Me.SendPropertyChanged("idUsuario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenEntrega_stDetalleOrdenEntrega", Storage:="_stOrdenEntrega", ThisKey:="idOrden", OtherKey:="idOrden", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property stOrdenEntrega() As stOrdenEntrega
		Get
			Return Me._stOrdenEntrega.Entity
		End Get
		Set
			Dim previousValue As stOrdenEntrega = Me._stOrdenEntrega.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stOrdenEntrega.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stOrdenEntrega.Entity = Nothing
					previousValue.stDetalleOrdenEntrega.Remove(Me)
				End If
				Me._stOrdenEntrega.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stDetalleOrdenEntrega.Add(Me)
					Me._idOrden = value.idOrden
				Else
					Me._idOrden = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stOrdenEntrega")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
