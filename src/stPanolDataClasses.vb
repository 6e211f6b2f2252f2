' Maps rows of two database views to plain objects that LINQ to SQL can query. Each class carries
' a Table attribute naming its view. Each property carries a Column attribute whose Storage names
' the private field LINQ to SQL fills when it materializes a row. No column is marked
' IsPrimaryKey, so LINQ to SQL has no identity by which to update these rows, and the objects
' serve as query results. Setters store a value only when it differs from the current one and
' raise no change notifications. The two classes share no state, though several columns such as
' codRepuesto, nroPartida and idDeposito appear with the same types in both.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Binds the class to the named view, so a DataContext's GetTable(Of vStRepuestosEnviadosImpresion)
''' issues its SQL against that view. Every property here is nullable, so any column may come back
''' NULL without failing materialization.
''' </summary>
<Table(Name:="dbo.vStRepuestosEnviadosImpresion")>
Public Class vStRepuestosEnviadosImpresion
    ''' <summary>
    ''' LINQ to SQL writes this field directly through the Storage setting when reading a row,
    ''' bypassing the setter below. A NULL column therefore leaves HasValue False.
    ''' </summary>
    Private _idRepRecibido As System.Nullable(Of Integer)

    Private _id As System.Nullable(Of Integer)

    Private _fechaEnvioProveedor As System.Nullable(Of Date)

    ''' <summary>
    ''' Held as Short to match the SmallInt column, while the other quantity fields in this class
    ''' are Integer.
    ''' </summary>
    Private _cantEnviadaProveedor As System.Nullable(Of Short)

    Private _esReclamo As System.Nullable(Of Boolean)

    Private _codRepuesto As System.Nullable(Of Integer)

    ''' <summary>
    ''' Stays Nothing when the column is NULL. The VarChar length in the mapping is not checked
    ''' anywhere in this class, so longer text is kept in memory unchanged.
    ''' </summary>
    Private _Desc_Repuesto As String

    Private _fechaDevolucion As System.Nullable(Of Date)

    Private _idImpresion As System.Nullable(Of Integer)

    Private _cantDesechada As System.Nullable(Of Integer)

    Private _cantReingresada As System.Nullable(Of Integer)

    Private _obsRecepcion As String

    Private _idProveedor As System.Nullable(Of Short)

    Private _idConfirmacion As System.Nullable(Of Integer)

    Private _nroPartida As System.Nullable(Of Integer)

    Private _codProveedor As String

    Private _Deposito As String

    Private _desc_unimed As String

    Private _idRemitoRecepcion As System.Nullable(Of Integer)

    Private _obsEnvio As String

    Private _idDeposito As System.Nullable(Of Integer)

    Private _precio As System.Nullable(Of Decimal)

    Private _nroComprobante As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create an instance before it fills the
    ''' fields. Nothing is assigned here, so every field starts as Nothing until a row or caller
    ''' sets it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The mapping gives no CanBeNull or IsPrimaryKey setting. Nullability follows from the
    ''' Nullable(Of Integer) member type, and DbType tells LINQ to SQL the SQL type of the column.
    ''' </summary>
    <Column(Storage:="_idRepRecibido", DbType:="Int")>
    Public Property idRepRecibido As System.Nullable(Of Integer)
        Get
            Return Me._idRepRecibido
        End Get

        Set(value As System.Nullable(Of Integer))
            ' Nullable(Of T).Equals treats two Nothing values as equal and otherwise compares the
            ' underlying values. With the field at 5, setting 5 skips the store. With the field
            ' Nothing, setting 3 gives False and stores 3. Setting Nothing on a Nothing field is
            ' skipped.
            If (Me._idRepRecibido.Equals(value) = False) Then
                Me._idRepRecibido = value
            End If
        End Set
    End Property

    <Column(Storage:="_id", DbType:="Int")>
    Public Property id As System.Nullable(Of Integer)
        Get
            Return Me._id
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._id.Equals(value) = False) Then
                Me._id = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime has a narrower range than Date and keeps only minute precision. A Date
    ''' assigned here with seconds can therefore differ from what the column itself would hold.
    ''' </summary>
    <Column(Storage:="_fechaEnvioProveedor", DbType:="SmallDateTime")>
    Public Property fechaEnvioProveedor As System.Nullable(Of Date)
        Get
            Return Me._fechaEnvioProveedor
        End Get

        Set(value As System.Nullable(Of Date))
            If (Me._fechaEnvioProveedor.Equals(value) = False) Then
                Me._fechaEnvioProveedor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, limiting the value to -32768 through 32767. In VB, adding this to an
    ''' Integer quantity widens the result to Nullable(Of Integer), and the sum is Nothing if either
    ''' side is Nothing.
    ''' </summary>
    <Column(Storage:="_cantEnviadaProveedor", DbType:="SmallInt")>
    Public Property cantEnviadaProveedor As System.Nullable(Of Short)
        Get
            Return Me._cantEnviadaProveedor
        End Get

        Set(value As System.Nullable(Of Short))
            If (Me._cantEnviadaProveedor.Equals(value) = False) Then
                Me._cantEnviadaProveedor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Bit column mapped to Nullable(Of Boolean) has three states. In VB, comparing Nothing with
    ''' False yields Nothing rather than True, so callers that test this flag must handle the NULL
    ''' case themselves.
    ''' </summary>
    <Column(Storage:="_esReclamo", DbType:="Bit")>
    Public Property esReclamo As System.Nullable(Of Boolean)
        Get
            Return Me._esReclamo
        End Get

        Set(value As System.Nullable(Of Boolean))
            If (Me._esReclamo.Equals(value) = False) Then
                Me._esReclamo = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRepuesto", DbType:="Int")>
    Public Property codRepuesto As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) is the declared column width. The property type is an unconstrained String.
    ''' </summary>
    <Column(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>
    Public Property Desc_Repuesto As String
        Get
            Return Me._Desc_Repuesto

        End Get

        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. Changing only letter case, such as "abc" to "ABC", counts as a
            ' difference and is stored. Nothing replacing Nothing is skipped.
            If (String.Equals(Me._Desc_Repuesto, value) = False) Then
                Me._Desc_Repuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shares the SmallDateTime range and minute rounding of fechaEnvioProveedor. When either date
    ''' is Nothing, subtracting the two yields Nothing rather than a TimeSpan.
    ''' </summary>
    <Column(Storage:="_fechaDevolucion", DbType:="SmallDateTime")>
    Public Property fechaDevolucion As System.Nullable(Of Date)
        Get
            Return Me._fechaDevolucion
        End Get

        Set(value As System.Nullable(Of Date))
            If (Me._fechaDevolucion.Equals(value) = False) Then
                Me._fechaDevolucion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idImpresion", DbType:="Int")>
    Public Property idImpresion As System.Nullable(Of Integer)
        Get
            Return Me._idImpresion
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._idImpresion.Equals(value) = False) Then
                Me._idImpresion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike cantEnviadaProveedor, this quantity is a full Int. For example, 3 + Nothing evaluates
    ''' to Nothing in VB, not 3.
    ''' </summary>
    <Column(Storage:="_cantDesechada", DbType:="Int")>
    Public Property cantDesechada As System.Nullable(Of Integer)
        Get
            Return Me._cantDesechada
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._cantDesechada.Equals(value) = False) Then
                Me._cantDesechada = value
            End If
        End Set
    End Property

    <Column(Storage:="_cantReingresada", DbType:="Int")>
    Public Property cantReingresada As System.Nullable(Of Integer)
        Get
            Return Me._cantReingresada
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._cantReingresada.Equals(value) = False) Then
                Me._cantReingresada = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Longest text column in this class, declared as VarChar(500).
    ''' </summary>
    <Column(Storage:="_obsRecepcion", DbType:="VarChar(500)")>
    Public Property obsRecepcion As String
        Get
            Return Me._obsRecepcion
        End Get

        Set(value As String)
            If (String.Equals(Me._obsRecepcion, value) = False) Then
                Me._obsRecepcion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This id is held as Short because its column is SmallInt, so it cannot be compared with the
    ''' Integer ids here without widening.
    ''' </summary>
    <Column(Storage:="_idProveedor", DbType:="SmallInt")>
    Public Property idProveedor As System.Nullable(Of Short)
        Get
            Return Me._idProveedor
        End Get

        Set(value As System.Nullable(Of Short))
            If (Me._idProveedor.Equals(value) = False) Then
                Me._idProveedor = value
            End If
        End Set
    End Property

    <Column(Storage:="_idConfirmacion", DbType:="Int")>
    Public Property idConfirmacion As System.Nullable(Of Integer)
        Get
            Return Me._idConfirmacion
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._idConfirmacion.Equals(value) = False) Then
                Me._idConfirmacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="Int")>
    Public Property nroPartida As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._nroPartida.Equals(value) = False) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as text (VarChar(200)) even though codRepuesto is numeric. Comparisons use the
    ''' ordinal, case-sensitive string rule of the setter.
    ''' </summary>
    <Column(Storage:="_codProveedor", DbType:="VarChar(200)")>
    Public Property codProveedor As String
        Get
            Return Me._codProveedor
        End Get

        Set(value As String)
            If (String.Equals(Me._codProveedor, value) = False) Then
                Me._codProveedor = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")>
    Public Property Deposito As String
        Get
            Return Me._Deposito
        End Get

        Set(value As String)
            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared as VarChar(6), the narrowest text column in the class.
    ''' </summary>
    <Column(Storage:="_desc_unimed", DbType:="VarChar(6)")>
    Public Property desc_unimed As String
        Get
            Return Me._desc_unimed
        End Get

        Set(value As String)
            If (String.Equals(Me._desc_unimed, value) = False) Then
                Me._desc_unimed = value
            End If
        End Set
    End Property

    <Column(Storage:="_idRemitoRecepcion", DbType:="Int")>
    Public Property idRemitoRecepcion As System.Nullable(Of Integer)
        Get
            Return Me._idRemitoRecepcion
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._idRemitoRecepcion.Equals(value) = False) Then
                Me._idRemitoRecepcion = value
            End If
        End Set
    End Property

    <Column(Storage:="_obsEnvio", DbType:="VarChar(500)")>
    Public Property obsEnvio As String
        Get
            Return Me._obsEnvio
        End Get

        Set(value As String)
            If (String.Equals(Me._obsEnvio, value) = False) Then
                Me._obsEnvio = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")>
    Public Property idDeposito As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get

        Set(value As System.Nullable(Of Integer))
            If (Me._idDeposito.Equals(value) = False) Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) gives the column two decimal places. A value such as 12.345 assigned here
    ''' keeps all its digits in memory.
    ''' </summary>
    <Column(Storage:="_precio", DbType:="Decimal(18,2)")>
    Public Property precio As System.Nullable(Of Decimal)
        Get
            Return Me._precio
        End Get

        Set(value As System.Nullable(Of Decimal))
            If (Me._precio.Equals(value) = False) Then
                Me._precio = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A text column (VarChar(50)), so values are compared as strings rather than as numbers.
    ''' </summary>
    <Column(Storage:="_nroComprobante", DbType:="VarChar(50)")>
    Public Property nroComprobante As String
        Get
            Return Me._nroComprobante
        End Get

        Set(value As String)
            If (String.Equals(Me._nroComprobante, value) = False) Then
                Me._nroComprobante = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Binds the second class to its own view. Every column is nullable except idConfirmacion, which
''' the mapping declares NOT NULL.
''' </summary>
<Table(Name:="dbo.vStRepuestosParaEnviar")>
Public Class vStRepuestosParaEnviar
    ''' <summary>
    ''' LINQ to SQL fills this field directly through Storage, as in the class above, so the setter
    ''' does not run during materialization.
    ''' </summary>
    Private _idDetalle As System.Nullable(Of Integer)

    Private _idOrden As System.Nullable(Of Integer)

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _nroPartida As System.Nullable(Of Integer)

    Private _cant As System.Nullable(Of Integer)

    Private _precioUltCompra As System.Nullable(Of Decimal)

    Private _codProveedor As String

    Private _codUbicacion As System.Nullable(Of Integer)

    Private _enviadoReparar As System.Nullable(Of Boolean)

    Private _pendienteReparacion As System.Nullable(Of Boolean)

    Private _devolucion As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Held as Nullable(Of Decimal) to match the Decimal(18,2) column. Arithmetic with
    ''' kmsDesdeUltCambio yields Nothing when either side is Nothing.
    ''' </summary>
    Private _kmsAlCierre As System.Nullable(Of Decimal)

    Private _kmsDesdeUltCambio As System.Nullable(Of Decimal)

    Private _Desc_Repuesto As String

    Private _idTipo As System.Nullable(Of Integer)

    Private _Ubicacion As String

    Private _idUsuario As System.Nullable(Of Integer)

    Private _fechaConfeccion As System.Nullable(Of Date)

    Private _fechaCierre As System.Nullable(Of Date)

    Private _Deposito As String

    Private _idDeposito As System.Nullable(Of Integer)

    Private _usuarioPanol As String

    Private _Legajo As String

    Private _Mecanico As String

    Private _idCoche As System.Nullable(Of Integer)

    Private _nroOrden As System.Nullable(Of Integer)

    Private _UsuarioPanolRepuesto As String

    Private _Reparable As String

    Private _Analizable As String

    Private _fecha As System.Nullable(Of Date)

    Private _idUsuarioConfirmacion As System.Nullable(Of Short)

    Private _idMotivo As System.Nullable(Of Short)

    Private _detalle As String

    Private _cantConfirmados As System.Nullable(Of Integer)

    Private _accion As System.Nullable(Of Byte)

    Private _Usuario As String

    Private _cantPendienteAEnviar As System.Nullable(Of Integer)

    ''' <summary>
    ''' Plain Integer rather than Nullable, so it holds 0 until assigned. It cannot represent a
    ''' missing value.
    ''' </summary>
    Private _idConfirmacion As Integer

    ''' <summary>
    ''' Creates an instance with all fields at their defaults: Nothing for the nullable and string
    ''' fields, and 0 for idConfirmacion.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_idDetalle", DbType:="Int")>
    Public Property idDetalle As System.Nullable(Of Integer)
        Get
            Return Me._idDetalle
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Same Nullable.Equals rule as the other class. Both Nothing counts as equal, and any
            ' change between Nothing and a value is stored.
            If (Me._idDetalle.Equals(value) = False) Then
                Me._idDetalle = value
            End If
        End Set
    End Property

    <Column(Storage:="_idOrden", DbType:="Int")>
    Public Property idOrden As System.Nullable(Of Integer)
        Get
            Return Me._idOrden
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idOrden.Equals(value) = False) Then
                Me._idOrden = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRepuesto", DbType:="Int")>
    Public Property codRepuesto As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="Int")>
    Public Property nroPartida As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._nroPartida.Equals(value) = False) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A whole-number quantity stored as Int. For example, with cant 5 and cantConfirmados Nothing,
    ''' 5 - Nothing evaluates to Nothing.
    ''' </summary>
    <Column(Storage:="_cant", DbType:="Int")>
    Public Property cant As System.Nullable(Of Integer)
        Get
            Return Me._cant
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._cant.Equals(value) = False) Then
                Me._cant = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two-decimal column scale, as with precio in the other class. The in-memory Decimal is not
    ''' rounded to that scale.
    ''' </summary>
    <Column(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>
    Public Property precioUltCompra As System.Nullable(Of Decimal)
        Get
            Return Me._precioUltCompra
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._precioUltCompra.Equals(value) = False) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, so matching it against codProveedor of the other class uses the same ordinal,
    ''' case-sensitive string rules.
    ''' </summary>
    <Column(Storage:="_codProveedor", DbType:="VarChar(200)")>
    Public Property codProveedor As String
        Get
            Return Me._codProveedor
        End Get
        Set(value As String)
            If (String.Equals(Me._codProveedor, value) = False) Then
                Me._codProveedor = value
            End If
        End Set
    End Property

    <Column(Storage:="_codUbicacion", DbType:="Int")>
    Public Property codUbicacion As System.Nullable(Of Integer)
        Get
            Return Me._codUbicacion
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._codUbicacion.Equals(value) = False) Then
                Me._codUbicacion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Bit flag and the two below it each have three states. A NULL row gives Nothing, which
    ''' VB If statements treat as not True.
    ''' </summary>
    <Column(Storage:="_enviadoReparar", DbType:="Bit")>
    Public Property enviadoReparar As System.Nullable(Of Boolean)
        Get
            Return Me._enviadoReparar
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._enviadoReparar.Equals(value) = False) Then
                Me._enviadoReparar = value
            End If
        End Set
    End Property

    <Column(Storage:="_pendienteReparacion", DbType:="Bit")>
    Public Property pendienteReparacion As System.Nullable(Of Boolean)
        Get
            Return Me._pendienteReparacion
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._pendienteReparacion.Equals(value) = False) Then
                Me._pendienteReparacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_devolucion", DbType:="Bit")>
    Public Property devolucion As System.Nullable(Of Boolean)
        Get
            Return Me._devolucion
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._devolucion.Equals(value) = False) Then
                Me._devolucion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) distance value. With kmsAlCierre 1500.50 and kmsDesdeUltCambio 200.25,
    ''' subtracting gives 1300.25. If either is Nothing, the result is Nothing.
    ''' </summary>
    <Column(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>
    Public Property kmsAlCierre As System.Nullable(Of Decimal)
        Get
            Return Me._kmsAlCierre
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._kmsAlCierre.Equals(value) = False) Then
                Me._kmsAlCierre = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>
    Public Property kmsDesdeUltCambio As System.Nullable(Of Decimal)
        Get
            Return Me._kmsDesdeUltCambio
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._kmsDesdeUltCambio.Equals(value) = False) Then
                Me._kmsDesdeUltCambio = value
            End If
        End Set
    End Property

    <Column(Storage:="_Desc_Repuesto", DbType:="VarChar(50)")>
    Public Property Desc_Repuesto As String
        Get
            Return Me._Desc_Repuesto
        End Get
        Set(value As String)
            If (String.Equals(Me._Desc_Repuesto, value) = False) Then
                Me._Desc_Repuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as Integer, unlike idMotivo and idUsuarioConfirmacion below, which are Short.
    ''' </summary>
    <Column(Storage:="_idTipo", DbType:="Int")>
    Public Property idTipo As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idTipo.Equals(value) = False) Then
                Me._idTipo = value
            End If
        End Set
    End Property

    <Column(Storage:="_Ubicacion", DbType:="VarChar(100)")>
    Public Property Ubicacion As String
        Get
            Return Me._Ubicacion
        End Get

        Set(value As String)
            If (String.Equals(Me._Ubicacion, value) = False) Then
                Me._Ubicacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuario", DbType:="Int")>
    Public Property idUsuario As System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idUsuario.Equals(value) = False) Then
                Me._idUsuario = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime range and minute precision apply here and to fechaCierre and fecha below.
    ''' </summary>
    <Column(Storage:="_fechaConfeccion", DbType:="SmallDateTime")>
    Public Property fechaConfeccion As System.Nullable(Of Date)
        Get
            Return Me._fechaConfeccion
        End Get

        Set(value As System.Nullable(Of Date))
            If (Me._fechaConfeccion.Equals(value) = False) Then
                Me._fechaConfeccion = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaCierre", DbType:="SmallDateTime")>
    Public Property fechaCierre As System.Nullable(Of Date)
        Get
            Return Me._fechaCierre
        End Get

        Set(value As System.Nullable(Of Date))
            If (Me._fechaCierre.Equals(value) = False) Then
                Me._fechaCierre = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")>
    Public Property Deposito As String
        Get
            Return Me._Deposito
        End Get

        Set(value As String)
            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")>
    Public Property idDeposito As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idDeposito.Equals(value) = False) Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column (VarChar(50)). Comparisons in the setter are case-sensitive.
    ''' </summary>
    <Column(Storage:="_usuarioPanol", DbType:="VarChar(50)")>
    Public Property usuarioPanol As String
        Get
            Return Me._usuarioPanol
        End Get
        Set(value As String)
            If (String.Equals(Me._usuarioPanol, value) = False) Then
                Me._usuarioPanol = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared as VarChar(201), which is wider than the other user-related text columns here.
    ''' </summary>
    <Column(Storage:="_Legajo", DbType:="VarChar(201)")>
    Public Property Legajo As String
        Get
            Return Me._Legajo
        End Get
        Set(value As String)
            If (String.Equals(Me._Legajo, value) = False) Then
                Me._Legajo = value
            End If
        End Set
    End Property

    <Column(Storage:="_Mecanico", DbType:="VarChar(201)")>
    Public Property Mecanico As String
        Get
            Return Me._Mecanico
        End Get
        Set(value As String)
            If (String.Equals(Me._Mecanico, value) = False) Then
                Me._Mecanico = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCoche", DbType:="Int")>
    Public Property idCoche As System.Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idCoche.Equals(value) = False) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroOrden", DbType:="Int")>
    Public Property nroOrden As System.Nullable(Of Integer)
        Get
            Return Me._nroOrden
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._nroOrden.Equals(value) = False) Then
                Me._nroOrden = value
            End If
        End Set
    End Property

    <Column(Storage:="_UsuarioPanolRepuesto", DbType:="VarChar(50)")>
    Public Property UsuarioPanolRepuesto As String
        Get
            Return Me._UsuarioPanolRepuesto
        End Get
        Set(value As String)
            If (String.Equals(Me._UsuarioPanolRepuesto, value) = False) Then
                Me._UsuarioPanolRepuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as VarChar(99) text rather than Bit, so this and Analizable hold strings that callers
    ''' must compare as text, not as Boolean flags.
    ''' </summary>
    <Column(Storage:="_Reparable", DbType:="VarChar(99)")>
    Public Property Reparable As String
        Get
            Return Me._Reparable
        End Get
        Set(value As String)
            If (String.Equals(Me._Reparable, value) = False) Then
                Me._Reparable = value
            End If
        End Set
    End Property

    <Column(Storage:="_Analizable", DbType:="VarChar(99)")>
    Public Property Analizable As String
        Get
            Return Me._Analizable
        End Get
        Set(value As String)
            If (String.Equals(Me._Analizable, value) = False) Then
                Me._Analizable = value
            End If
        End Set
    End Property

    <Column(Storage:="_fecha", DbType:="SmallDateTime")>
    Public Property fecha As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, limiting the value to -32768 through 32767.
    ''' </summary>
    <Column(Storage:="_idUsuarioConfirmacion", DbType:="SmallInt")>
    Public Property idUsuarioConfirmacion As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioConfirmacion
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._idUsuarioConfirmacion.Equals(value) = False) Then
                Me._idUsuarioConfirmacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idMotivo", DbType:="SmallInt")>
    Public Property idMotivo As System.Nullable(Of Short)
        Get
            Return Me._idMotivo
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._idMotivo.Equals(value) = False) Then
                Me._idMotivo = value
            End If
        End Set
    End Property

    <Column(Storage:="_detalle", DbType:="VarChar(200)")>
    Public Property detalle As String
        Get
            Return Me._detalle
        End Get
        Set(value As String)
            If (String.Equals(Me._detalle, value) = False) Then
                Me._detalle = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int counter. It can be combined with cant and cantPendienteAEnviar only after
    ''' handling the Nothing cases, because VB arithmetic with Nothing yields Nothing.
    ''' </summary>
    <Column(Storage:="_cantConfirmados", DbType:="Int")>
    Public Property cantConfirmados As System.Nullable(Of Integer)
        Get
            Return Me._cantConfirmados
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._cantConfirmados.Equals(value) = False) Then
                Me._cantConfirmados = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so the value is limited to 0 through 255. Assigning a larger Integer
    ''' through implicit conversion throws an OverflowException.
    ''' </summary>
    <Column(Storage:="_accion", DbType:="TinyInt")>
    Public Property accion As System.Nullable(Of Byte)
        Get
            Return Me._accion
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._accion.Equals(value) = False) Then
                Me._accion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Narrowest text column in this class, declared as VarChar(20).
    ''' </summary>
    <Column(Storage:="_Usuario", DbType:="VarChar(20)")>
    Public Property Usuario As String
        Get
            Return Me._Usuario
        End Get
        Set(value As String)
            If (String.Equals(Me._Usuario, value) = False) Then
                Me._Usuario = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable like the other quantities, so a NULL from the view stays Nothing instead of
    ''' becoming 0.
    ''' </summary>
    <Column(Storage:="_cantPendienteAEnviar", DbType:="Int")>
    Public Property cantPendienteAEnviar As System.Nullable(Of Integer)
        Get
            Return Me._cantPendienteAEnviar
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._cantPendienteAEnviar.Equals(value) = False) Then
                Me._cantPendienteAEnviar = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The NOT NULL mapping matches the non-nullable Integer member. If the view returns NULL for
    ''' this column, LINQ to SQL cannot assign it and throws an InvalidOperationException while
    ''' materializing the row.
    ''' </summary>
    <Column(Storage:="_idConfirmacion", DbType:="Int NOT NULL")>
    Public Property idConfirmacion As Integer
        Get
            Return Me._idConfirmacion
        End Get
        Set(value As Integer)
            ' A plain Integer has no Nothing state, so <> is enough here. Setting 0 on a fresh
            ' instance is skipped because the field already holds 0.
            If (Me._idConfirmacion <> value) Then
                Me._idConfirmacion = value
            End If
        End Set
    End Property
End Class
