''' <summary>
''' Maps each row of the database object dbo.vStRepuestosConfirmados to one instance for LINQ to SQL
''' queries through System.Data.Linq. Each column has a private field and a public property, and the
''' property's ColumnAttribute names that field as Storage, so a DataContext writes the fields
''' directly when it materializes a row. The setters therefore run only when application code
''' assigns values. Each setter compares before assigning: Nullable.Equals for nullable values,
''' String.Equals for strings, and = for the one non-nullable Integer. Assigning the current value
''' therefore leaves the field untouched. No column is marked IsPrimaryKey, so a DataContext can
''' read these rows but cannot submit updates or deletes for them.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStRepuestosConfirmados")>  _
Public Class vStRepuestosConfirmados
	
	''' <summary>
	''' Nullable(Of Integer) mirrors an Int column that allows NULL. Nothing stands for a NULL
	''' column value and is a different value from 0.
	''' </summary>
	Private _idDetalle As System.Nullable(Of Integer)
	
	Private _idOrden As System.Nullable(Of Integer)
	
	Private _codRepuesto As System.Nullable(Of Integer)
	
	Private _nroPartida As System.Nullable(Of Integer)
	
	Private _cant As System.Nullable(Of Integer)
	
	''' <summary>
	''' Decimal(18,2) means values read from the column carry at most two decimal places and at most
	''' 16 digits before the point. The setter does not round, so a value assigned in code with more
	''' places stays as given in memory.
	''' </summary>
	Private _precioUltCompra As System.Nullable(Of Decimal)
	
	''' <summary>
	''' String fields hold Nothing when the column is NULL. The setter does not check the
	''' VarChar(200) length, so a longer string is kept unchanged in memory.
	''' </summary>
	Private _codProveedor As String
	
	Private _codUbicacion As System.Nullable(Of Integer)
	
	''' <summary>
	''' A Bit column maps to Nullable(Of Boolean), which has three states: True, False and Nothing.
	''' A VB If on a Nothing value takes the Else branch, so a test such as If x.enviadoReparar Then
	''' does not tell Nothing apart from False.
	''' </summary>
	Private _enviadoReparar As System.Nullable(Of Boolean)
	
	Private _pendienteReparacion As System.Nullable(Of Boolean)
	
	Private _devolucion As System.Nullable(Of Boolean)
	
	Private _kmsAlCierre As System.Nullable(Of Decimal)
	
	Private _kmsDesdeUltCambio As System.Nullable(Of Decimal)
	
	Private _Desc_Repuesto As String
	
	Private _idTipo As System.Nullable(Of Integer)
	
	Private _Ubicacion As String
	
	Private _idUsuario As System.Nullable(Of Integer)
	
	''' <summary>
	''' SmallDateTime keeps minutes but not seconds and has a narrower range than Date. A Date with
	''' seconds, or one outside that range, cannot be stored in this column type as it stands.
	''' </summary>
	Private _fechaConfeccion As System.Nullable(Of Date)
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _Deposito As String
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _usuarioPanol As String
	
	Private _Legajo As String
	
	Private _Mecanico As String
	
	Private _idCoche As System.Nullable(Of Integer)
	
	Private _nroOrden As System.Nullable(Of Integer)
	
	Private _UsuarioPanolRepuesto As String
	
	''' <summary>
	''' Reparable is a VarChar(99) string, not a Bit like enviadoReparar or pendienteReparacion, so
	''' code must compare it as text rather than test it as a Boolean.
	''' </summary>
	Private _Reparable As String
	
	Private _Analizable As String
	
	Private _fecha As System.Nullable(Of Date)
	
	''' <summary>
	''' SmallInt maps to Short, range -32768 to 32767. An Integer must be converted before it is
	''' assigned here, and CShort(40000) raises OverflowException.
	''' </summary>
	Private _idUsuarioConfirmacion As System.Nullable(Of Short)
	
	Private _idMotivo As System.Nullable(Of Short)
	
	Private _detalle As String
	
	Private _cantConfirmados As System.Nullable(Of Integer)
	
	''' <summary>
	''' TinyInt maps to Byte, range 0 to 255. CByte(256) or CByte(-1) raises OverflowException
	''' before the setter is reached.
	''' </summary>
	Private _accion As System.Nullable(Of Byte)
	
	Private _CantPendiente As System.Nullable(Of Integer)
	
	Private _Motivo As String
	
	Private _Usuario As String
	
	''' <summary>
	''' This is the only non-nullable field in the class, because its column is Int NOT NULL. It is
	''' 0 until a row is loaded or a value is assigned. A NULL arriving for this column would make
	''' materialization fail, since an Integer cannot hold it.
	''' </summary>
	Private _idConfirmacion As Integer
	
	Private _desc_unimed As String
	
	''' <summary>
	''' LINQ to SQL needs this parameterless constructor to create one instance per row. It leaves
	''' every nullable field and every string as Nothing and _idConfirmacion as 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalle", DbType:="Int")>  _
	Public Property idDetalle() As System.Nullable(Of Integer)
		Get
			Return Me._idDetalle
		End Get
		Set
			' Nullable.Equals is True when both sides are Nothing or both hold the same value, so
			' assigning Nothing over Nothing, or 5 over 5, skips the write. Nothing against 0
			' counts as a change: with _idDetalle Nothing and value 0, Equals is False and the
			' field becomes 0.
			If (Me._idDetalle.Equals(value) = false) Then
				Me._idDetalle = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
	Public Property idOrden() As System.Nullable(Of Integer)
		Get
			Return Me._idOrden
		End Get
		Set
			If (Me._idOrden.Equals(value) = false) Then
				Me._idOrden = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")>  _
	Public Property cant() As System.Nullable(Of Integer)
		Get
			Return Me._cant
		End Get
		Set
			If (Me._cant.Equals(value) = false) Then
				Me._cant = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>  _
	Public Property precioUltCompra() As System.Nullable(Of Decimal)
		Get
			Return Me._precioUltCompra
		End Get
		Set
			If (Me._precioUltCompra.Equals(value) = false) Then
				Me._precioUltCompra = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codProveedor", DbType:="VarChar(200)")>  _
	Public Property codProveedor() As String
		Get
			Return Me._codProveedor
		End Get
		Set
			' String.Equals(a, b) is ordinal and case-sensitive, and it accepts Nothing on either
			' side. Nothing against Nothing skips the write, "abc" against "ABC" assigns, and
			' Nothing against "A1" assigns.
			If (String.Equals(Me._codProveedor, value) = false) Then
				Me._codProveedor = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codUbicacion", DbType:="Int")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviadoReparar", DbType:="Bit")>  _
	Public Property enviadoReparar() As System.Nullable(Of Boolean)
		Get
			Return Me._enviadoReparar
		End Get
		Set
			If (Me._enviadoReparar.Equals(value) = false) Then
				Me._enviadoReparar = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_pendienteReparacion", DbType:="Bit")>  _
	Public Property pendienteReparacion() As System.Nullable(Of Boolean)
		Get
			Return Me._pendienteReparacion
		End Get
		Set
			If (Me._pendienteReparacion.Equals(value) = false) Then
				Me._pendienteReparacion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_devolucion", DbType:="Bit")>  _
	Public Property devolucion() As System.Nullable(Of Boolean)
		Get
			Return Me._devolucion
		End Get
		Set
			If (Me._devolucion.Equals(value) = false) Then
				Me._devolucion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>  _
	Public Property kmsAlCierre() As System.Nullable(Of Decimal)
		Get
			Return Me._kmsAlCierre
		End Get
		Set
			' Decimal equality ignores trailing zeros, so with _kmsAlCierre at 1.5 an assignment
			' of 1.50 is treated as equal. The write is skipped, and the stored scale stays as it
			' was.
			If (Me._kmsAlCierre.Equals(value) = false) Then
				Me._kmsAlCierre = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>  _
	Public Property kmsDesdeUltCambio() As System.Nullable(Of Decimal)
		Get
			Return Me._kmsDesdeUltCambio
		End Get
		Set
			If (Me._kmsDesdeUltCambio.Equals(value) = false) Then
				Me._kmsDesdeUltCambio = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="Int")>  _
	Public Property idTipo() As System.Nullable(Of Integer)
		Get
			Return Me._idTipo
		End Get
		Set
			If (Me._idTipo.Equals(value) = false) Then
				Me._idTipo = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ubicacion", DbType:="VarChar(100)")>  _
	Public Property Ubicacion() As String
		Get
			Return Me._Ubicacion
		End Get
		Set
			If (String.Equals(Me._Ubicacion, value) = false) Then
				Me._Ubicacion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="Int")>  _
	Public Property idUsuario() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuario
		End Get
		Set
			If (Me._idUsuario.Equals(value) = false) Then
				Me._idUsuario = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaConfeccion", DbType:="SmallDateTime")>  _
	Public Property fechaConfeccion() As System.Nullable(Of Date)
		Get
			Return Me._fechaConfeccion
		End Get
		Set
			' Date equality compares ticks only and ignores Kind. A local and a UTC Date with the
			' same ticks therefore count as equal and do not overwrite each other.
			If (Me._fechaConfeccion.Equals(value) = false) Then
				Me._fechaConfeccion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me._fechaCierre = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuarioPanol", DbType:="VarChar(50)")>  _
	Public Property usuarioPanol() As String
		Get
			Return Me._usuarioPanol
		End Get
		Set
			If (String.Equals(Me._usuarioPanol, value) = false) Then
				Me._usuarioPanol = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Legajo and Mecanico are VarChar(201), wider than the VarChar(50) name columns such as
	''' usuarioPanol. The setter enforces neither width.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Legajo", DbType:="VarChar(201)")>  _
	Public Property Legajo() As String
		Get
			Return Me._Legajo
		End Get
		Set
			If (String.Equals(Me._Legajo, value) = false) Then
				Me._Legajo = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mecanico", DbType:="VarChar(201)")>  _
	Public Property Mecanico() As String
		Get
			Return Me._Mecanico
		End Get
		Set
			If (String.Equals(Me._Mecanico, value) = false) Then
				Me._Mecanico = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOrden", DbType:="Int")>  _
	Public Property nroOrden() As System.Nullable(Of Integer)
		Get
			Return Me._nroOrden
		End Get
		Set
			If (Me._nroOrden.Equals(value) = false) Then
				Me._nroOrden = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioPanolRepuesto", DbType:="VarChar(50)")>  _
	Public Property UsuarioPanolRepuesto() As String
		Get
			Return Me._UsuarioPanolRepuesto
		End Get
		Set
			If (String.Equals(Me._UsuarioPanolRepuesto, value) = false) Then
				Me._UsuarioPanolRepuesto = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reparable", DbType:="VarChar(99)")>  _
	Public Property Reparable() As String
		Get
			Return Me._Reparable
		End Get
		Set
			If (String.Equals(Me._Reparable, value) = false) Then
				Me._Reparable = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Analizable", DbType:="VarChar(99)")>  _
	Public Property Analizable() As String
		Get
			Return Me._Analizable
		End Get
		Set
			If (String.Equals(Me._Analizable, value) = false) Then
				Me._Analizable = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			If (Me._fecha.Equals(value) = false) Then
				Me._fecha = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioConfirmacion", DbType:="SmallInt")>  _
	Public Property idUsuarioConfirmacion() As System.Nullable(Of Short)
		Get
			Return Me._idUsuarioConfirmacion
		End Get
		Set
			' value arrives as Nullable(Of Short), so an Integer variable must be converted with
			' CShort before assignment. The comparison then follows the same Nothing and value
			' rules as the Integer properties.
			If (Me._idUsuarioConfirmacion.Equals(value) = false) Then
				Me._idUsuarioConfirmacion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivo", DbType:="SmallInt")>  _
	Public Property idMotivo() As System.Nullable(Of Short)
		Get
			Return Me._idMotivo
		End Get
		Set
			If (Me._idMotivo.Equals(value) = false) Then
				Me._idMotivo = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalle", DbType:="VarChar(200)")>  _
	Public Property detalle() As String
		Get
			Return Me._detalle
		End Get
		Set
			If (String.Equals(Me._detalle, value) = false) Then
				Me._detalle = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantConfirmados", DbType:="Int")>  _
	Public Property cantConfirmados() As System.Nullable(Of Integer)
		Get
			Return Me._cantConfirmados
		End Get
		Set
			If (Me._cantConfirmados.Equals(value) = false) Then
				Me._cantConfirmados = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_accion", DbType:="TinyInt")>  _
	Public Property accion() As System.Nullable(Of Byte)
		Get
			Return Me._accion
		End Get
		Set
			' Equals here compares Byte to Byte, so a Nothing accion receiving 0 is a change and
			' is written.
			If (Me._accion.Equals(value) = false) Then
				Me._accion = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CantPendiente", DbType:="Int")>  _
	Public Property CantPendiente() As System.Nullable(Of Integer)
		Get
			Return Me._CantPendiente
		End Get
		Set
			If (Me._CantPendiente.Equals(value) = false) Then
				Me._CantPendiente = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Motivo", DbType:="VarChar(50)")>  _
	Public Property Motivo() As String
		Get
			Return Me._Motivo
		End Get
		Set
			If (String.Equals(Me._Motivo, value) = false) Then
				Me._Motivo = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Usuario", DbType:="VarChar(20)")>  _
	Public Property Usuario() As String
		Get
			Return Me._Usuario
		End Get
		Set
			If (String.Equals(Me._Usuario, value) = false) Then
				Me._Usuario = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int NOT NULL is the only DbType in this class without a nullable form, which is why the
	''' property type below is plain Integer.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idConfirmacion", DbType:="Int NOT NULL")>  _
	Public Property idConfirmacion() As Integer
		Get
			Return Me._idConfirmacion
		End Get
		Set
			' Plain = is enough because an Integer can never be Nothing. Testing the comparison
			' against False is the same as <>, so 7 over 7 skips the write and 7 over 8 assigns.
			If ((Me._idConfirmacion = value)  _
						= false) Then
				Me._idConfirmacion = value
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
End Class
