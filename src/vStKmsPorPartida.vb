''' <summary>
''' Maps rows of dbo.vStKmsPorPartida onto objects through LINQ to SQL, which writes the private
''' fields named in Storage directly; setters store only values that have changed.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStKmsPorPartida")>  _
Public Class vStKmsPorPartida
	Public Sub New()
		MyBase.New
	End Sub
	
	Private _id As Integer
	
	Private _nroPartida As String
	
	Private _KmsActuales As System.Nullable(Of Integer)
	
	''' <summary>
	''' IsDbGenerated with an IDENTITY type tells LINQ to SQL that the database supplies id, and
	''' AutoSync Always makes it read the value back after any insert or update it submits.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DBType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DBType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KmsActuales", DBType:="Int")>  _
	Public Property KmsActuales() As System.Nullable(Of Integer)
		Get
			Return Me._KmsActuales
		End Get
		Set
			If (Me._KmsActuales.Equals(value) = false) Then
				Me._KmsActuales = value
			End If
		End Set
	End Property
End Class
