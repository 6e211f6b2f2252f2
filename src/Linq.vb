' Maps rows from three database objects, named in the Table attributes, onto plain classes so LINQ
' to SQL can query them as typed objects. A DataContext builds each row by calling the
' parameterless constructor and then writing every column straight into the private field named by
' that column's Storage value. The property setters therefore run only when other code assigns
' values. Each getter returns its field, and each setter compares the incoming value with the
' stored one and assigns only when they differ. No change events are raised, and no state is
' shared between properties or classes. No column in any class is marked IsPrimaryKey, and LINQ to
' SQL rejects create, update and delete operations for an entity without a key, so these classes
' serve for reading.
Imports System.Data.Linq.Mapping

''' <summary>
''' The Name string is the object actually queried; the class name need not match it, so renaming
''' the class keeps the mapping as long as this attribute is unchanged.
''' </summary>
<Table(Name:="dbo.vDamnificadosSinReclamos")> _
Public Class vDamnificadosSinReclamos

	''' <summary>
	''' As a plain Integer this field is 0 on a new instance, so before a row is loaded 0 cannot be
	''' told apart from a real value.
	''' </summary>
	Private _idRegistro As Integer

	Private _Tipo As String

	''' <summary>
	''' Nullable so that a database NULL reaches the object as Nothing instead of failing the load;
	''' check HasValue before reading Value.
	''' </summary>
	Private _idHeader As System.Nullable(Of Integer)

	Private _Damnificado As String

	''' <summary>
	''' LINQ to SQL needs this parameterless constructor to create instances before filling their
	''' fields, so it must stay even if constructors with parameters are added.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Int NOT NULL maps onto a non-nullable Integer; if the source ever returned NULL here,
	''' loading the row would throw instead of giving Nothing.
	''' </summary>
	<Column(Storage:="_idRegistro", DbType:="Int NOT NULL")> _
	Public Property idRegistro() As Integer
		Get
			Return Me._idRegistro
		End Get
		Set(ByVal value As Integer)
			' The guard skips only an equal value: with the field at 5, setting 5 does nothing and
			' setting 6 stores 6. Since nothing else reacts to the change, the result matches a
			' plain assignment.
			If ((Me._idRegistro = value) = (False)) Then
				Me._idRegistro = value
			End If
		End Set
	End Property

	''' <summary>
	''' CanBeNull:=False declares that the column holds no NULL, but the setter still accepts
	''' Nothing and does not check the nine-character width, so such values exist only in memory.
	''' </summary>
	<Column(Storage:="_Tipo", DbType:="VarChar(9) NOT NULL", CanBeNull:=False)> _
	Public Property Tipo() As String
		Get
			Return Me._Tipo
		End Get
		Set(ByVal value As String)
			' The shared String.Equals is ordinal and case-sensitive and treats two Nothing values
			' as equal. Setting Nothing over Nothing is skipped, changing "abc" to "ABC" is
			' stored, and an empty string counts as different from Nothing.
			If (String.Equals(Me._Tipo, value) = False) Then
				Me._Tipo = value
			End If
		End Set
	End Property

	''' <summary>
	''' An Int column without NOT NULL is what calls for Nullable(Of Integer) here, unlike
	''' idRegistro above.
	''' </summary>
	<Column(Storage:="_idHeader", DbType:="Int")> _
	Public Property idHeader() As System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals is True when both sides lack a value or both hold the same number.
			' Nothing over Nothing and 7 over 7 are skipped, while Nothing over 7 or 7 over
			' Nothing is stored.
			If ((Me._idHeader.Equals(value)) = False) Then
				Me._idHeader = value
			End If
		End Set
	End Property

	''' <summary>
	''' This column is VarChar(101), whereas Damnificado in vDamnificados is VarChar(113), so text
	''' taken from that class may exceed the width declared here.
	''' </summary>
	<Column(Storage:="_Damnificado", DbType:="VarChar(101)")> _
	Public Property Damnificado() As String
		Get
			Return Me._Damnificado
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Damnificado, value) = False) Then
				Me._Damnificado = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' Follows the same pattern with many more columns. Descriptive fields are strings, NULL-allowing
''' numbers and dates are Nullable, and plain Integer is used only for the two Int NOT NULL columns,
''' CanTransit and NroParteInterno.
''' </summary>
<Table(Name:="dbo.vDenuncias")> _
Public Class vDenuncias

	Private _UserName As String

	''' <summary>
	''' Hour is text of up to eleven characters, not a time value, so ordering or comparing it
	''' follows string order, which puts "9:00" after "10:00".
	''' </summary>
	Private _Hour As String

	Private _Date As System.Nullable(Of Date)

	Private _Description As String

	Private _Domain As String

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

	Private _NroParteInterno As Integer

	Private _estadoEnvioMasivo As System.Nullable(Of Short)

	Private _fechaEnvioMasivo As System.Nullable(Of Date)

	Private _errorEnvioMasivo As String

	Private _denunciaEnvioMasivo As System.Nullable(Of Integer)

	Private _idEmpresa As System.Nullable(Of Integer)

	Private _Estado As System.Nullable(Of Short)

	Private _siniestro As System.Nullable(Of Integer)

	Public Sub New()
		MyBase.New()
	End Sub

	<Column(Storage:="_UserName", DbType:="VarChar(50)")> _
	Public Property UserName() As String
		Get
			Return Me._UserName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._UserName, value) = False) Then
				Me._UserName = value
			End If
		End Set
	End Property

	<Column(Storage:="_Hour", DbType:="VarChar(11)")> _
	Public Property Hour() As String
		Get
			Return Me._Hour
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Hour, value) = False) Then
				Me._Hour = value
			End If
		End Set
	End Property

	''' <summary>
	''' Date is a Visual Basic keyword, so the property name is bracketed and Name:="Date" gives the
	''' column name explicitly. SmallDateTime keeps minutes only, so values read back carry zero
	''' seconds.
	''' </summary>
	<Column(Name:="Date", Storage:="_Date", DbType:="SmallDateTime")> _
	Public Property [Date]() As System.Nullable(Of Date)
		Get
			Return Me._Date
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If ((Me._Date.Equals(value)) = False) Then
				Me._Date = value
			End If
		End Set
	End Property

	<Column(Storage:="_Description", DbType:="VarChar(1000)")> _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = False) Then
				Me._Description = value
			End If
		End Set
	End Property

	<Column(Storage:="_Domain", DbType:="VarChar(10)")> _
	Public Property Domain() As String
		Get
			Return Me._Domain
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Domain, value) = False) Then
				Me._Domain = value
			End If
		End Set
	End Property

	''' <summary>
	''' Mapped to a non-nullable Integer for an Int NOT NULL column, so an instance not filled from
	''' a row reports 0 here.
	''' </summary>
	<Column(Storage:="_CanTransit", DbType:="Int NOT NULL")> _
	Public Property CanTransit() As Integer
		Get
			Return Me._CanTransit
		End Get
		Set(ByVal value As Integer)
			If ((Me._CanTransit = value) = (False)) Then
				Me._CanTransit = value
			End If
		End Set
	End Property

	''' <summary>
	''' This is the first of several NOT NULL VarChar columns in this class. Like the others, it
	''' keeps CanBeNull:=False while its setter still lets Nothing through in memory.
	''' </summary>
	<Column(Storage:="_Driverinjury", DbType:="VarChar(10) NOT NULL", CanBeNull:=False)> _
	Public Property Driverinjury() As String
		Get
			Return Me._Driverinjury
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Driverinjury, value) = False) Then
				Me._Driverinjury = value
			End If
		End Set
	End Property

	<Column(Storage:="_internalNumber", DbType:="Int")> _
	Public Property internalNumber() As System.Nullable(Of Integer)
		Get
			Return Me._internalNumber
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._internalNumber.Equals(value)) = False) Then
				Me._internalNumber = value
			End If
		End Set
	End Property

	<Column(Storage:="_DriverFile", DbType:="Int")> _
	Public Property DriverFile() As System.Nullable(Of Integer)
		Get
			Return Me._DriverFile
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._DriverFile.Equals(value)) = False) Then
				Me._DriverFile = value
			End If
		End Set
	End Property

	<Column(Storage:="_DamageVehicle", DbType:="VarChar(300)")> _
	Public Property DamageVehicle() As String
		Get
			Return Me._DamageVehicle
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._DamageVehicle, value) = False) Then
				Me._DamageVehicle = value
			End If
		End Set
	End Property

	<Column(Storage:="_State", DbType:="VarChar(20)")> _
	Public Property State() As String
		Get
			Return Me._State
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._State, value) = False) Then
				Me._State = value
			End If
		End Set
	End Property

	<Column(Storage:="_City", DbType:="VarChar(50)")> _
	Public Property City() As String
		Get
			Return Me._City
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._City, value) = False) Then
				Me._City = value
			End If
		End Set
	End Property

	''' <summary>
	''' SmallInt maps onto Short, so PostalCode holds only -32768 to 32767; a larger Integer cannot
	''' be converted to Short and never reaches this setter.
	''' </summary>
	<Column(Storage:="_PostalCode", DbType:="SmallInt")> _
	Public Property PostalCode() As System.Nullable(Of Short)
		Get
			Return Me._PostalCode
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If ((Me._PostalCode.Equals(value)) = False) Then
				Me._PostalCode = value
			End If
		End Set
	End Property

	<Column(Storage:="_Street", DbType:="VarChar(150)")> _
	Public Property Street() As String
		Get
			Return Me._Street
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Street, value) = False) Then
				Me._Street = value
			End If
		End Set
	End Property

	<Column(Storage:="_StreetNumber", DbType:="Int")> _
	Public Property StreetNumber() As System.Nullable(Of Integer)
		Get
			Return Me._StreetNumber
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._StreetNumber.Equals(value)) = False) Then
				Me._StreetNumber = value
			End If
		End Set
	End Property

	<Column(Storage:="_Streetintersection", DbType:="Int")> _
	Public Property Streetintersection() As System.Nullable(Of Integer)
		Get
			Return Me._Streetintersection
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._Streetintersection.Equals(value)) = False) Then
				Me._Streetintersection = value
			End If
		End Set
	End Property

	''' <summary>
	''' Eleven characters wide and NOT NULL, as are LightsOn, StreetUniqueWay, Weather,
	''' BocinaTouched, Visibility, InterferedSame, InterferedFireFighters and
	''' FireFightersDepartment. None of their setters checks that width.
	''' </summary>
	<Column(Storage:="_StreetState", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property StreetState() As String
		Get
			Return Me._StreetState
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._StreetState, value) = False) Then
				Me._StreetState = value
			End If
		End Set
	End Property

	<Column(Storage:="_LightsOn", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property LightsOn() As String
		Get
			Return Me._LightsOn
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._LightsOn, value) = False) Then
				Me._LightsOn = value
			End If
		End Set
	End Property

	<Column(Storage:="_StreetUniqueWay", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property StreetUniqueWay() As String
		Get
			Return Me._StreetUniqueWay
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._StreetUniqueWay, value) = False) Then
				Me._StreetUniqueWay = value
			End If
		End Set
	End Property

	<Column(Storage:="_Weather", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property Weather() As String
		Get
			Return Me._Weather
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Weather, value) = False) Then
				Me._Weather = value
			End If
		End Set
	End Property

	<Column(Storage:="_BocinaTouched", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property BocinaTouched() As String
		Get
			Return Me._BocinaTouched
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._BocinaTouched, value) = False) Then
				Me._BocinaTouched = value
			End If
		End Set
	End Property

	<Column(Storage:="_Visibility", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property Visibility() As String
		Get
			Return Me._Visibility
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Visibility, value) = False) Then
				Me._Visibility = value
			End If
		End Set
	End Property

	<Column(Storage:="_summaryStarted", DbType:="Int")> _
	Public Property summaryStarted() As System.Nullable(Of Integer)
		Get
			Return Me._summaryStarted
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._summaryStarted.Equals(value)) = False) Then
				Me._summaryStarted = value
			End If
		End Set
	End Property

	<Column(Storage:="_judge", DbType:="Int")> _
	Public Property judge() As System.Nullable(Of Integer)
		Get
			Return Me._judge
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._judge.Equals(value)) = False) Then
				Me._judge = value
			End If
		End Set
	End Property

	<Column(Storage:="_secretary", DbType:="Int")> _
	Public Property secretary() As System.Nullable(Of Integer)
		Get
			Return Me._secretary
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._secretary.Equals(value)) = False) Then
				Me._secretary = value
			End If
		End Set
	End Property

	<Column(Storage:="_InterferedSame", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property InterferedSame() As String
		Get
			Return Me._InterferedSame
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._InterferedSame, value) = False) Then
				Me._InterferedSame = value
			End If
		End Set
	End Property

	<Column(Storage:="_InterferedFireFighters", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property InterferedFireFighters() As String
		Get
			Return Me._InterferedFireFighters
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._InterferedFireFighters, value) = False) Then
				Me._InterferedFireFighters = value
			End If
		End Set
	End Property

	<Column(Storage:="_FireFightersDepartment", DbType:="VarChar(11) NOT NULL", CanBeNull:=False)> _
	Public Property FireFightersDepartment() As String
		Get
			Return Me._FireFightersDepartment
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._FireFightersDepartment, value) = False) Then
				Me._FireFightersDepartment = value
			End If
		End Set
	End Property

	<Column(Storage:="_PoliceRecord", DbType:="Int")> _
	Public Property PoliceRecord() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceRecord
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._PoliceRecord.Equals(value)) = False) Then
				Me._PoliceRecord = value
			End If
		End Set
	End Property

	<Column(Storage:="_PoliceStation", DbType:="Int")> _
	Public Property PoliceStation() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceStation
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._PoliceStation.Equals(value)) = False) Then
				Me._PoliceStation = value
			End If
		End Set
	End Property

	<Column(Storage:="_PoliceFrom", DbType:="Int")> _
	Public Property PoliceFrom() As System.Nullable(Of Integer)
		Get
			Return Me._PoliceFrom
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._PoliceFrom.Equals(value)) = False) Then
				Me._PoliceFrom = value
			End If
		End Set
	End Property

	''' <summary>
	''' Declared with the same SmallDateTime type and Nullable(Of Date) as FechaParte in
	''' vDamnificados, so values move between the two classes without conversion.
	''' </summary>
	<Column(Storage:="_FechaParte", DbType:="SmallDateTime")> _
	Public Property FechaParte() As System.Nullable(Of Date)
		Get
			Return Me._FechaParte
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If ((Me._FechaParte.Equals(value)) = False) Then
				Me._FechaParte = value
			End If
		End Set
	End Property

	''' <summary>
	''' NroParteInterno is the other non-nullable Integer besides CanTransit. Since no column is
	''' marked IsPrimaryKey, it plays no key role in the mapping despite being required.
	''' </summary>
	<Column(Storage:="_NroParteInterno", DbType:="Int NOT NULL")> _
	Public Property NroParteInterno() As Integer
		Get
			Return Me._NroParteInterno
		End Get
		Set(ByVal value As Integer)
			If ((Me._NroParteInterno = value) = (False)) Then
				Me._NroParteInterno = value
			End If
		End Set
	End Property

	''' <summary>
	''' estadoEnvioMasivo, fechaEnvioMasivo, errorEnvioMasivo and denunciaEnvioMasivo are separate
	''' nullable columns; nothing in this class keeps them consistent with one another.
	''' </summary>
	<Column(Storage:="_estadoEnvioMasivo", DbType:="SmallInt")> _
	Public Property estadoEnvioMasivo() As System.Nullable(Of Short)
		Get
			Return Me._estadoEnvioMasivo
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If ((Me._estadoEnvioMasivo.Equals(value)) = False) Then
				Me._estadoEnvioMasivo = value
			End If
		End Set
	End Property

	<Column(Storage:="_fechaEnvioMasivo", DbType:="SmallDateTime")> _
	Public Property fechaEnvioMasivo() As System.Nullable(Of Date)
		Get
			Return Me._fechaEnvioMasivo
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If ((Me._fechaEnvioMasivo.Equals(value)) = False) Then
				Me._fechaEnvioMasivo = value
			End If
		End Set
	End Property

	<Column(Storage:="_errorEnvioMasivo", DbType:="VarChar(500)")> _
	Public Property errorEnvioMasivo() As String
		Get
			Return Me._errorEnvioMasivo
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._errorEnvioMasivo, value) = False) Then
				Me._errorEnvioMasivo = value
			End If
		End Set
	End Property

	<Column(Storage:="_denunciaEnvioMasivo", DbType:="Int")> _
	Public Property denunciaEnvioMasivo() As System.Nullable(Of Integer)
		Get
			Return Me._denunciaEnvioMasivo
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._denunciaEnvioMasivo.Equals(value)) = False) Then
				Me._denunciaEnvioMasivo = value
			End If
		End Set
	End Property

	<Column(Storage:="_idEmpresa", DbType:="Int")> _
	Public Property idEmpresa() As System.Nullable(Of Integer)
		Get
			Return Me._idEmpresa
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._idEmpresa.Equals(value)) = False) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property

	''' <summary>
	''' Estado and estadoEnvioMasivo are distinct SmallInt columns whose names differ only in suffix
	''' and case, so take care not to confuse them in queries.
	''' </summary>
	<Column(Storage:="_Estado", DbType:="SmallInt")> _
	Public Property Estado() As System.Nullable(Of Short)
		Get
			Return Me._Estado
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If ((Me._Estado.Equals(value)) = False) Then
				Me._Estado = value
			End If
		End Set
	End Property

	<Column(Storage:="_siniestro", DbType:="Int")> _
	Public Property siniestro() As System.Nullable(Of Integer)
		Get
			Return Me._siniestro
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._siniestro.Equals(value)) = False) Then
				Me._siniestro = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' Shares idRegistro, idHeader and Damnificado with vDamnificadosSinReclamos and adds idReclamo,
''' FechaParte, FechaSiniestro, SiniestroCia and Linea. Its tipo is spelled in lower case and
''' declared VarChar(1), against Tipo VarChar(9) there, so code moving values between the two types
''' must allow for the narrower width.
''' </summary>
<Table(Name:="dbo.vDamnificados")> _
Public Class vDamnificados

	Private _idRegistro As Integer

	Private _idHeader As System.Nullable(Of Integer)

	Private _tipo As String

	Private _Damnificado As String

	''' <summary>
	''' Nullable, so rows without a value here come back as Nothing; HasValue is the check that
	''' separates them from rows that have one.
	''' </summary>
	Private _idReclamo As System.Nullable(Of Integer)

	Private _FechaParte As System.Nullable(Of Date)

	Private _FechaSiniestro As System.Nullable(Of Date)

	Private _SiniestroCia As System.Nullable(Of Integer)

	Private _Linea As System.Nullable(Of Short)

	Public Sub New()
		MyBase.New()
	End Sub

	<Column(Storage:="_idRegistro", DbType:="Int NOT NULL")> _
	Public Property idRegistro() As Integer
		Get
			Return Me._idRegistro
		End Get
		Set(ByVal value As Integer)
			If ((Me._idRegistro = value) = (False)) Then
				Me._idRegistro = value
			End If
		End Set
	End Property

	<Column(Storage:="_idHeader", DbType:="Int")> _
	Public Property idHeader() As System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._idHeader.Equals(value)) = False) Then
				Me._idHeader = value
			End If
		End Set
	End Property

	''' <summary>
	''' LINQ to SQL finds the field by the exact Storage name, so renaming _tipo without updating
	''' this attribute makes the mapping fail when the type is first used.
	''' </summary>
	<Column(Storage:="_tipo", DbType:="VarChar(1) NOT NULL", CanBeNull:=False)> _
	Public Property tipo() As String
		Get
			Return Me._tipo
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._tipo, value) = False) Then
				Me._tipo = value
			End If
		End Set
	End Property

	''' <summary>
	''' Declared as VarChar(113), so strings here can be twelve characters longer than Damnificado
	''' in vDamnificadosSinReclamos.
	''' </summary>
	<Column(Storage:="_Damnificado", DbType:="VarChar(113)")> _
	Public Property Damnificado() As String
		Get
			Return Me._Damnificado
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Damnificado, value) = False) Then
				Me._Damnificado = value
			End If
		End Set
	End Property

	<Column(Storage:="_idReclamo", DbType:="Int")> _
	Public Property idReclamo() As System.Nullable(Of Integer)
		Get
			Return Me._idReclamo
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._idReclamo.Equals(value)) = False) Then
				Me._idReclamo = value
			End If
		End Set
	End Property

	<Column(Storage:="_FechaParte", DbType:="SmallDateTime")> _
	Public Property FechaParte() As System.Nullable(Of Date)
		Get
			Return Me._FechaParte
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If ((Me._FechaParte.Equals(value)) = False) Then
				Me._FechaParte = value
			End If
		End Set
	End Property

	<Column(Storage:="_FechaSiniestro", DbType:="SmallDateTime")> _
	Public Property FechaSiniestro() As System.Nullable(Of Date)
		Get
			Return Me._FechaSiniestro
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If ((Me._FechaSiniestro.Equals(value)) = False) Then
				Me._FechaSiniestro = value
			End If
		End Set
	End Property

	<Column(Storage:="_SiniestroCia", DbType:="Int")> _
	Public Property SiniestroCia() As System.Nullable(Of Integer)
		Get
			Return Me._SiniestroCia
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If ((Me._SiniestroCia.Equals(value)) = False) Then
				Me._SiniestroCia = value
			End If
		End Set
	End Property

	''' <summary>
	''' Linea is SmallInt held as Nullable(Of Short). Reading it into an Integer widens without
	''' loss, but assigning an Integer back needs a narrowing conversion that overflows above 32767.
	''' </summary>
	<Column(Storage:="_Linea", DbType:="SmallInt")> _
	Public Property Linea() As System.Nullable(Of Short)
		Get
			Return Me._Linea
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If ((Me._Linea.Equals(value)) = False) Then
				Me._Linea = value
			End If
		End Set
	End Property
End Class
