' Maps rows of dbo.vStPartidasConKms for LINQ to SQL. It carries the same columns, with the same
' types, as vStPartidas, plus KmsActuales. LINQ to SQL writes straight into the Storage field
' named by each Column attribute, so the setter guards apply only to assignments made in code. No
' column is marked as a primary key, so instances are not tracked for updates, and the two classes
' share no base type, so values must be copied property by property.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStPartidasConKms")> _
Public Class vStPartidasConKms
	
	Private _id As Integer
	
	Private _nroPartida As System.Nullable(Of Integer)
	
	Private _idTipo As System.Nullable(Of Short)
	
	Private _idEstado As System.Nullable(Of Short)
	
	Private _idIngreso As System.Nullable(Of Integer)
	
	Private _kmsIniciales As System.Nullable(Of Integer)
	
	Private _where As System.Nullable(Of Char)
	
	Private _idWhere As System.Nullable(Of Integer)
	
	Private _kmsAlUltimoCambio As System.Nullable(Of Integer)
	
	Private _Estado As String
	
	Private _Tipo As String
	
	Private _Deposito As String
	
	Private _KmsActuales As System.Nullable(Of Integer)
	
	''' <summary>
	''' Instances are created through this parameterless constructor before LINQ to SQL fills their
	''' fields.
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
			' The comparison writes only when the stored Integer differs; for example, setting 7
			' over 7 skips the write.
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_nroPartida", DbType:="Int")>  _
	Public Property nroPartida() As System.Nullable(Of Integer)
		Get
			Return Me._nroPartida
		End Get
		Set
			If Not(Me._nroPartida.Equals(value)) Then
				Me._nroPartida = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idTipo", DbType:="SmallInt")>  _
	Public Property idTipo() As System.Nullable(Of Short)
		Get
			Return Me._idTipo
		End Get
		Set
			If Not(Me._idTipo.Equals(value)) Then
				Me._idTipo = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idEstado", DbType:="SmallInt")>  _
	Public Property idEstado() As System.Nullable(Of Short)
		Get
			Return Me._idEstado
		End Get
		Set
			If Not(Me._idEstado.Equals(value)) Then
				Me._idEstado = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idIngreso", DbType:="Int")>  _
	Public Property idIngreso() As System.Nullable(Of Integer)
		Get
			Return Me._idIngreso
		End Get
		Set
			If Not(Me._idIngreso.Equals(value)) Then
				Me._idIngreso = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_kmsIniciales", DbType:="Int")>  _
	Public Property kmsIniciales() As System.Nullable(Of Integer)
		Get
			Return Me._kmsIniciales
		End Get
		Set
			' kmsIniciales, kmsAlUltimoCambio and KmsActuales are three separate nullable Int
			' columns, and nothing here derives one from another. Any arithmetic on them must
			' handle Nothing first, because a VB operation on a Nothing nullable yields Nothing;
			' for example, KmsActuales minus kmsAlUltimoCambio is Nothing whenever either is NULL.
			If Not(Me._kmsIniciales.Equals(value)) Then
				Me._kmsIniciales = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_where", DbType:="Char(1)")>  _
	Public Property [where]() As System.Nullable(Of Char)
		Get
			Return Me._where
		End Get
		Set
			' Because the comparison uses Nullable.Equals, replacing "A"c with "a"c does write,
			' since Char comparison is case-sensitive.
			If Not(Me._where.Equals(value)) Then
				Me._where = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_idWhere", DbType:="Int")>  _
	Public Property idWhere() As System.Nullable(Of Integer)
		Get
			Return Me._idWhere
		End Get
		Set
			If Not(Me._idWhere.Equals(value)) Then
				Me._idWhere = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_kmsAlUltimoCambio", DbType:="Int")>  _
	Public Property kmsAlUltimoCambio() As System.Nullable(Of Integer)
		Get
			Return Me._kmsAlUltimoCambio
		End Get
		Set
			If Not(Me._kmsAlUltimoCambio.Equals(value)) Then
				Me._kmsAlUltimoCambio = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_Estado", DbType:="VarChar(50)")>  _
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
	
	''' <summary>
	''' Same VarChar(306) width as Tipo in vStPartidas; the setter performs no truncation.
	''' </summary>
	<Column(Storage:="_Tipo", DbType:="VarChar(306)")>  _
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
	
	''' <summary>
	''' KmsActuales is the only column this class adds to the vStPartidas set, and it maps a
	''' nullable Int, so a row without a reading gives Nothing.
	''' </summary>
	<Column(Storage:="_KmsActuales", DbType:="Int")>  _
	Public Property KmsActuales() As System.Nullable(Of Integer)
		Get
			Return Me._KmsActuales
		End Get
		Set
			If Not(Me._KmsActuales.Equals(value)) Then
				Me._KmsActuales = value
			End If
		End Set
	End Property
End Class
