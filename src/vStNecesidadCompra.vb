' Presents rows of the dbo.vStNecesidadCompra view as objects that LINQ to SQL fills through the
' private fields named in each Storage setting. idNecesidad and idDetalle are the only NOT NULL
' columns and map to plain Integer, while the rest are Nullable or String.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStNecesidadCompra")>  _
Public Class vStNecesidadCompra
	
	''' <summary>
	''' Both NOT NULL Ints default to 0 in an instance built with New, so on such an instance 0
	''' cannot be told apart from a value never set.
	''' </summary>
	Private _idNecesidad As Integer
	
	Private _idDetalle As Integer
	
	Private _idArticulo As System.Nullable(Of Short)
	
	''' <summary>
	''' cantidad is SmallInt, so quantities above 32767 cannot be held. Converting a variable
	''' holding 40000 with CShort throws OverflowException when integer overflow checks are on.
	''' </summary>
	Private _cantidad As System.Nullable(Of Short)
	
	Private _finalizada As System.Nullable(Of Boolean)
	
	Private _fecha As System.Nullable(Of Date)
	
	''' <summary>
	''' idDeposito and idUsuario are SmallInt here but Int in vStMantOrdenesPendientes, and
	''' idUsuario is Int in vStMovimientosStock too. Joining across these views widens Short to
	''' Integer.
	''' </summary>
	Private _idDeposito As System.Nullable(Of Short)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _Deposito As String
	
	Private _Articulo As String
	
	Private _idLegajo As System.Nullable(Of Integer)
	
	Private _nro As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNecesidad", DbType:="Int NOT NULL")>  _
	Public Property idNecesidad() As Integer
		Get
			Return Me._idNecesidad
		End Get
		Set
			If ((Me._idNecesidad = value)  _
						= false) Then
				Me._idNecesidad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalle", DbType:="Int NOT NULL")>  _
	Public Property idDetalle() As Integer
		Get
			Return Me._idDetalle
		End Get
		Set
			If ((Me._idDetalle = value)  _
						= false) Then
				Me._idDetalle = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idArticulo", DbType:="SmallInt")>  _
	Public Property idArticulo() As System.Nullable(Of Short)
		Get
			Return Me._idArticulo
		End Get
		Set
			If (Me._idArticulo.Equals(value) = false) Then
				Me._idArticulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantidad", DbType:="SmallInt")>  _
	Public Property cantidad() As System.Nullable(Of Short)
		Get
			Return Me._cantidad
		End Get
		Set
			If (Me._cantidad.Equals(value) = false) Then
				Me._cantidad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")>  _
	Public Property finalizada() As System.Nullable(Of Boolean)
		Get
			Return Me._finalizada
		End Get
		Set
			If (Me._finalizada.Equals(value) = false) Then
				Me._finalizada = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime keeps only minutes, so ordering by fecha cannot separate two rows written
	''' within the same rounded minute.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="SmallInt")>  _
	Public Property idDeposito() As System.Nullable(Of Short)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				Me._idDeposito = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")>  _
	Public Property idUsuario() As System.Nullable(Of Short)
		Get
			Return Me._idUsuario
		End Get
		Set
			If (Me._idUsuario.Equals(value) = false) Then
				Me._idUsuario = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Articulo", DbType:="VarChar(50)")>  _
	Public Property Articulo() As String
		Get
			Return Me._Articulo
		End Get
		Set
			If (String.Equals(Me._Articulo, value) = false) Then
				Me._Articulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLegajo", DbType:="Int")>  _
	Public Property idLegajo() As System.Nullable(Of Integer)
		Get
			Return Me._idLegajo
		End Get
		Set
			' Int here, matching the idLegajo column of vStMantOrdenesPendientes, so the two can
			' be compared without conversion once both have values.
			If (Me._idLegajo.Equals(value) = false) Then
				Me._idLegajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nro", DbType:="Int")>  _
	Public Property nro() As System.Nullable(Of Integer)
		Get
			Return Me._nro
		End Get
		Set
			If (Me._nro.Equals(value) = false) Then
				Me._nro = value
			End If
		End Set
	End Property
	
End Class
