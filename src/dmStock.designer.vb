Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRepuestosPendientes")>  _
Public Class vStRepuestosPendientes

Private _idDetalle As Integer

Private _idOrden As System.Nullable(Of Integer)

Private _codRepuesto As System.Nullable(Of Integer)

Private _nroPartida As System.Nullable(Of Integer)

Private _cant As System.Nullable(Of Integer)

Private _precioUltCompra As System.Nullable(Of Decimal)

Private _codProveedor As String

Private _codUbicacion As System.Nullable(Of Integer)

Private _enviadoReparar As System.Nullable(Of Boolean)

Private _pendienteReparacion As System.Nullable(Of Boolean)

Private _devolucion As System.Nullable(Of Boolean)

Private _kmsAlCierre As System.Nullable(Of Decimal)

Private _kmsDesdeUltCambio As System.Nullable(Of Decimal)

Private _Desc_Repuesto As String

Private _idTipo As System.Nullable(Of Integer)

Private _Ubicacion As String

Private _idUsuario As System.Nullable(Of Integer)

Private _fechaConfeccion As System.Nullable(Of Date)

Private _fechaCierre As System.Nullable(Of Date)

Private _Deposito As String

Private _idDeposito As System.Nullable(Of Integer)

Private _usuarioPanol As String

Private _Legajo As String

Private _Mecanico As String

Private _idCoche As System.Nullable(Of Integer)

Private _nroOrden As System.Nullable(Of Integer)

Private _UsuarioPanolRepuesto As String

Private _Reparable As String

Private _Analizable As String

Private _cantPendiente As System.Nullable(Of Integer)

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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
Public Property idOrden() As System.Nullable(Of Integer)
Get
Return Me._idOrden
End Get
Set
If (Me._idOrden.Equals(value) = false) Then
Me._idOrden = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")>  _
Public Property codRepuesto() As System.Nullable(Of Integer)
Get
Return Me._codRepuesto
End Get
Set
If (Me._codRepuesto.Equals(value) = false) Then
Me._codRepuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")>  _
Public Property nroPartida() As System.Nullable(Of Integer)
Get
Return Me._nroPartida
End Get
Set
If (Me._nroPartida.Equals(value) = false) Then
Me._nroPartida = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")>  _
Public Property cant() As System.Nullable(Of Integer)
Get
Return Me._cant
End Get
Set
If (Me._cant.Equals(value) = false) Then
Me._cant = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>  _
Public Property precioUltCompra() As System.Nullable(Of Decimal)
Get
Return Me._precioUltCompra
End Get
Set
If (Me._precioUltCompra.Equals(value) = false) Then
Me._precioUltCompra = value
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
Me._codProveedor = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codUbicacion", DbType:="Int")>  _
Public Property codUbicacion() As System.Nullable(Of Integer)
Get
Return Me._codUbicacion
End Get
Set
If (Me._codUbicacion.Equals(value) = false) Then
Me._codUbicacion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviadoReparar", DbType:="Bit")>  _
Public Property enviadoReparar() As System.Nullable(Of Boolean)
Get
Return Me._enviadoReparar
End Get
Set
If (Me._enviadoReparar.Equals(value) = false) Then
Me._enviadoReparar = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_pendienteReparacion", DbType:="Bit")>  _
Public Property pendienteReparacion() As System.Nullable(Of Boolean)
Get
Return Me._pendienteReparacion
End Get
Set
If (Me._pendienteReparacion.Equals(value) = false) Then
Me._pendienteReparacion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_devolucion", DbType:="Bit")>  _
Public Property devolucion() As System.Nullable(Of Boolean)
Get
Return Me._devolucion
End Get
Set
If (Me._devolucion.Equals(value) = false) Then
Me._devolucion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>  _
Public Property kmsAlCierre() As System.Nullable(Of Decimal)
Get
Return Me._kmsAlCierre
End Get
Set
If (Me._kmsAlCierre.Equals(value) = false) Then
Me._kmsAlCierre = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>  _
Public Property kmsDesdeUltCambio() As System.Nullable(Of Decimal)
Get
Return Me._kmsDesdeUltCambio
End Get
Set
If (Me._kmsDesdeUltCambio.Equals(value) = false) Then
Me._kmsDesdeUltCambio = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>  _
Public Property Desc_Repuesto() As String
Get
Return Me._Desc_Repuesto
End Get
Set
If (String.Equals(Me._Desc_Repuesto, value) = false) Then
Me._Desc_Repuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="Int")>  _
Public Property idTipo() As System.Nullable(Of Integer)
Get
Return Me._idTipo
End Get
Set
If (Me._idTipo.Equals(value) = false) Then
Me._idTipo = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="Int")>  _
Public Property idUsuario() As System.Nullable(Of Integer)
Get
Return Me._idUsuario
End Get
Set
If (Me._idUsuario.Equals(value) = false) Then
Me._idUsuario = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioPanolRepuesto", DbType:="VarChar(50)")>  _
Public Property UsuarioPanolRepuesto() As String
Get
Return Me._UsuarioPanolRepuesto
End Get
Set
If (String.Equals(Me._UsuarioPanolRepuesto, value) = false) Then
Me._UsuarioPanolRepuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reparable", DbType:="VarChar(99) NOT NULL", CanBeNull:=false)>  _
Public Property Reparable() As String
Get
Return Me._Reparable
End Get
Set
If (String.Equals(Me._Reparable, value) = false) Then
Me._Reparable = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Analizable", DbType:="VarChar(99) NOT NULL", CanBeNull:=false)>  _
Public Property Analizable() As String
Get
Return Me._Analizable
End Get
Set
If (String.Equals(Me._Analizable, value) = false) Then
Me._Analizable = value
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
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRepuestosUtilizados")>  _
Public Class vStRepuestosUtilizados

Private _idDetalle As Integer

Private _idOrden As System.Nullable(Of Integer)

Private _codRepuesto As System.Nullable(Of Integer)

Private _nroPartida As System.Nullable(Of Integer)

Private _cant As System.Nullable(Of Integer)

Private _precioUltCompra As System.Nullable(Of Decimal)

Private _codProveedor As String

Private _codUbicacion As System.Nullable(Of Integer)

Private _enviadoReparar As System.Nullable(Of Boolean)

Private _pendienteReparacion As System.Nullable(Of Boolean)

Private _devolucion As System.Nullable(Of Boolean)

Private _kmsAlCierre As System.Nullable(Of Decimal)

Private _kmsDesdeUltCambio As System.Nullable(Of Decimal)

Private _Desc_Repuesto As String

Private _idTipo As System.Nullable(Of Integer)

Private _Ubicacion As String

Private _idUsuario As System.Nullable(Of Integer)

Private _fechaConfeccion As System.Nullable(Of Date)

Private _fechaCierre As System.Nullable(Of Date)

Private _Deposito As String

Private _idDeposito As System.Nullable(Of Integer)

Private _usuarioPanol As String

Private _Legajo As String

Private _Mecanico As String

Private _idCoche As System.Nullable(Of Integer)

Private _nroOrden As System.Nullable(Of Integer)

Private _UsuarioPanolRepuesto As String

Private _Reparable As String

Private _Analizable As String

Private _idMecanico As System.Nullable(Of Integer)

Private _Foto As String

Private _Observaciones As String

Private _idLegajo As System.Nullable(Of Integer)

Private _desc_unimed As String

Private _idarticulo As System.Nullable(Of Short)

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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
Public Property idOrden() As System.Nullable(Of Integer)
Get
Return Me._idOrden
End Get
Set
If (Me._idOrden.Equals(value) = false) Then
Me._idOrden = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")>  _
Public Property codRepuesto() As System.Nullable(Of Integer)
Get
Return Me._codRepuesto
End Get
Set
If (Me._codRepuesto.Equals(value) = false) Then
Me._codRepuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")>  _
Public Property nroPartida() As System.Nullable(Of Integer)
Get
Return Me._nroPartida
End Get
Set
If (Me._nroPartida.Equals(value) = false) Then
Me._nroPartida = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")>  _
Public Property cant() As System.Nullable(Of Integer)
Get
Return Me._cant
End Get
Set
If (Me._cant.Equals(value) = false) Then
Me._cant = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>  _
Public Property precioUltCompra() As System.Nullable(Of Decimal)
Get
Return Me._precioUltCompra
End Get
Set
If (Me._precioUltCompra.Equals(value) = false) Then
Me._precioUltCompra = value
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
Me._codProveedor = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codUbicacion", DbType:="Int")>  _
Public Property codUbicacion() As System.Nullable(Of Integer)
Get
Return Me._codUbicacion
End Get
Set
If (Me._codUbicacion.Equals(value) = false) Then
Me._codUbicacion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviadoReparar", DbType:="Bit")>  _
Public Property enviadoReparar() As System.Nullable(Of Boolean)
Get
Return Me._enviadoReparar
End Get
Set
If (Me._enviadoReparar.Equals(value) = false) Then
Me._enviadoReparar = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_pendienteReparacion", DbType:="Bit")>  _
Public Property pendienteReparacion() As System.Nullable(Of Boolean)
Get
Return Me._pendienteReparacion
End Get
Set
If (Me._pendienteReparacion.Equals(value) = false) Then
Me._pendienteReparacion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_devolucion", DbType:="Bit")>  _
Public Property devolucion() As System.Nullable(Of Boolean)
Get
Return Me._devolucion
End Get
Set
If (Me._devolucion.Equals(value) = false) Then
Me._devolucion = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>  _
Public Property kmsAlCierre() As System.Nullable(Of Decimal)
Get
Return Me._kmsAlCierre
End Get
Set
If (Me._kmsAlCierre.Equals(value) = false) Then
Me._kmsAlCierre = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>  _
Public Property kmsDesdeUltCambio() As System.Nullable(Of Decimal)
Get
Return Me._kmsDesdeUltCambio
End Get
Set
If (Me._kmsDesdeUltCambio.Equals(value) = false) Then
Me._kmsDesdeUltCambio = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>  _
Public Property Desc_Repuesto() As String
Get
Return Me._Desc_Repuesto
End Get
Set
If (String.Equals(Me._Desc_Repuesto, value) = false) Then
Me._Desc_Repuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="Int")>  _
Public Property idTipo() As System.Nullable(Of Integer)
Get
Return Me._idTipo
End Get
Set
If (Me._idTipo.Equals(value) = false) Then
Me._idTipo = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="Int")>  _
Public Property idUsuario() As System.Nullable(Of Integer)
Get
Return Me._idUsuario
End Get
Set
If (Me._idUsuario.Equals(value) = false) Then
Me._idUsuario = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioPanolRepuesto", DbType:="VarChar(50)")>  _
Public Property UsuarioPanolRepuesto() As String
Get
Return Me._UsuarioPanolRepuesto
End Get
Set
If (String.Equals(Me._UsuarioPanolRepuesto, value) = false) Then
Me._UsuarioPanolRepuesto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reparable", DbType:="VarChar(99) NOT NULL", CanBeNull:=false)>  _
Public Property Reparable() As String
Get
Return Me._Reparable
End Get
Set
If (String.Equals(Me._Reparable, value) = false) Then
Me._Reparable = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Analizable", DbType:="VarChar(99) NOT NULL", CanBeNull:=false)>  _
Public Property Analizable() As String
Get
Return Me._Analizable
End Get
Set
If (String.Equals(Me._Analizable, value) = false) Then
Me._Analizable = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Foto", DbType:="VarChar(255)")>  _
Public Property Foto() As String
Get
Return Me._Foto
End Get
Set
If (String.Equals(Me._Foto, value) = false) Then
Me._Foto = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Observaciones", DbType:="VarChar(255)")>  _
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_desc_unimed", DbType:="VarChar(6)")>  _
Public Property desc_unimed() As String
Get
Return Me._desc_unimed
End Get
Set
If (String.Equals(Me._desc_unimed, value) = false) Then
Me._desc_unimed = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idarticulo", DbType:="SmallInt")>  _
Public Property idarticulo() As System.Nullable(Of Short)
Get
Return Me._idarticulo
End Get
Set
If (Me._idarticulo.Equals(value) = false) Then
Me._idarticulo = value
End If
End Set
End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStResumenGomero")>  _
Public Class vStResumenGomero

Private _idUsuario As System.Nullable(Of Short)

Private _fecha As System.Nullable(Of Date)

Private _nroOrden As System.Nullable(Of Integer)

Private _interno As System.Nullable(Of Short)

Private _Deposito As String

Private _Detalle As String

Public Sub New()
MyBase.New
End Sub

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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(1001)")>  _
Public Property Detalle() As String
Get
Return Me._Detalle
End Get
Set
If (String.Equals(Me._Detalle, value) = false) Then
Me._Detalle = value
End If
End Set
End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRotacionesXorden")>  _
Public Class vStRotacionesXorden

Private _idPartida1 As System.Nullable(Of Integer)

Private _idUbicacion As System.Nullable(Of Short)

Private _Detalle1 As String

Private _idPartida2 As System.Nullable(Of Integer)

Private _idUbicacion2 As System.Nullable(Of Short)

Private _Detalle2 As String

Private _idOrden As System.Nullable(Of Integer)

Private _idAccion As System.Nullable(Of Short)

Private _idDetalle As Integer

Public Sub New()
MyBase.New
End Sub

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida1", DbType:="Int")>  _
Public Property idPartida1() As System.Nullable(Of Integer)
Get
Return Me._idPartida1
End Get
Set
If (Me._idPartida1.Equals(value) = false) Then
Me._idPartida1 = value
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

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle1", DbType:="VarChar(153)")>  _
Public Property Detalle1() As String
Get
Return Me._Detalle1
End Get
Set
If (String.Equals(Me._Detalle1, value) = false) Then
Me._Detalle1 = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida2", DbType:="Int")>  _
Public Property idPartida2() As System.Nullable(Of Integer)
Get
Return Me._idPartida2
End Get
Set
If (Me._idPartida2.Equals(value) = false) Then
Me._idPartida2 = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion2", DbType:="SmallInt")>  _
Public Property idUbicacion2() As System.Nullable(Of Short)
Get
Return Me._idUbicacion2
End Get
Set
If (Me._idUbicacion2.Equals(value) = false) Then
Me._idUbicacion2 = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle2", DbType:="VarChar(163)")>  _
Public Property Detalle2() As String
Get
Return Me._Detalle2
End Get
Set
If (String.Equals(Me._Detalle2, value) = false) Then
Me._Detalle2 = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
Public Property idOrden() As System.Nullable(Of Integer)
Get
Return Me._idOrden
End Get
Set
If (Me._idOrden.Equals(value) = false) Then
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRubros")>  _
Public Class vStRubros

Private _codRubro As String

Private _descRubro As String

Public Sub New()
MyBase.New
End Sub

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRubro", DbType:="VarChar(4)")>  _
Public Property codRubro() As String
Get
Return Me._codRubro
End Get
Set
If (String.Equals(Me._codRubro, value) = false) Then
Me._codRubro = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_descRubro", DbType:="VarChar(25)")>  _
Public Property descRubro() As String
Get
Return Me._descRubro
End Get
Set
If (String.Equals(Me._descRubro, value) = false) Then
Me._descRubro = value
End If
End Set
End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRubrosN")>  _
Public Class vStRubrosN

Private _idRubro As System.Nullable(Of Short)

Private _Rubro As String

Public Sub New()
MyBase.New
End Sub

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="SmallInt")>  _
Public Property idRubro() As System.Nullable(Of Short)
Get
Return Me._idRubro
End Get
Set
If (Me._idRubro.Equals(value) = false) Then
Me._idRubro = value
End If
End Set
End Property

<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rubro", DbType:="VarChar(25)")>  _
Public Property Rubro() As String
Get
Return Me._Rubro
End Get
Set
If (String.Equals(Me._Rubro, value) = false) Then
Me._Rubro = value
End If
End Set
End Property
End Class
