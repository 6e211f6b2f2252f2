''' <summary>
''' Maps rows of dbo.vStMantOrden onto objects through LINQ to SQL. Each Column attribute ties a
''' property to the private field named in Storage, which the mapper fills directly without calling
''' the setter. Int columns declared NOT NULL become plain Integers and the rest become nullable;
''' the two Bit columns become nullable Booleans. Setters store a value only when it differs and
''' raise no notification, and with no primary key declared, LINQ to SQL treats the type as
''' read-only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vStMantOrden")>  _
Public Class vStMantOrden
	''' <summary>
	''' LINQ to SQL calls this public parameterless constructor to create one instance per row.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Int NOT NULL, so _nroOrden, like _idTaller, _idCoche and _idEmpresa, reads 0 on an instance
	''' the mapper has not filled.
	''' </summary>
	Private _nroOrden As Integer
	
	''' <summary>
	''' DateTime keeps sub-second parts, unlike the SmallDateTime columns elsewhere; both this date
	''' and _fechaCierre may be NULL.
	''' </summary>
	Private _fechaInicio As System.Nullable(Of Date)
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _idTaller As Integer
	
	Private _idLegajo As System.Nullable(Of Integer)
	
	''' <summary>
	''' VarChar(3000) is the widest string column in this class, and this code reads the value as a
	''' single String without trimming or truncating it.
	''' </summary>
	Private _Observaciones As String
	
	Private _idCoche As Integer
	
	''' <summary>
	''' Bit NULL gives three states (True, False or Nothing), and reading Value while it is Nothing
	''' throws InvalidOperationException.
	''' </summary>
	Private _estado As System.Nullable(Of Boolean)
	
	Private _Impreso As System.Nullable(Of Boolean)
	
	Private _Tropa As System.Nullable(Of Integer)
	
	Private _Encargado As System.Nullable(Of Integer)
	
	Private _Informante As String
	
	Private _idMecanico As System.Nullable(Of Integer)
	
	Private _idUsuario As System.Nullable(Of Integer)
	
	Private _idEmpresa As Integer
	
	Private _idLinea As System.Nullable(Of Integer)
	
	''' <summary>
	''' VarChar(201) is shared by Legajo, Mecanico and Usuario. These are separate columns, and
	''' nothing here keeps them in step with idLegajo, idMecanico or idUsuario.
	''' </summary>
	Private _Legajo As String
	
	Private _Mecanico As String
	
	Private _Usuario As String
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOrden", DBType:="Int NOT NULL")>  _
	Public Property nroOrden() As Integer
		Get
			Return Me._nroOrden
		End Get
		Set
			If ((Me._nroOrden = value)  _
						= false) Then
				Me._nroOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaInicio", DBType:="DateTime")>  _
	Public Property fechaInicio() As System.Nullable(Of Date)
		Get
			Return Me._fechaInicio
		End Get
		Set
			' Nullable.Equals treats Nothing and Nothing as equal, so clearing a date that is
			' already empty skips the write.
			If (Me._fechaInicio.Equals(value) = false) Then
				Me._fechaInicio = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DBType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTaller", DBType:="Int NOT NULL")>  _
	Public Property idTaller() As Integer
		Get
			Return Me._idTaller
		End Get
		Set
			If ((Me._idTaller = value)  _
						= false) Then
				Me._idTaller = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLegajo", DBType:="Int")>  _
	Public Property idLegajo() As System.Nullable(Of Integer)
		Get
			Return Me._idLegajo
		End Get
		Set
			If (Me._idLegajo.Equals(value) = false) Then
				Me._idLegajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Observaciones", DBType:="VarChar(3000)")>  _
	Public Property Observaciones() As String
		Get
			Return Me._Observaciones
		End Get
		Set
			If (String.Equals(Me._Observaciones, value) = false) Then
				Me._Observaciones = value
			End If
		End Set
	End Property
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DBType:="Bit")>  _
	Public Property estado() As System.Nullable(Of Boolean)
		Get
			Return Me._estado
		End Get
		Set
			' For Nullable(Of Boolean), False and Nothing differ, so assigning False to a field
			' holding Nothing is written.
			If (Me._estado.Equals(value) = false) Then
				Me._estado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Impreso", DBType:="Bit")>  _
	Public Property Impreso() As System.Nullable(Of Boolean)
		Get
			Return Me._Impreso
		End Get
		Set
			If (Me._Impreso.Equals(value) = false) Then
				Me._Impreso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tropa", DBType:="Int")>  _
	Public Property Tropa() As System.Nullable(Of Integer)
		Get
			Return Me._Tropa
		End Get
		Set
			If (Me._Tropa.Equals(value) = false) Then
				Me._Tropa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Encargado", DBType:="Int")>  _
	Public Property Encargado() As System.Nullable(Of Integer)
		Get
			Return Me._Encargado
		End Get
		Set
			If (Me._Encargado.Equals(value) = false) Then
				Me._Encargado = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Informante", DBType:="VarChar(100)")>  _
	Public Property Informante() As String
		Get
			Return Me._Informante
		End Get
		Set
			If (String.Equals(Me._Informante, value) = false) Then
				Me._Informante = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DBType:="Int")>  _
	Public Property idMecanico() As System.Nullable(Of Integer)
		Get
			Return Me._idMecanico
		End Get
		Set
			If (Me._idMecanico.Equals(value) = false) Then
				Me._idMecanico = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DBType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DBType:="Int NOT NULL")>  _
	Public Property idEmpresa() As Integer
		Get
			Return Me._idEmpresa
		End Get
		Set
			' This uses = on a plain Integer, so assigning 0 to a fresh instance changes nothing
			' because the field already starts at 0.
			If ((Me._idEmpresa = value)  _
						= false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DBType:="Int")>  _
	Public Property idLinea() As System.Nullable(Of Integer)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Legajo", DBType:="VarChar(201)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mecanico", DBType:="VarChar(201)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Usuario", DBType:="VarChar(201)")>  _
	Public Property Usuario() As String
		Get
			Return Me._Usuario
		End Get
		Set
			' The comparison is ordinal and case-sensitive: "abc" over "ABC" is stored as a
			' change.
			If (String.Equals(Me._Usuario, value) = false) Then
				Me._Usuario = value
			End If
		End Set
	End Property
End Class
