' Maps rows of dbo.vStRepuestos onto objects for LINQ to SQL queries, one property per column.
' LINQ to SQL writes each column into the private field named by Storage, so the setter checks,
' which skip writes of an equal value, affect only assignments made in code. No column is marked
' IsPrimaryKey, so instances come back as untracked, read-only results. Several columns share
' names with columns in vStPrecioUltCompra and vStPartidasPendientes but differ in type or
' nullability, which matters when values are compared or copied between these classes.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStRepuestos")> _
Public Class vStRepuestos
	
	Private _Cod_Repuesto As System.Nullable(Of Integer)
	
	Private _desc_repuesto As String
	
	Private _cod_rubro As String
	
	Private _desc_rubro As String
	
	Private _cod_subrubro As String
	
	Private _desc_subrubro As String
	
	Private _cod_unimed As String
	
	Private _desc_unimed As String
	
	Private _cod_ubicacion As String
	
	Private _desc_ubicacion As String
	
	Private _analizable As String
	
	Private _reparable As String
	
	Private _rendimientoKms As Integer
	
	Private _rendimiento_kms As System.Nullable(Of Integer)
	
	Private _Foto As String
	
	Private _observaciones As String
	
	Private _precioUltCompra As System.Nullable(Of Double)
	
	Private _fecha_mod As System.Nullable(Of Date)
	
	Private _usuario As String
	
	Private _partida As String
	
	Private _tipo_repuesto As String
	
	Private _idArticulo As System.Nullable(Of Short)
	
	Private _articulo As String
	
	Private _stock As String
	
	Private _baja As System.Nullable(Of Integer)
	
	Private _estado As String
	
	''' <summary>
	''' This public parameterless constructor lets LINQ to SQL instantiate the class before it fills
	''' the fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Cod_Repuesto is an Int here, while vStPrecioUltCompra and vStPartidasPendientes map
	''' codRepuesto as VarChar(20). Joining them needs one side converted, and a code containing
	''' letters cannot be represented in this property.
	''' </summary>
	<Column(Storage:="_Cod_Repuesto", DbType:="Int")>  _
	Public Property Cod_Repuesto() As System.Nullable(Of Integer)
		Get
			Return Me._Cod_Repuesto
		End Get
		Set
			' Nullable.Equals makes Nothing over Nothing, or 120 over 120, a no-op, while Nothing
			' over 120 does write.
			If Not(Me._Cod_Repuesto.Equals(value)) Then
				Me._Cod_Repuesto = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_desc_repuesto", DbType:="VarChar(50)")>  _
	Public Property desc_repuesto() As String
		Get
			Return Me._desc_repuesto
		End Get
		Set
			If (String.Equals(Me._desc_repuesto, value) = false) Then
				Me._desc_repuesto = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' cod_rubro and cod_subrubro are short strings (VarChar(4)), each paired with its own desc
	''' column; nothing here checks that a code matches its description.
	''' </summary>
	<Column(Storage:="_cod_rubro", DbType:="VarChar(4)")>  _
	Public Property cod_rubro() As String
		Get
			Return Me._cod_rubro
		End Get
		Set
			If (String.Equals(Me._cod_rubro, value) = false) Then
				Me._cod_rubro = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_desc_rubro", DbType:="VarChar(25)")>  _
	Public Property desc_rubro() As String
		Get
			Return Me._desc_rubro
		End Get
		Set
			If (String.Equals(Me._desc_rubro, value) = false) Then
				Me._desc_rubro = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_cod_subrubro", DbType:="VarChar(4)")>  _
	Public Property cod_subrubro() As String
		Get
			Return Me._cod_subrubro
		End Get
		Set
			If (String.Equals(Me._cod_subrubro, value) = false) Then
				Me._cod_subrubro = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_desc_subrubro", DbType:="VarChar(25)")>  _
	Public Property desc_subrubro() As String
		Get
			Return Me._desc_subrubro
		End Get
		Set
			If (String.Equals(Me._desc_subrubro, value) = false) Then
				Me._desc_subrubro = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' cod_unimed is VarChar(2) with desc_unimed beside it; both are loaded as plain text.
	''' </summary>
	<Column(Storage:="_cod_unimed", DbType:="VarChar(2)")>  _
	Public Property cod_unimed() As String
		Get
			Return Me._cod_unimed
		End Get
		Set
			If (String.Equals(Me._cod_unimed, value) = false) Then
				Me._cod_unimed = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_desc_unimed", DbType:="VarChar(6)")>  _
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
	
	<Column(Storage:="_cod_ubicacion", DbType:="VarChar(20)")>  _
	Public Property cod_ubicacion() As String
		Get
			Return Me._cod_ubicacion
		End Get
		Set
			If (String.Equals(Me._cod_ubicacion, value) = false) Then
				Me._cod_ubicacion = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_desc_ubicacion", DbType:="VarChar(99)")>  _
	Public Property desc_ubicacion() As String
		Get
			Return Me._desc_ubicacion
		End Get
		Set
			If (String.Equals(Me._desc_ubicacion, value) = false) Then
				Me._desc_ubicacion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' analizable and reparable map to VarChar(99) strings, not Boolean, so callers must test their
	''' text content rather than treat them as flags.
	''' </summary>
	<Column(Storage:="_analizable", DbType:="VarChar(99)")>  _
	Public Property analizable() As String
		Get
			Return Me._analizable
		End Get
		Set
			If (String.Equals(Me._analizable, value) = false) Then
				Me._analizable = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_reparable", DbType:="VarChar(99)")>  _
	Public Property reparable() As String
		Get
			Return Me._reparable
		End Get
		Set
			If (String.Equals(Me._reparable, value) = false) Then
				Me._reparable = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' rendimientoKms (Int NOT NULL) and rendimiento_kms (nullable Int) are two distinct columns.
	''' The first reads 0 on a new instance and the second reads Nothing, and nothing here keeps
	''' them in step.
	''' </summary>
	<Column(Storage:="_rendimientoKms", DbType:="Int NOT NULL")>  _
	Public Property rendimientoKms() As Integer
		Get
			Return Me._rendimientoKms
		End Get
		Set
			If ((Me._rendimientoKms = value)  _
						= false) Then
				Me._rendimientoKms = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_rendimiento_kms", DbType:="Int")>  _
	Public Property rendimiento_kms() As System.Nullable(Of Integer)
		Get
			Return Me._rendimiento_kms
		End Get
		Set
			If Not(Me._rendimiento_kms.Equals(value)) Then
				Me._rendimiento_kms = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foto holds up to 255 characters of text; nothing here opens or checks what it refers to.
	''' </summary>
	<Column(Storage:="_Foto", DbType:="VarChar(255)")>  _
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
	
	''' <summary>
	''' CanBeNull:=false marks observaciones, stock and estado as columns that LINQ to SQL expects
	''' never to be NULL. The String fields still accept Nothing in memory, since their setters
	''' check only for equality.
	''' </summary>
	<Column(Storage:="_observaciones", DbType:="VarChar(255) NOT NULL", CanBeNull:=false)>  _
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
	''' precioUltCompra is a nullable Float here but a non-nullable Double in vStPrecioUltCompra, so
	''' copying this value there needs a default for Nothing.
	''' </summary>
	<Column(Storage:="_precioUltCompra", DbType:="Float")>  _
	Public Property precioUltCompra() As System.Nullable(Of Double)
		Get
			Return Me._precioUltCompra
		End Get
		Set
			If Not(Me._precioUltCompra.Equals(value)) Then
				Me._precioUltCompra = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' DateTime maps to a nullable Date, so fecha_mod is Nothing for rows with no value.
	''' </summary>
	<Column(Storage:="_fecha_mod", DbType:="DateTime")>  _
	Public Property fecha_mod() As System.Nullable(Of Date)
		Get
			Return Me._fecha_mod
		End Get
		Set
			If Not(Me._fecha_mod.Equals(value)) Then
				Me._fecha_mod = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_usuario", DbType:="VarChar(15)")>  _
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
	
	''' <summary>
	''' partida is VarChar(2), the same mapping used for partida in vStPartidasPendientes, so the
	''' two compare directly as strings.
	''' </summary>
	<Column(Storage:="_partida", DbType:="VarChar(2)")>  _
	Public Property partida() As String
		Get
			Return Me._partida
		End Get
		Set
			If (String.Equals(Me._partida, value) = false) Then
				Me._partida = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The SQL column name contains a space, so Name supplies it in brackets, while the property
	''' uses an underscore. Without Name, LINQ to SQL would look for a column called tipo_repuesto.
	''' </summary>
	<Column(Name:="[tipo repuesto]", Storage:="_tipo_repuesto", DbType:="VarChar(3)")>  _
	Public Property tipo_repuesto() As String
		Get
			Return Me._tipo_repuesto
		End Get
		Set
			If (String.Equals(Me._tipo_repuesto, value) = false) Then
				Me._tipo_repuesto = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to a nullable Short, limiting idArticulo to -32768 through 32767; articulo
	''' below is its separate text column.
	''' </summary>
	<Column(Storage:="_idArticulo", DbType:="SmallInt")>  _
	Public Property idArticulo() As System.Nullable(Of Short)
		Get
			Return Me._idArticulo
		End Get
		Set
			If Not(Me._idArticulo.Equals(value)) Then
				Me._idArticulo = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_articulo", DbType:="VarChar(25)")>  _
	Public Property articulo() As String
		Get
			Return Me._articulo
		End Get
		Set
			If (String.Equals(Me._articulo, value) = false) Then
				Me._articulo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' stock is a two-character string rather than a quantity, so numeric comparisons on it need a
	''' conversion.
	''' </summary>
	<Column(Storage:="_stock", DbType:="VarChar(2) NOT NULL", CanBeNull:=false)>  _
	Public Property stock() As String
		Get
			Return Me._stock
		End Get
		Set
			If (String.Equals(Me._stock, value) = false) Then
				Me._stock = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' baja is a nullable Int, so code reading it must handle Nothing as well as any number.
	''' </summary>
	<Column(Storage:="_baja", DbType:="Int")>  _
	Public Property baja() As System.Nullable(Of Integer)
		Get
			Return Me._baja
		End Get
		Set
			If Not(Me._baja.Equals(value)) Then
				Me._baja = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' estado is VarChar(5) NOT NULL; Estado in vStPartidas is a separate nullable VarChar(50)
	''' column in another class.
	''' </summary>
	<Column(Storage:="_estado", DbType:="VarChar(5) NOT NULL", CanBeNull:=false)>  _
	Public Property estado() As String
		Get
			Return Me._estado
		End Get
		Set
			If (String.Equals(Me._estado, value) = false) Then
				Me._estado = value
			End If
		End Set
	End Property
End Class
