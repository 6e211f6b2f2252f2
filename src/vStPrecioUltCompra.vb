' Maps each row of dbo.vStPrecioUltCompra to a part code and a price for LINQ to SQL reads; each
' setter stores only a changed value.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStPrecioUltCompra")> _
Public Class vStPrecioUltCompra
	
	Private _codRepuesto As String
	
	Private _precioUltCompra As Double
	
	Public Sub New()
		MyBase.New
	End Sub
	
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
	
	<Column(Storage:="_precioUltCompra", DbType:="Float NOT NULL")>  _
	Public Property precioUltCompra() As Double
		Get
			Return Me._precioUltCompra
		End Get
		Set
			' Float NOT NULL maps to a plain Double that defaults to 0. A NaN always passes this
			' check, since NaN never equals itself, and the field simply ends up NaN.
			If ((Me._precioUltCompra = value)  _
						= false) Then
				Me._precioUltCompra = value
			End If
		End Set
	End Property
End Class
