' Maps rows of dbo.vStPartidasParaEnviar onto objects for LINQ to SQL reads. Each attribute binds
' a column to a private Storage field, which LINQ to SQL fills without calling the setters. The
' setters assign only when the value changes. Because no column is marked IsPrimaryKey, instances
' are not tracked for updates. Several names reuse those of other mapped classes with different
' types or casing, so code must not assume the classes are interchangeable.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStPartidasParaEnviar")> _
Public Class vStPartidasParaEnviar
	
	Private _id As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idestado As System.Nullable(Of Short)
	
	Private _idPartidasacada As System.Nullable(Of Integer)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _Deposito As String
	
	Private _Tipo As String
	
	Private _estado As String
	
	Private _nroPartida As String
	
	Private _Accion As String
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _idaccion As System.Nullable(Of Byte)
	
	Private _resuelto As System.Nullable(Of Boolean)
	
	''' <summary>
	''' LINQ to SQL needs a public parameterless constructor to materialize each row.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_id", DbType:="Int NOT NULL")>  _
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
	
	''' <summary>
	''' SmallDateTime maps to a nullable Date. The database column keeps only minute precision and a
	''' narrower range than Date, while the in-memory value has no such limit.
	''' </summary>
	<Column(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			If Not(Me._fecha.Equals(value)) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Note the casing: idestado here, idEstado in vStPartidas; both map SmallInt to a nullable
	''' Short.
	''' </summary>
	<Column(Storage:="_idestado", DbType:="SmallInt")>  _
	Public Property idestado() As System.Nullable(Of Short)
		Get
			Return Me._idestado
		End Get
		Set
			If Not(Me._idestado.Equals(value)) Then
				Me._idestado = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idPartidasacada", DbType:="Int")>  _
	Public Property idPartidasacada() As System.Nullable(Of Integer)
		Get
			Return Me._idPartidasacada
		End Get
		Set
			If Not(Me._idPartidasacada.Equals(value)) Then
				Me._idPartidasacada = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_nroOrden", DbType:="Int")>  _
	Public Property nroOrden() As System.Nullable(Of Integer)
		Get
			Return Me._nroOrden
		End Get
		Set
			If Not(Me._nroOrden.Equals(value)) Then
				Me._nroOrden = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_Deposito", DbType:="VarChar(100)")>  _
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
	
	<Column(Storage:="_Tipo", DbType:="VarChar(302)")>  _
	Public Property Tipo() As String
		Get
			Return Me._Tipo
		End Get
		Set
			If (String.Equals(Me._Tipo, value) = false) Then
				Me._Tipo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' estado is the string column, and idestado above is the numeric one; nothing here keeps the
	''' two consistent.
	''' </summary>
	<Column(Storage:="_estado", DbType:="VarChar(50)")>  _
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
	
	''' <summary>
	''' nroPartida is VarChar(50) here but Int in vStPartidas, so a numeric comparison between them
	''' needs a conversion, and text that is not a number would fail it.
	''' </summary>
	<Column(Storage:="_nroPartida", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_Accion", DbType:="VarChar(30)")>  _
	Public Property Accion() As String
		Get
			Return Me._Accion
		End Get
		Set
			If (String.Equals(Me._Accion, value) = false) Then
				Me._Accion = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If Not(Me._idDeposito.Equals(value)) Then
				Me._idDeposito = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to a nullable Byte, so idaccion ranges from 0 to 255. Accion is a separate
	''' string column, and nothing here keeps the two in step.
	''' </summary>
	<Column(Storage:="_idaccion", DbType:="TinyInt")>  _
	Public Property idaccion() As System.Nullable(Of Byte)
		Get
			Return Me._idaccion
		End Get
		Set
			If Not(Me._idaccion.Equals(value)) Then
				Me._idaccion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Bit maps to Nullable(Of Boolean), so resuelto has three states: True, False and Nothing for
	''' NULL. A VB If on a Nothing value takes the False branch.
	''' </summary>
	<Column(Storage:="_resuelto", DbType:="Bit")>  _
	Public Property resuelto() As System.Nullable(Of Boolean)
		Get
			Return Me._resuelto
		End Get
		Set
			If Not(Me._resuelto.Equals(value)) Then
				Me._resuelto = value
			End If
		End Set
	End Property
End Class
