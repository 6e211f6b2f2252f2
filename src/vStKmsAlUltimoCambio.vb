''' <summary>
''' Maps rows of dbo.vStKmsAlUltimoCambio onto objects through LINQ to SQL, with four nullable Int
''' columns and one required Decimal column, each read into the private field named in Storage.
''' Setters write only when the value changes, and no column is a primary key.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStKmsAlUltimoCambio")>  _
Public Class vStKmsAlUltimoCambio
	Public Sub New()
		MyBase.New
	End Sub
	
	Private _interno As System.Nullable(Of Integer)
	
	''' <summary>
	''' Unlike codRepuesto in the stock classes, this one is an Int column and maps to Nullable(Of
	''' Integer), not String.
	''' </summary>
	Private _codRepuesto As System.Nullable(Of Integer)
	
	Private _codUbicacion As System.Nullable(Of Integer)
	
	Private _idEmpresa As System.Nullable(Of Integer)
	
	''' <summary>
	''' Decimal(18,2) keeps two decimal places, so values arrive in a form such as 12345.67.
	''' </summary>
	Private _kmsUltimoCambio As Decimal
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_interno", DBType:="Int")>  _
	Public Property interno() As System.Nullable(Of Integer)
		Get
			Return Me._interno
		End Get
		Set
			If (Me._interno.Equals(value) = false) Then
				Me._interno = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DBType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codUbicacion", DBType:="Int")>  _
	Public Property codUbicacion() As System.Nullable(Of Integer)
		Get
			Return Me._codUbicacion
		End Get
		Set
			If (Me._codUbicacion.Equals(value) = false) Then
				Me._codUbicacion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DBType:="Int")>  _
	Public Property idEmpresa() As System.Nullable(Of Integer)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsUltimoCambio", DBType:="Decimal(18,2) NOT NULL")>  _
	Public Property kmsUltimoCambio() As Decimal
		Get
			Return Me._kmsUltimoCambio
		End Get
		Set
			' Decimal equality ignores scale: 100.0D = 100.00D is True, so assigning 100.00 over
			' 100.0 keeps the old scale.
			If ((Me._kmsUltimoCambio = value) _
						= false) Then
				Me._kmsUltimoCambio = value
			End If
		End Set
	End Property
End Class
