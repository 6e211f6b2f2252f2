' Carries the rows of dbo.vStMedicionProfundidad into objects that LINQ to SQL fills field by
' field, using the Storage names in each column attribute. Only id is declared NOT NULL, so every
' other column maps to a Nullable value or a String, and database NULLs come back as Nothing.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStMedicionProfundidad")>  _
Public Class vStMedicionProfundidad
	
	Private _id As Integer
	
	''' <summary>
	''' SmallInt maps to Short, so values lie between -32768 and 32767. They must be widened before
	''' comparing them with Integer keys.
	''' </summary>
	Private _idUbicacion As System.Nullable(Of Short)
	
	Private _Ubicacion As String
	
	''' <summary>
	''' nroPartida is text here (VarChar(50)), while vStMovimientosStock maps a column of the same
	''' name as Int. Matching rows of the two views needs an explicit conversion.
	''' </summary>
	Private _nroPartida As String
	
	Private _medicion As System.Nullable(Of Decimal)
	
	Private _kms As String
	
	Private _idOrden As System.Nullable(Of Integer)
	
	Private _idDetalleOrden As System.Nullable(Of Integer)
	
	Private _ultimaMedicion As System.Nullable(Of Decimal)
	
	Private _idPartida As System.Nullable(Of Integer)
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="VarChar(50)")>  _
	Public Property nroPartida() As String
		Get
			Return Me._nroPartida
		End Get
		Set
			If (String.Equals(Me._nroPartida, value) = false) Then
				Me._nroPartida = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Decimal(18,2) keeps two fractional digits, so 3.456 written to the source column reads back
	''' as 3.46. medicion and ultimaMedicion share this scale and can be compared directly once both
	''' have a value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_medicion", DbType:="Decimal(18,2)")>  _
	Public Property medicion() As System.Nullable(Of Decimal)
		Get
			Return Me._medicion
		End Get
		Set
			If (Me._medicion.Equals(value) = false) Then
				Me._medicion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width, so the server pads shorter text with spaces. "1500" reads back as
	''' "1500" followed by six spaces, and it will not equal "1500" in this setter's String.Equals
	''' or anywhere else unless it is trimmed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kms", DbType:="NChar(10)")>  _
	Public Property kms() As String
		Get
			Return Me._kms
		End Get
		Set
			If (String.Equals(Me._kms, value) = false) Then
				Me._kms = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalleOrden", DbType:="Int")>  _
	Public Property idDetalleOrden() As System.Nullable(Of Integer)
		Get
			Return Me._idDetalleOrden
		End Get
		Set
			If (Me._idDetalleOrden.Equals(value) = false) Then
				Me._idDetalleOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ultimaMedicion", DbType:="Decimal(18,2)")>  _
	Public Property ultimaMedicion() As System.Nullable(Of Decimal)
		Get
			Return Me._ultimaMedicion
		End Get
		Set
			If (Me._ultimaMedicion.Equals(value) = false) Then
				Me._ultimaMedicion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")>  _
	Public Property idPartida() As System.Nullable(Of Integer)
		Get
			Return Me._idPartida
		End Get
		Set
			If (Me._idPartida.Equals(value) = false) Then
				Me._idPartida = value
			End If
		End Set
	End Property
	
End Class
