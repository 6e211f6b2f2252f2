' Exposes each row of the dbo.vStMantOrdenesPendientes database view as a plain object that LINQ
' to SQL fills when a query over it runs. The class keeps one private field per column, and each
' column attribute names that field as its Storage, so rows read from the database are written
' straight into the fields without running the property setters. Code that builds or edits
' instances by hand goes through the properties instead, and their setters assign only when the
' new value differs. No column is marked as a primary key, so the type serves as a query result
' shape rather than an entity the DataContext tracks for updates.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The Name binds the class to the view in the dbo schema, and a query such as GetTable(Of
''' vStMantOrdenesPendientes)() selects from it. No column attribute sets a Name of its own, so each
''' column is matched to the property of the same name.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStMantOrdenesPendientes")>  _
Public Class vStMantOrdenesPendientes
	
	''' <summary>
	''' Backs a NOT NULL column, so it is a plain Integer. An instance created with New starts at 0
	''' rather than Nothing until a value is assigned.
	''' </summary>
	Private _nroOrden As Integer
	
	''' <summary>
	''' Nullable because the DateTime column allows NULL. HasValue is False for rows where the view
	''' returns NULL in this column.
	''' </summary>
	Private _fechaInicio As System.Nullable(Of Date)
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _idTaller As Integer
	
	''' <summary>
	''' Columns without NOT NULL in their DbType, like this one, are held as Nullable(Of Integer),
	''' so a database NULL survives as Nothing instead of collapsing to 0.
	''' </summary>
	Private _idLegajo As System.Nullable(Of Integer)
	
	''' <summary>
	''' String fields need no Nullable wrapper, because a NULL column arrives as Nothing.
	''' </summary>
	Private _Observaciones As String
	
	Private _idCoche As Integer
	
	Private _estado As System.Nullable(Of Boolean)
	
	Private _Impreso As System.Nullable(Of Boolean)
	
	Private _Tropa As System.Nullable(Of Integer)
	
	Private _Encargado As System.Nullable(Of Integer)
	
	Private _Informante As String
	
	Private _idMecanico As System.Nullable(Of Integer)
	
	Private _idUsuario As System.Nullable(Of Integer)
	
	Private _idEmpresa As Integer
	
	Private _idLinea As System.Nullable(Of Integer)
	
	Private _fechaCierreOrdenEntrega As System.Nullable(Of Date)
	
	Private _fechaConfeccion As System.Nullable(Of Date)
	
	Private _idUsuarioPanol As System.Nullable(Of Integer)
	
	Private _Deposito As String
	
	Private _guardada As System.Nullable(Of Boolean)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _Mecanico As String
	
	''' <summary>
	''' LINQ to SQL needs this parameterless constructor to create one instance per row before it
	''' fills the fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Int NOT NULL maps to a non-nullable Integer. If the view ever returned NULL here,
	''' materializing the row would throw instead of yielding 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOrden", DbType:="Int NOT NULL")>  _
	Public Property nroOrden() As Integer
		Get
			Return Me._nroOrden
		End Get
		Set
			' Compares with = because the type is a plain value. Skipping an equal write has no
			' other visible effect, since the class raises no change events.
			If ((Me._nroOrden = value)  _
						= false) Then
				Me._nroOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaInicio", DbType:="DateTime")>  _
	Public Property fechaInicio() As System.Nullable(Of Date)
		Get
			Return Me._fechaInicio
		End Get
		Set
			' Nullable(Of Date).Equals treats two Nothing values as equal and Nothing against any
			' date as different, so assigning Nothing over a stored date does clear it.
			If (Me._fechaInicio.Equals(value) = false) Then
				Me._fechaInicio = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTaller", DbType:="Int NOT NULL")>  _
	Public Property idTaller() As Integer
		Get
			Return Me._idTaller
		End Get
		Set
			If ((Me._idTaller = value)  _
						= false) Then
				Me._idTaller = value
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
	
	''' <summary>
	''' VarChar(3000) only describes the column to LINQ to SQL. The property accepts a string of any
	''' length without checking it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Observaciones", DbType:="VarChar(3000)")>  _
	Public Property Observaciones() As String
		Get
			Return Me._Observaciones
		End Get
		Set
			' The shared String.Equals compares ordinally and case-sensitively and accepts Nothing
			' on either side. So "ABC" replacing "abc" is stored, while Nothing replacing Nothing
			' is skipped.
			If (String.Equals(Me._Observaciones, value) = false) Then
				Me._Observaciones = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int NOT NULL")>  _
	Public Property idCoche() As Integer
		Get
			Return Me._idCoche
		End Get
		Set
			If ((Me._idCoche = value)  _
						= false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Bit has three states: True, False and Nothing. A VB If on Nothing takes the Else
	''' branch, the same as False, so code that must tell the two apart should test HasValue first.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DbType:="Bit")>  _
	Public Property estado() As System.Nullable(Of Boolean)
		Get
			Return Me._estado
		End Get
		Set
			If (Me._estado.Equals(value) = false) Then
				Me._estado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Impreso", DbType:="Bit")>  _
	Public Property Impreso() As System.Nullable(Of Boolean)
		Get
			Return Me._Impreso
		End Get
		Set
			If (Me._Impreso.Equals(value) = false) Then
				Me._Impreso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tropa", DbType:="Int")>  _
	Public Property Tropa() As System.Nullable(Of Integer)
		Get
			Return Me._Tropa
		End Get
		Set
			If (Me._Tropa.Equals(value) = false) Then
				Me._Tropa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Encargado", DbType:="Int")>  _
	Public Property Encargado() As System.Nullable(Of Integer)
		Get
			Return Me._Encargado
		End Get
		Set
			If (Me._Encargado.Equals(value) = false) Then
				Me._Encargado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Informante", DbType:="VarChar(100)")>  _
	Public Property Informante() As String
		Get
			Return Me._Informante
		End Get
		Set
			If (String.Equals(Me._Informante, value) = false) Then
				Me._Informante = value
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
	
	''' <summary>
	''' One of four NOT NULL columns in this view, along with nroOrden, idTaller and idCoche. Every
	''' other property may hold Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="Int NOT NULL")>  _
	Public Property idEmpresa() As Integer
		Get
			Return Me._idEmpresa
		End Get
		Set
			If ((Me._idEmpresa = value)  _
						= false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="Int")>  _
	Public Property idLinea() As System.Nullable(Of Integer)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime keeps values only to the minute, with the server rounding the seconds. A time
	''' of 10:15:40 stored in the source column therefore reads back as 10:16:00. fechaConfeccion
	''' has the same precision, while the other dates here are DateTime.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierreOrdenEntrega", DbType:="SmallDateTime")>  _
	Public Property fechaCierreOrdenEntrega() As System.Nullable(Of Date)
		Get
			Return Me._fechaCierreOrdenEntrega
		End Get
		Set
			If (Me._fechaCierreOrdenEntrega.Equals(value) = false) Then
				Me._fechaCierreOrdenEntrega = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioPanol", DbType:="Int")>  _
	Public Property idUsuarioPanol() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioPanol
		End Get
		Set
			If (Me._idUsuarioPanol.Equals(value) = false) Then
				Me._idUsuarioPanol = value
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
	
End Class
