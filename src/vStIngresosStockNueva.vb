''' <summary>
''' Maps rows of dbo.vStIngresosStockNueva through LINQ to SQL. It carries a subset of the columns
''' found in vStIngresosStock, plus idNCdet. The mapper writes the private fields named in Storage,
''' and the setters store a value only when it differs from the current one. Since no column is a
''' primary key, LINQ to SQL treats these objects as read-only results.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStIngresosStockNueva")>  _
Public Class vStIngresosStockNueva
	Inherits Object
	
	''' <summary>
	''' Nullable, whereas _DepositoIn and _idNCdet are plain Integer: a NULL id yields HasValue
	''' False, while those two columns are NOT NULL and never come back as Nothing.
	''' </summary>
	Private _id As Global.System.Nullable(Of Integer)
	
	Private _fecha As Date
	
	Private _spctco_cod As String
	
	Private _spc_nro As String
	
	Private _sccpro_cod As String
	
	Private _sccpro_razsoc As String
	
	Private _codRepuesto As String
	
	Private _cant As Global.System.Nullable(Of Double)
	
	Private _sdc_precioun As Global.System.Nullable(Of Double)
	
	Private _DepositoIn As Integer
	
	''' <summary>
	''' Like _DepositoIn, this is a non-nullable Int column; on an instance built by hand it stays 0
	''' until set.
	''' </summary>
	Private _idNCdet As Integer
	
	''' <summary>
	''' LINQ to SQL needs this to instantiate one object per row before it fills the fields.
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
			If (Me._id.Equals(value) = false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="DateTime NOT NULL")>  _
	Public Property fecha() As Date
		Get
			Return Me._fecha
		End Get
		Set
			' Compares ticks only; two Date values for the same instant but with different Kind
			' are equal, so the first Kind stays.
			If ((Me._fecha = value) _
						= false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spctco_cod", DbType:="VarChar(3) NOT NULL", CanBeNull:=false)>  _
	Public Property spctco_cod() As String
		Get
			Return Me._spctco_cod
		End Get
		Set
			If (String.Equals(Me._spctco_cod, value) = false) Then
				Me._spctco_cod = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spc_nro", DbType:="VarChar(8) NOT NULL", CanBeNull:=false)>  _
	Public Property spc_nro() As String
		Get
			Return Me._spc_nro
		End Get
		Set
			If (String.Equals(Me._spc_nro, value) = false) Then
				Me._spc_nro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sccpro_cod", DbType:="VarChar(6)")>  _
	Public Property sccpro_cod() As String
		Get
			Return Me._sccpro_cod
		End Get
		Set
			If (String.Equals(Me._sccpro_cod, value) = false) Then
				Me._sccpro_cod = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' sccpro_razsoc is required (CanBeNull False), even though sccpro_cod, declared just above,
	''' may be Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sccpro_razsoc", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
	Public Property sccpro_razsoc() As String
		Get
			Return Me._sccpro_razsoc
		End Get
		Set
			If (String.Equals(Me._sccpro_razsoc, value) = false) Then
				Me._sccpro_razsoc = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="VarChar(20)")>  _
	Public Property codRepuesto() As String
		Get
			Return Me._codRepuesto
		End Get
		Set
			If (String.Equals(Me._codRepuesto, value) = false) Then
				Me._codRepuesto = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Float")>  _
	Public Property cant() As Global.System.Nullable(Of Double)
		Get
			Return Me._cant
		End Get
		Set
			' Under Nullable.Equals, Nothing versus 2.5 counts as different and is written, while
			' 2.5 versus 2.5 is skipped.
			If (Me._cant.Equals(value) = false) Then
				Me._cant = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdc_precioun", DbType:="Float")>  _
	Public Property sdc_precioun() As Global.System.Nullable(Of Double)
		Get
			Return Me._sdc_precioun
		End Get
		Set
			If (Me._sdc_precioun.Equals(value) = false) Then
				Me._sdc_precioun = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepositoIn", DbType:="Int NOT NULL")>  _
	Public Property DepositoIn() As Integer
		Get
			Return Me._DepositoIn
		End Get
		Set
			If ((Me._DepositoIn = value)  _
						= false) Then
				Me._DepositoIn = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNCdet", DbType:="Int NOT NULL")>  _
	Public Property idNCdet() As Integer
		Get
			Return Me._idNCdet
		End Get
		Set
			If ((Me._idNCdet = value)  _
						= false) Then
				Me._idNCdet = value
			End If
		End Set
	End Property
End Class
