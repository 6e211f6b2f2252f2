''' <summary>
''' Maps rows of dbo.vStKmsBaja through LINQ to SQL into objects whose three Int NOT NULL columns
''' are plain Integers and whose single SmallDateTime column is a nullable Date. The mapper fills
''' the Storage fields directly, and setters write only changed values. With no primary key
''' declared, the type serves for reading only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStKmsBaja")>  _
Public Class vStKmsBaja
	Public Sub New()
		MyBase.New
	End Sub
	
	Private _idCoche As Integer
	
	Private _idEmp As Integer
	
	Private _kmsBaja As Integer
	
	''' <summary>
	''' SmallDateTime has minute precision and may be NULL, in which case HasValue is False.
	''' </summary>
	Private _fechaBaja As System.Nullable(Of Date)
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DBType:="Int NOT NULL")>  _
	Public Property idCoche() As Integer
		Get
			Return Me._idCoche
		End Get
		Set
			If ((Me._idCoche = value)  _
						= false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmp", DBType:="Int NOT NULL")>  _
	Public Property idEmp() As Integer
		Get
			Return Me._idEmp
		End Get
		Set
			If ((Me._idEmp = value)  _
						= false) Then
				Me._idEmp = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsBaja", DBType:="Int NOT NULL")>  _
	Public Property kmsBaja() As Integer
		Get
			Return Me._kmsBaja
		End Get
		Set
			If ((Me._kmsBaja = value)  _
						= false) Then
				Me._kmsBaja = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaBaja", DBType:="SmallDateTime")>  _
	Public Property fechaBaja() As System.Nullable(Of Date)
		Get
			Return Me._fechaBaja
		End Get
		Set
			If (Me._fechaBaja.Equals(value) = false) Then
				Me._fechaBaja = value
			End If
		End Set
	End Property
End Class
