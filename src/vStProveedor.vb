' Maps rows of dbo.vStProveedor to an id and name pair for LINQ to SQL reads; each setter stores
' only a changed value.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vStProveedor")> _
Public Class vStProveedor
	
	Private _idProveedor As System.Nullable(Of Short)
	
	Private _Proveedor As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' SmallInt maps to a nullable Short, so idProveedor is Nothing when the column is NULL.
	''' </summary>
	<Column(Storage:="_idProveedor", DbType:="SmallInt")>  _
	Public Property idProveedor() As System.Nullable(Of Short)
		Get
			Return Me._idProveedor
		End Get
		Set
			If Not(Me._idProveedor.Equals(value)) Then
				Me._idProveedor = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' String.Equals here is case-sensitive, so a change only in letter case is still written.
	''' </summary>
	<Column(Storage:="_Proveedor", DbType:="VarChar(40)")>  _
	Public Property Proveedor() As String
		Get
			Return Me._Proveedor
		End Get
		Set
			If (String.Equals(Me._Proveedor, value) = false) Then
				Me._Proveedor = value
			End If
		End Set
	End Property
End Class
