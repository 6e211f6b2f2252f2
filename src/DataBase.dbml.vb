' Maps rows of several dbo views or tables onto plain LINQ to SQL entity classes, so a DataContext
' can query them through GetTable(Of T) and turn each row into one object. Each class carries a
' TableAttribute naming its source, and each property carries a ColumnAttribute whose Storage
' argument names the private field that LINQ to SQL writes directly while reading a row, so
' loading never runs the setters. The setters are reached only from application code and assign
' only when the new value differs from the stored one. No column is marked IsPrimaryKey, so a
' DataContext treats these types as read-only and refuses inserts, updates and deletes through
' SubmitChanges.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping



''' <summary>
''' One object per row of dbo.vDenunciasHistorial, with 43 mapped columns. With no key column, LINQ
''' to SQL keeps no identity cache for this type, so each query builds fresh objects and two rows
''' with equal values stay separate instances.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vDenunciasHistorial")>  _
Public Class vDenunciasHistorial
	Inherits Object
	
	''' <summary>
	''' Each private field is the target of the Storage name on its property. Renaming a field
	''' without changing that Storage string compiles but fails at run time when the mapping is
	''' first built.
	''' </summary>
	Private _UserName As String
	
	Private _Hour As String
	
	''' <summary>
	''' Nullable because the SmallDateTime column allows NULL. A NULL in the row arrives as a
	''' Nullable without a value rather than raising an error.
	''' </summary>
	Private _Date As System.Nullable(Of Date)
	
	Private _Description As String
	
	Private _Domain As String
	
	''' <summary>
	''' Value type backing an Int NOT NULL column. A freshly constructed object holds 0 here until a
	''' row or caller fills it.
	''' </summary>
	Private _CanTransit As Integer
	
	Private _Driverinjury As String
	
	Private _internalNumber As System.Nullable(Of Integer)
	
	Private _DriverFile As System.Nullable(Of Integer)
	
	Private _DamageVehicle As String
	
	Private _State As String
	
	Private _City As String
	
	Private _PostalCode As System.Nullable(Of Short)
	
	Private _Street As String
	
	Private _StreetNumber As System.Nullable(Of Integer)
	
	Private _Streetintersection As System.Nullable(Of Integer)
	
	Private _StreetState As String
	
	Private _LightsOn As String
	
	Private _StreetUniqueWay As String
	
	Private _Weather As String
	
	Private _BocinaTouched As String
	
	Private _Visibility As String
	
	Private _summaryStarted As System.Nullable(Of Integer)
	
	Private _judge As System.Nullable(Of Integer)
	
	Private _secretary As System.Nullable(Of Integer)
	
	Private _InterferedSame As String
	
	Private _InterferedFireFighters As String
	
	Private _FireFightersDepartment As String
	
	Private _PoliceRecord As System.Nullable(Of Integer)
	
	Private _PoliceStation As System.Nullable(Of Integer)
	
	Private _PoliceFrom As System.Nullable(Of Integer)
	
	Private _FechaParte As System.Nullable(Of Date)
	
	''' <summary>
	''' Non-nullable Integer, so it reads as 0 on a new instance, as _CanTransit does.
	''' </summary>
	Private _NroParteInterno As Integer
	
	Private _estadoEnvioMasivo As System.Nullable(Of Short)
	
	Private _fechaEnvioMasivo As System.Nullable(Of Date)
	
	Private _errorEnvioMasivo As String
	
	Private _denunciaEnvioMasivo As System.Nullable(Of Integer)
	
	Private _Interno As System.Nullable(Of Integer)
	
	Private _Linea As System.Nullable(Of Short)
	
	Private _empresa As String
	
	Private _idEmpresa As System.Nullable(Of Integer)
	
	Private _Estado As System.Nullable(Of Short)
	
	Private _siniestro As System.Nullable(Of Integer)
	
	''' <summary>
	''' LINQ to SQL needs a public parameterless constructor to create the object before it fills
	''' the storage fields. Until then every String and Nullable field is Nothing and every Integer
	''' is 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' No Name argument, so the column name is taken from the property name. The DbType VarChar(50)
	''' informs schema generation and parameter typing. The setter itself does not trim or check
	''' length, so a longer string stays whole in memory.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="VarChar(50)")>  _
	Public Property UserName() As String
		Get
			Return Me._UserName
		End Get
		Set
			' String.Equals compares ordinally and case-sensitively and accepts Nothing on either
			' side. Nothing over Nothing is skipped. Nothing versus an empty string counts as
			' different and assigns. Writing "abc" over "ABC" also assigns.
			If (String.Equals(Me._UserName, value) = false) Then
				Me._UserName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds text of up to 11 characters rather than a time type, so ordering compares characters:
	''' "9:05" sorts after "10:00" because "9" is greater than "1".
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Hour", DbType:="VarChar(11)")>  _
	Public Property Hour() As String
		Get
			Return Me._Hour
		End Get
		Set
			If (String.Equals(Me._Hour, value) = false) Then
				Me._Hour = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date is a Visual Basic keyword, so the property name is bracketed. Name:="Date" fixes the
	''' column name explicitly instead of relying on the member name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Date", Storage:="_Date", DbType:="SmallDateTime")>  _
	Public Property [Date]() As System.Nullable(Of Date)
		Get
			Return Me._Date
		End Get
		Set
			' Nullable(Of Date).Equals treats two empty values as equal and an empty value against
			' a set one as unequal. It compares two set values by their full ticks. The column is
			' SmallDateTime, so the database keeps minutes only and seconds set here are not kept
			' there.
			If (Me._Date.Equals(value) = false) Then
				Me._Date = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="VarChar(1000)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me._Description = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Domain", DbType:="VarChar(10)")>  _
	Public Property Domain() As String
		Get
			Return Me._Domain
		End Get
		Set
			If (String.Equals(Me._Domain, value) = false) Then
				Me._Domain = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Value-type property, so CanBeNull is not needed; a NULL can never be represented in it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CanTransit", DbType:="Int NOT NULL")>  _
	Public Property CanTransit() As Integer
		Get
			Return Me._CanTransit
		End Get
		Set
			' The inner comparison is wrapped in "= false", which reads as "not equal". For
			' example, stored 3 and value 3 skip the assignment, while stored 3 and value 4 assign
			' 4.
			If ((Me._CanTransit = value)  _
						= false) Then
				Me._CanTransit = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=false tells LINQ to SQL the column is never NULL, but the String property still
	''' accepts Nothing because the setter performs no check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Driverinjury", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property Driverinjury() As String
		Get
			Return Me._Driverinjury
		End Get
		Set
			If (String.Equals(Me._Driverinjury, value) = false) Then
				Me._Driverinjury = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_internalNumber", DbType:="Int")>  _
	Public Property internalNumber() As System.Nullable(Of Integer)
		Get
			Return Me._internalNumber
		End Get
		Set
			' Stored Nothing and value 5 are unequal, so 5 is assigned. Stored 5 and value Nothing
			' are also unequal, so the field is cleared.
			If (Me._internalNumber.Equals(value) = false) Then
				Me._internalNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DriverFile", DbType:="Int")>  _
	Public Property DriverFile() As System.Nullable(Of Integer)
		Get
			Return Me._DriverFile
		End Get
		Set
			If (Me._DriverFile.Equals(value) = false) Then
				Me._DriverFile = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Free text of up to 300 characters in the database. The setter stores whatever length it
	''' receives.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DamageVehicle", DbType:="VarChar(300)")>  _
	Public Property DamageVehicle() As String
		Get
			Return Me._DamageVehicle
		End Get
		Set
			If (String.Equals(Me._DamageVehicle, value) = false) Then
				Me._DamageVehicle = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_State", DbType:="VarChar(20)")>  _
	Public Property State() As String
		Get
			Return Me._State
		End Get
		Set
			If (String.Equals(Me._State, value) = false) Then
				Me._State = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_City", DbType:="VarChar(50)")>  _
	Public Property City() As String
		Get
			Return Me._City
		End Get
		Set
			If (String.Equals(Me._City, value) = false) Then
				Me._City = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, whose range is -32768 to 32767. A number such as 40000 cannot be
	''' held here, and a CShort conversion from an Integer of that size throws OverflowException
	''' before the setter runs.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostalCode", DbType:="SmallInt")>  _
	Public Property PostalCode() As System.Nullable(Of Short)
		Get
			Return Me._PostalCode
		End Get
		Set
			If (Me._PostalCode.Equals(value) = false) Then
				Me._PostalCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Street", DbType:="VarChar(150)")>  _
	Public Property Street() As String
		Get
			Return Me._Street
		End Get
		Set
			If (String.Equals(Me._Street, value) = false) Then
				Me._Street = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' StreetNumber and Streetintersection are both nullable Int columns. An empty value means the
	''' row had NULL, not 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StreetNumber", DbType:="Int")>  _
	Public Property StreetNumber() As System.Nullable(Of Integer)
		Get
			Return Me._StreetNumber
		End Get
		Set
			If (Me._StreetNumber.Equals(value) = false) Then
				Me._StreetNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Streetintersection", DbType:="Int")>  _
	Public Property Streetintersection() As System.Nullable(Of Integer)
		Get
			Return Me._Streetintersection
		End Get
		Set
			If (Me._Streetintersection.Equals(value) = false) Then
				Me._Streetintersection = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' StreetState is the first of several VarChar(11) NOT NULL text columns with the same mapping.
	''' They are kept as raw strings with no conversion to an enumeration or Boolean in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StreetState", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property StreetState() As String
		Get
			Return Me._StreetState
		End Get
		Set
			If (String.Equals(Me._StreetState, value) = false) Then
				Me._StreetState = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LightsOn", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property LightsOn() As String
		Get
			Return Me._LightsOn
		End Get
		Set
			If (String.Equals(Me._LightsOn, value) = false) Then
				Me._LightsOn = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StreetUniqueWay", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property StreetUniqueWay() As String
		Get
			Return Me._StreetUniqueWay
		End Get
		Set
			If (String.Equals(Me._StreetUniqueWay, value) = false) Then
				Me._StreetUniqueWay = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Weather", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property Weather() As String
		Get
			Return Me._Weather
		End Get
		Set
			If (String.Equals(Me._Weather, value) = false) Then
				Me._Weather = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same VarChar(11) NOT NULL text mapping as the columns around it. The property name is used
	''' as the column name as it stands.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BocinaTouched", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property BocinaTouched() As String
		Get
			Return Me._BocinaTouched
		End Get
		Set
			If (String.Equals(Me._BocinaTouched, value) = false) Then
				Me._BocinaTouched = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Visibility", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property Visibility() As String
		Get
			Return Me._Visibility
		End Get
		Set
			If (String.Equals(Me._Visibility, value) = false) Then
				Me._Visibility = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' summaryStarted, judge and secretary are nullable Int columns. An unset value and 0 are
	''' distinct states that callers must test separately.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_summaryStarted", DbType:="Int")>  _
	Public Property summaryStarted() As System.Nullable(Of Integer)
		Get
			Return Me._summaryStarted
		End Get
		Set
			If (Me._summaryStarted.Equals(value) = false) Then
				Me._summaryStarted = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_judge", DbType:="Int")>  _
	Public Property judge() As System.Nullable(Of Integer)
		Get
			Return Me._judge
		End Get
		Set
			If (Me._judge.Equals(value) = false) Then
				Me._judge = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_secretary", DbType:="Int")>  _
	Public Property secretary() As System.Nullable(Of Integer)
		Get
			Return Me._secretary
		End Get
		Set
			If (Me._secretary.Equals(value) = false) Then
				Me._secretary = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' InterferedSame, InterferedFireFighters and FireFightersDepartment repeat the VarChar(11) NOT
	''' NULL text pattern.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InterferedSame", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property InterferedSame() As String
		Get
			Return Me._InterferedSame
		End Get
		Set
			If (String.Equals(Me._InterferedSame, value) = false) Then
				Me._InterferedSame = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InterferedFireFighters", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property InterferedFireFighters() As String
		Get
			Return Me._InterferedFireFighters
		End Get
		Set
			If (String.Equals(Me._InterferedFireFighters, value) = false) Then
				Me._InterferedFireFighters = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FireFightersDepartment", DbType:="VarChar(11) NOT NULL", CanBeNull:=false)>  _
	Public Property FireFightersDepartment() As String
		Get
			Return Me._FireFightersDepartment
		End Get
		Set
			If (String.Equals(Me._FireFightersDepartment, value) = false) Then
				Me._FireFightersDepartment = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' PoliceRecord, PoliceStation and PoliceFrom are nullable Int columns whose setters compare
	''' through Nullable.Equals before assigning.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PoliceRecord", DbType:="Int")>  _
	Public Property PoliceRecord() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceRecord
		End Get
		Set
			If (Me._PoliceRecord.Equals(value) = false) Then
				Me._PoliceRecord = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PoliceStation", DbType:="Int")>  _
	Public Property PoliceStation() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceStation
		End Get
		Set
			If (Me._PoliceStation.Equals(value) = false) Then
				Me._PoliceStation = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PoliceFrom", DbType:="Int")>  _
	Public Property PoliceFrom() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceFrom
		End Get
		Set
			If (Me._PoliceFrom.Equals(value) = false) Then
				Me._PoliceFrom = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime again, so minute precision applies to FechaParte as it does to Date.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaParte", DbType:="SmallDateTime")>  _
	Public Property FechaParte() As System.Nullable(Of Date)
		Get
			Return Me._FechaParte
		End Get
		Set
			If (Me._FechaParte.Equals(value) = false) Then
				Me._FechaParte = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int NOT NULL but not declared IsPrimaryKey. LINQ to SQL therefore does not use it to
	''' identify rows, and duplicates of the same number come back as separate objects.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NroParteInterno", DbType:="Int NOT NULL")>  _
	Public Property NroParteInterno() As Integer
		Get
			Return Me._NroParteInterno
		End Get
		Set
			If ((Me._NroParteInterno = value)  _
						= false) Then
				Me._NroParteInterno = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' estadoEnvioMasivo, fechaEnvioMasivo, errorEnvioMasivo and denunciaEnvioMasivo are four
	''' independent nullable columns. Nothing in this class keeps them consistent with each other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estadoEnvioMasivo", DbType:="SmallInt")>  _
	Public Property estadoEnvioMasivo() As System.Nullable(Of Short)
		Get
			Return Me._estadoEnvioMasivo
		End Get
		Set
			If (Me._estadoEnvioMasivo.Equals(value) = false) Then
				Me._estadoEnvioMasivo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaEnvioMasivo", DbType:="SmallDateTime")>  _
	Public Property fechaEnvioMasivo() As System.Nullable(Of Date)
		Get
			Return Me._fechaEnvioMasivo
		End Get
		Set
			If (Me._fechaEnvioMasivo.Equals(value) = false) Then
				Me._fechaEnvioMasivo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Error text of up to 500 characters. Nothing and an empty string are different values to the
	''' setter's String.Equals check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_errorEnvioMasivo", DbType:="VarChar(500)")>  _
	Public Property errorEnvioMasivo() As String
		Get
			Return Me._errorEnvioMasivo
		End Get
		Set
			If (String.Equals(Me._errorEnvioMasivo, value) = false) Then
				Me._errorEnvioMasivo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_denunciaEnvioMasivo", DbType:="Int")>  _
	Public Property denunciaEnvioMasivo() As System.Nullable(Of Integer)
		Get
			Return Me._denunciaEnvioMasivo
		End Get
		Set
			If (Me._denunciaEnvioMasivo.Equals(value) = false) Then
				Me._denunciaEnvioMasivo = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Interno and internalNumber are separate nullable Int columns, each with its own storage
	''' field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="Int")>  _
	Public Property Interno() As System.Nullable(Of Integer)
		Get
			Return Me._Interno
		End Get
		Set
			If (Me._Interno.Equals(value) = false) Then
				Me._Interno = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt as nullable Short. The same column name and type also appear in vHistorico.
	''' </summary>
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
	''' empresa is text here, while idEmpresa below is a nullable Int. In vLegajo, Empresa is a
	''' non-nullable Integer, so joining across these classes needs a matching conversion.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_empresa", DbType:="VarChar(50)")>  _
	Public Property empresa() As String
		Get
			Return Me._empresa
		End Get
		Set
			If (String.Equals(Me._empresa, value) = false) Then
				Me._empresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="Int")>  _
	Public Property idEmpresa() As System.Nullable(Of Integer)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Short for the SmallInt column Estado. Value comparison applies, so assigning the
	''' same number again is skipped.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="SmallInt")>  _
	Public Property Estado() As System.Nullable(Of Short)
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
	''' Last mapped column of the class, following the same nullable Int pattern.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_siniestro", DbType:="Int")>  _
	Public Property siniestro() As System.Nullable(Of Integer)
		Get
			Return Me._siniestro
		End Get
		Set
			If (Me._siniestro.Equals(value) = false) Then
				Me._siniestro = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' One object per row of dbo.vHistorico, with 13 mapped columns. Only idReclamo is non-nullable,
''' and no column is a key, so instances are read-only under a DataContext.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vHistorico")>  _
Public Class vHistorico
	Inherits Object
	
	''' <summary>
	''' Integer field for the Int NOT NULL idReclamo column. It defaults to 0 on a new instance.
	''' </summary>
	Private _idReclamo As Integer
	
	Private _Idheader As System.Nullable(Of Integer)
	
	Private _titulo As String
	
	Private _Rubro As String
	
	''' <summary>
	''' Bit maps to Nullable(Of Boolean), giving three states: True, False and unset. Code that
	''' branches on it must decide how an unset value counts.
	''' </summary>
	Private _esReclamo As System.Nullable(Of Boolean)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _RubroActual As String
	
	Private _EtapaActual As String
	
	Private _esReclamoActual As System.Nullable(Of Boolean)
	
	Private _Linea As System.Nullable(Of Short)
	
	Private _idUsuarioBaja As System.Nullable(Of Integer)
	
	Private _idUltimaNovedad As System.Nullable(Of Integer)
	
	Private _SiniestroCia As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Non-nullable key-like column without IsPrimaryKey, so LINQ to SQL neither tracks nor caches
	''' instances by it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idReclamo", DbType:="Int NOT NULL")>  _
	Public Property idReclamo() As Integer
		Get
			Return Me._idReclamo
		End Get
		Set
			If ((Me._idReclamo = value)  _
						= false) Then
				Me._idReclamo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idheader", DbType:="Int")>  _
	Public Property Idheader() As System.Nullable(Of Integer)
		Get
			Return Me._Idheader
		End Get
		Set
			If (Me._Idheader.Equals(value) = false) Then
				Me._Idheader = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_titulo", DbType:="VarChar(200)")>  _
	Public Property titulo() As String
		Get
			Return Me._titulo
		End Get
		Set
			If (String.Equals(Me._titulo, value) = false) Then
				Me._titulo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rubro", DbType:="VarChar(20)")>  _
	Public Property Rubro() As String
		Get
			Return Me._Rubro
		End Get
		Set
			If (String.Equals(Me._Rubro, value) = false) Then
				Me._Rubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_esReclamo", DbType:="Bit")>  _
	Public Property esReclamo() As System.Nullable(Of Boolean)
		Get
			Return Me._esReclamo
		End Get
		Set
			' Nullable(Of Boolean).Equals treats an unset value and False as different. Assigning
			' False over an unset value therefore stores it.
			If (Me._esReclamo.Equals(value) = false) Then
				Me._esReclamo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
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
	
	''' <summary>
	''' RubroActual, EtapaActual and esReclamoActual are separate columns from Rubro and esReclamo.
	''' Setting one does not touch its counterpart.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RubroActual", DbType:="VarChar(20)")>  _
	Public Property RubroActual() As String
		Get
			Return Me._RubroActual
		End Get
		Set
			If (String.Equals(Me._RubroActual, value) = false) Then
				Me._RubroActual = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text of up to 500 characters in the database, with no length check in the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EtapaActual", DbType:="VarChar(500)")>  _
	Public Property EtapaActual() As String
		Get
			Return Me._EtapaActual
		End Get
		Set
			If (String.Equals(Me._EtapaActual, value) = false) Then
				Me._EtapaActual = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_esReclamoActual", DbType:="Bit")>  _
	Public Property esReclamoActual() As System.Nullable(Of Boolean)
		Get
			Return Me._esReclamoActual
		End Get
		Set
			If (Me._esReclamoActual.Equals(value) = false) Then
				Me._esReclamoActual = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioBaja", DbType:="Int")>  _
	Public Property idUsuarioBaja() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioBaja
		End Get
		Set
			If (Me._idUsuarioBaja.Equals(value) = false) Then
				Me._idUsuarioBaja = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' idUltimaNovedad and SiniestroCia follow the nullable Int pattern, where an unset value is
	''' distinct from 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUltimaNovedad", DbType:="Int")>  _
	Public Property idUltimaNovedad() As System.Nullable(Of Integer)
		Get
			Return Me._idUltimaNovedad
		End Get
		Set
			If (Me._idUltimaNovedad.Equals(value) = false) Then
				Me._idUltimaNovedad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SiniestroCia", DbType:="Int")>  _
	Public Property SiniestroCia() As System.Nullable(Of Integer)
		Get
			Return Me._SiniestroCia
		End Get
		Set
			If (Me._SiniestroCia.Equals(value) = false) Then
				Me._SiniestroCia = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' One object per row of dbo.vLegajo, with 25 mapped columns. Empresa, idLegajo and LicNro are the
''' only non-nullable Integer columns.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vLegajo")>  _
Public Class vLegajo
	Inherits Object
	
	''' <summary>
	''' Non-nullable Integer here, unlike the text empresa column in vDenunciasHistorial.
	''' </summary>
	Private _Empresa As Integer
	
	Private _idLegajo As Integer
	
	Private _Nombre As String
	
	Private _Apellido As String
	
	Private _DocumentoTipo As String
	
	Private _Documento As String
	
	Private _Direccion As String
	
	Private _CodPostal As System.Nullable(Of Short)
	
	Private _Localidad As String
	
	Private _Telefono As String
	
	Private _Provincia As String
	
	Private _Sexo As String
	
	Private _Estadocivil As String
	
	Private _Nacionalidad As String
	
	Private _Nacimiento As System.Nullable(Of Date)
	
	Private _LicClase As String
	
	''' <summary>
	''' Value-type field for the Int NOT NULL LicNro column, 0 until a row fills it.
	''' </summary>
	Private _LicNro As Integer
	
	Private _vtoRegistro As System.Nullable(Of Date)
	
	Private _VtoRegProfesional As System.Nullable(Of Date)
	
	Private _VtoLibreta As System.Nullable(Of Date)
	
	Private _LicLocalidad As String
	
	Private _Ingreso As System.Nullable(Of Date)
	
	Private _Reingreso As System.Nullable(Of Date)
	
	Private _FechaOtorga As String
	
	Private _Grupo As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Int NOT NULL column without IsPrimaryKey, so Empresa and idLegajo together do not act as an
	''' identity for LINQ to SQL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="Int NOT NULL")>  _
	Public Property Empresa() As Integer
		Get
			Return Me._Empresa
		End Get
		Set
			If ((Me._Empresa = value)  _
						= false) Then
				Me._Empresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLegajo", DbType:="Int NOT NULL")>  _
	Public Property idLegajo() As Integer
		Get
			Return Me._idLegajo
		End Get
		Set
			If ((Me._idLegajo = value)  _
						= false) Then
				Me._idLegajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nombre", DbType:="VarChar(100)")>  _
	Public Property Nombre() As String
		Get
			Return Me._Nombre
		End Get
		Set
			If (String.Equals(Me._Nombre, value) = false) Then
				Me._Nombre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DocumentoTipo", DbType:="VarChar(50)")>  _
	Public Property DocumentoTipo() As String
		Get
			Return Me._DocumentoTipo
		End Get
		Set
			If (String.Equals(Me._DocumentoTipo, value) = false) Then
				Me._DocumentoTipo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="VarChar(100)")>  _
	Public Property Documento() As String
		Get
			Return Me._Documento
		End Get
		Set
			If (String.Equals(Me._Documento, value) = false) Then
				Me._Documento = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Direccion", DbType:="VarChar(100)")>  _
	Public Property Direccion() As String
		Get
			Return Me._Direccion
		End Get
		Set
			If (String.Equals(Me._Direccion, value) = false) Then
				Me._Direccion = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt again, so CodPostal shares the Short range of -32768 to 32767 noted for PostalCode.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodPostal", DbType:="SmallInt")>  _
	Public Property CodPostal() As System.Nullable(Of Short)
		Get
			Return Me._CodPostal
		End Get
		Set
			If (Me._CodPostal.Equals(value) = false) Then
				Me._CodPostal = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Localidad", DbType:="VarChar(100)")>  _
	Public Property Localidad() As String
		Get
			Return Me._Localidad
		End Get
		Set
			If (String.Equals(Me._Localidad, value) = false) Then
				Me._Localidad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefono", DbType:="VarChar(100)")>  _
	Public Property Telefono() As String
		Get
			Return Me._Telefono
		End Get
		Set
			If (String.Equals(Me._Telefono, value) = false) Then
				Me._Telefono = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Provincia", DbType:="VarChar(100)")>  _
	Public Property Provincia() As String
		Get
			Return Me._Provincia
		End Get
		Set
			If (String.Equals(Me._Provincia, value) = false) Then
				Me._Provincia = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Sexo, Estadocivil and Nacionalidad are VarChar(15) NOT NULL text. The setter still accepts
	''' Nothing because CanBeNull is only mapping metadata.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sexo", DbType:="VarChar(15) NOT NULL", CanBeNull:=false)>  _
	Public Property Sexo() As String
		Get
			Return Me._Sexo
		End Get
		Set
			If (String.Equals(Me._Sexo, value) = false) Then
				Me._Sexo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estadocivil", DbType:="VarChar(15) NOT NULL", CanBeNull:=false)>  _
	Public Property Estadocivil() As String
		Get
			Return Me._Estadocivil
		End Get
		Set
			If (String.Equals(Me._Estadocivil, value) = false) Then
				Me._Estadocivil = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nacionalidad", DbType:="VarChar(15) NOT NULL", CanBeNull:=false)>  _
	Public Property Nacionalidad() As String
		Get
			Return Me._Nacionalidad
		End Get
		Set
			If (String.Equals(Me._Nacionalidad, value) = false) Then
				Me._Nacionalidad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nacimiento", DbType:="SmallDateTime")>  _
	Public Property Nacimiento() As System.Nullable(Of Date)
		Get
			Return Me._Nacimiento
		End Get
		Set
			If (Me._Nacimiento.Equals(value) = false) Then
				Me._Nacimiento = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' At most four characters in the database. Longer strings stay whole in memory, since the
	''' setter does not trim them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicClase", DbType:="VarChar(4) NOT NULL", CanBeNull:=false)>  _
	Public Property LicClase() As String
		Get
			Return Me._LicClase
		End Get
		Set
			If (String.Equals(Me._LicClase, value) = false) Then
				Me._LicClase = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicNro", DbType:="Int NOT NULL")>  _
	Public Property LicNro() As Integer
		Get
			Return Me._LicNro
		End Get
		Set
			If ((Me._LicNro = value)  _
						= false) Then
				Me._LicNro = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the neighbouring date columns, vtoRegistro is DateTime rather than SmallDateTime. It
	''' keeps sub-second precision and a wider range, so comparisons with the other expiry dates can
	''' differ by seconds.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_vtoRegistro", DbType:="DateTime")>  _
	Public Property vtoRegistro() As System.Nullable(Of Date)
		Get
			Return Me._vtoRegistro
		End Get
		Set
			If (Me._vtoRegistro.Equals(value) = false) Then
				Me._vtoRegistro = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VtoRegProfesional and VtoLibreta are SmallDateTime, so they are rounded to the minute in the
	''' database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VtoRegProfesional", DbType:="SmallDateTime")>  _
	Public Property VtoRegProfesional() As System.Nullable(Of Date)
		Get
			Return Me._VtoRegProfesional
		End Get
		Set
			If (Me._VtoRegProfesional.Equals(value) = false) Then
				Me._VtoRegProfesional = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VtoLibreta", DbType:="SmallDateTime")>  _
	Public Property VtoLibreta() As System.Nullable(Of Date)
		Get
			Return Me._VtoLibreta
		End Get
		Set
			If (Me._VtoLibreta.Equals(value) = false) Then
				Me._VtoLibreta = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(15) NOT NULL text, handled by the same ordinal String.Equals check as the other
	''' strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LicLocalidad", DbType:="VarChar(15) NOT NULL", CanBeNull:=false)>  _
	Public Property LicLocalidad() As String
		Get
			Return Me._LicLocalidad
		End Get
		Set
			If (String.Equals(Me._LicLocalidad, value) = false) Then
				Me._LicLocalidad = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ingreso", DbType:="SmallDateTime")>  _
	Public Property Ingreso() As System.Nullable(Of Date)
		Get
			Return Me._Ingreso
		End Get
		Set
			If (Me._Ingreso.Equals(value) = false) Then
				Me._Ingreso = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reingreso", DbType:="SmallDateTime")>  _
	Public Property Reingreso() As System.Nullable(Of Date)
		Get
			Return Me._Reingreso
		End Get
		Set
			If (Me._Reingreso.Equals(value) = false) Then
				Me._Reingreso = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Held as text of up to 19 characters rather than a date. Any conversion to Date happens
	''' outside this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaOtorga", DbType:="VarChar(19) NOT NULL", CanBeNull:=false)>  _
	Public Property FechaOtorga() As String
		Get
			Return Me._FechaOtorga
		End Get
		Set
			If (String.Equals(Me._FechaOtorga, value) = false) Then
				Me._FechaOtorga = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int. vLegajoRed maps a matching column whose property is spelled grupo.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Grupo", DbType:="Int")>  _
	Public Property Grupo() As System.Nullable(Of Integer)
		Get
			Return Me._Grupo
		End Get
		Set
			If (Me._Grupo.Equals(value) = false) Then
				Me._Grupo = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' One object per row of dbo.vLegajoRed, with six columns. Five of them share their names and
''' DbTypes with vLegajo, and the sixth is spelled grupo.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vLegajoRed")>  _
Public Class vLegajoRed
	Inherits Object
	
	Private _Empresa As Integer
	
	Private _idLegajo As Integer
	
	Private _Nombre As String
	
	Private _Apellido As String
	
	Private _Documento As String
	
	Private _grupo As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Same mapping as vLegajo.Empresa: an Int NOT NULL column held in a non-nullable Integer.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="Int NOT NULL")>  _
	Public Property Empresa() As Integer
		Get
			Return Me._Empresa
		End Get
		Set
			If ((Me._Empresa = value)  _
						= false) Then
				Me._Empresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLegajo", DbType:="Int NOT NULL")>  _
	Public Property idLegajo() As Integer
		Get
			Return Me._idLegajo
		End Get
		Set
			If ((Me._idLegajo = value)  _
						= false) Then
				Me._idLegajo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nombre", DbType:="VarChar(100)")>  _
	Public Property Nombre() As String
		Get
			Return Me._Nombre
		End Get
		Set
			If (String.Equals(Me._Nombre, value) = false) Then
				Me._Nombre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(100)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me._Apellido = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="VarChar(100)")>  _
	Public Property Documento() As String
		Get
			Return Me._Documento
		End Get
		Set
			If (String.Equals(Me._Documento, value) = false) Then
				Me._Documento = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property is spelled in lower case, unlike vLegajo.Grupo. Visual Basic ignores the
	''' difference, but reflection or a case-sensitive language sees two different member names.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_grupo", DbType:="Int")>  _
	Public Property grupo() As System.Nullable(Of Integer)
		Get
			Return Me._grupo
		End Get
		Set
			' Nullable.Equals makes a repeated assignment of the same group number, or of Nothing
			' over Nothing, a no-op.
			If (Me._grupo.Equals(value) = false) Then
				Me._grupo = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' Maps dbo.vMCabeceraEmpresa as pairs of two nullable SmallInt values with no key. Duplicate pairs
''' therefore come back as separate objects.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMCabeceraEmpresa")>  _
Public Class vMCabeceraEmpresa
	Inherits Object
	
	Private _idEmpresa As System.Nullable(Of Short)
	
	Private _idCabecera As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
	Public Property idEmpresa() As System.Nullable(Of Short)
		Get
			Return Me._idEmpresa
		End Get
		Set
			' Nullable(Of Short).Equals compares values. Stored 5 and value 5 skip the assignment,
			' while stored Nothing and value 5 assign.
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			' Same change check as idEmpresa, so the two columns are set independently of each
			' other.
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' Maps dbo.vMCocheTareaPendiente as pairs of two nullable SmallInt columns, idCoche and idTarea.
''' Like the other classes here, it has no key and is read-only under a DataContext.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vMCocheTareaPendiente")>  _
Public Class vMCocheTareaPendiente
	Inherits Object
	
	Private _idCoche As System.Nullable(Of Short)
	
	Private _idTarea As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' SmallInt maps to Short, so values outside -32768 to 32767 cannot be held here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt")>  _
	Public Property idTarea() As System.Nullable(Of Short)
		Get
			Return Me._idTarea
		End Get
		Set
			' Assigns only when the new value differs from the stored one, including the change
			' between Nothing and a number.
			If (Me._idTarea.Equals(value) = false) Then
				Me._idTarea = value
			End If
		End Set
	End Property
End Class
