' Maps one row of the dbo.pControl table to an object for LINQ to SQL, with one property per
' column. Every property setter first compares the incoming value with its backing field and does
' nothing when they are equal. Otherwise it calls SendPropertyChanging, assigns the field, then
' calls SendPropertyChanged with the property's name, so listeners such as a DataContext change
' tracker see each real modification in that order. When loading rows, LINQ to SQL writes the
' backing fields named in each Storage argument directly, so those assignments raise no events.
' Idheader is the identity key, generated by the database and read back after an insert.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pControl")>  _
Partial Public Class pControl
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance shared by every pControl object, created once and reused for every
	''' PropertyChanging raise, so no allocation happens per set. It carries no specific property
	''' name, so a PropertyChanging handler cannot tell which property is about to change; only the
	''' later PropertyChanged call names it.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing storage for the identity key; because the column attribute names it as Storage, LINQ
	''' to SQL fills this field directly on load and on insert sync, bypassing the setter and its
	''' notifications.
	''' </summary>
	Private _Idheader As Integer
	
	''' <summary>
	''' Nullable fields start as Nothing, matching a NULL column until a value is assigned or
	''' loaded.
	''' </summary>
	Private _IdServicio As System.Nullable(Of Integer)
	
	Private _FechaMovimiento As System.Nullable(Of Date)
	
	Private _FechaControl As System.Nullable(Of Date)
	
	''' <summary>
	''' Kept as a string rather than a Date, so the setter does no parsing or format check on what
	''' is stored.
	''' </summary>
	Private _HoraControl As String
	
	Private _Turno As System.Nullable(Of Short)
	
	Private _TomeDeje As System.Nullable(Of Short)
	
	Private _idTome As System.Nullable(Of Integer)
	
	Private _FechaDeje As System.Nullable(Of Date)
	
	Private _Empresa As System.Nullable(Of Short)
	
	Private _Linea As System.Nullable(Of Short)
	
	Private _Interno As System.Nullable(Of Integer)
	
	Private _Patente As String
	
	Private _Legajo As System.Nullable(Of Integer)
	
	Private _Documento As String
	
	Private _Apellido As String
	
	Private _SubeL2Fija As String
	
	Private _SubeCinturonDeSeg As String
	
	Private _SubeMatafuego As String
	
	Private _SubeResorteDeEmbrague As String
	
	Private _LimpiezaExterior As String
	
	Private _LimpiezaInterior As String
	
	Private _Martillos As System.Nullable(Of Short)
	
	Private _EstadoGral As String
	
	Private _EstadoA As String
	
	Private _EstadoB As String
	
	Private _EstadoC As String
	
	Private _EstadoD As String
	
	Private _EstadoE As String
	
	Private _EstadoF As String
	
	Private _EstadoG As String
	
	Private _EstadoH As String
	
	Private _EstadoI As String
	
	Private _EstadoJ As String
	
	Private _EstadoK As String
	
	Private _EstadoL As String
	
	Private _EstadoM As String
	
	Private _EstadoN As String
	
	Private _EstadoO As String
	
	Private _EstadoP As String
	
	''' <summary>
	''' Backing field for the widest text column, VarChar(1000); like the other strings, its length
	''' is not checked in this class.
	''' </summary>
	Private _Declaracion As String
	
	''' <summary>
	''' Sets no fields, so a new object has Idheader 0 and every other property Nothing until it is
	''' assigned or loaded.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsDbGenerated with the IDENTITY DbType means the database supplies the key on insert, and
	''' AutoSync.OnInsert copies the generated value back into _Idheader after the insert, so the
	''' object's key is only meaningful after its insert has been submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Idheader", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property Idheader() As Integer
		Get
			Return Me._Idheader
		End Get
		Set
			' Compared with = because Integer cannot be Nothing; setting 0 when the field already
			' holds 0 raises no events.
			If ((Me._Idheader = value)  _
						= false) Then
				' Changing is raised before the assignment so a listener can still read the old
				' value; swapping these steps would let a tracker record the new value as the
				' original.
				Me.SendPropertyChanging
				Me._Idheader = value
				Me.SendPropertyChanged("Idheader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdServicio", DbType:="Int")>  _
	Public Property IdServicio() As System.Nullable(Of Integer)
		Get
			Return Me._IdServicio
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a value as
			' different: Nothing to Nothing raises no events, while 5 to Nothing raises both.
			If (Me._IdServicio.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IdServicio = value
				Me.SendPropertyChanged("IdServicio")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime has minute precision in SQL Server, so seconds held in this Date are not kept
	''' once the row is stored and reloaded.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaMovimiento", DbType:="SmallDateTime")>  _
	Public Property FechaMovimiento() As System.Nullable(Of Date)
		Get
			Return Me._FechaMovimiento
		End Get
		Set
			If (Me._FechaMovimiento.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FechaMovimiento = value
				Me.SendPropertyChanged("FechaMovimiento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaControl", DbType:="SmallDateTime")>  _
	Public Property FechaControl() As System.Nullable(Of Date)
		Get
			Return Me._FechaControl
		End Get
		Set
			If (Me._FechaControl.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FechaControl = value
				Me.SendPropertyChanged("FechaControl")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Declared VarChar(11), but the setter accepts a string of any length; the limit only matters
	''' when the row is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HoraControl", DbType:="VarChar(11)")>  _
	Public Property HoraControl() As String
		Get
			Return Me._HoraControl
		End Get
		Set
			' String.Equals is ordinal and accepts Nothing on either side: Nothing to Nothing is
			' equal, but Nothing to an empty string and "ab" to "AB" both count as changes and
			' raise events.
			If (String.Equals(Me._HoraControl, value) = false) Then
				Me.SendPropertyChanging
				Me._HoraControl = value
				Me.SendPropertyChanged("HoraControl")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable(Of Short) matches the SmallInt column; the setter itself does no range checks
	''' beyond what the Short type allows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Turno", DbType:="SmallInt")>  _
	Public Property Turno() As System.Nullable(Of Short)
		Get
			Return Me._Turno
		End Get
		Set
			If (Me._Turno.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Turno = value
				Me.SendPropertyChanged("Turno")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TomeDeje", DbType:="SmallInt")>  _
	Public Property TomeDeje() As System.Nullable(Of Short)
		Get
			Return Me._TomeDeje
		End Get
		Set
			If (Me._TomeDeje.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TomeDeje = value
				Me.SendPropertyChanged("TomeDeje")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The property name starts in lowercase, and the string passed to SendPropertyChanged matches
	''' that exact spelling; renaming one without the other would notify a name no binding
	''' recognises.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTome", DbType:="Int")>  _
	Public Property idTome() As System.Nullable(Of Integer)
		Get
			Return Me._idTome
		End Get
		Set
			If (Me._idTome.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idTome = value
				Me.SendPropertyChanged("idTome")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaDeje", DbType:="SmallDateTime")>  _
	Public Property FechaDeje() As System.Nullable(Of Date)
		Get
			Return Me._FechaDeje
		End Get
		Set
			If (Me._FechaDeje.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FechaDeje = value
				Me.SendPropertyChanged("FechaDeje")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="SmallInt")>  _
	Public Property Empresa() As System.Nullable(Of Short)
		Get
			Return Me._Empresa
		End Get
		Set
			If (Me._Empresa.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Empresa = value
				Me.SendPropertyChanged("Empresa")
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
				Me.SendPropertyChanging
				Me._Linea = value
				Me.SendPropertyChanged("Linea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="Int")>  _
	Public Property Interno() As System.Nullable(Of Integer)
		Get
			Return Me._Interno
		End Get
		Set
			If (Me._Interno.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Interno = value
				Me.SendPropertyChanged("Interno")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Limited to VarChar(10) in the mapping only; the comparison is case-sensitive, so changing
	''' only letter case still marks the property as modified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Patente", DbType:="VarChar(10)")>  _
	Public Property Patente() As String
		Get
			Return Me._Patente
		End Get
		Set
			If (String.Equals(Me._Patente, value) = false) Then
				Me.SendPropertyChanging
				Me._Patente = value
				Me.SendPropertyChanged("Patente")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable integer column; compared with Nullable Equals like the other numeric properties.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Legajo", DbType:="Int")>  _
	Public Property Legajo() As System.Nullable(Of Integer)
		Get
			Return Me._Legajo
		End Get
		Set
			If (Me._Legajo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Legajo = value
				Me.SendPropertyChanged("Legajo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="VarChar(30)")>  _
	Public Property Documento() As String
		Get
			Return Me._Documento
		End Get
		Set
			If (String.Equals(Me._Documento, value) = false) Then
				Me.SendPropertyChanging
				Me._Documento = value
				Me.SendPropertyChanged("Documento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Apellido", DbType:="VarChar(50)")>  _
	Public Property Apellido() As String
		Get
			Return Me._Apellido
		End Get
		Set
			If (String.Equals(Me._Apellido, value) = false) Then
				Me.SendPropertyChanging
				Me._Apellido = value
				Me.SendPropertyChanged("Apellido")
			End If
		End Set
	End Property
	
	''' <summary>
	''' First of several VarChar(2) columns with the same setter shape; none of them restrict the
	''' stored text to two characters or to any set of codes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubeL2Fija", DbType:="VarChar(2)")>  _
	Public Property SubeL2Fija() As String
		Get
			Return Me._SubeL2Fija
		End Get
		Set
			If (String.Equals(Me._SubeL2Fija, value) = false) Then
				Me.SendPropertyChanging
				Me._SubeL2Fija = value
				Me.SendPropertyChanged("SubeL2Fija")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubeCinturonDeSeg", DbType:="VarChar(2)")>  _
	Public Property SubeCinturonDeSeg() As String
		Get
			Return Me._SubeCinturonDeSeg
		End Get
		Set
			If (String.Equals(Me._SubeCinturonDeSeg, value) = false) Then
				Me.SendPropertyChanging
				Me._SubeCinturonDeSeg = value
				Me.SendPropertyChanged("SubeCinturonDeSeg")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubeMatafuego", DbType:="VarChar(2)")>  _
	Public Property SubeMatafuego() As String
		Get
			Return Me._SubeMatafuego
		End Get
		Set
			If (String.Equals(Me._SubeMatafuego, value) = false) Then
				Me.SendPropertyChanging
				Me._SubeMatafuego = value
				Me.SendPropertyChanged("SubeMatafuego")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubeResorteDeEmbrague", DbType:="VarChar(2)")>  _
	Public Property SubeResorteDeEmbrague() As String
		Get
			Return Me._SubeResorteDeEmbrague
		End Get
		Set
			If (String.Equals(Me._SubeResorteDeEmbrague, value) = false) Then
				Me.SendPropertyChanging
				Me._SubeResorteDeEmbrague = value
				Me.SendPropertyChanged("SubeResorteDeEmbrague")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimpiezaExterior", DbType:="VarChar(2)")>  _
	Public Property LimpiezaExterior() As String
		Get
			Return Me._LimpiezaExterior
		End Get
		Set
			If (String.Equals(Me._LimpiezaExterior, value) = false) Then
				Me.SendPropertyChanging
				Me._LimpiezaExterior = value
				Me.SendPropertyChanged("LimpiezaExterior")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimpiezaInterior", DbType:="VarChar(2)")>  _
	Public Property LimpiezaInterior() As String
		Get
			Return Me._LimpiezaInterior
		End Get
		Set
			If (String.Equals(Me._LimpiezaInterior, value) = false) Then
				Me.SendPropertyChanging
				Me._LimpiezaInterior = value
				Me.SendPropertyChanged("LimpiezaInterior")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The only SmallInt column among these surrounding two-character columns, so it is compared
	''' with Nullable Equals rather than String.Equals.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Martillos", DbType:="SmallInt")>  _
	Public Property Martillos() As System.Nullable(Of Short)
		Get
			Return Me._Martillos
		End Get
		Set
			If (Me._Martillos.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Martillos = value
				Me.SendPropertyChanged("Martillos")
			End If
		End Set
	End Property
	
	''' <summary>
	''' EstadoGral and EstadoA through EstadoP share one shape; a new column of this kind needs its
	''' own backing field, Storage name, and the same compare, changing, assign, changed sequence.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoGral", DbType:="VarChar(2)")>  _
	Public Property EstadoGral() As String
		Get
			Return Me._EstadoGral
		End Get
		Set
			If (String.Equals(Me._EstadoGral, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoGral = value
				Me.SendPropertyChanged("EstadoGral")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoA", DbType:="VarChar(2)")>  _
	Public Property EstadoA() As String
		Get
			Return Me._EstadoA
		End Get
		Set
			If (String.Equals(Me._EstadoA, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoA = value
				Me.SendPropertyChanged("EstadoA")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoB", DbType:="VarChar(2)")>  _
	Public Property EstadoB() As String
		Get
			Return Me._EstadoB
		End Get
		Set
			If (String.Equals(Me._EstadoB, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoB = value
				Me.SendPropertyChanged("EstadoB")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoC", DbType:="VarChar(2)")>  _
	Public Property EstadoC() As String
		Get
			Return Me._EstadoC
		End Get
		Set
			If (String.Equals(Me._EstadoC, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoC = value
				Me.SendPropertyChanged("EstadoC")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoD", DbType:="VarChar(2)")>  _
	Public Property EstadoD() As String
		Get
			Return Me._EstadoD
		End Get
		Set
			If (String.Equals(Me._EstadoD, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoD = value
				Me.SendPropertyChanged("EstadoD")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoE", DbType:="VarChar(2)")>  _
	Public Property EstadoE() As String
		Get
			Return Me._EstadoE
		End Get
		Set
			If (String.Equals(Me._EstadoE, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoE = value
				Me.SendPropertyChanged("EstadoE")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoF", DbType:="VarChar(2)")>  _
	Public Property EstadoF() As String
		Get
			Return Me._EstadoF
		End Get
		Set
			If (String.Equals(Me._EstadoF, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoF = value
				Me.SendPropertyChanged("EstadoF")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoG", DbType:="VarChar(2)")>  _
	Public Property EstadoG() As String
		Get
			Return Me._EstadoG
		End Get
		Set
			If (String.Equals(Me._EstadoG, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoG = value
				Me.SendPropertyChanged("EstadoG")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoH", DbType:="VarChar(2)")>  _
	Public Property EstadoH() As String
		Get
			Return Me._EstadoH
		End Get
		Set
			If (String.Equals(Me._EstadoH, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoH = value
				Me.SendPropertyChanged("EstadoH")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoI", DbType:="VarChar(2)")>  _
	Public Property EstadoI() As String
		Get
			Return Me._EstadoI
		End Get
		Set
			If (String.Equals(Me._EstadoI, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoI = value
				Me.SendPropertyChanged("EstadoI")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoJ", DbType:="VarChar(2)")>  _
	Public Property EstadoJ() As String
		Get
			Return Me._EstadoJ
		End Get
		Set
			If (String.Equals(Me._EstadoJ, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoJ = value
				Me.SendPropertyChanged("EstadoJ")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoK", DbType:="VarChar(2)")>  _
	Public Property EstadoK() As String
		Get
			Return Me._EstadoK
		End Get
		Set
			If (String.Equals(Me._EstadoK, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoK = value
				Me.SendPropertyChanged("EstadoK")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoL", DbType:="VarChar(2)")>  _
	Public Property EstadoL() As String
		Get
			Return Me._EstadoL
		End Get
		Set
			If (String.Equals(Me._EstadoL, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoL = value
				Me.SendPropertyChanged("EstadoL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoM", DbType:="VarChar(2)")>  _
	Public Property EstadoM() As String
		Get
			Return Me._EstadoM
		End Get
		Set
			If (String.Equals(Me._EstadoM, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoM = value
				Me.SendPropertyChanged("EstadoM")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoN", DbType:="VarChar(2)")>  _
	Public Property EstadoN() As String
		Get
			Return Me._EstadoN
		End Get
		Set
			If (String.Equals(Me._EstadoN, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoN = value
				Me.SendPropertyChanged("EstadoN")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoO", DbType:="VarChar(2)")>  _
	Public Property EstadoO() As String
		Get
			Return Me._EstadoO
		End Get
		Set
			If (String.Equals(Me._EstadoO, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoO = value
				Me.SendPropertyChanged("EstadoO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstadoP", DbType:="VarChar(2)")>  _
	Public Property EstadoP() As String
		Get
			Return Me._EstadoP
		End Get
		Set
			If (String.Equals(Me._EstadoP, value) = false) Then
				Me.SendPropertyChanging
				Me._EstadoP = value
				Me.SendPropertyChanged("EstadoP")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds up to 1000 characters in the mapping; each set that differs raises a PropertyChanged
	''' for "Declaracion" with the full new text already assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Declaracion", DbType:="VarChar(1000)")>  _
	Public Property Declaracion() As String
		Get
			Return Me._Declaracion
		End Get
		Set
			If (String.Equals(Me._Declaracion, value) = false) Then
				Me.SendPropertyChanging
				Me._Declaracion = value
				Me.SendPropertyChanged("Declaracion")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before a property's backing field changes, always with the shared args instance.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after a property's backing field changes, with that property's name in the args.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can add work around the notification; every setter in this class
	''' goes through here rather than raising the event itself.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field that Visual Basic creates behind the event;
		' when no handler is attached it is Nothing and nothing is raised.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called by each setter only after the new value is stored, so handlers reading the property
	''' see the updated value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' A new args object is built on each call because, unlike the changing case, it
			' carries the specific property name passed by the setter.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
