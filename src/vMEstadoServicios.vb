' Maps each row of the view dbo.vMEstadoServicios onto an object for LINQ to SQL queries, with one
' property per column and the Storage field filled directly when rows are loaded. Unlike the other
' mapped classes, several columns here are NOT NULL and use plain Integer, so their fields default
' to 0 on a new instance and each query row must supply a value for them. The remaining value
' columns are Nullable and strings stay Nothing when absent. No primary key is marked, so the rows
' are read-only results.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vMEstadoServicios")> _
Public Class vMEstadoServicios
	
	''' <summary>
	''' _id, _kmsUltServ, _condicionante, _kmsPasados, _fueraTolerancia and _orden are plain Integer
	''' because their columns are Int NOT NULL. A NULL from the view cannot be stored in them, so
	''' loading the row fails instead of yielding Nothing.
	''' </summary>
	Private _id As Integer
	
	Private _frecuencia As System.Nullable(Of Integer)
	
	Private _fechaUltServ As System.Nullable(Of Date)
	
	Private _kmsUltServ As Integer
	
	Private _condicionante As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _origen As String
	
	Private _nroCoche As System.Nullable(Of Short)
	
	Private _controlDias As System.Nullable(Of Boolean)
	
	Private _idRubro As System.Nullable(Of Short)
	
	Private _idtarea As System.Nullable(Of Short)
	
	Private _idCabecera As System.Nullable(Of Short)
	
	Private _idLinea As System.Nullable(Of Short)
	
	Private _kmsActuales As System.Nullable(Of Integer)
	
	Private _idEmpresa As System.Nullable(Of Short)
	
	Private _tarea As String
	
	Private _kmsPasados As Integer
	
	Private _fueraTolerancia As Integer
	
	Private _prox As System.Nullable(Of Integer)
	
	Private _kmsProxServ As System.Nullable(Of Integer)
	
	Private _motivo As String
	
	Private _obs As String
	
	Private _orden As Integer
	
	Private _idCoche As System.Nullable(Of Short)
	
	Private _kmsParciales As System.Nullable(Of Integer)
	
	Private _diasParciales As System.Nullable(Of Integer)
	
	''' <summary>
	''' LINQ to SQL needs this parameterless constructor to create each instance before writing the
	''' row's values into the fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			' The guard on plain Integer uses =, so with _id at 0 on a new object, setting 0 skips
			' the assignment and setting 12 stores it.
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_frecuencia", DbType:="Int")>  _
	Public Property frecuencia() As System.Nullable(Of Integer)
		Get
			Return Me._frecuencia
		End Get
		Set
			' The guard on Nullable fields goes through Equals, which returns True when both sides
			' are empty, so only a real change reaches the assignment, such as Nothing to 30 or 30
			' to Nothing.
			If (Me._frecuencia.Equals(value) = false) Then
				Me._frecuencia = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' fechaUltServ is SmallDateTime and keeps whole minutes only, while fecha below is a full
	''' DateTime, so the two may differ by seconds even for the same moment.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaUltServ", DbType:="SmallDateTime")>  _
	Public Property fechaUltServ() As System.Nullable(Of Date)
		Get
			Return Me._fechaUltServ
		End Get
		Set
			If (Me._fechaUltServ.Equals(value) = false) Then
				Me._fechaUltServ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsUltServ", DbType:="Int NOT NULL")>  _
	Public Property kmsUltServ() As Integer
		Get
			Return Me._kmsUltServ
		End Get
		Set
			If ((Me._kmsUltServ = value)  _
						= false) Then
				Me._kmsUltServ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_condicionante", DbType:="Int NOT NULL")>  _
	Public Property condicionante() As Integer
		Get
			Return Me._condicionante
		End Get
		Set
			If ((Me._condicionante = value)  _
						= false) Then
				Me._condicionante = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="DateTime")>  _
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
	
	''' <summary>
	''' origen is VarChar(10) NOT NULL with CanBeNull false and matches Origen in
	''' vMConsultaUltimasTareas except for the letter case of the property name. That difference
	''' matters to reflection lookups by name but not to ordinary VB code.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property origen() As String
		Get
			Return Me._origen
		End Get
		Set
			If (String.Equals(Me._origen, value) = false) Then
				Me._origen = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As System.Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_controlDias", DbType:="Bit")>  _
	Public Property controlDias() As System.Nullable(Of Boolean)
		Get
			Return Me._controlDias
		End Get
		Set
			If (Me._controlDias.Equals(value) = false) Then
				Me._controlDias = value
			End If
		End Set
	End Property
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idtarea", DbType:="SmallInt")>  _
	Public Property idtarea() As System.Nullable(Of Short)
		Get
			Return Me._idtarea
		End Get
		Set
			If (Me._idtarea.Equals(value) = false) Then
				Me._idtarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As System.Nullable(Of Short)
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
	''' kmsActuales is nullable here while kmsPasados below is Int NOT NULL, so arithmetic that
	''' combines them must handle Nothing on one side only. In VB, adding Nothing to a Nullable
	''' Integer gives Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsActuales", DbType:="Int")>  _
	Public Property kmsActuales() As System.Nullable(Of Integer)
		Get
			Return Me._kmsActuales
		End Get
		Set
			If (Me._kmsActuales.Equals(value) = false) Then
				Me._kmsActuales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
	Public Property idEmpresa() As System.Nullable(Of Short)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tarea", DbType:="VarChar(100)")>  _
	Public Property tarea() As String
		Get
			Return Me._tarea
		End Get
		Set
			If (String.Equals(Me._tarea, value) = false) Then
				Me._tarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsPasados", DbType:="Int NOT NULL")>  _
	Public Property kmsPasados() As Integer
		Get
			Return Me._kmsPasados
		End Get
		Set
			If ((Me._kmsPasados = value)  _
						= false) Then
				Me._kmsPasados = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' fueraTolerancia is an Int NOT NULL here, not a Bit, so it is read as a number, and the class
	''' applies no conversion to Boolean.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fueraTolerancia", DbType:="Int NOT NULL")>  _
	Public Property fueraTolerancia() As Integer
		Get
			Return Me._fueraTolerancia
		End Get
		Set
			If ((Me._fueraTolerancia = value)  _
						= false) Then
				Me._fueraTolerancia = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' prox and kmsProxServ are nullable Int columns that read as Nothing when the view returns
	''' NULL. Check HasValue before using .Value, which throws on an empty Nullable.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_prox", DbType:="Int")>  _
	Public Property prox() As System.Nullable(Of Integer)
		Get
			Return Me._prox
		End Get
		Set
			If (Me._prox.Equals(value) = false) Then
				Me._prox = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsProxServ", DbType:="Int")>  _
	Public Property kmsProxServ() As System.Nullable(Of Integer)
		Get
			Return Me._kmsProxServ
		End Get
		Set
			If (Me._kmsProxServ.Equals(value) = false) Then
				Me._kmsProxServ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_motivo", DbType:="VarChar(100)")>  _
	Public Property motivo() As String
		Get
			Return Me._motivo
		End Get
		Set
			If (String.Equals(Me._motivo, value) = false) Then
				Me._motivo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obs", DbType:="VarChar(100)")>  _
	Public Property obs() As String
		Get
			Return Me._obs
		End Get
		Set
			' Strings in this class are compared with the shared String.Equals, which is ordinal
			' and accepts Nothing. Assigning Nothing over text, or text over Nothing, always
			' stores the new value.
			If (String.Equals(Me._obs, value) = false) Then
				Me._obs = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_orden", DbType:="Int NOT NULL")>  _
	Public Property orden() As Integer
		Get
			Return Me._orden
		End Get
		Set
			' orden is Int NOT NULL and, like the other plain Integer fields, starts at 0 on an
			' object built with New rather than loaded from the view.
			If ((Me._orden = value)  _
						= false) Then
				Me._orden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsParciales", DbType:="Int")>  _
	Public Property kmsParciales() As System.Nullable(Of Integer)
		Get
			Return Me._kmsParciales
		End Get
		Set
			If (Me._kmsParciales.Equals(value) = false) Then
				Me._kmsParciales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_diasParciales", DbType:="Int")>  _
	Public Property diasParciales() As System.Nullable(Of Integer)
		Get
			Return Me._diasParciales
		End Get
		Set
			If (Me._diasParciales.Equals(value) = false) Then
				Me._diasParciales = value
			End If
		End Set
	End Property
End Class
