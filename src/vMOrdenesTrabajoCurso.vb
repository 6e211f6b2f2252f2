' Maps each row of the database view dbo.vMOrdenesTrabajoCurso to an object that LINQ to SQL fills
' when a query runs through a DataContext. The TableAttribute names the view. Each ColumnAttribute
' ties a column to a private field through Storage, so the mapper writes the fields directly and
' the setters run only when calling code assigns a property. No column is marked IsPrimaryKey, so
' LINQ to SQL treats the type as read-only. It rejects insert, update or delete through its table,
' and edits to an instance stay in memory.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMOrdenesTrabajoCurso")>  _
Public Class vMOrdenesTrabajoCurso
	
	''' <summary>
	''' Nullable because the SmallDateTime column allows NULL. SmallDateTime keeps time only to the
	''' minute, so values loaded from the view carry no seconds.
	''' </summary>
	Private _fecha As Nullable(Of Date)
	
	''' <summary>
	''' This is the only value-type field in the class that is not Nullable, matching the Int NOT
	''' NULL column. A NULL in this column makes the row fail to load instead of giving Nothing.
	''' </summary>
	Private _id As Integer
	
	''' <summary>
	''' SmallInt columns map to Short, so this field and the other Short fields hold only -32768 to
	''' 32767.
	''' </summary>
	Private _idCoche As Nullable(Of Short)
	
	Private _idLinea As Nullable(Of Short)
	
	Private _idTarea As Nullable(Of Short)
	
	Private _descripcion As String
	
	Private _idMecanico As Nullable(Of Short)
	
	Private _Apellido As String
	
	Private _fechaCierre As Nullable(Of Date)
	
	''' <summary>
	''' TinyInt maps to Byte, so this field and _estado range from 0 to 255.
	''' </summary>
	Private _idPrioridad As Nullable(Of Byte)
	
	Private _observaciones As String
	
	Private _Origen As String
	
	Private _prioridad As String
	
	Private _idEmpresa As Nullable(Of Short)
	
	Private _idCabecera As Nullable(Of Short)
	
	Private _nroCoche As Nullable(Of Short)
	
	Private _fechavenc As Nullable(Of Date)
	
	Private _fechaTurno As Nullable(Of Date)
	
	Private _estado As Nullable(Of Byte)
	
	''' <summary>
	''' LINQ to SQL needs a parameterless constructor so it can create the instance before writing
	''' each column into its field.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and a Nothing against a value as
			' different. Assigning Nothing over Nothing skips the write, while assigning Nothing
			' over a date clears it.
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			' Plain Integer comparison. The class implements no change-notification interface, so
			' this guard only skips an assignment of the value already held.
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
			End If
		End Set
	End Property
	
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
	
	''' <summary>
	''' VarChar(603) is metadata for the mapper only. The setter accepts a string of any length, so
	''' a longer value is held in memory without error.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_descripcion", DbType:="VarChar(603)")>  _
	Public Property descripcion() As String
		Get
			Return Me._descripcion
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so comparing an unset field
			' does not throw. The comparison is ordinal and case-sensitive, so changing only
			' letter case counts as a change.
			If (String.Equals(Me._descripcion, value) = false) Then
				Me._descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
	Public Property idMecanico() As Nullable(Of Short)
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
	Public Property fechaCierre() As Nullable(Of Date)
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
	Public Property idPrioridad() As Nullable(Of Byte)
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
	
	''' <summary>
	''' CanBeNull:=false declares the column never NULL. The setter still accepts Nothing, and a New
	''' instance starts with Nothing here until it is assigned.
	''' </summary>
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
	
	''' <summary>
	''' Also declared non-null at column level, as VarChar(13). The separate idPrioridad property
	''' carries the TinyInt for the same row.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechavenc", DbType:="SmallDateTime")>  _
	Public Property fechavenc() As Nullable(Of Date)
		Get
			Return Me._fechavenc
		End Get
		Set
			If (Me._fechavenc.Equals(value) = false) Then
				Me._fechavenc = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaTurno", DbType:="SmallDateTime")>  _
	Public Property fechaTurno() As Nullable(Of Date)
		Get
			Return Me._fechaTurno
		End Get
		Set
			If (Me._fechaTurno.Equals(value) = false) Then
				Me._fechaTurno = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' estado is a nullable TinyInt, so a row can report no value rather than 0. Code reading it
	''' must test HasValue before reading Value, or Value throws on Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DbType:="TinyInt")>  _
	Public Property estado() As Nullable(Of Byte)
		Get
			Return Me._estado
		End Get
		Set
			If (Me._estado.Equals(value) = false) Then
				Me._estado = value
			End If
		End Set
	End Property
End Class
