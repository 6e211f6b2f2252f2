''' <summary>
''' Maps each row of dbo.vStRepuestosEnviados to one instance for LINQ to SQL reads, using the same
''' field-plus-property pattern. ColumnAttribute Storage points materialization at the private
''' fields, and the public setters write only when the new value differs. The one non-nullable
''' column is id, compared with =. Every other column is a nullable value type or a string, compared
''' with Nullable.Equals or String.Equals. The columns codRepuesto, nroPartida, codProveedor,
''' Deposito, idDeposito, desc_unimed and Desc_Repuesto share names and DbTypes with
''' vStRepuestosConfirmados. idConfirmacion also shares its name, but here it is nullable. No column
''' is a primary key.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRepuestosEnviados")>  _
Public Class vStRepuestosEnviados
	
	''' <summary>
	''' Non-nullable because its column is Int NOT NULL. It is 0 until a row is loaded, and a NULL
	''' for it would make materialization fail.
	''' </summary>
	Private _id As Integer
	
	Private _fechaEnvioProveedor As System.Nullable(Of Date)
	
	''' <summary>
	''' This quantity is SmallInt/Short, while cantDesechada and cantReingresada are Int/Integer. In
	''' VB, nullable arithmetic across them widens to Nullable(Of Integer) and gives Nothing if
	''' either side is Nothing. For example, 3S plus 2 gives 5, but 3S plus Nothing gives Nothing.
	''' </summary>
	Private _cantEnviadaProveedor As System.Nullable(Of Short)
	
	Private _esReclamo As System.Nullable(Of Boolean)
	
	Private _codRepuesto As System.Nullable(Of Integer)
	
	Private _Desc_Repuesto As String
	
	Private _fechaDevolucion As System.Nullable(Of Date)
	
	Private _idImpresion As System.Nullable(Of Integer)
	
	Private _cantDesechada As System.Nullable(Of Integer)
	
	Private _cantReingresada As System.Nullable(Of Integer)
	
	Private _obsRecepcion As String
	
	Private _idProveedor As System.Nullable(Of Short)
	
	Private _idConfirmacion As System.Nullable(Of Integer)
	
	Private _nroPartida As System.Nullable(Of Integer)
	
	Private _codProveedor As String
	
	Private _Deposito As String
	
	Private _desc_unimed As String
	
	Private _idRemitoRecepcion As System.Nullable(Of Integer)
	
	Private _obsEnvio As String
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _precio As System.Nullable(Of Decimal)
	
	Private _nroComprobante As String
	
	''' <summary>
	''' Parameterless constructor used when LINQ to SQL creates one instance per row. It leaves _id
	''' at 0 and every other field as Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			' = suffices because an Integer is never Nothing, and comparing the result to False is
			' equivalent to <>.
			If ((Me._id = value)  _
						= false) Then
				Me._id = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaEnvioProveedor", DbType:="SmallDateTime")>  _
	Public Property fechaEnvioProveedor() As System.Nullable(Of Date)
		Get
			Return Me._fechaEnvioProveedor
		End Get
		Set
			If (Me._fechaEnvioProveedor.Equals(value) = false) Then
				Me._fechaEnvioProveedor = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantEnviadaProveedor", DbType:="SmallInt")>  _
	Public Property cantEnviadaProveedor() As System.Nullable(Of Short)
		Get
			Return Me._cantEnviadaProveedor
		End Get
		Set
			' Both sides are Nullable(Of Short), so assigning CShort(4) over 4 skips the write,
			' while assigning 4 over Nothing stores it.
			If (Me._cantEnviadaProveedor.Equals(value) = false) Then
				Me._cantEnviadaProveedor = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_esReclamo", DbType:="Bit")>  _
	Public Property esReclamo() As System.Nullable(Of Boolean)
		Get
			Return Me._esReclamo
		End Get
		Set
			' Bit maps to Nullable(Of Boolean). A VB If on a Nothing esReclamo takes the Else
			' branch, just as it would for False.
			If (Me._esReclamo.Equals(value) = false) Then
				Me._esReclamo = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaDevolucion", DbType:="SmallDateTime")>  _
	Public Property fechaDevolucion() As System.Nullable(Of Date)
		Get
			Return Me._fechaDevolucion
		End Get
		Set
			' Nothing means the column is NULL. Replacing Nothing with any Date counts as a
			' change, while the same ticks with a different Kind count as equal.
			If (Me._fechaDevolucion.Equals(value) = false) Then
				Me._fechaDevolucion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idImpresion", DbType:="Int")>  _
	Public Property idImpresion() As System.Nullable(Of Integer)
		Get
			Return Me._idImpresion
		End Get
		Set
			If (Me._idImpresion.Equals(value) = false) Then
				Me._idImpresion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantDesechada", DbType:="Int")>  _
	Public Property cantDesechada() As System.Nullable(Of Integer)
		Get
			Return Me._cantDesechada
		End Get
		Set
			If (Me._cantDesechada.Equals(value) = false) Then
				Me._cantDesechada = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantReingresada", DbType:="Int")>  _
	Public Property cantReingresada() As System.Nullable(Of Integer)
		Get
			Return Me._cantReingresada
		End Get
		Set
			If (Me._cantReingresada.Equals(value) = false) Then
				Me._cantReingresada = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(500) string. The setter does not trim or check length, and a NULL column arrives as
	''' Nothing.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsRecepcion", DbType:="VarChar(500)")>  _
	Public Property obsRecepcion() As String
		Get
			Return Me._obsRecepcion
		End Get
		Set
			If (String.Equals(Me._obsRecepcion, value) = false) Then
				Me._obsRecepcion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idProveedor", DbType:="SmallInt")>  _
	Public Property idProveedor() As System.Nullable(Of Short)
		Get
			Return Me._idProveedor
		End Get
		Set
			' idProveedor is a SmallInt/Short, while codProveedor is a VarChar(200) string. The
			' two are different columns of different types, and neither setter converts between
			' them.
			If (Me._idProveedor.Equals(value) = false) Then
				Me._idProveedor = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idConfirmacion", DbType:="Int")>  _
	Public Property idConfirmacion() As System.Nullable(Of Integer)
		Get
			Return Me._idConfirmacion
		End Get
		Set
			If (Me._idConfirmacion.Equals(value) = false) Then
				Me._idConfirmacion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codProveedor", DbType:="VarChar(200)")>  _
	Public Property codProveedor() As String
		Get
			Return Me._codProveedor
		End Get
		Set
			If (String.Equals(Me._codProveedor, value) = false) Then
				Me._codProveedor = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Deposito", DbType:="VarChar(100)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_desc_unimed", DbType:="VarChar(6)")>  _
	Public Property desc_unimed() As String
		Get
			Return Me._desc_unimed
		End Get
		Set
			If (String.Equals(Me._desc_unimed, value) = false) Then
				Me._desc_unimed = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRemitoRecepcion", DbType:="Int")>  _
	Public Property idRemitoRecepcion() As System.Nullable(Of Integer)
		Get
			Return Me._idRemitoRecepcion
		End Get
		Set
			If (Me._idRemitoRecepcion.Equals(value) = false) Then
				Me._idRemitoRecepcion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsEnvio", DbType:="VarChar(500)")>  _
	Public Property obsEnvio() As String
		Get
			Return Me._obsEnvio
		End Get
		Set
			If (String.Equals(Me._obsEnvio, value) = false) Then
				Me._obsEnvio = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				Me._idDeposito = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precio", DbType:="Decimal(18,2)")>  _
	Public Property precio() As System.Nullable(Of Decimal)
		Get
			Return Me._precio
		End Get
		Set
			' Decimal(18,2): values read back have at most two decimal places. Decimal equality
			' treats 2.5 and 2.50 as equal, so that assignment is skipped.
			If (Me._precio.Equals(value) = false) Then
				Me._precio = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroComprobante", DbType:="VarChar(50)")>  _
	Public Property nroComprobante() As String
		Get
			Return Me._nroComprobante
		End Get
		Set
			' Compared with ordinal, case-sensitive String.Equals, so "A-1" and "a-1" differ and
			' the new value is written.
			If (String.Equals(Me._nroComprobante, value) = false) Then
				Me._nroComprobante = value
			End If
		End Set
	End Property
End Class
