' Maps each row of dbo.vPrAlertas to a plain object that LINQ to SQL fills when a query over this
' type is enumerated, with one private field per column. Each property names its backing field in
' Storage, and LINQ to SQL writes that field directly while materializing, so the setters run only
' when application code assigns a value. No member is marked IsPrimaryKey, so a DataContext can
' query these objects but cannot insert, update or delete them. The class raises no change events.
' Nullable column types use Nullable(Of T), so a database NULL becomes Nothing rather than zero.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vPrAlertas")> _
Public Class vPrAlertas
    ''' <summary>
    ''' Integer rather than Nullable because its column is declared NOT NULL; before materialization
    ''' it holds zero, which cannot be told apart from a row whose id is zero.
    ''' </summary>
    Private _id As Integer
    Private _idCoche As System.Nullable(Of Integer)
    Private _idTipoAlerta As System.Nullable(Of Byte)
    Private _Obs As String
    Private _kmsAlerta As System.Nullable(Of Integer)
    Private _idTipoInc As System.Nullable(Of Byte)
    Private _finalizada As System.Nullable(Of Boolean)
    Private _idPartida As System.Nullable(Of Integer)
    Private _TipoAlerta As String
    Private _kmsActuales As System.Nullable(Of Integer)
    Private _idDeposito As System.Nullable(Of Integer)
    Private _idTipoMant As System.Nullable(Of Byte)
    Private _tipo As String
    Private _ExcesoKms As System.Nullable(Of Integer)
    Private _nroPartida As String
    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to create the object before it fills the
    ''' Storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The Storage string must match the private field name exactly; renaming _id without changing
    ''' this string breaks the mapping of the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' The guard only skips storing an identical value; since no change events exist here,
            ' it has no other visible effect.
            If Me._id <> value Then
                Me._id = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")> _
    Public Property idCoche() As System.Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a value as
            ' different. Assigning Nothing over 5 therefore stores Nothing, while assigning
            ' Nothing over Nothing is skipped.
            If Me._idCoche.Equals(value) = False Then
                Me._idCoche = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so only 0 to 255 fit; a wider number must be converted by the caller
    ''' before it can be assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoAlerta", DbType:="TinyInt")> _
    Public Property idTipoAlerta() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoAlerta
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If Me._idTipoAlerta.Equals(value) = False Then
                Me._idTipoAlerta = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar(500) size is metadata only; the setter accepts a longer string without checking
    ''' it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Obs", DbType:="VarChar(500)")> _
    Public Property Obs() As String
        Get
            Return Me._Obs
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is used so that Nothing on either side compares without
            ' throwing; Nothing and an empty string count as different values.
            If String.Equals(Me._Obs, value) = False Then
                Me._Obs = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlerta", DbType:="Int")> _
    Public Property kmsAlerta() As System.Nullable(Of Integer)
        Get
            Return Me._kmsAlerta
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._kmsAlerta.Equals(value) = False Then
                Me._kmsAlerta = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoInc", DbType:="TinyInt")> _
    Public Property idTipoInc() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoInc
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If Me._idTipoInc.Equals(value) = False Then
                Me._idTipoInc = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit maps to Nullable(Of Boolean), which has three states. In VB, If x.finalizada Then takes
    ''' the Else branch for Nothing, exactly as for False, so code that must tell NULL from False
    ''' needs HasValue.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")> _
    Public Property finalizada() As System.Nullable(Of Boolean)
        Get
            Return Me._finalizada
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If Me._finalizada.Equals(value) = False Then
                Me._finalizada = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")> _
    Public Property idPartida() As System.Nullable(Of Integer)
        Get
            Return Me._idPartida
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._idPartida.Equals(value) = False Then
                Me._idPartida = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoAlerta", DbType:="VarChar(103)")> _
    Public Property TipoAlerta() As String
        Get
            Return Me._TipoAlerta
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._TipoAlerta, value) = False Then
                Me._TipoAlerta = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsActuales", DbType:="Int")> _
    Public Property kmsActuales() As System.Nullable(Of Integer)
        Get
            Return Me._kmsActuales
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._kmsActuales.Equals(value) = False Then
                Me._kmsActuales = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")> _
    Public Property idDeposito() As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._idDeposito.Equals(value) = False Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMant", DbType:="TinyInt")> _
    Public Property idTipoMant() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoMant
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If Me._idTipoMant.Equals(value) = False Then
                Me._idTipoMant = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(30) is fixed-length, so a shorter stored value comes back padded with trailing spaces
    ''' to 30 characters; a five-letter value is read as 30 characters, and comparisons against it
    ''' need Trim.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipo", DbType:="Char(30)")> _
    Public Property tipo() As String
        Get
            Return Me._tipo
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._tipo, value) = False Then
                Me._tipo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Taken as the row supplies it; nothing here computes it from kmsAlerta or kmsActuales.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExcesoKms", DbType:="Int")> _
    Public Property ExcesoKms() As System.Nullable(Of Integer)
        Get
            Return Me._ExcesoKms
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._ExcesoKms.Equals(value) = False Then
                Me._ExcesoKms = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="VarChar(50)")> _
    Public Property nroPartida() As String
        Get
            Return Me._nroPartida
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._nroPartida, value) = False Then
                Me._nroPartida = value
            End If
        End Set
    End Property
End Class
