''' <summary>
''' Maps rows of dbo.vStKms onto objects with three properties through LINQ to SQL, which fills the
''' private fields named in Storage directly. Setters store a value only when it differs, and since
''' no primary key is declared, LINQ to SQL uses this type for reads only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStKms")>  _
Public Class vStKms
	Public Sub New()
		MyBase.New
	End Sub
	
	Private _idCoche As System.Nullable(Of Integer)
	
	Private _kmsActuales As System.Nullable(Of Integer)
	
	''' <summary>
	''' A plain Integer because the column is Int NOT NULL, unlike the two nullable fields above it.
	''' </summary>
	Private _empresa As Integer
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DBType:="Int")>  _
	Public Property idCoche() As System.Nullable(Of Integer)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsActuales", DBType:="Int")>  _
	Public Property kmsActuales() As System.Nullable(Of Integer)
		Get
			Return Me._kmsActuales
		End Get
		Set
			If (Me._kmsActuales.Equals(value) = false) Then
				Me._kmsActuales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_empresa", DBType:="Int NOT NULL")>  _
	Public Property empresa() As Integer
		Get
			Return Me._empresa
		End Get
		Set
			If ((Me._empresa = value)  _
						= false) Then
				Me._empresa = value
			End If
		End Set
	End Property
End Class
