''' <summary>
''' Maps rows of dbo.vStIngresosStock onto instances through LINQ to SQL, with each Column attribute
''' pointing at a private field that the mapper fills directly via Storage. The properties are plain
''' stored values, and each setter writes only when the new value differs. Because no column is a
''' primary key, LINQ to SQL uses these objects for reading only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStIngresosStock")>  _
Public Class vStIngresosStock
	''' <summary>
	''' Although it is declared before the fields, this is still the public parameterless
	''' constructor that LINQ to SQL uses to build one object per row.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	Private _id As System.Nullable(Of Integer)
	
	''' <summary>
	''' A non-nullable Date to match DateTime NOT NULL; it holds the default Date value until the
	''' mapper fills it.
	''' </summary>
	Private _fecha As Date
	
	Private _spctco_cod As String
	
	Private _spc_letra As String
	
	Private _spc_codpvt As String
	
	Private _spc_nro As String
	
	Private _sccpro_cod As String
	
	Private _sccpro_razsoc As String
	
	Private _sccusu_codigo As String
	
	Private _codRepuesto As String
	
	Private _sdc_tipoit As String
	
	Private _sdc_desc As String
	
	Private _sdcume_cod1 As String
	
	''' <summary>
	''' Float columns map to Double, so cant, sdc_precioun and sdc_imptot hold binary floating-point
	''' values, and a price such as 0.1 is held only approximately.
	''' </summary>
	Private _cant As System.Nullable(Of Double)
	
	Private _sdc_precioun As System.Nullable(Of Double)
	
	''' <summary>
	''' sdc_imptot is read as its own column; nothing in this class derives it from cant and
	''' sdc_precioun, so it can differ from their product.
	''' </summary>
	Private _sdc_imptot As System.Nullable(Of Double)
	
	''' <summary>
	''' Int NOT NULL, so this is a plain Integer that reads 0 until the mapper fills it.
	''' </summary>
	Private _DepositoIn As Integer
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DBType:="Int")>  _
	Public Property id() As System.Nullable(Of Integer)
		Get
			Return Me._id
		End Get
		Set
			If (Me._id.Equals(value) = false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DBType:="DateTime NOT NULL")>  _
	Public Property fecha() As Date
		Get
			Return Me._fecha
		End Get
		Set
			' VB = on Date compares ticks and ignores Kind, so a Utc value with the same ticks as
			' the stored Local value is not written.
			If ((Me._fecha = value) _
						= false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull False declares spctco_cod required. spc_letra, spc_codpvt, spc_nro, sccpro_razsoc,
	''' sccusu_codigo, sdc_tipoit, sdc_desc and sdcume_cod1 carry the same flag, while sccpro_cod
	''' and codRepuesto accept Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spctco_cod", DBType:="VarChar(3) NOT NULL", CanBeNull:=false)>  _
	Public Property spctco_cod() As String
		Get
			Return Me._spctco_cod
		End Get
		Set
			' The shared String.Equals tolerates Nothing on both sides, so setting Nothing over
			' Nothing skips the write without a NullReferenceException.
			If (String.Equals(Me._spctco_cod, value) = false) Then
				Me._spctco_cod = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spc_letra", DBType:="VarChar(1) NOT NULL", CanBeNull:=false)>  _
	Public Property spc_letra() As String
		Get
			Return Me._spc_letra
		End Get
		Set
			If (String.Equals(Me._spc_letra, value) = false) Then
				Me._spc_letra = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spc_codpvt", DBType:="VarChar(4) NOT NULL", CanBeNull:=false)>  _
	Public Property spc_codpvt() As String
		Get
			Return Me._spc_codpvt
		End Get
		Set
			If (String.Equals(Me._spc_codpvt, value) = false) Then
				Me._spc_codpvt = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_spc_nro", DBType:="VarChar(8) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sccpro_cod", DBType:="VarChar(6)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sccpro_razsoc", DBType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sccusu_codigo", DBType:="VarChar(15) NOT NULL", CanBeNull:=false)>  _
	Public Property sccusu_codigo() As String
		Get
			Return Me._sccusu_codigo
		End Get
		Set
			If (String.Equals(Me._sccusu_codigo, value) = false) Then
				Me._sccusu_codigo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DBType:="VarChar(20)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdc_tipoit", DBType:="VarChar(1) NOT NULL", CanBeNull:=false)>  _
	Public Property sdc_tipoit() As String
		Get
			Return Me._sdc_tipoit
		End Get
		Set
			If (String.Equals(Me._sdc_tipoit, value) = false) Then
				Me._sdc_tipoit = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdc_desc", DBType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property sdc_desc() As String
		Get
			Return Me._sdc_desc
		End Get
		Set
			If (String.Equals(Me._sdc_desc, value) = false) Then
				Me._sdc_desc = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdcume_cod1", DBType:="VarChar(2) NOT NULL", CanBeNull:=false)>  _
	Public Property sdcume_cod1() As String
		Get
			Return Me._sdcume_cod1
		End Get
		Set
			If (String.Equals(Me._sdcume_cod1, value) = false) Then
				Me._sdcume_cod1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DBType:="Float")>  _
	Public Property cant() As System.Nullable(Of Double)
		Get
			Return Me._cant
		End Get
		Set
			' Double equality inside Nullable.Equals treats NaN as equal to NaN, so assigning NaN
			' over NaN is also skipped, while Nothing over a number counts as a change.
			If (Me._cant.Equals(value) = false) Then
				Me._cant = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdc_precioun", DBType:="Float")>  _
	Public Property sdc_precioun() As System.Nullable(Of Double)
		Get
			Return Me._sdc_precioun
		End Get
		Set
			If (Me._sdc_precioun.Equals(value) = false) Then
				Me._sdc_precioun = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sdc_imptot", DBType:="Float")>  _
	Public Property sdc_imptot() As System.Nullable(Of Double)
		Get
			Return Me._sdc_imptot
		End Get
		Set
			If (Me._sdc_imptot.Equals(value) = false) Then
				Me._sdc_imptot = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepositoIn", DBType:="Int NOT NULL")>  _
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
End Class
