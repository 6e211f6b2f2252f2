' Maps each row of the dbo.vStMovimientosStock view to an object that LINQ to SQL populates by
' writing the private fields named as Storage in the column attributes, bypassing the setters. No
' column here is declared NOT NULL, so every value-type property is Nullable and any of them,
' idMov included, may be Nothing. Several columns come in pairs with matching names, an Int and a
' VarChar such as idDepositoIn with DepositoIn and idDepositoOut with DepositoOut. Each half of a
' pair is read on its own, and the class never checks one against the other. Setters used by hand
' store a value only when it differs from the current one, and they raise or track nothing when
' they do.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' With no IsPrimaryKey column, the DataContext has no identity for rows of this type, so it cannot
''' submit updates or deletes for them.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStMovimientosStock")>  _
Public Class vStMovimientosStock
	
	Private _Desc_Repuesto As String
	
	''' <summary>
	''' Even idMov is Nullable(Of Integer). Code that uses it as a key should check HasValue first,
	''' because reading .Value on Nothing throws InvalidOperationException.
	''' </summary>
	Private _idMov As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idTipoMov As System.Nullable(Of Integer)
	
	Private _codRepuesto As System.Nullable(Of Integer)
	
	''' <summary>
	''' Int here, unlike the VarChar(50) nroPartida in vStMedicionProfundidad.
	''' </summary>
	Private _nroPartida As System.Nullable(Of Integer)
	
	''' <summary>
	''' Float columns map to Double, so quantities are binary fractions. Summing 0.1 and 0.2 from
	''' two rows gives 0.30000000000000004 rather than 0.3, so totals should be compared with a
	''' tolerance.
	''' </summary>
	Private _cant As System.Nullable(Of Double)
	
	Private _idDepositoIn As System.Nullable(Of Integer)
	
	Private _idDepositoOut As System.Nullable(Of Integer)
	
	Private _idUsuario As System.Nullable(Of Integer)
	
	Private _fechaMovUsuario As System.Nullable(Of Date)
	
	Private _idPedido As System.Nullable(Of Integer)
	
	Private _aceptado As System.Nullable(Of Boolean)
	
	Private _idUsuarioAceptado As System.Nullable(Of Integer)
	
	Private _fechaAceptado As System.Nullable(Of Date)
	
	Private _DepositoOut As String
	
	Private _DepositoIn As String
	
	Private _usuarioAceptado As String
	
	Private _usuarioEnvio As String
	
	Private _cantAceptada As System.Nullable(Of Double)
	
	''' <summary>
	''' solucionado is an Int column rather than a Bit, so besides Nothing it may hold any integer,
	''' not just two states.
	''' </summary>
	Private _solucionado As System.Nullable(Of Integer)
	
	Private _detalleSolucion As String
	
	Private _detalleRecepcion As String
	
	Private _idTransferencia As System.Nullable(Of Integer)
	
	Private _enviada As System.Nullable(Of Boolean)
	
	Private _tipoMov As String
	
	Private _Ref As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>  _
	Public Property Desc_Repuesto() As String
		Get
			Return Me._Desc_Repuesto
		End Get
		Set
			If (String.Equals(Me._Desc_Repuesto, value) = false) Then
				Me._Desc_Repuesto = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMov", DbType:="Int")>  _
	Public Property idMov() As System.Nullable(Of Integer)
		Get
			Return Me._idMov
		End Get
		Set
			If (Me._idMov.Equals(value) = false) Then
				Me._idMov = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMov", DbType:="Int")>  _
	Public Property idTipoMov() As System.Nullable(Of Integer)
		Get
			Return Me._idTipoMov
		End Get
		Set
			If (Me._idTipoMov.Equals(value) = false) Then
				Me._idTipoMov = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")>  _
	Public Property codRepuesto() As System.Nullable(Of Integer)
		Get
			Return Me._codRepuesto
		End Get
		Set
			If (Me._codRepuesto.Equals(value) = false) Then
				Me._codRepuesto = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")>  _
	Public Property nroPartida() As System.Nullable(Of Integer)
		Get
			Return Me._nroPartida
		End Get
		Set
			If (Me._nroPartida.Equals(value) = false) Then
				Me._nroPartida = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Float")>  _
	Public Property cant() As System.Nullable(Of Double)
		Get
			Return Me._cant
		End Get
		Set
			' Nullable(Of Double).Equals defers to Double.Equals, which, unlike =, treats NaN as
			' equal to NaN, so assigning NaN over NaN is skipped. Positive and negative zero count
			' as equal, so one never replaces the other.
			If (Me._cant.Equals(value) = false) Then
				Me._cant = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDepositoIn", DbType:="Int")>  _
	Public Property idDepositoIn() As System.Nullable(Of Integer)
		Get
			Return Me._idDepositoIn
		End Get
		Set
			If (Me._idDepositoIn.Equals(value) = false) Then
				Me._idDepositoIn = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDepositoOut", DbType:="Int")>  _
	Public Property idDepositoOut() As System.Nullable(Of Integer)
		Get
			Return Me._idDepositoOut
		End Get
		Set
			If (Me._idDepositoOut.Equals(value) = false) Then
				Me._idDepositoOut = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="Int")>  _
	Public Property idUsuario() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuario
		End Get
		Set
			If (Me._idUsuario.Equals(value) = false) Then
				Me._idUsuario = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' fechaMovUsuario and fechaAceptado are SmallDateTime, rounded to the minute, while fecha is
	''' DateTime. Two of these columns recording the same moment can therefore differ by up to 30
	''' seconds.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaMovUsuario", DbType:="SmallDateTime")>  _
	Public Property fechaMovUsuario() As System.Nullable(Of Date)
		Get
			Return Me._fechaMovUsuario
		End Get
		Set
			If (Me._fechaMovUsuario.Equals(value) = false) Then
				Me._fechaMovUsuario = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPedido", DbType:="Int")>  _
	Public Property idPedido() As System.Nullable(Of Integer)
		Get
			Return Me._idPedido
		End Get
		Set
			If (Me._idPedido.Equals(value) = false) Then
				Me._idPedido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_aceptado", DbType:="Bit")>  _
	Public Property aceptado() As System.Nullable(Of Boolean)
		Get
			Return Me._aceptado
		End Get
		Set
			' Like enviada, a nullable Bit. VB's If treats Nothing as False, so test HasValue
			' wherever a missing value must be told apart from False.
			If (Me._aceptado.Equals(value) = false) Then
				Me._aceptado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAceptado", DbType:="Int")>  _
	Public Property idUsuarioAceptado() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioAceptado
		End Get
		Set
			If (Me._idUsuarioAceptado.Equals(value) = false) Then
				Me._idUsuarioAceptado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAceptado", DbType:="SmallDateTime")>  _
	Public Property fechaAceptado() As System.Nullable(Of Date)
		Get
			Return Me._fechaAceptado
		End Get
		Set
			If (Me._fechaAceptado.Equals(value) = false) Then
				Me._fechaAceptado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepositoOut", DbType:="VarChar(100)")>  _
	Public Property DepositoOut() As String
		Get
			Return Me._DepositoOut
		End Get
		Set
			If (String.Equals(Me._DepositoOut, value) = false) Then
				Me._DepositoOut = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DepositoIn", DbType:="VarChar(100)")>  _
	Public Property DepositoIn() As String
		Get
			Return Me._DepositoIn
		End Get
		Set
			If (String.Equals(Me._DepositoIn, value) = false) Then
				Me._DepositoIn = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioAceptado", DbType:="VarChar(50)")>  _
	Public Property usuarioAceptado() As String
		Get
			Return Me._usuarioAceptado
		End Get
		Set
			If (String.Equals(Me._usuarioAceptado, value) = false) Then
				Me._usuarioAceptado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioEnvio", DbType:="VarChar(50)")>  _
	Public Property usuarioEnvio() As String
		Get
			Return Me._usuarioEnvio
		End Get
		Set
			If (String.Equals(Me._usuarioEnvio, value) = false) Then
				Me._usuarioEnvio = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Kept separate from cant, and the class derives neither value from the other. A check such as
	''' cant 10 against cantAceptada 8 is left to the caller, after both have been tested with
	''' HasValue.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantAceptada", DbType:="Float")>  _
	Public Property cantAceptada() As System.Nullable(Of Double)
		Get
			Return Me._cantAceptada
		End Get
		Set
			If (Me._cantAceptada.Equals(value) = false) Then
				Me._cantAceptada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_solucionado", DbType:="Int")>  _
	Public Property solucionado() As System.Nullable(Of Integer)
		Get
			Return Me._solucionado
		End Get
		Set
			If (Me._solucionado.Equals(value) = false) Then
				Me._solucionado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalleSolucion", DbType:="VarChar(200)")>  _
	Public Property detalleSolucion() As String
		Get
			Return Me._detalleSolucion
		End Get
		Set
			If (String.Equals(Me._detalleSolucion, value) = false) Then
				Me._detalleSolucion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalleRecepcion", DbType:="VarChar(200)")>  _
	Public Property detalleRecepcion() As String
		Get
			Return Me._detalleRecepcion
		End Get
		Set
			If (String.Equals(Me._detalleRecepcion, value) = false) Then
				Me._detalleRecepcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTransferencia", DbType:="Int")>  _
	Public Property idTransferencia() As System.Nullable(Of Integer)
		Get
			Return Me._idTransferencia
		End Get
		Set
			If (Me._idTransferencia.Equals(value) = false) Then
				Me._idTransferencia = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviada", DbType:="Bit")>  _
	Public Property enviada() As System.Nullable(Of Boolean)
		Get
			Return Me._enviada
		End Get
		Set
			If (Me._enviada.Equals(value) = false) Then
				Me._enviada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoMov", DbType:="VarChar(50)")>  _
	Public Property tipoMov() As String
		Get
			Return Me._tipoMov
		End Get
		Set
			If (String.Equals(Me._tipoMov, value) = false) Then
				Me._tipoMov = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Ref is declared VarChar(209), but the setter neither checks nor trims the length, so a
	''' longer string assigned in code is kept in full.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ref", DbType:="VarChar(209)")>  _
	Public Property Ref() As String
		Get
			Return Me._Ref
		End Get
		Set
			If (String.Equals(Me._Ref, value) = false) Then
				Me._Ref = value
			End If
		End Set
	End Property
	
End Class
