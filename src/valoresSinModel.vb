' Maps rows of several SQL Server views onto plain classes that LINQ to SQL fills through a
' DataContext. Each class has a Table attribute naming its view, and each mapped property has a
' Column attribute whose Storage names its private field. When rows are read, LINQ to SQL writes
' those fields directly, so the setters run only when application code assigns a value. No class
' marks a column as IsPrimaryKey and none raises change notifications, so LINQ to SQL rejects
' inserts, updates and deletes on these types and they work as query results only. The one
' computed member, vRequisitos.cantDocs, counts pieces of the documento string and is not mapped
' to any column.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel.DataAnnotations
Imports System.CodeDom

''' <summary>
''' Each row carries one non-nullable key plus nullable ids, a flag and a date. Every other column
''' is Nullable because the view can return NULL there, and callers must test HasValue before they
''' read Value.
''' </summary>
<Table(Name:="dbo.vStCambioCubiertas")> _
Public Class vStCambioCubiertas

    ''' <summary>
    ''' Mapped as Int NOT NULL, so the field is a plain Integer. If the view returned NULL here,
    ''' LINQ to SQL would throw while loading the row instead of yielding Nothing.
    ''' </summary>
    Private _id As Integer

    Private _idDetalleOrden As System.Nullable(Of Integer)

    Private _idPartidaNueva As System.Nullable(Of Integer)

    Private _idPartidaSacada As System.Nullable(Of Integer)

    ''' <summary>
    ''' TinyInt maps to Byte, so the column holds 0 to 255. Assigning a wider Integer in VB narrows
    ''' it and throws OverflowException above 255.
    ''' </summary>
    Private _Destino As System.Nullable(Of Byte)

    ''' <summary>
    ''' Bit maps to a three-state Nullable Boolean: True, False, or Nothing for SQL NULL. A VB If on
    ''' a Nothing value takes the False branch, so an unresolved flag and a NULL flag follow the
    ''' same path unless HasValue is tested.
    ''' </summary>
    Private _resuelto As System.Nullable(Of Boolean)

    Private _idDeposito As System.Nullable(Of Integer)

    ''' <summary>
    ''' SmallDateTime keeps whole minutes only and covers a narrower range than DateTime, so values
    ''' read back carry no seconds.
    ''' </summary>
    Private _fecha As System.Nullable(Of Date)

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create each instance before it
    ''' writes the Storage fields. It runs no initialisation, so every field starts at 0, Nothing or
    ''' an empty Nullable.
    ''' </summary>
    Public Sub New()

    End Sub

    <Column(Storage:="_id", DbType:="Int NOT NULL")> _
    Public Property id() As Integer

        Get

            Return Me._id

        End Get

        Set

            ' The guard only skips storing an equal value. No notification or change tracking
            ' follows an assignment, so removing the check would change nothing observable.
            If ((Me._id = value) = False) Then
                Me._id = value

            End If

        End Set

    End Property

    <Column(Storage:="_idDetalleOrden", DbType:="Int")> _
    Public Property idDetalleOrden() As System.Nullable(Of Integer)

        Get

            Return Me._idDetalleOrden

        End Get

        Set

            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number. With the field empty and value 5 it assigns; with both 5 it skips; with
            ' the field 5 and value Nothing it assigns and clears the field.
            If (Me._idDetalleOrden.Equals(value) = False) Then
                Me._idDetalleOrden = value

            End If

        End Set

    End Property

    <Column(Storage:="_idPartidaNueva", DbType:="Int")> _
    Public Property idPartidaNueva() As System.Nullable(Of Integer)

        Get

            Return Me._idPartidaNueva

        End Get

        Set

            If (Me._idPartidaNueva.Equals(value) = False) Then
                Me._idPartidaNueva = value

            End If

        End Set

    End Property

    <Column(Storage:="_idPartidaSacada", DbType:="Int")> _
    Public Property idPartidaSacada() As System.Nullable(Of Integer)

        Get

            Return Me._idPartidaSacada

        End Get

        Set

            If (Me._idPartidaSacada.Equals(value) = False) Then
                Me._idPartidaSacada = value

            End If

        End Set

    End Property

    <Column(Storage:="_Destino", DbType:="TinyInt")> _
    Public Property Destino() As System.Nullable(Of Byte)

        Get

            Return Me._Destino

        End Get

        Set

            If (Me._Destino.Equals(value) = False) Then
                Me._Destino = value

            End If

        End Set

    End Property

    <Column(Storage:="_resuelto", DbType:="Bit")> _
    Public Property resuelto() As System.Nullable(Of Boolean)

        Get

            Return Me._resuelto

        End Get

        Set

            If (Me._resuelto.Equals(value) = False) Then
                Me._resuelto = value

            End If

        End Set

    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")> _
    Public Property idDeposito() As System.Nullable(Of Integer)

        Get

            Return Me._idDeposito

        End Get

        Set

            If (Me._idDeposito.Equals(value) = False) Then
                Me._idDeposito = value

            End If

        End Set

    End Property

    <Column(Storage:="_fecha", DbType:="SmallDateTime")> _
    Public Property fecha() As System.Nullable(Of Date)

        Get

            Return Me._fecha

        End Get

        Set

            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' Rows pair a location id and name with a reading (presion, ultimaMedicion), a kilometre count and
''' the ids that link the row to its order, its order detail and its item.
''' </summary>
<Table(Name:="dbo.vStCalibracion")> _
Public Class vStCalibracion

    Private _id As Integer

    ''' <summary>
    ''' SmallInt maps to Short, range -32768 to 32767. It is a different type from the Integer ids,
    ''' so comparisons against Integer values widen this side.
    ''' </summary>
    Private _idUbicacion As System.Nullable(Of Short)

    Private _Ubicacion As String

    Private _nroPartida As String

    ''' <summary>
    ''' Decimal(18,2) arrives with two decimal places. Nothing here rounds, so a value set in code
    ''' such as 1.234 keeps three places in the object.
    ''' </summary>
    Private _presion As System.Nullable(Of Decimal)

    Private _kms As System.Nullable(Of Integer)

    Private _idOrden As System.Nullable(Of Integer)

    Private _idDetalleOrden As System.Nullable(Of Integer)

    ''' <summary>
    ''' Same type and scale as presion. Both are Nullable, so any arithmetic between them yields
    ''' Nothing when either side is empty.
    ''' </summary>
    Private _ultimaMedicion As System.Nullable(Of Decimal)

    Private _idPartida As System.Nullable(Of Integer)

    Public Sub New()

    End Sub

    <Column(Storage:="_id", DbType:="Int NOT NULL")> _
    Public Property id() As Integer

        Get

            Return Me._id

        End Get

        Set

            ' Same guard as the other non-nullable keys: a plain Integer comparison, with no
            ' notification on change.
            If ((Me._id = value) = False) Then
                Me._id = value

            End If

        End Set

    End Property

    <Column(Storage:="_idUbicacion", DbType:="SmallInt")> _
    Public Property idUbicacion() As System.Nullable(Of Short)

        Get

            Return Me._idUbicacion

        End Get

        Set

            If (Me._idUbicacion.Equals(value) = False) Then
                Me._idUbicacion = value

            End If

        End Set

    End Property

    <Column(Storage:="_Ubicacion", DbType:="VarChar(100)")> _
    Public Property Ubicacion() As String

        Get

            Return Me._Ubicacion

        End Get

        Set

            ' The shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Nothing equals Nothing, Nothing differs from "", and "abc" differs from "ABC", so
            ' each of those cases performs the assignment.
            If (String.Equals(Me._Ubicacion, value) = False) Then
                Me._Ubicacion = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' Held as VarChar(50) text, not a number, so sorting on it orders "10" before "9".
    ''' </summary>
    <Column(Storage:="_nroPartida", DbType:="VarChar(50)")> _
    Public Property nroPartida() As String

        Get

            Return Me._nroPartida

        End Get

        Set

            If (String.Equals(Me._nroPartida, value) = False) Then
                Me._nroPartida = value

            End If

        End Set

    End Property

    <Column(Storage:="_presion", DbType:="Decimal(18,2)")> _
    Public Property presion() As System.Nullable(Of Decimal)

        Get

            Return Me._presion

        End Get

        Set

            If (Me._presion.Equals(value) = False) Then
                Me._presion = value

            End If

        End Set

    End Property

    <Column(Storage:="_kms", DbType:="Int")> _
    Public Property kms() As System.Nullable(Of Integer)

        Get

            Return Me._kms

        End Get

        Set

            If (Me._kms.Equals(value) = False) Then
                Me._kms = value

            End If

        End Set

    End Property

    <Column(Storage:="_idOrden", DbType:="Int")> _
    Public Property idOrden() As System.Nullable(Of Integer)

        Get

            Return Me._idOrden

        End Get

        Set

            If (Me._idOrden.Equals(value) = False) Then
                Me._idOrden = value

            End If

        End Set

    End Property

    <Column(Storage:="_idDetalleOrden", DbType:="Int")> _
    Public Property idDetalleOrden() As System.Nullable(Of Integer)

        Get

            Return Me._idDetalleOrden

        End Get

        Set

            If (Me._idDetalleOrden.Equals(value) = False) Then
                Me._idDetalleOrden = value

            End If

        End Set

    End Property

    <Column(Storage:="_ultimaMedicion", DbType:="Decimal(18,2)")> _
    Public Property ultimaMedicion() As System.Nullable(Of Decimal)

        Get

            Return Me._ultimaMedicion

        End Get

        Set

            If (Me._ultimaMedicion.Equals(value) = False) Then
                Me._ultimaMedicion = value

            End If

        End Set

    End Property

    <Column(Storage:="_idPartida", DbType:="Int")> _
    Public Property idPartida() As System.Nullable(Of Integer)

        Get

            Return Me._idPartida

        End Get

        Set

            If (Me._idPartida.Equals(value) = False) Then
                Me._idPartida = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' No column is NOT NULL, so every member is Nullable or a String and a row can come back with all
''' fields empty. The view joins an item code and description with a date and a location.
''' </summary>
<Table(Name:="dbo.vStAjusteInicial")> _
Public Class vStAjusteInicial

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _fecha As System.Nullable(Of Date)

    Private _idDepositoIn As System.Nullable(Of Integer)

    Private _desc_repuesto As String

    Private _Deposito As String

    Public Sub New()

    End Sub

    <Column(Storage:="_codRepuesto", DbType:="Int")> _
    Public Property codRepuesto() As System.Nullable(Of Integer)

        Get

            Return Me._codRepuesto

        End Get

        Set

            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' Unlike the SmallDateTime dates in the other classes, this column is DateTime, so values keep
    ''' seconds and fractions of a second.
    ''' </summary>
    <Column(Storage:="_fecha", DbType:="DateTime")> _
    Public Property fecha() As System.Nullable(Of Date)

        Get

            Return Me._fecha

        End Get

        Set

            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value

            End If

        End Set

    End Property

    <Column(Storage:="_idDepositoIn", DbType:="Int")> _
    Public Property idDepositoIn() As System.Nullable(Of Integer)

        Get

            Return Me._idDepositoIn

        End Get

        Set

            If (Me._idDepositoIn.Equals(value) = False) Then
                Me._idDepositoIn = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' VarChar(50) limits what the view returns. Longer text assigned in code is not cut, because
    ''' nothing here checks length.
    ''' </summary>
    <Column(Storage:="_desc_repuesto", DbType:="VarChar(50)")> _
    Public Property desc_repuesto() As String

        Get

            Return Me._desc_repuesto

        End Get

        Set

            If (String.Equals(Me._desc_repuesto, value) = False) Then
                Me._desc_repuesto = value

            End If

        End Set

    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")> _
    Public Property Deposito() As String

        Get

            Return Me._Deposito

        End Get

        Set

            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' Rows list items with a numeric baja value and a short text reparable value; neither is typed as
''' Boolean.
''' </summary>
<Table(Name:="dbo.vStArticulos")> _
Public Class vStArticulos

    Private _idArticulo As System.Nullable(Of Integer)

    Private _Articulo As String

    Private _baja As System.Nullable(Of Integer)

    Private _reparable As String

    Public Sub New()

    End Sub

    <Column(Storage:="_idArticulo", DbType:="Int")> _
    Public Property idArticulo() As System.Nullable(Of Integer)

        Get

            Return Me._idArticulo

        End Get

        Set

            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value

            End If

        End Set

    End Property

    <Column(Storage:="_Articulo", DbType:="VarChar(50)")> _
    Public Property Articulo() As String

        Get

            Return Me._Articulo

        End Get

        Set

            If (String.Equals(Me._Articulo, value) = False) Then
                Me._Articulo = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' Mapped as Int, not Bit, so tests on it compare numbers rather than truth values.
    ''' </summary>
    <Column(Storage:="_baja", DbType:="Int")> _
    Public Property baja() As System.Nullable(Of Integer)

        Get

            Return Me._baja

        End Get

        Set

            If (Me._baja.Equals(value) = False) Then
                Me._baja = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' A string of at most four characters. Any check on it is a case-sensitive text comparison
    ''' when made with String.Equals, as in this setter.
    ''' </summary>
    <Column(Storage:="_reparable", DbType:="VarChar(4)")> _
    Public Property reparable() As String

        Get

            Return Me._reparable

        End Get

        Set

            If (String.Equals(Me._reparable, value) = False) Then
                Me._reparable = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' Each row pairs a required id with text fields for reason, type, state and location, two
''' SmallDateTime dates and a kilometre count.
''' </summary>
<Table(Name:="dbo.vStBajas")> _
Public Class vStBajas

    Private _id As Integer

    Private _nroPartida As String

    Private _fechaBaja As System.Nullable(Of Date)

    Private _fechaInicio As System.Nullable(Of Date)

    Private _Motivo As String

    Private _tipo As String

    Private _Estado As String

    Private _Deposito As String

    Private _kmsAlUltimoCambio As System.Nullable(Of Integer)

    Public Sub New()

    End Sub

    <Column(Storage:="_id", DbType:="Int NOT NULL")> _
    Public Property id() As Integer

        Get

            Return Me._id

        End Get

        Set

            If ((Me._id = value) = False) Then
                Me._id = value

            End If

        End Set

    End Property

    <Column(Storage:="_nroPartida", DbType:="VarChar(50)")> _
    Public Property nroPartida() As String

        Get

            Return Me._nroPartida

        End Get

        Set

            If (String.Equals(Me._nroPartida, value) = False) Then
                Me._nroPartida = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' fechaBaja and fechaInicio are both Nullable, so a difference between them is Nothing unless
    ''' both have values.
    ''' </summary>
    <Column(Storage:="_fechaBaja", DbType:="SmallDateTime")> _
    Public Property fechaBaja() As System.Nullable(Of Date)

        Get

            Return Me._fechaBaja

        End Get

        Set

            If (Me._fechaBaja.Equals(value) = False) Then
                Me._fechaBaja = value

            End If

        End Set

    End Property

    <Column(Storage:="_fechaInicio", DbType:="SmallDateTime")> _
    Public Property fechaInicio() As System.Nullable(Of Date)

        Get

            Return Me._fechaInicio

        End Get

        Set

            If (Me._fechaInicio.Equals(value) = False) Then
                Me._fechaInicio = value

            End If

        End Set

    End Property

    <Column(Storage:="_Motivo", DbType:="VarChar(200)")> _
    Public Property Motivo() As String

        Get

            Return Me._Motivo

        End Get

        Set

            If (String.Equals(Me._Motivo, value) = False) Then
                Me._Motivo = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' VarChar(302) sets the widest text the view can return for tipo.
    ''' </summary>
    <Column(Storage:="_tipo", DbType:="VarChar(302)")> _
    Public Property tipo() As String

        Get

            Return Me._tipo

        End Get

        Set

            If (String.Equals(Me._tipo, value) = False) Then
                Me._tipo = value

            End If

        End Set

    End Property

    <Column(Storage:="_Estado", DbType:="VarChar(50)")> _
    Public Property Estado() As String

        Get

            Return Me._Estado

        End Get

        Set

            If (String.Equals(Me._Estado, value) = False) Then
                Me._Estado = value

            End If

        End Set

    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")> _
    Public Property Deposito() As String

        Get

            Return Me._Deposito

        End Get

        Set

            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable Integer, so a row with no recorded value reads as Nothing rather than 0.
    ''' </summary>
    <Column(Storage:="_kmsAlUltimoCambio", DbType:="Int")> _
    Public Property kmsAlUltimoCambio() As System.Nullable(Of Integer)

        Get

            Return Me._kmsAlUltimoCambio

        End Get

        Set

            If (Me._kmsAlUltimoCambio.Equals(value) = False) Then
                Me._kmsAlUltimoCambio = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' A single-column projection: each row yields one nullable Short and nothing else, so the class
''' works as a lookup list.
''' </summary>
<Table(Name:="dbo.vStCochesConCubiertas")> _
Public Class vStCochesConCubiertas

    Private _nroInterno As System.Nullable(Of Short)

    Public Sub New()

    End Sub

    <Column(Storage:="_nroInterno", DbType:="SmallInt")> _
    Public Property nroInterno() As System.Nullable(Of Short)

        Get

            Return Me._nroInterno

        End Get

        Set

            ' Nullable Short Equals compares by value; an empty value equals only another empty
            ' value.
            If (Me._nroInterno.Equals(value) = False) Then
                Me._nroInterno = value

            End If

        End Set

    End Property

End Class

''' <summary>
''' Rows join a note (idNota, the only NOT NULL column) with its text, a document list in documento,
''' user fields and requirement and claim-type data.
''' </summary>
<Table(Name:="dbo.vRequisitos")> _
Public Class vRequisitos

    Private _idNota As Integer

    Private _idParte As System.Nullable(Of Integer)

    Private _fecha As System.Nullable(Of Date)

    Private _Nota As String

    Private _detalle As String

    Private _documento As String

    Private _usuario As String

    Private _tipoNota As System.Nullable(Of Byte)

    Private _idRequisito As System.Nullable(Of Integer)

    Private _Requisito As String

    Private _idTipoReclamo As System.Nullable(Of Byte)

    Private _Tipo As String

    Private _idUsuarioBaja As System.Nullable(Of Integer)

    Private _usuarioAlta As String

    Public Sub New()

    End Sub

    <Column(Storage:="_idNota", DbType:="Int NOT NULL")> _
    Public Property idNota() As Integer

        Get

            Return Me._idNota

        End Get

        Set

            If ((Me._idNota = value) = False) Then
                Me._idNota = value

            End If

        End Set

    End Property

    <Column(Storage:="_idParte", DbType:="Int")> _
    Public Property idParte() As System.Nullable(Of Integer)

        Get

            Return Me._idParte

        End Get

        Set

            If (Me._idParte.Equals(value) = False) Then
                Me._idParte = value

            End If

        End Set

    End Property

    <Column(Storage:="_fecha", DbType:="SmallDateTime")> _
    Public Property fecha() As System.Nullable(Of Date)

        Get

            Return Me._fecha

        End Get

        Set

            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value

            End If

        End Set

    End Property

    <Column(Storage:="_Nota", DbType:="VarChar(100)")> _
    Public Property Nota() As String

        Get

            Return Me._Nota

        End Get

        Set

            If (String.Equals(Me._Nota, value) = False) Then
                Me._Nota = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' VarChar(5000) is the widest column in the file. Bound controls show the whole string, since
    ''' nothing here truncates it.
    ''' </summary>
    <Column(Storage:="_detalle", DbType:="VarChar(5000)")> _
    Public Property detalle() As String

        Get

            Return Me._detalle

        End Get

        Set

            If (String.Equals(Me._detalle, value) = False) Then
                Me._detalle = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' cantDocs reads this field and treats "//" as the separator between entries.
    ''' </summary>
    <Column(Storage:="_documento", DbType:="VarChar(1000)")> _
    Public Property documento() As String

        Get

            Return Me._documento

        End Get

        Set

            If (String.Equals(Me._documento, value) = False) Then
                Me._documento = value

            End If

        End Set

    End Property

    <Column(Storage:="_usuario", DbType:="VarChar(100)")> _
    Public Property usuario() As String

        Get

            Return Me._usuario

        End Get

        Set

            If (String.Equals(Me._usuario, value) = False) Then
                Me._usuario = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' tipoNota and idTipoReclamo are TinyInt and map to Byte, range 0 to 255.
    ''' </summary>
    <Column(Storage:="_tipoNota", DbType:="TinyInt")> _
    Public Property tipoNota() As System.Nullable(Of Byte)

        Get

            Return Me._tipoNota

        End Get

        Set

            If (Me._tipoNota.Equals(value) = False) Then
                Me._tipoNota = value

            End If

        End Set

    End Property

    <Column(Storage:="_idRequisito", DbType:="Int")> _
    Public Property idRequisito() As System.Nullable(Of Integer)

        Get

            Return Me._idRequisito

        End Get

        Set

            If (Me._idRequisito.Equals(value) = False) Then
                Me._idRequisito = value

            End If

        End Set

    End Property

    <Column(Storage:="_Requisito", DbType:="VarChar(100)")> _
    Public Property Requisito() As String

        Get

            Return Me._Requisito

        End Get

        Set

            If (String.Equals(Me._Requisito, value) = False) Then
                Me._Requisito = value

            End If

        End Set

    End Property

    <Column(Storage:="_idTipoReclamo", DbType:="TinyInt")> _
    Public Property idTipoReclamo() As System.Nullable(Of Byte)

        Get

            Return Me._idTipoReclamo

        End Get

        Set

            If (Me._idTipoReclamo.Equals(value) = False) Then
                Me._idTipoReclamo = value

            End If

        End Set

    End Property

    <Column(Storage:="_Tipo", DbType:="VarChar(10)")> _
    Public Property Tipo() As String

        Get

            Return Me._Tipo

        End Get

        Set

            If (String.Equals(Me._Tipo, value) = False) Then
                Me._Tipo = value

            End If

        End Set

    End Property

    <Column(Storage:="_idUsuarioBaja", DbType:="Int")> _
    Public Property idUsuarioBaja() As System.Nullable(Of Integer)

        Get

            Return Me._idUsuarioBaja

        End Get

        Set

            If (Me._idUsuarioBaja.Equals(value) = False) Then
                Me._idUsuarioBaja = value

            End If

        End Set

    End Property

    <Column(Storage:="_usuarioAlta", DbType:="VarChar(20)")> _
    Public Property usuarioAlta() As String

        Get

            Return Me._usuarioAlta

        End Get

        Set

            If (String.Equals(Me._usuarioAlta, value) = False) Then
                Me._usuarioAlta = value

            End If

        End Set

    End Property

    ''' <summary>
    ''' Read-only and computed on each get, with no Column attribute. LINQ to SQL does not load or
    ''' store it, and a query that filters or sorts on cantDocs inside the database fails to
    ''' translate to SQL.
    ''' </summary>
    <UIHint("Text")> _
    <ScaffoldColumn(True)> _
    Public ReadOnly Property cantDocs As Integer
        Get
            ' In VB, <> against "" treats Nothing as empty, so both a NULL documento and an empty
            ' one return 0 without calling Split on Nothing.
            If Me.documento <> "" Then
                ' Splits on the two-character "//" and drops empty pieces. "a.pdf//b.pdf" gives 2,
                ' "a.pdf////b.pdf//" also gives 2, "//" alone gives 0, and "a/b" gives 1 because a
                ' single slash is not a separator.
                Return Me.documento.Split(New String() {"//"}, StringSplitOptions.RemoveEmptyEntries).Count
            Else
                Return 0
            End If

        End Get
    End Property

  
End Class

''' <summary>
''' Rows describe a claim (idReclamo, the only NOT NULL column) with dates, incident and insurer
''' data, a line number and a claimed amount.
''' </summary>
<Table(Name:="dbo.vRecuperos")> _
Public Class vRecuperos

  Private _idReclamo As Integer

  Private _idNivelGravedad As System.Nullable(Of Byte)

  Private _idParte As System.Nullable(Of Integer)

  Private _Fecha As System.Nullable(Of Date)

  ''' <summary>
  ''' Bit mapped to Nullable Boolean: True, False, or Nothing when the view returns NULL.
  ''' </summary>
  Private _esRecupero As System.Nullable(Of Boolean)

  Private _idUsuarioBaja As System.Nullable(Of Integer)

  Private _idUltimaNovedad As System.Nullable(Of Integer)

  Private _Rubro As String

  ''' <summary>
  ''' Nullable Integer, so a row with no incident number reads as Nothing rather than 0.
  ''' </summary>
  Private _nroSiniestro As System.Nullable(Of Integer)

  Private _titulo As String

  ''' <summary>
  ''' Fecha, FechaSiniestro and fechaResolucion are all SmallDateTime and Nullable, so each keeps
  ''' whole minutes and can be empty independently.
  ''' </summary>
  Private _FechaSiniestro As System.Nullable(Of Date)

  Private _fechaResolucion As System.Nullable(Of Date)

  Private _Novedad As String

  Private _idCiaDeSeguro As System.Nullable(Of Integer)

  Private _CiaDeSeguro As String

  Private _abogado As String

  ''' <summary>
  ''' SmallInt maps to Short, range -32768 to 32767.
  ''' </summary>
  Private _Linea As System.Nullable(Of Short)

  ''' <summary>
  ''' The amount comes as VarChar(63) text, not a number. Sums or numeric sorts need parsing first,
  ''' and text that does not parse makes a Decimal conversion throw.
  ''' </summary>
  Private _montoReclamado As String

  Public Sub New()

  End Sub

  <Column(Storage:="_idReclamo", DbType:="Int NOT NULL")>
  Public Property idReclamo() As Integer

    Get

      Return Me._idReclamo

    End Get

    Set

      ' Same Integer guard as the other NOT NULL keys.
      If ((Me._idReclamo = value) = False) Then
        Me._idReclamo = value

      End If

    End Set

  End Property

  <Column(Storage:="_idNivelGravedad", DbType:="TinyInt")>
  Public Property idNivelGravedad() As System.Nullable(Of Byte)

    Get

      Return Me._idNivelGravedad

    End Get

    Set

      If (Me._idNivelGravedad.Equals(value) = False) Then
        Me._idNivelGravedad = value

      End If

    End Set

  End Property

  <Column(Storage:="_idParte", DbType:="Int")>
  Public Property idParte() As System.Nullable(Of Integer)

    Get

      Return Me._idParte

    End Get

    Set

      If (Me._idParte.Equals(value) = False) Then
        Me._idParte = value

      End If

    End Set

  End Property

  <Column(Storage:="_Fecha", DbType:="SmallDateTime")>
  Public Property Fecha() As System.Nullable(Of Date)

    Get

      Return Me._Fecha

    End Get

    Set

      If (Me._Fecha.Equals(value) = False) Then
        Me._Fecha = value

      End If

    End Set

  End Property

  <Column(Storage:="_esRecupero", DbType:="Bit")>
  Public Property esRecupero() As System.Nullable(Of Boolean)

    Get

      Return Me._esRecupero

    End Get

    Set

      If (Me._esRecupero.Equals(value) = False) Then
        Me._esRecupero = value

      End If

    End Set

  End Property

  <Column(Storage:="_idUsuarioBaja", DbType:="Int")>
  Public Property idUsuarioBaja() As System.Nullable(Of Integer)

    Get

      Return Me._idUsuarioBaja

    End Get

    Set

      If (Me._idUsuarioBaja.Equals(value) = False) Then
        Me._idUsuarioBaja = value

      End If

    End Set

  End Property

  <Column(Storage:="_idUltimaNovedad", DbType:="Int")>
  Public Property idUltimaNovedad() As System.Nullable(Of Integer)

    Get

      Return Me._idUltimaNovedad

    End Get

    Set

      If (Me._idUltimaNovedad.Equals(value) = False) Then
        Me._idUltimaNovedad = value

      End If

    End Set

  End Property

  <Column(Storage:="_Rubro", DbType:="VarChar(20)")>
  Public Property Rubro() As String

    Get

      Return Me._Rubro

    End Get

    Set

      If (String.Equals(Me._Rubro, value) = False) Then
        Me._Rubro = value

      End If

    End Set

  End Property

  <Column(Storage:="_nroSiniestro", DbType:="Int")>
  Public Property nroSiniestro() As System.Nullable(Of Integer)

    Get

      Return Me._nroSiniestro

    End Get

    Set

      If (Me._nroSiniestro.Equals(value) = False) Then
        Me._nroSiniestro = value

      End If

    End Set

  End Property

  <Column(Storage:="_titulo", DbType:="VarChar(200)")>
  Public Property titulo() As String

    Get

      Return Me._titulo

    End Get

    Set

      If (String.Equals(Me._titulo, value) = False) Then
        Me._titulo = value

      End If

    End Set

  End Property

  <Column(Storage:="_FechaSiniestro", DbType:="SmallDateTime")>
  Public Property FechaSiniestro() As System.Nullable(Of Date)

    Get

      Return Me._FechaSiniestro

    End Get

    Set

      If (Me._FechaSiniestro.Equals(value) = False) Then
        Me._FechaSiniestro = value

      End If

    End Set

  End Property

  <Column(Storage:="_fechaResolucion", DbType:="SmallDateTime")>
  Public Property fechaResolucion() As System.Nullable(Of Date)

    Get

      Return Me._fechaResolucion

    End Get

    Set

      If (Me._fechaResolucion.Equals(value) = False) Then
        Me._fechaResolucion = value

      End If

    End Set

  End Property

  <Column(Storage:="_Novedad", DbType:="VarChar(500)")>
  Public Property Novedad() As String

    Get

      Return Me._Novedad

    End Get

    Set

      If (String.Equals(Me._Novedad, value) = False) Then
        Me._Novedad = value

      End If

    End Set

  End Property

  <Column(Storage:="_idCiaDeSeguro", DbType:="Int")>
  Public Property idCiaDeSeguro() As System.Nullable(Of Integer)

    Get

      Return Me._idCiaDeSeguro

    End Get

    Set

      If (Me._idCiaDeSeguro.Equals(value) = False) Then
        Me._idCiaDeSeguro = value

      End If

    End Set

  End Property

  <Column(Storage:="_CiaDeSeguro", DbType:="VarChar(50)")>
  Public Property CiaDeSeguro() As String

    Get

      Return Me._CiaDeSeguro

    End Get

    Set

      If (String.Equals(Me._CiaDeSeguro, value) = False) Then
        Me._CiaDeSeguro = value

      End If

    End Set

  End Property

  ''' <summary>
  ''' VarChar(301) sets the widest text the view returns for abogado.
  ''' </summary>
  <Column(Storage:="_abogado", DbType:="VarChar(301)")>
  Public Property abogado() As String

    Get

      Return Me._abogado

    End Get

    Set

      If (String.Equals(Me._abogado, value) = False) Then
        Me._abogado = value

      End If

    End Set

  End Property

  <Column(Storage:="_Linea", DbType:="SmallInt")>
  Public Property Linea() As System.Nullable(Of Short)

    Get

      Return Me._Linea

    End Get

    Set

      If (Me._Linea.Equals(value) = False) Then
        Me._Linea = value

      End If

    End Set

  End Property

  <Column(Storage:="_montoReclamado", DbType:="VarChar(63)")>
  Public Property montoReclamado() As String

    Get

      Return Me._montoReclamado

    End Get

    Set

      If (String.Equals(Me._montoReclamado, value) = False) Then
        Me._montoReclamado = value

      End If

    End Set

  End Property



End Class


  ''' <summary>
  ''' Two-column list of ids and names. The key here is a non-nullable Integer, while
  ''' vStCambioCubiertas.idDeposito is Nullable, so matching the two needs HasValue or a conversion
  ''' on the nullable side.
  ''' </summary>
  <Table(Name:="dbo.vstDepositos")> _
Public Class vstDepositos

    Private _idDeposito As Integer

    Private _Deposito As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Mapped as Int NOT NULL; a NULL from the view would make loading the row throw.
    ''' </summary>
    <Column(Storage:="_idDeposito", DbType:="Int NOT NULL")> _
    Public Property idDeposito() As Integer

        Get

            Return Me._idDeposito

        End Get

        Set

            If ((Me._idDeposito = value) = False) Then
                Me._idDeposito = value

            End If

        End Set

    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")> _
    Public Property Deposito() As String

        Get

            Return Me._Deposito

        End Get

        Set

            ' Ordinal, null-aware comparison as in the other string setters: assigning "" over
            ' Nothing stores "".
            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value

            End If

        End Set

    End Property

End Class
