' Maps each row read from dbo.vStPartidasPendientes through LINQ to SQL onto an instance, with one
' property per column. Each Column attribute names a private Storage field, which LINQ to SQL
' fills directly when it loads a row, so the setters run only when other code assigns. A setter
' writes only when the new value differs, and it raises no change event. No column is marked
' IsPrimaryKey, so LINQ to SQL does not track these objects for updates, and they act as read-only
' query results.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStPartidasPendientes")> _
Public Class vStPartidasPendientes
	
	Private _id As System.Nullable(Of Integer)
	
	Private _partida As String
	
	Private _desc_repuesto As String
	
	Private _idMov As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idTipoMov As Integer
	
	Private _codRepuesto As String
	
	Private _cant As System.Nullable(Of Double)
	
	Private _idDepositoIn As System.Nullable(Of Integer)
	
	Private _DepositoIn As String
	
	Private _cantPendiente As System.Nullable(Of Double)
	
	Private _Ref As String
	
	''' <summary>
	''' LINQ to SQL needs this public parameterless constructor to create an instance before it
	''' fills the fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_id", DbType:="Int")>  _
	Public Property id() As System.Nullable(Of Integer)
		Get
			Return Me._id
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and otherwise compares the
			' wrapped numbers, so assigning Nothing over Nothing, or 5 over 5, leaves the field
			' untouched.
			If Not(Me._id.Equals(value)) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_partida", DbType:="VarChar(2)")>  _
	Public Property partida() As String
		Get
			Return Me._partida
		End Get
		Set
			' String.Equals is ordinal and case-sensitive and accepts Nothing on either side, so
			' "ab" replacing "AB" is written, while Nothing replacing Nothing is not.
			If (String.Equals(Me._partida, value) = false) Then
				Me._partida = value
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
	''' Int NOT NULL maps to a plain Integer, so a new instance reports 0 here until a row is
	''' loaded.
	''' </summary>
	<Column(Storage:="_idMov", DbType:="Int NOT NULL")>  _
	Public Property idMov() As Integer
		Get
			Return Me._idMov
		End Get
		Set
			If ((Me._idMov = value)  _
						= false) Then
				Me._idMov = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_fecha", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_idTipoMov", DbType:="Int NOT NULL")>  _
	Public Property idTipoMov() As Integer
		Get
			Return Me._idTipoMov
		End Get
		Set
			If ((Me._idTipoMov = value)  _
						= false) Then
				Me._idTipoMov = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_codRepuesto", DbType:="VarChar(20)")>  _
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
	
	<Column(Storage:="_cant", DbType:="Float")>  _
	Public Property cant() As System.Nullable(Of Double)
		Get
			Return Me._cant
		End Get
		Set
			' Nullable(Of Double).Equals compares through Double.Equals, which counts NaN as equal
			' to NaN, so a repeated NaN is not rewritten.
			If Not(Me._cant.Equals(value)) Then
				Me._cant = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idDepositoIn", DbType:="Int")>  _
	Public Property idDepositoIn() As System.Nullable(Of Integer)
		Get
			Return Me._idDepositoIn
		End Get
		Set
			If Not(Me._idDepositoIn.Equals(value)) Then
				Me._idDepositoIn = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_DepositoIn", DbType:="VarChar(100)")>  _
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
	
	<Column(Storage:="_cantPendiente", DbType:="Float")>  _
	Public Property cantPendiente() As System.Nullable(Of Double)
		Get
			Return Me._cantPendiente
		End Get
		Set
			If Not(Me._cantPendiente.Equals(value)) Then
				Me._cantPendiente = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=false tells LINQ to SQL that this column holds no NULLs. The String field can
	''' still hold Nothing in memory, because the setter does not reject it.
	''' </summary>
	<Column(Storage:="_Ref", DbType:="VarChar(30) NOT NULL", CanBeNull:=false)>  _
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
