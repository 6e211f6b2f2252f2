' Maps the columns of one SQL Server table and several views onto plain classes that LINQ to SQL
' can fill from query results. Each class has a Table attribute naming its source, and one
' Column-mapped property per column, backed by the private field named in Storage. When rows are
' read, the data context writes into those fields directly; application code reads and writes
' through the properties instead. No column is marked as a primary key, and no class raises change
' notifications, so instances act as read results rather than tracked entities. The classes share
' no state; any link between them, such as a matching idCoche or idCabecera, exists only through
' equal column names that queries have to join on themselves.
Imports System.Data.Linq.Mapping

''' <summary>
''' Binds the class to dbo.lya_ingresos_stock. With no IsPrimaryKey column, a DataContext refuses
''' inserts, updates and deletes through this table and keeps no identity cache for it. Two
''' identical rows therefore come back as two separate instances, and reading the same row twice
''' gives two objects that don't share changes.
''' </summary>
<Table(Name:="dbo.lya_ingresos_stock")> _
Public Class lya_ingresos_stock

    ''' <summary>
    ''' This is a non-nullable Date because the column is DateTime NOT NULL, so a loaded row always
    ''' has a value. A new instance holds Date's default value until a caller assigns one.
    ''' </summary>
    Private _scc_femision As Date
    ''' <summary>
    ''' The string fields keep exactly what the VarChar columns return. The width in each DbType
    ''' describes the column only; nothing in this class trims or checks the length of a value that
    ''' a caller assigns.
    ''' </summary>
    Private _spctco_cod As String
    Private _spc_letra As String
    Private _spc_codpvt As String
    Private _spc_nro As String
    Private _sccpro_cod As String
    Private _sccpro_razsoc As String
    Private _sccdep_cod As String
    Private _sccusu_codigo As String
    Private _sdcart_codgen As String
    Private _sdc_tipoit As String
    Private _sdc_desc As String
    Private _sdcume_cod1 As String
    ''' <summary>
    ''' SQL Float maps to Double. Nullable(Of Double) lets a NULL quantity, unit price or total
    ''' arrive as Nothing rather than 0, so a caller can tell a missing number from a real zero.
    ''' </summary>
    Private _sdc_cantum1 As Nullable(Of Double)
    Private _sdc_precioun As Nullable(Of Double)
    Private _sdc_imptot As Nullable(Of Double)

    ''' <summary>
    ''' Storage names the backing field, so LINQ to SQL sets _scc_femision directly when it
    ''' materializes a row and skips this setter. The setter runs only when application code assigns
    ''' the property.
    ''' </summary>
    <Column(Storage:="_scc_femision", DbType:="DateTime NOT NULL")> _
    Public Property scc_femision() As Date
        Get
            Return Me._scc_femision
        End Get
        Set(value As Date)
            ' For Date values, '=' compares ticks. Assigning the value already held leaves the
            ' field as it is; any other value replaces it. No event or dirty flag is raised in
            ' either case.
            If ((Me._scc_femision = value) = False) Then
                Me._scc_femision = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL in the DbType and CanBeNull False together tell LINQ to SQL to treat the column as
    ''' required. The setter below still accepts Nothing, because the class itself does no checking.
    ''' </summary>
    <Column(Storage:="_spctco_cod", DbType:="VarChar(3) NOT NULL", CanBeNull:=False)> _
    Public Property spctco_cod() As String
        Get
            Return Me._spctco_cod
        End Get
        Set(value As String)
            ' The shared String.Equals handles Nothing on either side and compares ordinally.
            ' Nothing against Nothing counts as equal and skips the write. Nothing against ""
            ' counts as different, so the empty string is stored. "ab" against "AB" also differs,
            ' so a change of case alone replaces the value.
            If (String.Equals(Me._spctco_cod, value) = False) Then
                Me._spctco_cod = value
            End If
        End Set
    End Property


    <Column(Storage:="_spc_letra", DbType:="VarChar(1) NOT NULL", CanBeNull:=False)> _
    Public Property spc_letra() As String
        Get
            Return Me._spc_letra
        End Get
        Set(value As String)
            If (String.Equals(Me._spc_letra, value) = False) Then
                Me._spc_letra = value
            End If
        End Set
    End Property

    <Column(Storage:="_spc_codpvt", DbType:="VarChar(4) NOT NULL", CanBeNull:=False)> _
    Public Property spc_codpvt() As String
        Get
            Return Me._spc_codpvt
        End Get
        Set(value As String)
            If (String.Equals(Me._spc_codpvt, value) = False) Then
                Me._spc_codpvt = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' spc_nro is text, not a number, so padding is significant. "00001234" and "1234" compare as
    ''' different strings here, and both can be stored as separate values.
    ''' </summary>
    <Column(Storage:="_spc_nro", DbType:="VarChar(8) NOT NULL", CanBeNull:=False)> _
    Public Property spc_nro() As String
        Get
            Return Me._spc_nro
        End Get
        Set(value As String)
            If (String.Equals(Me._spc_nro, value) = False) Then
                Me._spc_nro = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' With neither NOT NULL nor CanBeNull in the mapping, this String column is treated as
    ''' nullable. sccpro_cod can come back as Nothing even though sccpro_razsoc, just below, is
    ''' mapped as required.
    ''' </summary>
    <Column(Storage:="_sccpro_cod", DbType:="VarChar(6)")> _
    Public Property sccpro_cod() As String
        Get
            Return Me._sccpro_cod
        End Get
        Set(value As String)
            If (String.Equals(Me._sccpro_cod, value) = False) Then
                Me._sccpro_cod = value
            End If
        End Set
    End Property


    <Column(Storage:="_sccpro_razsoc", DbType:="VarChar(40) NOT NULL", CanBeNull:=False)> _
    Public Property sccpro_razsoc() As String
        Get
            Return Me._sccpro_razsoc
        End Get
        Set(value As String)
            If (String.Equals(Me._sccpro_razsoc, value) = False) Then
                Me._sccpro_razsoc = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like sccpro_cod, this three-character column may be NULL, so callers should expect Nothing
    ''' here.
    ''' </summary>
    <Column(Storage:="_sccdep_cod", DbType:="VarChar(3)")> _
    Public Property sccdep_cod() As String
        Get
            Return Me._sccdep_cod
        End Get
        Set(value As String)
            If (String.Equals(Me._sccdep_cod, value) = False) Then
                Me._sccdep_cod = value
            End If
        End Set
    End Property

    <Column(Storage:="_sccusu_codigo", DbType:="VarChar(15) NOT NULL", CanBeNull:=False)> _
    Public Property sccusu_codigo() As String
        Get
            Return Me._sccusu_codigo
        End Get
        Set(value As String)
            If (String.Equals(Me._sccusu_codigo, value) = False) Then
                Me._sccusu_codigo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the widest of the optional code columns, at up to 20 characters. A row can carry no
    ''' value for it at all.
    ''' </summary>
    <Column(Storage:="_sdcart_codgen", DbType:="VarChar(20)")> _
    Public Property sdcart_codgen() As String
        Get
            Return Me._sdcart_codgen
        End Get
        Set(value As String)
            If (String.Equals(Me._sdcart_codgen, value) = False) Then
                Me._sdcart_codgen = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' A VarChar(1) column still maps to String rather than Char. Callers get a one-character
    ''' string, and nothing here stops a caller from assigning "" or a longer string.
    ''' </summary>
    <Column(Storage:="_sdc_tipoit", DbType:="VarChar(1) NOT NULL", CanBeNull:=False)> _
    Public Property sdc_tipoit() As String
        Get
            Return Me._sdc_tipoit
        End Get
        Set(value As String)
            If (String.Equals(Me._sdc_tipoit, value) = False) Then
                Me._sdc_tipoit = value
            End If
        End Set
    End Property


    <Column(Storage:="_sdc_desc", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property sdc_desc() As String
        Get
            Return Me._sdc_desc
        End Get
        Set(value As String)
            If (String.Equals(Me._sdc_desc, value) = False) Then
                Me._sdc_desc = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' sdcume_cod1 is required, while the quantity that follows, sdc_cantum1, may be NULL. A row
    ''' can therefore name a code without holding an amount for it.
    ''' </summary>
    <Column(Storage:="_sdcume_cod1", DbType:="VarChar(2) NOT NULL", CanBeNull:=False)> _
    Public Property sdcume_cod1() As String
        Get
            Return Me._sdcume_cod1
        End Get
        Set(value As String)
            If (String.Equals(Me._sdcume_cod1, value) = False) Then
                Me._sdcume_cod1 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three Float columns below are the only numeric fields in this class, and all three are
    ''' nullable.
    ''' </summary>
    <Column(Storage:="_sdc_cantum1", DbType:="Float")> _
    Public Property sdc_cantum1() As Nullable(Of Double)
        Get
            Return Me._sdc_cantum1
        End Get
        Set(value As Nullable(Of Double))
            ' Nullable(Of Double).Equals treats two Nothing values as equal, and treats Nothing
            ' and 0.0 as different. Because it relies on Double.Equals, NaN against NaN also
            ' counts as equal, so a repeated NaN is not rewritten, whereas '=' would report them
            ' as unequal.
            If (Me._sdc_cantum1.Equals(value) = False) Then
                Me._sdc_cantum1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_sdc_precioun", DbType:="Float")> _
    Public Property sdc_precioun() As Nullable(Of Double)
        Get
            Return Me._sdc_precioun
        End Get
        Set(value As Nullable(Of Double))
            If (Me._sdc_precioun.Equals(value) = False) Then
                Me._sdc_precioun = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' sdc_imptot is read exactly as stored. No code here derives it from sdc_cantum1 and
    ''' sdc_precioun, so the three values are not kept consistent with each other by this class.
    ''' </summary>
    <Column(Storage:="_sdc_imptot", DbType:="Float")> _
    Public Property sdc_imptot() As Nullable(Of Double)
        Get
            Return Me._sdc_imptot
        End Get
        Set(value As Nullable(Of Double))
            If (Me._sdc_imptot.Equals(value) = False) Then
                Me._sdc_imptot = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor so it can create an instance before
    ''' filling its fields from a row.
    ''' </summary>
    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vWitnesses view. DocumentTypeId is the only column mapped as
''' non-nullable; every other property can hold Nothing. As with the other classes, no key is
''' declared, so rows come back untracked.
''' </summary>
<Table(Name:="dbo.vWitnesses")> _
Public Class vWitnesses

    Private _Name As String

    Private _LastName As String

    Private _Address As String

    ''' <summary>
    ''' Email is mapped as an Int column and typed Nullable(Of Integer). It holds whatever integer
    ''' the view returns, or Nothing for NULL.
    ''' </summary>
    Private _Email As Nullable(Of Integer)

    Private _Phone As String

    ''' <summary>
    ''' A non-nullable Integer means a new instance reads 0 here. Once an object is in hand, that
    ''' default can't be told apart from a row that really stores 0.
    ''' </summary>
    Private _DocumentTypeId As Integer

    ''' <summary>
    ''' BigInt maps to Long, which covers the full range of the column. Because the value is
    ''' numeric, any leading zeros in a document number are not kept.
    ''' </summary>
    Private _DocumentNumber As Nullable(Of Long)

    ''' <summary>
    ''' SmallDateTime keeps minutes, not seconds. A time loaded from this column therefore always
    ''' has zero seconds, whatever the caller's clock showed when the value was first written.
    ''' </summary>
    Private _FechaParte As Nullable(Of Date)

    Private _NroParteInterno As Nullable(Of Integer)

    ''' <summary>
    ''' A Bit column mapped to Nullable(Of Boolean) has three states: True, False and Nothing for
    ''' NULL.
    ''' </summary>
    Private _ImprimeParte As Nullable(Of Boolean)

    <Column(Storage:="_Name", DbType:="VarChar(50)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            ' The same guard applies to every String property in this class: an equal string,
            ' including Nothing against Nothing, leaves the field untouched.
            If (String.Equals(Me._Name, value) = False) Then
                Me._Name = value
            End If
        End Set
    End Property

    <Column(Storage:="_LastName", DbType:="VarChar(50)")> _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set(value As String)
            If (String.Equals(Me._LastName, value) = False) Then
                Me._LastName = value
            End If
        End Set
    End Property

    <Column(Storage:="_Address", DbType:="VarChar(50)")> _
    Public Property Address() As String
        Get
            Return Me._Address
        End Get
        Set(value As String)
            If (String.Equals(Me._Address, value) = False) Then
                Me._Address = value
            End If
        End Set
    End Property

    <Column(Storage:="_Email", DbType:="Int")> _
    Public Property Email() As Nullable(Of Integer)
        Get
            Return Me._Email
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable(Of Integer).Equals compares HasValue first, then the value. Nothing against
            ' 0 is unequal, so assigning 0 over Nothing stores the 0.
            If (Me._Email.Equals(value) = False) Then
                Me._Email = value
            End If
        End Set
    End Property

    <Column(Storage:="_Phone", DbType:="VarChar(30)")> _
    Public Property Phone() As String
        Get
            Return Me._Phone
        End Get
        Set(value As String)
            If (String.Equals(Me._Phone, value) = False) Then
                Me._Phone = value
            End If
        End Set
    End Property

    <Column(Storage:="_DocumentTypeId", DbType:="Int NOT NULL")> _
    Public Property DocumentTypeId() As Integer
        Get
            Return Me._DocumentTypeId
        End Get
        Set(value As Integer)
            ' DocumentTypeId can't be Nothing, so a plain '=' is enough here. Assigning the value
            ' already held just skips the write.
            If ((Me._DocumentTypeId = value) = False) Then
                Me._DocumentTypeId = value
            End If
        End Set
    End Property

    <Column(Storage:="_DocumentNumber", DbType:="BigInt")> _
    Public Property DocumentNumber() As Nullable(Of Long)
        Get
            Return Me._DocumentNumber
        End Get
        Set(value As Nullable(Of Long))
            ' For Long values, Nothing and 0 count as different. Only a change in HasValue or in
            ' the number itself reaches the assignment.
            If (Me._DocumentNumber.Equals(value) = False) Then
                Me._DocumentNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_FechaParte", DbType:="SmallDateTime")> _
    Public Property FechaParte() As Nullable(Of Date)
        Get
            Return Me._FechaParte
        End Get
        Set(value As Nullable(Of Date))
            If (Me._FechaParte.Equals(value) = False) Then
                Me._FechaParte = value
            End If
        End Set
    End Property

    <Column(Storage:="_NroParteInterno", DbType:="Int")> _
    Public Property NroParteInterno() As Nullable(Of Integer)
        Get
            Return Me._NroParteInterno
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._NroParteInterno.Equals(value) = False) Then
                Me._NroParteInterno = value
            End If
        End Set
    End Property

    <Column(Storage:="_ImprimeParte", DbType:="Bit")> _
    Public Property ImprimeParte() As Nullable(Of Boolean)
        Get
            Return Me._ImprimeParte
        End Get
        Set(value As Nullable(Of Boolean))
            ' Nothing against False is unequal, so assigning False to an ImprimeParte that was
            ' NULL does store the False.
            If (Me._ImprimeParte.Equals(value) = False) Then
                Me._ImprimeParte = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Needed so LINQ to SQL can create the object before it writes each Storage field.
    ''' </summary>
    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vCoche view. Empresa and idCoche are the only required columns, yet
''' neither is declared as a key. If a pair of values appears in two rows, the query returns two
''' independent instances.
''' </summary>
<Table(Name:="dbo.vCoche")> _
Public Class vCoche

    Private _Empresa As Integer

    Private _idCoche As Integer

    ''' <summary>
    ''' Marca, Modelo, Patente, Motor, motorano and Chasis are all VarChar(50), and all are
    ''' optional. Any of them may come back as Nothing.
    ''' </summary>
    Private _Marca As String

    Private _Modelo As String

    Private _Patente As String

    Private _Motor As String

    ''' <summary>
    ''' motorano is mapped as text, not as a number or date. It is compared and stored as a string,
    ''' exactly as the view returns it.
    ''' </summary>
    Private _motorano As String

    Private _Chasis As String

    ''' <summary>
    ''' idCabecera also appears in vCocheBaja and vCtrlSubeCoche with the same nullable Int mapping.
    ''' A row with NULL here matches no row in those views under an SQL equality join.
    ''' </summary>
    Private _idCabecera As Nullable(Of Integer)

    <Column(Storage:="_Empresa", DbType:="Int NOT NULL")> _
    Public Property Empresa() As Integer
        Get
            Return Me._Empresa
        End Get
        Set(value As Integer)
            ' Empresa and idCoche are plain Integers, so the guard uses '=', and Nothing can never
            ' reach these fields.
            If ((Me._Empresa = value) = False) Then
                Me._Empresa = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCoche", DbType:="Int NOT NULL")> _
    Public Property idCoche() As Integer
        Get
            Return Me._idCoche
        End Get
        Set(value As Integer)
            If ((Me._idCoche = value) = False) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    <Column(Storage:="_Marca", DbType:="VarChar(50)")> _
    Public Property Marca() As String
        Get
            Return Me._Marca
        End Get
        Set(value As String)
            If (String.Equals(Me._Marca, value) = False) Then
                Me._Marca = value
            End If
        End Set
    End Property

    <Column(Storage:="_Modelo", DbType:="VarChar(50)")> _
    Public Property Modelo() As String
        Get
            Return Me._Modelo
        End Get
        Set(value As String)
            If (String.Equals(Me._Modelo, value) = False) Then
                Me._Modelo = value
            End If
        End Set
    End Property

    <Column(Storage:="_Patente", DbType:="VarChar(50)")> _
    Public Property Patente() As String
        Get
            Return Me._Patente
        End Get
        Set(value As String)
            If (String.Equals(Me._Patente, value) = False) Then
                Me._Patente = value
            End If
        End Set
    End Property

    <Column(Storage:="_Motor", DbType:="VarChar(50)")> _
    Public Property Motor() As String
        Get
            Return Me._Motor
        End Get
        Set(value As String)
            If (String.Equals(Me._Motor, value) = False) Then
                Me._Motor = value
            End If
        End Set
    End Property

    <Column(Storage:="_motorano", DbType:="VarChar(50)")> _
    Public Property motorano() As String
        Get
            Return Me._motorano
        End Get
        Set(value As String)
            If (String.Equals(Me._motorano, value) = False) Then
                Me._motorano = value
            End If
        End Set
    End Property

    <Column(Storage:="_Chasis", DbType:="VarChar(50)")> _
    Public Property Chasis() As String
        Get
            Return Me._Chasis
        End Get
        Set(value As String)
            If (String.Equals(Me._Chasis, value) = False) Then
                Me._Chasis = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCabecera", DbType:="Int")> _
    Public Property idCabecera() As Nullable(Of Integer)
        Get
            Return Me._idCabecera
        End Get
        Set(value As Nullable(Of Integer))
            ' Nothing against any number counts as unequal, so clearing idCabecera to Nothing, or
            ' setting it from Nothing, both replace the field.
            If (Me._idCabecera.Equals(value) = False) Then
                Me._idCabecera = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A public parameterless constructor is required for materialization. No field is given a
    ''' value here, so each one starts at its type's default.
    ''' </summary>
    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vCocheBaja view. It is the widest class in the document, with 35
''' mapped columns. Only Empresa and idCocheBaja are non-nullable. Many of its columns share names
''' and VarChar(50) widths with vCoche, but the two classes are separate types with no conversion
''' between them.
''' </summary>
<Table(Name:="dbo.vCocheBaja")> _
Public Class vCocheBaja

    Private _Empresa As Integer

    Private _idCocheBaja As Integer

    Private _fechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' Here idCoche is Nullable(Of Integer), while in vCoche it is a plain Integer. A query that
    ''' joins the two has to bring both sides to the same type, and a NULL here finds no match.
    ''' </summary>
    Private _idCoche As Nullable(Of Integer)

    Private _Descripcion As String

    Private _idCabecera As Nullable(Of Integer)

    Private _TipoServicio As String

    ''' <summary>
    ''' Asientos is a nullable Int, so a row with no value reads as Nothing rather than 0.
    ''' </summary>
    Private _Asientos As Nullable(Of Integer)

    Private _Marca As String

    Private _Modelo As String

    Private _Patente As String

    Private _Chasis As String

    Private _Motor As String

    Private _Carroceria As String

    ''' <summary>
    ''' EnServicio has three states, as with any Bit column mapped to Nullable(Of Boolean). A caller
    ''' testing it with If needs to decide how Nothing should be handled.
    ''' </summary>
    Private _EnServicio As Nullable(Of Boolean)

    Private _VtoInsp As Nullable(Of Date)

    Private _FechaCompra As Nullable(Of Date)

    Private _Comprador As String

    Private _idLinea As Nullable(Of Integer)

    ''' <summary>
    ''' cverd, vencnac and vencprov are mapped as DateTime, so they keep seconds and fractions.
    ''' VtoInsp, FechaCompra and fechaBaja are SmallDateTime, so they hold minutes only.
    ''' </summary>
    Private _cverd As Nullable(Of Date)

    Private _vencnac As Nullable(Of Date)

    Private _vencprov As Nullable(Of Date)

    Private _chasismod As String

    Private _chasisnum As String

    Private _chasismarca As String

    Private _motormarca As String

    Private _carrocerianum As String

    Private _carroceriamarc As String

    Private _tacomarc As String

    Private _tacomodelo As String

    Private _taconumero As String

    Private _tacocal As String

    Private _motorano As String

    ''' <summary>
    ''' kmsIniciales and fechaKmsIniciales are mapped the same way as in vCtrlSubeCoche. The reading
    ''' and its date are stored separately, and either one can be NULL without the other.
    ''' </summary>
    Private _kmsIniciales As Nullable(Of Integer)

    Private _fechaKmsIniciales As Nullable(Of Date)

    <Column(Storage:="_Empresa", DbType:="Int NOT NULL")> _
    Public Property Empresa() As Integer
        Get
            Return Me._Empresa
        End Get
        Set(value As Integer)
            If ((Me._Empresa = value) = False) Then
                Me._Empresa = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCocheBaja", DbType:="Int NOT NULL")> _
    Public Property idCocheBaja() As Integer
        Get
            Return Me._idCocheBaja
        End Get
        Set(value As Integer)
            If ((Me._idCocheBaja = value) = False) Then
                Me._idCocheBaja = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Because fechaBaja is SmallDateTime, two values that fall within the same minute come back
    ''' identical from this column.
    ''' </summary>
    <Column(Storage:="_fechaBaja", DbType:="SmallDateTime")> _
    Public Property fechaBaja() As Nullable(Of Date)
        Get
            Return Me._fechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ' Nullable(Of Date).Equals falls back to DateTime.Equals, which compares ticks and
            ' ignores Kind. A value with the same ticks but a different Kind counts as equal, so
            ' it is not written and the old Kind stays.
            If (Me._fechaBaja.Equals(value) = False) Then
                Me._fechaBaja = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCoche", DbType:="Int")> _
    Public Property idCoche() As Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._idCoche.Equals(value) = False) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Descripcion and TipoServicio are the only VarChar(100) columns in this class besides
    ''' chasismod and chasisnum. All four are optional.
    ''' </summary>
    <Column(Storage:="_Descripcion", DbType:="VarChar(100)")> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(value As String)
            If (String.Equals(Me._Descripcion, value) = False) Then
                Me._Descripcion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCabecera", DbType:="Int")> _
    Public Property idCabecera() As Nullable(Of Integer)
        Get
            Return Me._idCabecera
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._idCabecera.Equals(value) = False) Then
                Me._idCabecera = value
            End If
        End Set
    End Property

    <Column(Storage:="_TipoServicio", DbType:="VarChar(100)")> _
    Public Property TipoServicio() As String
        Get
            Return Me._TipoServicio
        End Get
        Set(value As String)
            If (String.Equals(Me._TipoServicio, value) = False) Then
                Me._TipoServicio = value
            End If
        End Set
    End Property

    <Column(Storage:="_Asientos", DbType:="Int")> _
    Public Property Asientos() As Nullable(Of Integer)
        Get
            Return Me._Asientos
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Asientos.Equals(value) = False) Then
                Me._Asientos = value
            End If
        End Set
    End Property

    <Column(Storage:="_Marca", DbType:="VarChar(50)")> _
    Public Property Marca() As String
        Get
            Return Me._Marca
        End Get
        Set(value As String)
            If (String.Equals(Me._Marca, value) = False) Then
                Me._Marca = value
            End If
        End Set
    End Property

    <Column(Storage:="_Modelo", DbType:="VarChar(50)")> _
    Public Property Modelo() As String
        Get
            Return Me._Modelo
        End Get
        Set(value As String)
            If (String.Equals(Me._Modelo, value) = False) Then
                Me._Modelo = value
            End If
        End Set
    End Property

    <Column(Storage:="_Patente", DbType:="VarChar(50)")> _
    Public Property Patente() As String
        Get
            Return Me._Patente
        End Get
        Set(value As String)
            If (String.Equals(Me._Patente, value) = False) Then
                Me._Patente = value
            End If
        End Set
    End Property

    <Column(Storage:="_Chasis", DbType:="VarChar(50)")> _
    Public Property Chasis() As String
        Get
            Return Me._Chasis
        End Get
        Set(value As String)
            If (String.Equals(Me._Chasis, value) = False) Then
                Me._Chasis = value
            End If
        End Set
    End Property

    <Column(Storage:="_Motor", DbType:="VarChar(50)")> _
    Public Property Motor() As String
        Get
            Return Me._Motor
        End Get
        Set(value As String)
            If (String.Equals(Me._Motor, value) = False) Then
                Me._Motor = value
            End If
        End Set
    End Property

    <Column(Storage:="_Carroceria", DbType:="VarChar(50)")> _
    Public Property Carroceria() As String
        Get
            Return Me._Carroceria
        End Get
        Set(value As String)
            If (String.Equals(Me._Carroceria, value) = False) Then
                Me._Carroceria = value
            End If
        End Set
    End Property

    <Column(Storage:="_EnServicio", DbType:="Bit")> _
    Public Property EnServicio() As Nullable(Of Boolean)
        Get
            Return Me._EnServicio
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._EnServicio.Equals(value) = False) Then
                Me._EnServicio = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VtoInsp and FechaCompra are optional SmallDateTime values. Assigning seconds to them in code
    ''' has no effect in the database, because the column does not keep them.
    ''' </summary>
    <Column(Storage:="_VtoInsp", DbType:="SmallDateTime")> _
    Public Property VtoInsp() As Nullable(Of Date)
        Get
            Return Me._VtoInsp
        End Get
        Set(value As Nullable(Of Date))
            If (Me._VtoInsp.Equals(value) = False) Then
                Me._VtoInsp = value
            End If
        End Set
    End Property

    <Column(Storage:="_FechaCompra", DbType:="SmallDateTime")> _
    Public Property FechaCompra() As Nullable(Of Date)
        Get
            Return Me._FechaCompra
        End Get
        Set(value As Nullable(Of Date))
            If (Me._FechaCompra.Equals(value) = False) Then
                Me._FechaCompra = value
            End If
        End Set
    End Property

    <Column(Storage:="_Comprador", DbType:="VarChar(50)")> _
    Public Property Comprador() As String
        Get
            Return Me._Comprador
        End Get
        Set(value As String)
            If (String.Equals(Me._Comprador, value) = False) Then
                Me._Comprador = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' idLinea is a nullable Int. Like the other id columns, it is not declared as a key or
    ''' association.
    ''' </summary>
    <Column(Storage:="_idLinea", DbType:="Int")> _
    Public Property idLinea() As Nullable(Of Integer)
        Get
            Return Me._idLinea
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._idLinea.Equals(value) = False) Then
                Me._idLinea = value
            End If
        End Set
    End Property

    <Column(Storage:="_cverd", DbType:="DateTime")> _
    Public Property cverd() As Nullable(Of Date)
        Get
            Return Me._cverd
        End Get
        Set(value As Nullable(Of Date))
            If (Me._cverd.Equals(value) = False) Then
                Me._cverd = value
            End If
        End Set
    End Property

    <Column(Storage:="_vencnac", DbType:="DateTime")> _
    Public Property vencnac() As Nullable(Of Date)
        Get
            Return Me._vencnac
        End Get
        Set(value As Nullable(Of Date))
            If (Me._vencnac.Equals(value) = False) Then
                Me._vencnac = value
            End If
        End Set
    End Property

    <Column(Storage:="_vencprov", DbType:="DateTime")> _
    Public Property vencprov() As Nullable(Of Date)
        Get
            Return Me._vencprov
        End Get
        Set(value As Nullable(Of Date))
            If (Me._vencprov.Equals(value) = False) Then
                Me._vencprov = value
            End If
        End Set
    End Property

    <Column(Storage:="_chasismod", DbType:="VarChar(100)")> _
    Public Property chasismod() As String
        Get
            Return Me._chasismod
        End Get
        Set(value As String)
            If (String.Equals(Me._chasismod, value) = False) Then
                Me._chasismod = value
            End If
        End Set
    End Property

    <Column(Storage:="_chasisnum", DbType:="VarChar(100)")> _
    Public Property chasisnum() As String
        Get
            Return Me._chasisnum
        End Get
        Set(value As String)
            If (String.Equals(Me._chasisnum, value) = False) Then
                Me._chasisnum = value
            End If
        End Set
    End Property

    <Column(Storage:="_chasismarca", DbType:="VarChar(50)")> _
    Public Property chasismarca() As String
        Get
            Return Me._chasismarca
        End Get
        Set(value As String)
            If (String.Equals(Me._chasismarca, value) = False) Then
                Me._chasismarca = value
            End If
        End Set
    End Property

    <Column(Storage:="_motormarca", DbType:="VarChar(50)")> _
    Public Property motormarca() As String
        Get
            Return Me._motormarca
        End Get
        Set(value As String)
            If (String.Equals(Me._motormarca, value) = False) Then
                Me._motormarca = value
            End If
        End Set
    End Property

    <Column(Storage:="_carrocerianum", DbType:="VarChar(50)")> _
    Public Property carrocerianum() As String
        Get
            Return Me._carrocerianum
        End Get
        Set(value As String)
            If (String.Equals(Me._carrocerianum, value) = False) Then
                Me._carrocerianum = value
            End If
        End Set
    End Property

    <Column(Storage:="_carroceriamarc", DbType:="VarChar(50)")> _
    Public Property carroceriamarc() As String
        Get
            Return Me._carroceriamarc
        End Get
        Set(value As String)
            If (String.Equals(Me._carroceriamarc, value) = False) Then
                Me._carroceriamarc = value
            End If
        End Set
    End Property

    <Column(Storage:="_tacomarc", DbType:="VarChar(50)")> _
    Public Property tacomarc() As String
        Get
            Return Me._tacomarc
        End Get
        Set(value As String)
            If (String.Equals(Me._tacomarc, value) = False) Then
                Me._tacomarc = value
            End If
        End Set
    End Property

    <Column(Storage:="_tacomodelo", DbType:="VarChar(50)")> _
    Public Property tacomodelo() As String
        Get
            Return Me._tacomodelo
        End Get
        Set(value As String)
            If (String.Equals(Me._tacomodelo, value) = False) Then
                Me._tacomodelo = value
            End If
        End Set
    End Property

    <Column(Storage:="_taconumero", DbType:="VarChar(50)")> _
    Public Property taconumero() As String
        Get
            Return Me._taconumero
        End Get
        Set(value As String)
            If (String.Equals(Me._taconumero, value) = False) Then
                Me._taconumero = value
            End If
        End Set
    End Property

    <Column(Storage:="_tacocal", DbType:="VarChar(50)")> _
    Public Property tacocal() As String
        Get
            Return Me._tacocal
        End Get
        Set(value As String)
            If (String.Equals(Me._tacocal, value) = False) Then
                Me._tacocal = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This motorano has the same name and mapping as the one in vCoche. The two values live in
    ''' separate objects, and this class does nothing to keep them in sync.
    ''' </summary>
    <Column(Storage:="_motorano", DbType:="VarChar(50)")> _
    Public Property motorano() As String
        Get
            Return Me._motorano
        End Get
        Set(value As String)
            If (String.Equals(Me._motorano, value) = False) Then
                Me._motorano = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsIniciales", DbType:="Int")> _
    Public Property kmsIniciales() As Nullable(Of Integer)
        Get
            Return Me._kmsIniciales
        End Get
        Set(value As Nullable(Of Integer))
            ' kmsIniciales follows the same Nullable(Of Integer) guard used throughout: Nothing
            ' against 0 counts as a change.
            If (Me._kmsIniciales.Equals(value) = False) Then
                Me._kmsIniciales = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaKmsIniciales", DbType:="DateTime")> _
    Public Property fechaKmsIniciales() As Nullable(Of Date)
        Get
            Return Me._fechaKmsIniciales
        End Get
        Set(value As Nullable(Of Date))
            If (Me._fechaKmsIniciales.Equals(value) = False) Then
                Me._fechaKmsIniciales = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required for materialization. All 35 fields start at their defaults until a row is read into
    ''' them.
    ''' </summary>
    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vCocheRed view. It carries only Empresa, idCoche and Patente, with
''' the same types as the matching columns in vCoche, so the two can be joined on Integer keys
''' without any conversion.
''' </summary>
<Table(Name:="dbo.vCocheRed")> _
Public Class vCocheRed

    Private _Empresa As Integer

    Private _idCoche As Integer

    Private _Patente As String

    <Column(Storage:="_Empresa", DbType:="Int NOT NULL")> _
    Public Property Empresa() As Integer
        Get
            Return Me._Empresa
        End Get
        Set(value As Integer)
            If ((Me._Empresa = value) = False) Then
                Me._Empresa = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCoche", DbType:="Int NOT NULL")> _
    Public Property idCoche() As Integer
        Get
            Return Me._idCoche
        End Get
        Set(value As Integer)
            If ((Me._idCoche = value) = False) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Patente is the only optional column in this class. A row may identify a vehicle by Empresa
    ''' and idCoche alone, with no plate value.
    ''' </summary>
    <Column(Storage:="_Patente", DbType:="VarChar(50)")> _
    Public Property Patente() As String
        Get
            Return Me._Patente
        End Get
        Set(value As String)
            If (String.Equals(Me._Patente, value) = False) Then
                Me._Patente = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Parameterless, so LINQ to SQL can create and fill the object.
    ''' </summary>
    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vCtrlSubeCoche view. It pairs initial and final readings, each with
''' its own date. When a caller subtracts kmsIniciales from kmsFinales, VB lifts the operator over
''' Nullable(Of Integer): 125500 minus 120000 gives 5500, while Nothing on either side gives Nothing
''' rather than an error.
''' </summary>
<Table(Name:="dbo.vCtrlSubeCoche")> _
Public Class vCtrlSubeCoche

    Private _idCoche As Integer

    Private _idCabecera As Nullable(Of Integer)

    ''' <summary>
    ''' Each reading has its own date column, so a row can hold a value without a date, or a date
    ''' without a value.
    ''' </summary>
    Private _fechaKmsIniciales As Nullable(Of Date)

    Private _kmsIniciales As Nullable(Of Integer)

    Private _fechaKmsFinales As Nullable(Of Date)

    Private _kmsFinales As Nullable(Of Integer)

    ''' <summary>
    ''' EnServicio is mapped the same way here as in vCocheBaja, so the same three-state handling
    ''' applies.
    ''' </summary>
    Private _EnServicio As Nullable(Of Boolean)

    <Column(Storage:="_idCoche", DbType:="Int NOT NULL")> _
    Public Property idCoche() As Integer
        Get
            Return Me._idCoche
        End Get
        Set(value As Integer)
            ' idCoche is the only required column in this class. It is a plain Integer, so it
            ' can't be Nothing.
            If ((Me._idCoche = value) = False) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCabecera", DbType:="Int")> _
    Public Property idCabecera() As Nullable(Of Integer)
        Get
            Return Me._idCabecera
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._idCabecera.Equals(value) = False) Then
                Me._idCabecera = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaKmsIniciales", DbType:="DateTime")> _
    Public Property fechaKmsIniciales() As Nullable(Of Date)
        Get
            Return Me._fechaKmsIniciales
        End Get
        Set(value As Nullable(Of Date))
            If (Me._fechaKmsIniciales.Equals(value) = False) Then
                Me._fechaKmsIniciales = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsIniciales", DbType:="Int")> _
    Public Property kmsIniciales() As Nullable(Of Integer)
        Get
            Return Me._kmsIniciales
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._kmsIniciales.Equals(value) = False) Then
                Me._kmsIniciales = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaKmsFinales", DbType:="DateTime")> _
    Public Property fechaKmsFinales() As Nullable(Of Date)
        Get
            Return Me._fechaKmsFinales
        End Get
        Set(value As Nullable(Of Date))
            ' fechaKmsFinales is DateTime, so seconds are kept. Two readings taken within the same
            ' minute still compare as different values.
            If (Me._fechaKmsFinales.Equals(value) = False) Then
                Me._fechaKmsFinales = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsFinales", DbType:="Int")> _
    Public Property kmsFinales() As Nullable(Of Integer)
        Get
            Return Me._kmsFinales
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._kmsFinales.Equals(value) = False) Then
                Me._kmsFinales = value
            End If
        End Set
    End Property

    <Column(Storage:="_EnServicio", DbType:="Bit")> _
    Public Property EnServicio() As Nullable(Of Boolean)
        Get
            Return Me._EnServicio
        End Get
        Set(value As Nullable(Of Boolean))
            If (Me._EnServicio.Equals(value) = False) Then
                Me._EnServicio = value
            End If
        End Set
    End Property

    Public Sub New()
    End Sub

End Class

''' <summary>
''' Binds the class to the dbo.vCtrlSubeHeader view. All three of its columns are nullable, so an
''' instance may arrive with every property set to Nothing.
''' </summary>
<Table(Name:="dbo.vCtrlSubeHeader")> _
Public Class vCtrlSubeHeader

    Private _Interno As Nullable(Of Integer)

    ''' <summary>
    ''' Decimal(17,7) allows 10 digits before the point and 7 after. For example, 1234567890.1234567
    ''' fits exactly, and .NET Decimal holds it without rounding.
    ''' </summary>
    Private _kms6 As Nullable(Of Decimal)

    Private _FechaFN As Nullable(Of Date)

    <Column(Storage:="_Interno", DbType:="Int")> _
    Public Property Interno() As Nullable(Of Integer)
        Get
            Return Me._Interno
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Interno.Equals(value) = False) Then
                Me._Interno = value
            End If
        End Set
    End Property

    <Column(Storage:="_kms6", DbType:="Decimal(17,7)")> _
    Public Property kms6() As Nullable(Of Decimal)
        Get
            Return Me._kms6
        End Get
        Set(value As Nullable(Of Decimal))
            ' Decimal.Equals compares numeric value and ignores scale, so 1.5 and 1.50 count as
            ' equal. Assigning 1.50 over a stored 1.5 keeps the old scale, and ToString still
            ' prints 1.5.
            If (Me._kms6.Equals(value) = False) Then
                Me._kms6 = value
            End If
        End Set
    End Property

    <Column(Storage:="_FechaFN", DbType:="DateTime")> _
    Public Property FechaFN() As Nullable(Of Date)
        Get
            Return Me._FechaFN
        End Get
        Set(value As Nullable(Of Date))
            ' FechaFN is a nullable DateTime. As with every Nullable(Of Date) here, only a change
            ' in HasValue or in the ticks reaches the assignment.
            If (Me._FechaFN.Equals(value) = False) Then
                Me._FechaFN = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A public parameterless constructor lets LINQ to SQL create instances of this view class.
    ''' </summary>
    Public Sub New()
    End Sub

End Class
