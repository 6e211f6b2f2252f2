Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vOrdenesTrabajo")>  _
Public Class vOrdenesTrabajo
	
	#Region "Primitive Properties"
	
	Private _fecha As Global.System.Nullable(Of Date)
	Private _nroPlanilla As Global.System.Nullable(Of Integer)
	Private _Orden As Integer
	Private _idCoche As Global.System.Nullable(Of Short)
	Private _idLinea As Global.System.Nullable(Of Short)
	Private _idTarea As Global.System.Nullable(Of Short)
	Private _Descripcion As String
	Private _idMecanico As Global.System.Nullable(Of Short)
	Private _Apellido As String
	Private _fechaCierre As Global.System.Nullable(Of Date)
	Private _idPrioridad As Global.System.Nullable(Of Byte)
	Private _observaciones As String
	Private _Origen As String
	Private _prioridad As String
	Private _usuarioCierre As String
	Private _usuarioCreacion As String
	#End Region
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Global.System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPlanilla", DbType:="Int")>  _
	Public Property nroPlanilla() As Global.System.Nullable(Of Integer)
		Get
			Return Me._nroPlanilla
		End Get
		Set
			If (Me._nroPlanilla.Equals(value) = false) Then
				Me._nroPlanilla = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Orden", DbType:="Int NOT NULL")>  _
	Public Property Orden() As Integer
		Get
			Return Me._Orden
		End Get
		Set
			If ((Me._Orden = value)  _
						= false) Then
				Me._Orden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me._Descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
	Public Property idMecanico() As Global.System.Nullable(Of Short)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me._fechaCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPrioridad", DbType:="TinyInt")>  _
	Public Property idPrioridad() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idPrioridad
		End Get
		Set
			If (Me._idPrioridad.Equals(value) = false) Then
				Me._idPrioridad = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property Origen() As String
		Get
			Return Me._Origen
		End Get
		Set
			If (String.Equals(Me._Origen, value) = false) Then
				Me._Origen = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_prioridad", DbType:="VarChar(13) NOT NULL", CanBeNull:=false)>  _
	Public Property prioridad() As String
		Get
			Return Me._prioridad
		End Get
		Set
			If (String.Equals(Me._prioridad, value) = false) Then
				Me._prioridad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCierre", DbType:="VarChar(100)")>  _
	Public Property usuarioCierre() As String
		Get
			Return Me._usuarioCierre
		End Get
		Set
			If (String.Equals(Me._usuarioCierre, value) = false) Then
				Me._usuarioCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCreacion", DbType:="VarChar(100)")>  _
	Public Property usuarioCreacion() As String
		Get
			Return Me._usuarioCreacion
		End Get
		Set
			If (String.Equals(Me._usuarioCreacion, value) = false) Then
				Me._usuarioCreacion = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vOrdenesTrabajoAbiertasDetalle")>  _
Public Class vOrdenesTrabajoAbiertasDetalle
	
	#Region "Primitive Properties"
	
	Private _fecha As Global.System.Nullable(Of Date)
	Private _fechaInicio As Global.System.Nullable(Of Date)
	Private _fechaFin As Global.System.Nullable(Of Date)
	Private _Orden As Integer
	Private _idCoche As Global.System.Nullable(Of Short)
	Private _nroCoche As Global.System.Nullable(Of Short)
	Private _idLinea As Global.System.Nullable(Of Short)
	Private _idTarea As Global.System.Nullable(Of Short)
	Private _Descripcion As String
	Private _idMecanico As Global.System.Nullable(Of Short)
	Private _Apellido As String
	Private _fechaCierre As Global.System.Nullable(Of Date)
	Private _idPrioridad As Global.System.Nullable(Of Byte)
	Private _observaciones As String
	Private _resultado As String
	Private _Origen As String
	Private _prioridad As String
	Private _idCabecera As Global.System.Nullable(Of Short)
	#End Region
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Global.System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaInicio", DbType:="SmallDateTime")>  _
	Public Property fechaInicio() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaInicio
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fechaInicio.Equals(value) = false) Then
				Me._fechaInicio = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaFin", DbType:="SmallDateTime")>  _
	Public Property fechaFin() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaFin
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fechaFin.Equals(value) = false) Then
				Me._fechaFin = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Orden", DbType:="Int NOT NULL")>  _
	Public Property Orden() As Integer
		Get
			Return Me._Orden
		End Get
		Set
			If ((Me._Orden = value)  _
						= false) Then
				Me._Orden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me._Descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
	Public Property idMecanico() As Global.System.Nullable(Of Short)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me._fechaCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPrioridad", DbType:="TinyInt")>  _
	Public Property idPrioridad() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idPrioridad
		End Get
		Set
			If (Me._idPrioridad.Equals(value) = false) Then
				Me._idPrioridad = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_resultado", DbType:="VarChar(20)")>  _
	Public Property resultado() As String
		Get
			Return Me._resultado
		End Get
		Set
			If (String.Equals(Me._resultado, value) = false) Then
				Me._resultado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property Origen() As String
		Get
			Return Me._Origen
		End Get
		Set
			If (String.Equals(Me._Origen, value) = false) Then
				Me._Origen = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_prioridad", DbType:="VarChar(13) NOT NULL", CanBeNull:=false)>  _
	Public Property prioridad() As String
		Get
			Return Me._prioridad
		End Get
		Set
			If (String.Equals(Me._prioridad, value) = false) Then
				Me._prioridad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vOrdenesTrabajoDetalle")>  _
Public Class vOrdenesTrabajoDetalle
	
	#Region "Primitive Properties"
	
	Private _nroPlanilla As Global.System.Nullable(Of Integer)
	Private _fecha As Global.System.Nullable(Of Date)
	Private _fechaInicio As Global.System.Nullable(Of Date)
	Private _fechaFin As Global.System.Nullable(Of Date)
	Private _Orden As Integer
	Private _idCoche As Global.System.Nullable(Of Short)
	Private _nroCoche As Global.System.Nullable(Of Short)
	Private _idLinea As Global.System.Nullable(Of Short)
	Private _idTarea As Global.System.Nullable(Of Short)
	Private _Descripcion As String
	Private _idMecanico As Global.System.Nullable(Of Short)
	Private _Apellido As String
	Private _fechaCierre As Global.System.Nullable(Of Date)
	Private _idPrioridad As Global.System.Nullable(Of Byte)
	Private _observaciones As String
	Private _resultado As String
	Private _Origen As String
	Private _prioridad As String
	Private _idCabecera As Global.System.Nullable(Of Short)
	Private _usuarioCierre As String
	Private _usuarioCreacion As String
	Private _horaEstimada As Global.System.Nullable(Of Short)
	Private _minutoEstimado As Global.System.Nullable(Of Short)
	Private _tiempoEstimado As Global.System.Nullable(Of Integer)
	Private _tiempoReal As Global.System.Nullable(Of Integer)
	#End Region
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPlanilla", DbType:="Int")>  _
	Public Property nroPlanilla() As Global.System.Nullable(Of Integer)
		Get
			Return Me._nroPlanilla
		End Get
		Set
			If (Me._nroPlanilla.Equals(value) = false) Then
				Me._nroPlanilla = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Global.System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fecha.Equals(value) = False) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaInicio", DbType:="SmallDateTime")>  _
	Public Property fechaInicio() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaInicio
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fechaInicio.Equals(value) = False) Then
				Me._fechaInicio = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaFin", DbType:="SmallDateTime")>  _
	Public Property fechaFin() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaFin
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fechaFin.Equals(value) = False) Then
				Me._fechaFin = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Orden", DbType:="Int NOT NULL")>  _
	Public Property Orden() As Integer
		Get
			Return Me._Orden
		End Get
		Set
			If ((Me._Orden = value)  _
						= false) Then
				Me._Orden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me._Descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
	Public Property idMecanico() As Global.System.Nullable(Of Short)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me._fechaCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPrioridad", DbType:="TinyInt")>  _
	Public Property idPrioridad() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idPrioridad
		End Get
		Set
			If (Me._idPrioridad.Equals(value) = false) Then
				Me._idPrioridad = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_resultado", DbType:="VarChar(20)")>  _
	Public Property resultado() As String
		Get
			Return Me._resultado
		End Get
		Set
			If (String.Equals(Me._resultado, value) = false) Then
				Me._resultado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property Origen() As String
		Get
			Return Me._Origen
		End Get
		Set
			If (String.Equals(Me._Origen, value) = false) Then
				Me._Origen = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_prioridad", DbType:="VarChar(13) NOT NULL", CanBeNull:=false)>  _
	Public Property prioridad() As String
		Get
			Return Me._prioridad
		End Get
		Set
			If (String.Equals(Me._prioridad, value) = false) Then
				Me._prioridad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCierre", DbType:="VarChar(50)")>  _
	Public Property usuarioCierre() As String
		Get
			Return Me._usuarioCierre
		End Get
		Set
			If (String.Equals(Me._usuarioCierre, value) = false) Then
				Me._usuarioCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCreacion", DbType:="VarChar(50)")>  _
	Public Property usuarioCreacion() As String
		Get
			Return Me._usuarioCreacion
		End Get
		Set
			If (String.Equals(Me._usuarioCreacion, value) = false) Then
				Me._usuarioCreacion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_horaEstimada", DbType:="SmallInt")>  _
	Public Property horaEstimada() As Global.System.Nullable(Of Short)
		Get
			Return Me._horaEstimada
		End Get
		Set
			If (Me._horaEstimada.Equals(value) = false) Then
				Me._horaEstimada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_minutoEstimado", DbType:="SmallInt")>  _
	Public Property minutoEstimado() As Global.System.Nullable(Of Short)
		Get
			Return Me._minutoEstimado
		End Get
		Set
			If (Me._minutoEstimado.Equals(value) = false) Then
				Me._minutoEstimado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tiempoEstimado", DbType:="Int")>  _
	Public Property tiempoEstimado() As Global.System.Nullable(Of Integer)
		Get
			Return Me._tiempoEstimado
		End Get
		Set
			If (Me._tiempoEstimado.Equals(value) = false) Then
				Me._tiempoEstimado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tiempoReal", DbType:="Int")>  _
	Public Property tiempoReal() As Global.System.Nullable(Of Integer)
		Get
			Return Me._tiempoReal
		End Get
		Set
			If (Me._tiempoReal.Equals(value) = false) Then
				Me._tiempoReal = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vOrdenesTrabajoHeader")>  _
Public Class vOrdenesTrabajoHeader
	
	#Region "Primitive Properties"
	
	Private _fecha As Global.System.Nullable(Of Date)
	Private _Orden As Integer
	Private _nroCoche As Global.System.Nullable(Of Short)
	Private _idLinea As Global.System.Nullable(Of Short)
	Private _idMecanico As Global.System.Nullable(Of Short)
	Private _Apellido As String
	Private _fechaCierre As Global.System.Nullable(Of Date)
	Private _idCabecera As Global.System.Nullable(Of Short)
	Private _kmsCierre As Global.System.Nullable(Of Integer)
	Private _nroPlanilla As Global.System.Nullable(Of Integer)
	Private _usuarioCierre As String
	Private _usuarioCreacion As String
	#End Region
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Global.System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fecha.Equals(value) = False) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Orden", DbType:="Int NOT NULL")>  _
	Public Property Orden() As Integer
		Get
			Return Me._Orden
		End Get
		Set
			If ((Me._Orden = value)  _
						= false) Then
				Me._Orden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As Global.System.Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As Global.System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
	Public Property idMecanico() As Global.System.Nullable(Of Short)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As Global.System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set(value As Global.System.Nullable(Of Date))
			If (Me._fechaCierre.Equals(value) = False) Then
				Me._fechaCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As Global.System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierre", DbType:="Int")>  _
	Public Property kmsCierre() As Global.System.Nullable(Of Integer)
		Get
			Return Me._kmsCierre
		End Get
		Set
			If (Me._kmsCierre.Equals(value) = false) Then
				Me._kmsCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPlanilla", DbType:="Int")>  _
	Public Property nroPlanilla() As Global.System.Nullable(Of Integer)
		Get
			Return Me._nroPlanilla
		End Get
		Set
			If (Me._nroPlanilla.Equals(value) = false) Then
				Me._nroPlanilla = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCierre", DbType:="VarChar(50)")>  _
	Public Property usuarioCierre() As String
		Get
			Return Me._usuarioCierre
		End Get
		Set
			If (String.Equals(Me._usuarioCierre, value) = false) Then
				Me._usuarioCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioCreacion", DbType:="VarChar(50)")>  _
	Public Property usuarioCreacion() As String
		Get
			Return Me._usuarioCreacion
		End Get
		Set
			If (String.Equals(Me._usuarioCreacion, value) = false) Then
				Me._usuarioCreacion = value
			End If
		End Set
	End Property
End Class
