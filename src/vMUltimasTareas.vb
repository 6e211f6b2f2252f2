' Maps rows of the view dbo.vMUltimasTareas to objects that LINQ to SQL fills through the private
' fields named by each ColumnAttribute Storage. Most columns are nullable. idcoche,
' fechaCierrePrev, kmsCierrePrev, fechaCierreCorr and kmsCierreCorr are declared NOT NULL and
' mapped to plain Short, Date and Integer, so a loaded row always has them. No column carries
' IsPrimaryKey, so the DataContext treats the type as read-only and setters change only the
' in-memory object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMUltimasTareas")>  _
Public Class vMUltimasTareas
	
	''' <summary>
	''' SmallInt NOT NULL, so unlike the nullable idCoche of the other views this is a plain Short.
	''' It reads 0 on an instance made with New.
	''' </summary>
	Private _idcoche As Short
	
	Private _nroCoche As Nullable(Of Short)
	
	''' <summary>
	''' Here controlDias is a Bit mapped to Nullable(Of Boolean), while vMPreventivo maps a column
	''' of the same name as Int. Values from the two views need conversion before they can be
	''' compared.
	''' </summary>
	Private _controlDias As Nullable(Of Boolean)
	
	Private _kmsActuales As Nullable(Of Integer)
	
	Private _idTarea As Nullable(Of Short)
	
	Private _idTareaCheckList As Nullable(Of Integer)
	
	''' <summary>
	''' Nullable Boolean has three states: True, False and Nothing. In VB, an If revision Then test
	''' treats Nothing as False.
	''' </summary>
	Private _revision As Nullable(Of Boolean)
	
	Private _Descripcion As String
	
	Private _idRubro As Nullable(Of Short)
	
	Private _idEmpresa As Nullable(Of Short)
	
	Private _idLinea As Nullable(Of Short)
	
	Private _idCabecera As Nullable(Of Short)
	
	''' <summary>
	''' Non-nullable Date for a SmallDateTime NOT NULL column. An instance made with New holds
	''' Date.MinValue until assigned, which is below the range SmallDateTime can store.
	''' </summary>
	Private _fechaCierrePrev As Date
	
	Private _kmsCierrePrev As Integer
	
	Private _fechaCierreCorr As Date
	
	Private _kmsCierreCorr As Integer
	
	Private _frecuencia As Nullable(Of Integer)
	
	Private _kmsDecision As Nullable(Of Integer)
	
	Private _toleranciaAbajo As Nullable(Of Integer)
	
	Private _toleranciaArriba As Nullable(Of Integer)
	
	Private _kmsProxServ As Nullable(Of Integer)
	
	Private _enVenta As Nullable(Of Boolean)
	
	Private _multiplo As Nullable(Of Integer)
	
	''' <summary>
	''' Parameterless constructor that LINQ to SQL uses to create each row object before writing its
	''' fields.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idcoche", DbType:="SmallInt NOT NULL")>  _
	Public Property idcoche() As Short
		Get
			Return Me._idcoche
		End Get
		Set
			If ((Me._idcoche = value)  _
						= false) Then
				Me._idcoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_controlDias", DbType:="Bit")>  _
	Public Property controlDias() As Nullable(Of Boolean)
		Get
			Return Me._controlDias
		End Get
		Set
			If (Me._controlDias.Equals(value) = false) Then
				Me._controlDias = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsActuales", DbType:="Int")>  _
	Public Property kmsActuales() As Nullable(Of Integer)
		Get
			Return Me._kmsActuales
		End Get
		Set
			If (Me._kmsActuales.Equals(value) = false) Then
				Me._kmsActuales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTareaCheckList", DbType:="Int")>  _
	Public Property idTareaCheckList() As Nullable(Of Integer)
		Get
			Return Me._idTareaCheckList
		End Get
		Set
			If (Me._idTareaCheckList.Equals(value) = false) Then
				Me._idTareaCheckList = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_revision", DbType:="Bit")>  _
	Public Property revision() As Nullable(Of Boolean)
		Get
			Return Me._revision
		End Get
		Set
			If (Me._revision.Equals(value) = false) Then
				Me._revision = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me._Descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="SmallInt")>  _
	Public Property idRubro() As Nullable(Of Short)
		Get
			Return Me._idRubro
		End Get
		Set
			If (Me._idRubro.Equals(value) = false) Then
				Me._idRubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
	Public Property idEmpresa() As Nullable(Of Short)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierrePrev", DbType:="SmallDateTime NOT NULL")>  _
	Public Property fechaCierrePrev() As Date
		Get
			Return Me._fechaCierrePrev
		End Get
		Set
			' Shared Date.Equals compares tick counts only, so two dates with the same ticks but
			' different Kind count as equal and no write happens.
			If (Date.Equals(Me._fechaCierrePrev, value) = false) Then
				Me._fechaCierrePrev = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierrePrev", DbType:="Int NOT NULL")>  _
	Public Property kmsCierrePrev() As Integer
		Get
			Return Me._kmsCierrePrev
		End Get
		Set
			' Non-nullable, so this reads 0 rather than Nothing on an instance not loaded from the
			' view. The same holds for kmsCierreCorr.
			If ((Me._kmsCierrePrev = value)  _
						= false) Then
				Me._kmsCierrePrev = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierreCorr", DbType:="SmallDateTime NOT NULL")>  _
	Public Property fechaCierreCorr() As Date
		Get
			Return Me._fechaCierreCorr
		End Get
		Set
			' Same tick-only comparison as fechaCierrePrev. The Kind of an incoming value is kept
			' only when its ticks differ from the stored date.
			If (Date.Equals(Me._fechaCierreCorr, value) = false) Then
				Me._fechaCierreCorr = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierreCorr", DbType:="Int NOT NULL")>  _
	Public Property kmsCierreCorr() As Integer
		Get
			Return Me._kmsCierreCorr
		End Get
		Set
			If ((Me._kmsCierreCorr = value)  _
						= false) Then
				Me._kmsCierreCorr = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_frecuencia", DbType:="Int")>  _
	Public Property frecuencia() As Nullable(Of Integer)
		Get
			Return Me._frecuencia
		End Get
		Set
			If (Me._frecuencia.Equals(value) = false) Then
				Me._frecuencia = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsDecision", DbType:="Int")>  _
	Public Property kmsDecision() As Nullable(Of Integer)
		Get
			Return Me._kmsDecision
		End Get
		Set
			If (Me._kmsDecision.Equals(value) = false) Then
				Me._kmsDecision = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' toleranciaAbajo and toleranciaArriba are nullable, so a missing tolerance arrives as
	''' Nothing. In VB, kmsProxServ + toleranciaArriba is Nothing whenever either operand is
	''' Nothing; 15000 + Nothing gives Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_toleranciaAbajo", DbType:="Int")>  _
	Public Property toleranciaAbajo() As Nullable(Of Integer)
		Get
			Return Me._toleranciaAbajo
		End Get
		Set
			If (Me._toleranciaAbajo.Equals(value) = false) Then
				Me._toleranciaAbajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_toleranciaArriba", DbType:="Int")>  _
	Public Property toleranciaArriba() As Nullable(Of Integer)
		Get
			Return Me._toleranciaArriba
		End Get
		Set
			If (Me._toleranciaArriba.Equals(value) = false) Then
				Me._toleranciaArriba = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' kmsProxServ is nullable, and VB comparisons with it are lifted. kmsActuales &gt; kmsProxServ
	''' yields Nothing when either side is Nothing, and an If on that result takes the False branch.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsProxServ", DbType:="Int")>  _
	Public Property kmsProxServ() As Nullable(Of Integer)
		Get
			Return Me._kmsProxServ
		End Get
		Set
			If (Me._kmsProxServ.Equals(value) = false) Then
				Me._kmsProxServ = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' enVenta is a nullable Bit. A filter that tests enVenta = False excludes rows where it is
	''' Nothing, since the comparison itself is Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enVenta", DbType:="Bit")>  _
	Public Property enVenta() As Nullable(Of Boolean)
		Get
			Return Me._enVenta
		End Get
		Set
			If (Me._enVenta.Equals(value) = false) Then
				Me._enVenta = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like frecuencia, multiplo propagates Nothing through arithmetic. frecuencia * multiplo with
	''' multiplo Nothing yields Nothing, not frecuencia.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_multiplo", DbType:="Int")>  _
	Public Property multiplo() As Nullable(Of Integer)
		Get
			Return Me._multiplo
		End Get
		Set
			If (Me._multiplo.Equals(value) = false) Then
				Me._multiplo = value
			End If
		End Set
	End Property
End Class
