''' <summary>
''' Maps each row of the database object dbo.vStHistoricoMediciones onto one instance through LINQ
''' to SQL. The Table attribute names the source, and each Column attribute ties a property to the
''' private field named in Storage, which the mapper fills directly without running the setter.
''' Beyond those fields the class holds no logic: each setter stores a value only when it differs
''' from the current one and raises no change notification. No column is marked as a primary key, so
''' LINQ to SQL can query these objects but will not insert, update or delete them.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStHistoricoMediciones")>  _
Public Class vStHistoricoMediciones
	Inherits Object
	
	''' <summary>
	''' Nullable because the Int column allows NULL; a NULL in the row leaves HasValue False rather
	''' than zero.
	''' </summary>
	Private _id As Global.System.Nullable(Of Integer)
	
	Private _nroPartida As String
	
	''' <summary>
	''' SmallDateTime keeps only whole minutes, so values read from this column carry no seconds.
	''' </summary>
	Private _fecha As Global.System.Nullable(Of Date)
	
	Private _idDeposito As Global.System.Nullable(Of Integer)
	
	Private _Deposito As String
	
	Private _Cubierta As String
	
	Private _kms As Global.System.Nullable(Of Integer)
	
	Private _Tarea As String
	
	Private _Ubicacion As String
	
	Private _Estado As String
	
	''' <summary>
	''' Short matches SmallInt, so values are limited to -32768 through 32767; the same holds for
	''' _interno and _idaccion.
	''' </summary>
	Private _idEstado As Global.System.Nullable(Of Short)
	
	Private _interno As Global.System.Nullable(Of Short)
	
	Private _medicion As String
	
	Private _kmsactuales As Global.System.Nullable(Of Integer)
	
	Private _idaccion As Global.System.Nullable(Of Short)
	
	Private _idorden As Global.System.Nullable(Of Integer)
	
	Private _tipomedicion As String
	
	''' <summary>
	''' The only non-nullable field in this class: it matches an Int NOT NULL column and reads 0
	''' until the mapper fills it.
	''' </summary>
	Private _idMedicion As Integer
	
	''' <summary>
	''' LINQ to SQL needs this public parameterless constructor to create one instance per row
	''' before filling its fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int")>  _
	Public Property id() As Global.System.Nullable(Of Integer)
		Get
			Return Me._id
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and otherwise compares the
			' wrapped integers, so assigning Nothing over Nothing, or 5 over 5, leaves the field
			' untouched.
			If (Me._id.Equals(value) = false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="VarChar(50)")>  _
	Public Property nroPartida() As String
		Get
			Return Me._nroPartida
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally and
			' case-sensitively: "A1" over "a1" is stored, while Nothing over Nothing is skipped.
			If (String.Equals(Me._nroPartida, value) = false) Then
				Me._nroPartida = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As Global.System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			' DateTime equality compares ticks only, so a value for the same instant with a
			' different Kind counts as equal and the old Kind is kept.
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				Me._idDeposito = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cubierta", DbType:="VarChar(305)")>  _
	Public Property Cubierta() As String
		Get
			Return Me._Cubierta
		End Get
		Set
			If (String.Equals(Me._Cubierta, value) = false) Then
				Me._Cubierta = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kms", DbType:="Int")>  _
	Public Property kms() As Global.System.Nullable(Of Integer)
		Get
			Return Me._kms
		End Get
		Set
			If (Me._kms.Equals(value) = false) Then
				Me._kms = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull False marks Tarea as a required column to LINQ to SQL, unlike the other string
	''' columns here, which accept Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="VarChar(50)")>  _
	Public Property Estado() As String
		Get
			Return Me._Estado
		End Get
		Set
			If (String.Equals(Me._Estado, value) = false) Then
				Me._Estado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstado", DbType:="SmallInt")>  _
	Public Property idEstado() As Global.System.Nullable(Of Short)
		Get
			Return Me._idEstado
		End Get
		Set
			If (Me._idEstado.Equals(value) = false) Then
				Me._idEstado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_interno", DbType:="SmallInt")>  _
	Public Property interno() As Global.System.Nullable(Of Short)
		Get
			Return Me._interno
		End Get
		Set
			If (Me._interno.Equals(value) = false) Then
				Me._interno = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_medicion", DbType:="VarChar(34)")>  _
	Public Property medicion() As String
		Get
			Return Me._medicion
		End Get
		Set
			If (String.Equals(Me._medicion, value) = false) Then
				Me._medicion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsactuales", DbType:="Int")>  _
	Public Property kmsactuales() As Global.System.Nullable(Of Integer)
		Get
			Return Me._kmsactuales
		End Get
		Set
			If (Me._kmsactuales.Equals(value) = false) Then
				Me._kmsactuales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idaccion", DbType:="SmallInt")>  _
	Public Property idaccion() As Global.System.Nullable(Of Short)
		Get
			Return Me._idaccion
		End Get
		Set
			If (Me._idaccion.Equals(value) = false) Then
				Me._idaccion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idorden", DbType:="Int")>  _
	Public Property idorden() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idorden
		End Get
		Set
			If (Me._idorden.Equals(value) = false) Then
				Me._idorden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipomedicion", DbType:="VarChar(10)")>  _
	Public Property tipomedicion() As String
		Get
			Return Me._tipomedicion
		End Get
		Set
			If (String.Equals(Me._tipomedicion, value) = false) Then
				Me._tipomedicion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMedicion", DbType:="Int NOT NULL")>  _
	Public Property idMedicion() As Integer
		Get
			Return Me._idMedicion
		End Get
		Set
			' A plain Integer has no Nothing state, so = is enough; assigning 0 to a fresh
			' instance is a no-op because the field already starts at 0.
			If ((Me._idMedicion = value)  _
						= false) Then
				Me._idMedicion = value
			End If
		End Set
	End Property
End Class
