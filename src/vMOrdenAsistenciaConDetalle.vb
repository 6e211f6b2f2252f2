' Maps each row of the view dbo.vMOrdenAsistenciaConDetalle onto an object for LINQ to SQL, one
' property per column, with Storage naming the private field that receives the value when a row is
' loaded. Id and Finalizada are the only NOT NULL value columns and use plain Integer and Short.
' Every other number or date is Nullable, and every text column is a String that holds Nothing for
' a NULL. Each setter compares the incoming value with the stored one before assigning. No member
' is a primary key, so a DataContext returns these rows for reading only, without change tracking.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vMOrdenAsistenciaConDetalle")> _
Public Class vMOrdenAsistenciaConDetalle
	
	''' <summary>
	''' _Id is Integer rather than Nullable because the column is Int NOT NULL, and it reads 0 on an
	''' instance made with New.
	''' </summary>
	Private _Id As Integer
	
	Private _Fecha As System.Nullable(Of Date)
	
	Private _Interno As System.Nullable(Of Short)
	
	Private _Cabecera As System.Nullable(Of Short)
	
	Private _LegajoChofer As System.Nullable(Of Integer)
	
	Private _IdOrdenReparacion As System.Nullable(Of Integer)
	
	Private _Tipo As System.Nullable(Of Integer)
	
	Private _Estado As System.Nullable(Of Integer)
	
	Private _Empresa As System.Nullable(Of Integer)
	
	Private _Detalle As String
	
	Private _TelefonoChofer As String
	
	Private _LegajoAuxiliador As System.Nullable(Of Integer)
	
	Private _Remolque As System.Nullable(Of Short)
	
	Private _PerdidaKilometros As System.Nullable(Of Short)
	
	Private _Taller As String
	
	Private _MotivoSistema As System.Nullable(Of Integer)
	
	Private _MotivoSubsistema As System.Nullable(Of Integer)
	
	Private _MotivoComponente As System.Nullable(Of Integer)
	
	Private _OtroMotivo As String
	
	Private _Causa As String
	
	Private _Recomendacion As String
	
	Private _Finalizada As Short
	
	Private _FechaFinalizada As System.Nullable(Of Date)
	
	Private _FechaUltimaModificacion As System.Nullable(Of Date)
	
	Private _UsuarioFinalizada As String
	
	Private _UsuarioUltimaModificacion As String
	
	Private _ApellidoChofer As String
	
	Private _Sistema As String
	
	Private _Subsistema As String
	
	Private _Componente As String
	
	Private _NombreCabecera As String
	
	Private _Linea As System.Nullable(Of Short)
	
	Private _CodigoTipo As String
	
	''' <summary>
	''' Loading calls this parameterless constructor and then fills the fields directly through
	''' Storage, so logic placed in the setters would not run for values loaded from the view.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="Int NOT NULL")>  _
	Public Property Id() As Integer
		Get
			Return Me._Id
		End Get
		Set
			' On Integer and Short fields the guard is a plain = comparison, so setting Id to its
			' current value, say 8 over 8, leaves the field untouched.
			If ((Me._Id = value)  _
						= false) Then
				Me._Id = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime holds whole minutes, so a Fecha with seconds is rounded when stored in the
	''' column and will not compare equal to the original Date after a reload.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fecha", DbType:="SmallDateTime")>  _
	Public Property Fecha() As System.Nullable(Of Date)
		Get
			Return Me._Fecha
		End Get
		Set
			If (Me._Fecha.Equals(value) = false) Then
				Me._Fecha = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Interno, Cabecera, Remolque, PerdidaKilometros and Linea are SmallInt, mapped to Nullable(Of
	''' Short). A Short holds at most 32767, so values need widening to Integer before arithmetic
	''' that could exceed that limit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="SmallInt")>  _
	Public Property Interno() As System.Nullable(Of Short)
		Get
			Return Me._Interno
		End Get
		Set
			' Nullable.Equals makes two empty values equal, so assigning Nothing to an empty
			' Interno does nothing, while assigning 15 to it stores 15.
			If (Me._Interno.Equals(value) = false) Then
				Me._Interno = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cabecera", DbType:="SmallInt")>  _
	Public Property Cabecera() As System.Nullable(Of Short)
		Get
			Return Me._Cabecera
		End Get
		Set
			If (Me._Cabecera.Equals(value) = false) Then
				Me._Cabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoChofer", DbType:="Int")>  _
	Public Property LegajoChofer() As System.Nullable(Of Integer)
		Get
			Return Me._LegajoChofer
		End Get
		Set
			If (Me._LegajoChofer.Equals(value) = false) Then
				Me._LegajoChofer = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdOrdenReparacion", DbType:="Int")>  _
	Public Property IdOrdenReparacion() As System.Nullable(Of Integer)
		Get
			Return Me._IdOrdenReparacion
		End Get
		Set
			If (Me._IdOrdenReparacion.Equals(value) = false) Then
				Me._IdOrdenReparacion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tipo", DbType:="Int")>  _
	Public Property Tipo() As System.Nullable(Of Integer)
		Get
			Return Me._Tipo
		End Get
		Set
			If (Me._Tipo.Equals(value) = false) Then
				Me._Tipo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="Int")>  _
	Public Property Estado() As System.Nullable(Of Integer)
		Get
			Return Me._Estado
		End Get
		Set
			If (Me._Estado.Equals(value) = false) Then
				Me._Estado = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Empresa is mapped as Int here, whereas idEmpresa in the other two view classes is SmallInt
	''' mapped to Short, so joining on them in memory needs a conversion.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="Int")>  _
	Public Property Empresa() As System.Nullable(Of Integer)
		Get
			Return Me._Empresa
		End Get
		Set
			If (Me._Empresa.Equals(value) = false) Then
				Me._Empresa = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text columns use the shared String.Equals, an ordinal, case-sensitive comparison that
	''' accepts Nothing. "Motor" over "motor" is stored as a change, and so is Nothing over "".
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(100)")>  _
	Public Property Detalle() As String
		Get
			Return Me._Detalle
		End Get
		Set
			If (String.Equals(Me._Detalle, value) = false) Then
				Me._Detalle = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not enforce the declared widths, such as VarChar(50) here or VarChar(250)
	''' for Taller, so longer text stays in the object as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelefonoChofer", DbType:="VarChar(50)")>  _
	Public Property TelefonoChofer() As String
		Get
			Return Me._TelefonoChofer
		End Get
		Set
			If (String.Equals(Me._TelefonoChofer, value) = false) Then
				Me._TelefonoChofer = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoAuxiliador", DbType:="Int")>  _
	Public Property LegajoAuxiliador() As System.Nullable(Of Integer)
		Get
			Return Me._LegajoAuxiliador
		End Get
		Set
			If (Me._LegajoAuxiliador.Equals(value) = false) Then
				Me._LegajoAuxiliador = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Remolque", DbType:="SmallInt")>  _
	Public Property Remolque() As System.Nullable(Of Short)
		Get
			Return Me._Remolque
		End Get
		Set
			If (Me._Remolque.Equals(value) = false) Then
				Me._Remolque = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PerdidaKilometros", DbType:="SmallInt")>  _
	Public Property PerdidaKilometros() As System.Nullable(Of Short)
		Get
			Return Me._PerdidaKilometros
		End Get
		Set
			If (Me._PerdidaKilometros.Equals(value) = false) Then
				Me._PerdidaKilometros = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Taller", DbType:="VarChar(250)")>  _
	Public Property Taller() As String
		Get
			Return Me._Taller
		End Get
		Set
			If (String.Equals(Me._Taller, value) = false) Then
				Me._Taller = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' MotivoSistema, MotivoSubsistema and MotivoComponente are nullable Int columns that sit
	''' beside the text columns Sistema, Subsistema and Componente further down. The class keeps
	''' them separate and does not derive one from the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoSistema", DbType:="Int")>  _
	Public Property MotivoSistema() As System.Nullable(Of Integer)
		Get
			Return Me._MotivoSistema
		End Get
		Set
			If (Me._MotivoSistema.Equals(value) = false) Then
				Me._MotivoSistema = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoSubsistema", DbType:="Int")>  _
	Public Property MotivoSubsistema() As System.Nullable(Of Integer)
		Get
			Return Me._MotivoSubsistema
		End Get
		Set
			If (Me._MotivoSubsistema.Equals(value) = false) Then
				Me._MotivoSubsistema = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoComponente", DbType:="Int")>  _
	Public Property MotivoComponente() As System.Nullable(Of Integer)
		Get
			Return Me._MotivoComponente
		End Get
		Set
			If (Me._MotivoComponente.Equals(value) = false) Then
				Me._MotivoComponente = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OtroMotivo", DbType:="VarChar(100)")>  _
	Public Property OtroMotivo() As String
		Get
			Return Me._OtroMotivo
		End Get
		Set
			If (String.Equals(Me._OtroMotivo, value) = false) Then
				Me._OtroMotivo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Causa", DbType:="VarChar(100)")>  _
	Public Property Causa() As String
		Get
			Return Me._Causa
		End Get
		Set
			If (String.Equals(Me._Causa, value) = false) Then
				Me._Causa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Recomendacion", DbType:="VarChar(100)")>  _
	Public Property Recomendacion() As String
		Get
			Return Me._Recomendacion
		End Get
		Set
			If (String.Equals(Me._Recomendacion, value) = false) Then
				Me._Recomendacion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Finalizada is SmallInt NOT NULL held as a plain Short, so it is never Nothing. It starts at
	''' 0 on a new instance, and the class gives no meaning to its values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Finalizada", DbType:="SmallInt NOT NULL")>  _
	Public Property Finalizada() As Short
		Get
			Return Me._Finalizada
		End Get
		Set
			If ((Me._Finalizada = value)  _
						= false) Then
				Me._Finalizada = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' FechaFinalizada and FechaUltimaModificacion are nullable SmallDateTime columns that read
	''' Nothing when the view has no date. Check HasValue before using .Value, which throws on an
	''' empty Nullable.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaFinalizada", DbType:="SmallDateTime")>  _
	Public Property FechaFinalizada() As System.Nullable(Of Date)
		Get
			Return Me._FechaFinalizada
		End Get
		Set
			If (Me._FechaFinalizada.Equals(value) = false) Then
				Me._FechaFinalizada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaUltimaModificacion", DbType:="SmallDateTime")>  _
	Public Property FechaUltimaModificacion() As System.Nullable(Of Date)
		Get
			Return Me._FechaUltimaModificacion
		End Get
		Set
			If (Me._FechaUltimaModificacion.Equals(value) = false) Then
				Me._FechaUltimaModificacion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' UsuarioFinalizada and UsuarioUltimaModificacion are VarChar(50) and may be Nothing. The
	''' class does not tie them to FechaFinalizada or FechaUltimaModificacion, so one can be set
	''' while its partner stays empty.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioFinalizada", DbType:="VarChar(50)")>  _
	Public Property UsuarioFinalizada() As String
		Get
			Return Me._UsuarioFinalizada
		End Get
		Set
			If (String.Equals(Me._UsuarioFinalizada, value) = false) Then
				Me._UsuarioFinalizada = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioUltimaModificacion", DbType:="VarChar(50)")>  _
	Public Property UsuarioUltimaModificacion() As String
		Get
			Return Me._UsuarioUltimaModificacion
		End Get
		Set
			If (String.Equals(Me._UsuarioUltimaModificacion, value) = false) Then
				Me._UsuarioUltimaModificacion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApellidoChofer", DbType:="VarChar(100)")>  _
	Public Property ApellidoChofer() As String
		Get
			Return Me._ApellidoChofer
		End Get
		Set
			If (String.Equals(Me._ApellidoChofer, value) = false) Then
				Me._ApellidoChofer = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sistema", DbType:="VarChar(50)")>  _
	Public Property Sistema() As String
		Get
			Return Me._Sistema
		End Get
		Set
			If (String.Equals(Me._Sistema, value) = false) Then
				Me._Sistema = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Subsistema", DbType:="VarChar(50)")>  _
	Public Property Subsistema() As String
		Get
			Return Me._Subsistema
		End Get
		Set
			If (String.Equals(Me._Subsistema, value) = false) Then
				Me._Subsistema = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Componente", DbType:="VarChar(50)")>  _
	Public Property Componente() As String
		Get
			Return Me._Componente
		End Get
		Set
			If (String.Equals(Me._Componente, value) = false) Then
				Me._Componente = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreCabecera", DbType:="VarChar(50)")>  _
	Public Property NombreCabecera() As String
		Get
			Return Me._NombreCabecera
		End Get
		Set
			If (String.Equals(Me._NombreCabecera, value) = false) Then
				Me._NombreCabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Linea", DbType:="SmallInt")>  _
	Public Property Linea() As System.Nullable(Of Short)
		Get
			Return Me._Linea
		End Get
		Set
			If (Me._Linea.Equals(value) = false) Then
				Me._Linea = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CodigoTipo is text while Tipo above is a nullable Int, and the class stores both as loaded
	''' with no link between them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodigoTipo", DbType:="VarChar(50)")>  _
	Public Property CodigoTipo() As String
		Get
			Return Me._CodigoTipo
		End Get
		Set
			If (String.Equals(Me._CodigoTipo, value) = false) Then
				Me._CodigoTipo = value
			End If
		End Set
	End Property
End Class
