' Maps rows of the view dbo.vMPreventivo to objects that LINQ to SQL fills when a query over the
' view runs. Every property is backed by the field named in its ColumnAttribute Storage, so the
' mapper writes fields directly. The setters matter only for code that builds or edits instances
' by hand. Most counters come through as nullable Int, while id, kmsPasados, fueraTolerancia and
' orden are Int NOT NULL and mapped to plain Integer. No column carries IsPrimaryKey, so the
' DataContext does not track these objects for changes and cannot write them back.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMPreventivo")>  _
Public Class vMPreventivo
	
	''' <summary>
	''' Plain Integer matching Int NOT NULL. An instance made with New holds 0 here until assigned,
	''' because the constructor sets nothing.
	''' </summary>
	Private _id As Integer
	
	Private _frecuencia As Nullable(Of Integer)
	
	Private _fechaUltServ As Nullable(Of Date)
	
	Private _kmsUltServ As Nullable(Of Integer)
	
	Private _condicionante As Nullable(Of Integer)
	
	''' <summary>
	''' Unlike the SmallDateTime fields in this class, this field maps to DateTime, which keeps the
	''' time of day to fractions of a second.
	''' </summary>
	Private _fecha As Nullable(Of Date)
	
	''' <summary>
	''' Declared non-null at column level through CanBeNull:=false. This rule binds only the rows
	''' the view returns, and a hand-built instance starts with Nothing.
	''' </summary>
	Private _origen As String
	
	Private _nroCoche As Nullable(Of Short)
	
	Private _controlDias As Nullable(Of Integer)
	
	Private _idRubro As Nullable(Of Short)
	
	Private _idTarea As Nullable(Of Short)
	
	Private _idCabecera As Nullable(Of Short)
	
	Private _idLinea As Nullable(Of Short)
	
	Private _kmsActuales As Nullable(Of Integer)
	
	Private _idEmpresa As Nullable(Of Short)
	
	Private _Tarea As String
	
	''' <summary>
	''' kmsPasados, fueraTolerancia and orden are Int NOT NULL, so they are never Nothing. A row
	''' where the view yields NULL in any of them fails to load instead of defaulting to 0.
	''' </summary>
	Private _kmsPasados As Integer
	
	Private _fueraTolerancia As Integer
	
	Private _prox As Nullable(Of Integer)
	
	Private _motivo As String
	
	Private _obs As String
	
	Private _orden As Integer
	
	Private _idCoche As Nullable(Of Short)
	
	Private _kmsParciales As Nullable(Of Integer)
	
	Private _diasParciales As Nullable(Of Integer)
	
	Private _observacionesCorrectivo As String
	
	Private _kmsDecision As Nullable(Of Integer)
	
	''' <summary>
	''' Parameterless constructor that LINQ to SQL calls before filling the fields from a row.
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
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_frecuencia", DbType:="Int")>  _
	Public Property frecuencia() As Nullable(Of Integer)
		Get
			Return Me._frecuencia
		End Get
		Set
			' Nullable(Of Integer).Equals compares HasValue first and then the value, so 0 and
			' Nothing differ. Assigning 0 over Nothing stores 0.
			If (Me._frecuencia.Equals(value) = false) Then
				Me._frecuencia = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaUltServ", DbType:="SmallDateTime")>  _
	Public Property fechaUltServ() As Nullable(Of Date)
		Get
			Return Me._fechaUltServ
		End Get
		Set
			If (Me._fechaUltServ.Equals(value) = false) Then
				Me._fechaUltServ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsUltServ", DbType:="Int")>  _
	Public Property kmsUltServ() As Nullable(Of Integer)
		Get
			Return Me._kmsUltServ
		End Get
		Set
			If (Me._kmsUltServ.Equals(value) = false) Then
				Me._kmsUltServ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_condicionante", DbType:="Int")>  _
	Public Property condicionante() As Nullable(Of Integer)
		Get
			Return Me._condicionante
		End Get
		Set
			If (Me._condicionante.Equals(value) = false) Then
				Me._condicionante = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' DateTime comparison through Nullable.Equals is exact to the tick. Two times that differ by a
	''' fraction of a second count as different and are both written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="DateTime")>  _
	Public Property fecha() As Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property origen() As String
		Get
			Return Me._origen
		End Get
		Set
			' Shared String.Equals is ordinal. Assigning "abc" over "ABC" replaces the value, and
			' assigning Nothing over an empty string also counts as a change.
			If (String.Equals(Me._origen, value) = false) Then
				Me._origen = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_controlDias", DbType:="Int")>  _
	Public Property controlDias() As Nullable(Of Integer)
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
	Public Property idRubro() As Nullable(Of Short)
		Get
			Return Me._idRubro
		End Get
		Set
			If (Me._idRubro.Equals(value) = false) Then
				Me._idRubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As Nullable(Of Short)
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
	Public Property idLinea() As Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsActuales", DbType:="Int")>  _
	Public Property kmsActuales() As Nullable(Of Integer)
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
	Public Property idEmpresa() As Nullable(Of Short)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The VarChar(303) length comes only from the mapping attribute, and the setter performs no
	''' length check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(303)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsPasados", DbType:="Int NOT NULL")>  _
	Public Property kmsPasados() As Integer
		Get
			Return Me._kmsPasados
		End Get
		Set
			' No change notification is raised anywhere in the class, so this guard only avoids a
			' redundant assignment. Removing it would not change what callers observe.
			If ((Me._kmsPasados = value)  _
						= false) Then
				Me._kmsPasados = value
			End If
		End Set
	End Property
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_prox", DbType:="Int")>  _
	Public Property prox() As Nullable(Of Integer)
		Get
			Return Me._prox
		End Get
		Set
			If (Me._prox.Equals(value) = false) Then
				Me._prox = value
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
			If (String.Equals(Me._obs, value) = false) Then
				Me._obs = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' orden is non-nullable, so code that sorts these rows by it never meets a Nothing key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_orden", DbType:="Int NOT NULL")>  _
	Public Property orden() As Integer
		Get
			Return Me._orden
		End Get
		Set
			If ((Me._orden = value)  _
						= false) Then
				Me._orden = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' idCoche and nroCoche are separate nullable SmallInt columns, so either can be Nothing while
	''' the other holds a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As Nullable(Of Short)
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
	Public Property kmsParciales() As Nullable(Of Integer)
		Get
			Return Me._kmsParciales
		End Get
		Set
			If (Me._kmsParciales.Equals(value) = false) Then
				Me._kmsParciales = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' kmsParciales and diasParciales are both nullable. In VB, comparing one of them to a number
	''' gives Nothing when it has no value, and an If on that result takes the False branch.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_diasParciales", DbType:="Int")>  _
	Public Property diasParciales() As Nullable(Of Integer)
		Get
			Return Me._diasParciales
		End Get
		Set
			If (Me._diasParciales.Equals(value) = false) Then
				Me._diasParciales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observacionesCorrectivo", DbType:="VarChar(200)")>  _
	Public Property observacionesCorrectivo() As String
		Get
			Return Me._observacionesCorrectivo
		End Get
		Set
			If (String.Equals(Me._observacionesCorrectivo, value) = false) Then
				Me._observacionesCorrectivo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' kmsDecision is nullable, so VB arithmetic on it propagates Nothing. With kmsDecision
	''' Nothing, kmsDecision + 1000 is Nothing, not 1000.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDecision", DbType:="Int")>  _
	Public Property kmsDecision() As Nullable(Of Integer)
		Get
			Return Me._kmsDecision
		End Get
		Set
			If (Me._kmsDecision.Equals(value) = false) Then
				Me._kmsDecision = value
			End If
		End Set
	End Property
End Class
