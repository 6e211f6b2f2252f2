' Maps rows of the view dbo.vMQuedos to objects for LINQ to SQL, one object per row. Each column
' is written into the private field named by its Storage. Every column is nullable and no primary
' key is declared. Any field may therefore be Nothing, and the DataContext treats instances as
' read-only.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMQuedos")>  _
Public Class vMQuedos
	
	''' <summary>
	''' DateTime rather than SmallDateTime, so the time of day keeps sub-minute precision.
	''' carga_fecha uses the same type.
	''' </summary>
	Private _FECHA As Nullable(Of Date)
	
	Private _legajo As Nullable(Of Integer)
	
	Private _chofer As String
	
	''' <summary>
	''' LINEA is a VarChar(15) string column, not a numeric id like the idLinea fields of the other
	''' view classes.
	''' </summary>
	Private _LINEA As String
	
	Private _VUELTA As Nullable(Of Integer)
	
	Private _NOVEDAD_COCHE As String
	
	Private _motivo_coche As String
	
	''' <summary>
	''' coche is Int, wider than the SmallInt nroCoche fields elsewhere, so values above 32767 fit
	''' here.
	''' </summary>
	Private _coche As Nullable(Of Integer)
	
	Private _carga_fecha As Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FECHA", DbType:="DateTime")>  _
	Public Property FECHA() As Nullable(Of Date)
		Get
			Return Me._FECHA
		End Get
		Set
			' Nullable equality means clearing an already empty FECHA with Nothing performs no
			' write.
			If (Me._FECHA.Equals(value) = false) Then
				Me._FECHA = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_legajo", DbType:="Int")>  _
	Public Property legajo() As Nullable(Of Integer)
		Get
			Return Me._legajo
		End Get
		Set
			If (Me._legajo.Equals(value) = false) Then
				Me._legajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_chofer", DbType:="VarChar(50)")>  _
	Public Property chofer() As String
		Get
			Return Me._chofer
		End Get
		Set
			' String.Equals is ordinal and handles Nothing, so assigning the same text with
			' different case replaces the stored value.
			If (String.Equals(Me._chofer, value) = false) Then
				Me._chofer = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LINEA", DbType:="VarChar(15)")>  _
	Public Property LINEA() As String
		Get
			Return Me._LINEA
		End Get
		Set
			If (String.Equals(Me._LINEA, value) = false) Then
				Me._LINEA = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VUELTA", DbType:="Int")>  _
	Public Property VUELTA() As Nullable(Of Integer)
		Get
			Return Me._VUELTA
		End Get
		Set
			If (Me._VUELTA.Equals(value) = false) Then
				Me._VUELTA = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NOVEDAD_COCHE", DbType:="VarChar(25)")>  _
	Public Property NOVEDAD_COCHE() As String
		Get
			Return Me._NOVEDAD_COCHE
		End Get
		Set
			If (String.Equals(Me._NOVEDAD_COCHE, value) = false) Then
				Me._NOVEDAD_COCHE = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_motivo_coche", DbType:="VarChar(25)")>  _
	Public Property motivo_coche() As String
		Get
			Return Me._motivo_coche
		End Get
		Set
			If (String.Equals(Me._motivo_coche, value) = false) Then
				Me._motivo_coche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_coche", DbType:="Int")>  _
	Public Property coche() As Nullable(Of Integer)
		Get
			Return Me._coche
		End Get
		Set
			If (Me._coche.Equals(value) = false) Then
				Me._coche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_carga_fecha", DbType:="DateTime")>  _
	Public Property carga_fecha() As Nullable(Of Date)
		Get
			Return Me._carga_fecha
		End Get
		Set
			If (Me._carga_fecha.Equals(value) = false) Then
				Me._carga_fecha = value
			End If
		End Set
	End Property
End Class
