Option Strict On
Option Explicit On
Imports System
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStNecesidadCompraCasosEspeciales")>  _
Partial Public Class vStNecesidadCompraCasosEspeciales
	
	Private _id As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _observaciones As String
	
	Private _idDeposito As System.Nullable(Of Short)
	
	Private _confirmada As System.Nullable(Of Boolean)
	
	Private _Articulo As String
	
	Private _idArticulo As System.Nullable(Of Short)
	
	Private _cantidad As System.Nullable(Of Short)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _idDet As Integer
	
	Private _Deposito As String
	
	Private _Tipo As String
	
	Private _idTipo As Byte
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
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
				Me._fecha = value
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
				Me._idUsuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observaciones", DbType:="VarChar(500)")>  _
	Public Property observaciones() As String
		Get
			Return Me._observaciones
		End Get
		Set
			If (String.Equals(Me._observaciones, value) = false) Then
				Me._observaciones = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="SmallInt")>  _
	Public Property idDeposito() As System.Nullable(Of Short)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				Me._idDeposito = value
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
				Me._confirmada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Articulo", DbType:="VarChar(50)")>  _
	Public Property Articulo() As String
		Get
			Return Me._Articulo
		End Get
		Set
			If (String.Equals(Me._Articulo, value) = false) Then
				Me._Articulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idArticulo", DbType:="SmallInt")>  _
	Public Property idArticulo() As System.Nullable(Of Short)
		Get
			Return Me._idArticulo
		End Get
		Set
			If (Me._idArticulo.Equals(value) = false) Then
				Me._idArticulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantidad", DbType:="SmallInt")>  _
	Public Property cantidad() As System.Nullable(Of Short)
		Get
			Return Me._cantidad
		End Get
		Set
			If (Me._cantidad.Equals(value) = false) Then
				Me._cantidad = value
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
				Me._finalizada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDet", DbType:="Int NOT NULL")>  _
	Public Property idDet() As Integer
		Get
			Return Me._idDet
		End Get
		Set
			If ((Me._idDet = value)  _
						= false) Then
				Me._idDet = value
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
				Me._Deposito = value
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
				Me._Tipo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="TinyInt NOT NULL")>  _
	Public Property idTipo() As Byte
		Get
			Return Me._idTipo
		End Get
		Set
			If ((Me._idTipo = value)  _
						= false) Then
				Me._idTipo = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStNecesidadCompraFinalizada")>  _
Partial Public Class vStNecesidadCompraFinalizada
	
	Private _idDetalle As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalle", DbType:="Int NOT NULL")>  _
	Public Property idDetalle() As Integer
		Get
			Return Me._idDetalle
		End Get
		Set
			If ((Me._idDetalle = value)  _
						= false) Then
				Me._idDetalle = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStNecesidadCompraPendientes")>  _
Partial Public Class vStNecesidadCompraPendientes
	
	Private _id As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _observaciones As String
	
	Private _idDeposito As System.Nullable(Of Short)
	
	Private _confirmada As System.Nullable(Of Boolean)
	
	Private _Articulo As String
	
	Private _idArticulo As System.Nullable(Of Short)
	
	Private _cantidad As System.Nullable(Of Short)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _idDet As Integer
	
	Private _Deposito As String
	
	Private _Tipo As String
	
	Private _idTipo As Byte
	
	Private _usuario As String
	
	Private _puc As Integer
	
	Private _atraso As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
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
				Me._fecha = value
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
				Me._idUsuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observaciones", DbType:="VarChar(500)")>  _
	Public Property observaciones() As String
		Get
			Return Me._observaciones
		End Get
		Set
			If (String.Equals(Me._observaciones, value) = false) Then
				Me._observaciones = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="SmallInt")>  _
	Public Property idDeposito() As System.Nullable(Of Short)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				Me._idDeposito = value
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
				Me._confirmada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Articulo", DbType:="VarChar(50)")>  _
	Public Property Articulo() As String
		Get
			Return Me._Articulo
		End Get
		Set
			If (String.Equals(Me._Articulo, value) = false) Then
				Me._Articulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idArticulo", DbType:="SmallInt")>  _
	Public Property idArticulo() As System.Nullable(Of Short)
		Get
			Return Me._idArticulo
		End Get
		Set
			If (Me._idArticulo.Equals(value) = false) Then
				Me._idArticulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantidad", DbType:="SmallInt")>  _
	Public Property cantidad() As System.Nullable(Of Short)
		Get
			Return Me._cantidad
		End Get
		Set
			If (Me._cantidad.Equals(value) = false) Then
				Me._cantidad = value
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
				Me._finalizada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDet", DbType:="Int NOT NULL")>  _
	Public Property idDet() As Integer
		Get
			Return Me._idDet
		End Get
		Set
			If ((Me._idDet = value)  _
						= false) Then
				Me._idDet = value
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
				Me._Deposito = value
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
				Me._Tipo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="TinyInt NOT NULL")>  _
	Public Property idTipo() As Byte
		Get
			Return Me._idTipo
		End Get
		Set
			If ((Me._idTipo = value)  _
						= false) Then
				Me._idTipo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuario", DbType:="VarChar(50)")>  _
	Public Property usuario() As String
		Get
			Return Me._usuario
		End Get
		Set
			If (String.Equals(Me._usuario, value) = false) Then
				Me._usuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_puc", DbType:="Int NOT NULL")>  _
	Public Property puc() As Integer
		Get
			Return Me._puc
		End Get
		Set
			If ((Me._puc = value)  _
						= false) Then
				Me._puc = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_atraso", DbType:="Int")>  _
	Public Property atraso() As System.Nullable(Of Integer)
		Get
			Return Me._atraso
		End Get
		Set
			If (Me._atraso.Equals(value) = false) Then
				Me._atraso = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStOrdenesCerradas")>  _
Partial Public Class vStOrdenesCerradas
	
	Private _idOrden As Integer
	
	Private _fechaConfeccion As System.Nullable(Of Date)
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _Deposito As String
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _usuarioPanol As String
	
	Private _Legajo As String
	
	Private _Mecanico As String
	
	Private _idCoche As System.Nullable(Of Integer)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _idMecanico As System.Nullable(Of Integer)
	
	Private _idLegajo As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int NOT NULL")>  _
	Public Property idOrden() As Integer
		Get
			Return Me._idOrden
		End Get
		Set
			If ((Me._idOrden = value)  _
						= false) Then
				Me._idOrden = value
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
				Me._fechaConfeccion = value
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
				Me._fechaCierre = value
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
				Me._Deposito = value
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
				Me._idDeposito = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioPanol", DbType:="VarChar(50)")>  _
	Public Property usuarioPanol() As String
		Get
			Return Me._usuarioPanol
		End Get
		Set
			If (String.Equals(Me._usuarioPanol, value) = false) Then
				Me._usuarioPanol = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Legajo", DbType:="VarChar(201)")>  _
	Public Property Legajo() As String
		Get
			Return Me._Legajo
		End Get
		Set
			If (String.Equals(Me._Legajo, value) = false) Then
				Me._Legajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mecanico", DbType:="VarChar(201)")>  _
	Public Property Mecanico() As String
		Get
			Return Me._Mecanico
		End Get
		Set
			If (String.Equals(Me._Mecanico, value) = false) Then
				Me._Mecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")>  _
	Public Property idCoche() As System.Nullable(Of Integer)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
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
				Me._nroOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="Int")>  _
	Public Property idMecanico() As System.Nullable(Of Integer)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLegajo", DbType:="Int")>  _
	Public Property idLegajo() As System.Nullable(Of Integer)
		Get
			Return Me._idLegajo
		End Get
		Set
			If (Me._idLegajo.Equals(value) = false) Then
				Me._idLegajo = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStOrdenesCompraPendientes")>  _
Partial Public Class vStOrdenesCompraPendientes
	
	Private _idOrdCompras As System.Nullable(Of Integer)
	
	Private _idArticulo As System.Nullable(Of Short)
	
	Private _cantPendiente As System.Nullable(Of Integer)
	
	Private _idDeposito As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrdCompras", DbType:="Int")>  _
	Public Property idOrdCompras() As System.Nullable(Of Integer)
		Get
			Return Me._idOrdCompras
		End Get
		Set
			If (Me._idOrdCompras.Equals(value) = false) Then
				Me._idOrdCompras = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idArticulo", DbType:="SmallInt")>  _
	Public Property idArticulo() As System.Nullable(Of Short)
		Get
			Return Me._idArticulo
		End Get
		Set
			If (Me._idArticulo.Equals(value) = false) Then
				Me._idArticulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantPendiente", DbType:="Int")>  _
	Public Property cantPendiente() As System.Nullable(Of Integer)
		Get
			Return Me._cantPendiente
		End Get
		Set
			If (Me._cantPendiente.Equals(value) = false) Then
				Me._cantPendiente = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int NOT NULL")>  _
	Public Property idDeposito() As Integer
		Get
			Return Me._idDeposito
		End Get
		Set
			If ((Me._idDeposito = value)  _
						= false) Then
				Me._idDeposito = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStOrdenesGomeria")>  _
Partial Public Class vStOrdenesGomeria
	
	Private _id As Integer
	
	Private _interno As System.Nullable(Of Short)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _Tarea As String
	
	Private _idUbicacion As System.Nullable(Of Short)
	
	Private _idAccion As System.Nullable(Of Short)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _Ubicacion As String
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _idUsuarioGenero As System.Nullable(Of Short)
	
	Private _cerrada As System.Nullable(Of Boolean)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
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
				Me._interno = value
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
				Me._nroOrden = value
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
				Me._fecha = value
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
				Me._idUsuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(50)")>  _
	Public Property Tarea() As String
		Get
			Return Me._Tarea
		End Get
		Set
			If (String.Equals(Me._Tarea, value) = false) Then
				Me._Tarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion", DbType:="SmallInt")>  _
	Public Property idUbicacion() As System.Nullable(Of Short)
		Get
			Return Me._idUbicacion
		End Get
		Set
			If (Me._idUbicacion.Equals(value) = false) Then
				Me._idUbicacion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="SmallInt")>  _
	Public Property idAccion() As System.Nullable(Of Short)
		Get
			Return Me._idAccion
		End Get
		Set
			If (Me._idAccion.Equals(value) = false) Then
				Me._idAccion = value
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
				Me._finalizada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ubicacion", DbType:="VarChar(100)")>  _
	Public Property Ubicacion() As String
		Get
			Return Me._Ubicacion
		End Get
		Set
			If (String.Equals(Me._Ubicacion, value) = false) Then
				Me._Ubicacion = value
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
				Me._guardada = value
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
				Me._idUsuarioGenero = value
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
				Me._cerrada = value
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
				Me._idDeposito = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStOrdenesGomeriaConsulta")>  _
Partial Public Class vStOrdenesGomeriaConsulta
	
	Private _Deposito As String
	
	Private _idOrden As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idAccion As System.Nullable(Of Short)
	
	Private _Tarea As String
	
	Private _Gomero As String
	
	Private _cerrada As System.Nullable(Of Boolean)
	
	Private _idUser As System.Nullable(Of Short)
	
	Private _interno As System.Nullable(Of Short)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _preventivo As Boolean
	
	Private _Observaciones As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Deposito", DbType:="VarChar(100)")>  _
	Public Property Deposito() As String
		Get
			Return Me._Deposito
		End Get
		Set
			If (String.Equals(Me._Deposito, value) = false) Then
				Me._Deposito = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int NOT NULL")>  _
	Public Property idOrden() As Integer
		Get
			Return Me._idOrden
		End Get
		Set
			If ((Me._idOrden = value)  _
						= false) Then
				Me._idOrden = value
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
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="SmallInt")>  _
	Public Property idAccion() As System.Nullable(Of Short)
		Get
			Return Me._idAccion
		End Get
		Set
			If (Me._idAccion.Equals(value) = false) Then
				Me._idAccion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(50)")>  _
	Public Property Tarea() As String
		Get
			Return Me._Tarea
		End Get
		Set
			If (String.Equals(Me._Tarea, value) = false) Then
				Me._Tarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gomero", DbType:="VarChar(50)")>  _
	Public Property Gomero() As String
		Get
			Return Me._Gomero
		End Get
		Set
			If (String.Equals(Me._Gomero, value) = false) Then
				Me._Gomero = value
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
				Me._cerrada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUser", DbType:="SmallInt")>  _
	Public Property idUser() As System.Nullable(Of Short)
		Get
			Return Me._idUser
		End Get
		Set
			If (Me._idUser.Equals(value) = false) Then
				Me._idUser = value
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
				Me._interno = value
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
				Me._nroOrden = value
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
				Me._idDeposito = value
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
				Me._guardada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_preventivo", DbType:="Bit NOT NULL")>  _
	Public Property preventivo() As Boolean
		Get
			Return Me._preventivo
		End Get
		Set
			If ((Me._preventivo = value)  _
						= false) Then
				Me._preventivo = value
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
				Me._Observaciones = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStOrdenesGomeriaPendientes")>  _
Partial Public Class vStOrdenesGomeriaPendientes
	
	Private _idOrden As Integer
	
	Private _idAccion As System.Nullable(Of Short)
	
	Private _interno As System.Nullable(Of Short)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _Tarea As String
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _idUsuarioGenero As System.Nullable(Of Short)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _preventivo As System.Nullable(Of Boolean)
	
	Private _Observaciones As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int NOT NULL")>  _
	Public Property idOrden() As Integer
		Get
			Return Me._idOrden
		End Get
		Set
			If ((Me._idOrden = value)  _
						= false) Then
				Me._idOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="SmallInt")>  _
	Public Property idAccion() As System.Nullable(Of Short)
		Get
			Return Me._idAccion
		End Get
		Set
			If (Me._idAccion.Equals(value) = false) Then
				Me._idAccion = value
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
				Me._interno = value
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
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(50)")>  _
	Public Property Tarea() As String
		Get
			Return Me._Tarea
		End Get
		Set
			If (String.Equals(Me._Tarea, value) = false) Then
				Me._Tarea = value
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
				Me._guardada = value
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
				Me._finalizada = value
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
				Me._idUsuario = value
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
				Me._idDeposito = value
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
				Me._idUsuarioGenero = value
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
				Me._nroOrden = value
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
				Me._preventivo = value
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
				Me._Observaciones = value
			End If
		End Set
	End Property
End Class
