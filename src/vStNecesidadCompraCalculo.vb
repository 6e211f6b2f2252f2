' Maps the dbo.vStNecesidadCompraCalculo view to objects that LINQ to SQL fills one per row,
' writing values straight into the Storage fields. The class computes nothing itself, so any
' relation among stock, maximo, reposicion, Pdte and necesidadCompra is whatever the view returns.
' Apart from stock, every numeric column may arrive as Nothing.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStNecesidadCompraCalculo")>  _
Public Class vStNecesidadCompraCalculo
	
	''' <summary>
	''' SmallInt and Nullable, the same shape as idArticulo in vStNecesidadCompra, so the two views
	''' can be matched on it without conversion.
	''' </summary>
	Private _idArticulo As System.Nullable(Of Short)
	
	Private _articulo As String
	
	''' <summary>
	''' idRubro and idSubRubro are VarChar(4) text, not numbers, so they compare as strings. With
	''' String.Equals, "01" and "1" are different.
	''' </summary>
	Private _idRubro As String
	
	Private _rubro As String
	
	Private _idSubRubro As String
	
	Private _subrubro As String
	
	''' <summary>
	''' Int here but SmallInt in vStNecesidadCompra, so matching the two needs the Short side
	''' widened.
	''' </summary>
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _Deposito As String
	
	''' <summary>
	''' stock is the only NOT NULL column in this view and so the only plain Integer. A NULL in it
	''' from the view would make materialization throw.
	''' </summary>
	Private _stock As Integer
	
	''' <summary>
	''' maximo, reposicion, Pdte and necesidadCompra may each be Nothing. VB arithmetic on Nullable
	''' values propagates Nothing: maximo - stock gives 15 for maximo 20 and stock 5, but Nothing
	''' when maximo is Nothing.
	''' </summary>
	Private _maximo As System.Nullable(Of Integer)
	
	Private _reposicion As System.Nullable(Of Integer)
	
	Private _Pdte As System.Nullable(Of Integer)
	
	Private _necesidadCompra As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_articulo", DbType:="VarChar(25)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="VarChar(4)")>  _
	Public Property idRubro() As String
		Get
			Return Me._idRubro
		End Get
		Set
			If (String.Equals(Me._idRubro, value) = false) Then
				Me._idRubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_rubro", DbType:="VarChar(25)")>  _
	Public Property rubro() As String
		Get
			Return Me._rubro
		End Get
		Set
			If (String.Equals(Me._rubro, value) = false) Then
				Me._rubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idSubRubro", DbType:="VarChar(4)")>  _
	Public Property idSubRubro() As String
		Get
			Return Me._idSubRubro
		End Get
		Set
			If (String.Equals(Me._idSubRubro, value) = false) Then
				Me._idSubRubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_subrubro", DbType:="VarChar(25)")>  _
	Public Property subrubro() As String
		Get
			Return Me._subrubro
		End Get
		Set
			If (String.Equals(Me._subrubro, value) = false) Then
				Me._subrubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_stock", DbType:="Int NOT NULL")>  _
	Public Property stock() As Integer
		Get
			Return Me._stock
		End Get
		Set
			' Skips the write when value equals the current one. Since stock is a plain Integer, 0
			' and an untouched field look the same.
			If ((Me._stock = value)  _
						= false) Then
				Me._stock = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_maximo", DbType:="Int")>  _
	Public Property maximo() As System.Nullable(Of Integer)
		Get
			Return Me._maximo
		End Get
		Set
			If (Me._maximo.Equals(value) = false) Then
				Me._maximo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_reposicion", DbType:="Int")>  _
	Public Property reposicion() As System.Nullable(Of Integer)
		Get
			Return Me._reposicion
		End Get
		Set
			If (Me._reposicion.Equals(value) = false) Then
				Me._reposicion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pdte", DbType:="Int")>  _
	Public Property Pdte() As System.Nullable(Of Integer)
		Get
			Return Me._Pdte
		End Get
		Set
			If (Me._Pdte.Equals(value) = false) Then
				Me._Pdte = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds the value exactly as the view returns it. Changing stock or maximo on an instance does
	''' not update it, because every property here stores only its own field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_necesidadCompra", DbType:="Int")>  _
	Public Property necesidadCompra() As System.Nullable(Of Integer)
		Get
			Return Me._necesidadCompra
		End Get
		Set
			If (Me._necesidadCompra.Equals(value) = false) Then
				Me._necesidadCompra = value
			End If
		End Set
	End Property
	
End Class
