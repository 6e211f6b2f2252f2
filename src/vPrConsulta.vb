' Maps each row of dbo.vPrConsulta to an object that LINQ to SQL fills through the private fields
' named in each Storage setting, bypassing the setters. Every column is nullable here and no
' member is marked as a key, so instances can be queried but not inserted, updated or deleted
' through a DataContext. The setters only store a value when it differs from the current one,
' comparing with Nullable Equals or the shared String.Equals so that Nothing is handled as an
' ordinary value. Callers read kms, dias, fecha, kmsCoche and the Exceso fields as delivered; none
' is derived here.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vPrConsulta")> _
Public Class vPrConsulta
    ''' <summary>
    ''' SmallInt maps to Short, limiting values to -32768 through 32767.
    ''' </summary>
    Private _nroInterno As System.Nullable(Of Short)
    ''' <summary>
    ''' Unlike the id of the alert row class, this id is nullable and carries no NOT NULL, so a row
    ''' may come back with id Nothing.
    ''' </summary>
    Private _id As System.Nullable(Of Integer)
    Private _TipoTarea As String
    Private _tipo As String
    Private _idDeposito As System.Nullable(Of Integer)
    Private _idCoche As System.Nullable(Of Integer)
    Private _idTipoMant As System.Nullable(Of Byte)
    ''' <summary>
    ''' Char(1) maps to Nullable(Of Char). A NULL column gives Nothing, and any stored value arrives
    ''' as exactly one character, because fixed-length char pads an empty value to a single space.
    ''' </summary>
    Private _limite As System.Nullable(Of Char)
    Private _idTipoTarea As System.Nullable(Of Byte)
    Private _kms As System.Nullable(Of Integer)
    ''' <summary>
    ''' dias is Short, while ExcesoDias below is Int; arithmetic mixing them in VB widens to
    ''' Integer.
    ''' </summary>
    Private _dias As System.Nullable(Of Short)
    ''' <summary>
    ''' SmallDateTime stores whole minutes only, so values read here have zero seconds.
    ''' </summary>
    Private _fecha As System.Nullable(Of Date)
    Private _kmsCoche As System.Nullable(Of Integer)
    Private _ExcesoDias As System.Nullable(Of Integer)
    Private _ExcesoKms As System.Nullable(Of Integer)
    Private _kmsActuales As System.Nullable(Of Integer)

    ''' <summary>
    ''' The parameterless constructor lets LINQ to SQL create the object before it sets the fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroInterno", DbType:="SmallInt")> _
    Public Property nroInterno() As System.Nullable(Of Short)
        Get
            Return Me._nroInterno
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If Me._nroInterno.Equals(value) = False Then
                Me._nroInterno = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int")> _
    Public Property id() As System.Nullable(Of Integer)
        Get
            Return Me._id
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._id.Equals(value) = False Then
                Me._id = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(30) keeps the length as stored, so unlike tipo below no trailing spaces are added.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoTarea", DbType:="VarChar(30)")> _
    Public Property TipoTarea() As String
        Get
            Return Me._TipoTarea
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._TipoTarea, value) = False Then
                Me._TipoTarea = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(30) values come back space-padded to 30 characters, so a comparison with a short
    ''' literal fails unless the value is trimmed first.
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")> _
    Public Property idCoche() As System.Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._idCoche.Equals(value) = False Then
                Me._idCoche = value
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_limite", DbType:="Char(1)")> _
    Public Property limite() As System.Nullable(Of Char)
        Get
            Return Me._limite
        End Get
        Set(ByVal value As System.Nullable(Of Char))
            ' Nullable(Of Char).Equals compares both presence and the character: Nothing against
            ' "A"c is different, and "A"c against "A"c is skipped.
            If Me._limite.Equals(value) = False Then
                Me._limite = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoTarea", DbType:="TinyInt")> _
    Public Property idTipoTarea() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoTarea
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If Me._idTipoTarea.Equals(value) = False Then
                Me._idTipoTarea = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kms", DbType:="Int")> _
    Public Property kms() As System.Nullable(Of Integer)
        Get
            Return Me._kms
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._kms.Equals(value) = False Then
                Me._kms = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dias", DbType:="SmallInt")> _
    Public Property dias() As System.Nullable(Of Short)
        Get
            Return Me._dias
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If Me._dias.Equals(value) = False Then
                Me._dias = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Equals on Nullable(Of Date) compares the full Date value, ticks included, so two dates on
    ''' the same day but at different minutes are stored as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")> _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If Me._fecha.Equals(value) = False Then
                Me._fecha = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCoche", DbType:="Int")> _
    Public Property kmsCoche() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCoche
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._kmsCoche.Equals(value) = False Then
                Me._kmsCoche = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Equals is used instead of = because = on a Nullable yields Nothing when either side is
    ''' Nothing, and If treats that as False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExcesoDias", DbType:="Int")> _
    Public Property ExcesoDias() As System.Nullable(Of Integer)
        Get
            Return Me._ExcesoDias
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Me._ExcesoDias.Equals(value) = False Then
                Me._ExcesoDias = value
            End If
        End Set
    End Property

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
End Class
