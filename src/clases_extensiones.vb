' Maps five database row shapes onto plain classes that LINQ to SQL can fill from query results
' through attribute mapping. Each class names its source in a Table attribute. Each property
' carries a Column attribute whose Storage points at a private backing field, so the materializer
' writes those fields directly and the setters run only when application code assigns values. No
' class implements change notification or marks a column IsPrimaryKey, so instances work as read
' results rather than tracked entities that SubmitChanges could insert, update or delete. Columns
' that admit NULL use Nullable wrappers, and columns declared NOT NULL use plain Integer.
Imports System.Data.Linq.Mapping
''' <summary>
''' Row type for dbo.vStDetalleMovimientosStock. It holds movement identifiers, two quantity columns
''' (cant and cantAceptada), incoming and outgoing deposit ids, user and acceptance fields, and two
''' text columns (tipomov, desc_repuesto). No member is a key, so the DataContext keeps no identity
''' cache for this type, and two rows with equal values come back as separate objects.
''' </summary>
<Table(Name:="dbo.vStDetalleMovimientosStock")>
Public Class vStDetalleMovimientosStock

    ''' <summary>
    ''' Nullable even though it reads like an identifier. A row may arrive with no value here, and
    ''' reading .Value on Nothing throws InvalidOperationException, so callers have to check
    ''' HasValue first.
    ''' </summary>
    Private _idmov As System.Nullable(Of Integer)

    Private _fecha As System.Nullable(Of Date)

    Private _idTipoMov As System.Nullable(Of Integer)

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _nroPartida As System.Nullable(Of Integer)

    Private _cant As System.Nullable(Of Double)

    Private _idDepositoIn As System.Nullable(Of Integer)

    Private _idDepositoOut As System.Nullable(Of Integer)

    Private _idUsuario As System.Nullable(Of Integer)

    Private _fechaMovUsuario As System.Nullable(Of Date)

    Private _idpedido As System.Nullable(Of Integer)

    ''' <summary>
    ''' Typed Integer rather than Boolean, so any int the column holds comes through unchanged. The
    ''' class imposes no range, and the code that reads it decides which numbers mean what.
    ''' </summary>
    Private _aceptado As System.Nullable(Of Integer)

    Private _idUsuarioAceptado As System.Nullable(Of Integer)

    Private _fechaAceptado As System.Nullable(Of Date)

    Private _cantAceptada As System.Nullable(Of Double)

    Private _solucionado As System.Nullable(Of Integer)

    ''' <summary>
    ''' Stays Nothing when the column is NULL. An empty string is a distinct value, because the
    ''' setter below compares with String.Equals.
    ''' </summary>
    Private _detalleSolucion As String

    Private _detalleRecepcion As String

    Private _idTransferencia As System.Nullable(Of Integer)

    Private _enviada As System.Nullable(Of Integer)

    Private _tipomov As String

    Private _desc_repuesto As String

    Private _idDepositoStock As System.Nullable(Of Integer)

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create each instance before it fills
    ''' the fields. Until then, every Nullable field is Nothing and every String field is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Because Storage names _idmov, rows read from the database are written straight into the
    ''' field, bypassing the setter below. The comparison in the setter only applies to assignments
    ''' made by application code.
    ''' </summary>
    <Column(Storage:="_idmov", DbType:="Int")>
    Public Property idmov() As System.Nullable(Of Integer)
        Get
            Return Me._idmov
        End Get
        Set
            ' Nullable.Equals(Object) returns True when both sides are Nothing or both hold the
            ' same value. Stored 5 and incoming 5 skip the assignment, and so do stored Nothing
            ' and incoming Nothing. Stored Nothing and incoming 5 assign. Either path leaves the
            ' same state, so the check only avoids a redundant write.
            If ((Me._idmov.Equals(value) = false)) Then
                Me._idmov = value
            End If
        End Set
    End Property

    <Column(Storage:="_fecha", DbType:="DateTime")>
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            If ((Me._fecha.Equals(value) = false)) Then
                Me._fecha = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTipoMov", DbType:="Int")>
    Public Property idTipoMov() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoMov
        End Get
        Set
            If ((Me._idTipoMov.Equals(value) = false)) Then
                Me._idTipoMov = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRepuesto", DbType:="Int")>
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set
            If ((Me._codRepuesto.Equals(value) = false)) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="Int")>
    Public Property nroPartida() As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get
        Set
            If ((Me._nroPartida.Equals(value) = false)) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The SQL Float column becomes a Double, so quantities carry binary rounding. For example, 0.1
    ''' plus 0.2 gives 0.30000000000000004, so exact equality tests on sums of cant can fail.
    ''' </summary>
    <Column(Storage:="_cant", DbType:="Float")>
    Public Property cant() As System.Nullable(Of Double)
        Get
            Return Me._cant
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Assigning NaN
            ' over a stored NaN is therefore skipped, and assigning -0.0 over a stored 0.0 leaves
            ' 0.0 in place, unlike a plain = comparison, which reports NaN unequal to itself.
            If ((Me._cant.Equals(value) = false)) Then
                Me._cant = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoIn", DbType:="Int")>
    Public Property idDepositoIn() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoIn
        End Get
        Set
            If ((Me._idDepositoIn.Equals(value) = false)) Then
                Me._idDepositoIn = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoOut", DbType:="Int")>
    Public Property idDepositoOut() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoOut
        End Get
        Set
            If ((Me._idDepositoOut.Equals(value) = false)) Then
                Me._idDepositoOut = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuario", DbType:="Int")>
    Public Property idUsuario() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            If ((Me._idUsuario.Equals(value) = false)) Then
                Me._idUsuario = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime keeps only minutes, rounding 29.998 seconds and up to the next minute. For
    ''' example, 10:15:42 is stored as 10:16. The fecha column above is DateTime and keeps seconds,
    ''' so comparing fecha with fechaMovUsuario for equality can fail for the same moment.
    ''' </summary>
    <Column(Storage:="_fechaMovUsuario", DbType:="SmallDateTime")>
    Public Property fechaMovUsuario() As System.Nullable(Of Date)
        Get
            Return Me._fechaMovUsuario
        End Get
        Set
            If ((Me._fechaMovUsuario.Equals(value) = false)) Then
                Me._fechaMovUsuario = value
            End If
        End Set
    End Property

    <Column(Storage:="_idpedido", DbType:="Int")>
    Public Property idpedido() As System.Nullable(Of Integer)
        Get
            Return Me._idpedido
        End Get
        Set
            If ((Me._idpedido.Equals(value) = false)) Then
                Me._idpedido = value
            End If
        End Set
    End Property

    <Column(Storage:="_aceptado", DbType:="Int")>
    Public Property aceptado() As System.Nullable(Of Integer)
        Get
            Return Me._aceptado
        End Get
        Set
            If ((Me._aceptado.Equals(value) = false)) Then
                Me._aceptado = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuarioAceptado", DbType:="Int")>
    Public Property idUsuarioAceptado() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioAceptado
        End Get
        Set
            If ((Me._idUsuarioAceptado.Equals(value) = false)) Then
                Me._idUsuarioAceptado = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaAceptado", DbType:="SmallDateTime")>
    Public Property fechaAceptado() As System.Nullable(Of Date)
        Get
            Return Me._fechaAceptado
        End Get
        Set
            If ((Me._fechaAceptado.Equals(value) = false)) Then
                Me._fechaAceptado = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A separate Float column from cant. The class computes no relation between the two, so any
    ''' check that the accepted amount fits within the moved amount lives outside this type.
    ''' </summary>
    <Column(Storage:="_cantAceptada", DbType:="Float")>
    Public Property cantAceptada() As System.Nullable(Of Double)
        Get
            Return Me._cantAceptada
        End Get
        Set
            If ((Me._cantAceptada.Equals(value) = false)) Then
                Me._cantAceptada = value
            End If
        End Set
    End Property

    <Column(Storage:="_solucionado", DbType:="Int")>
    Public Property solucionado() As System.Nullable(Of Integer)
        Get
            Return Me._solucionado
        End Get
        Set
            If ((Me._solucionado.Equals(value) = false)) Then
                Me._solucionado = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The declared VarChar(200) is metadata only: the setter accepts a string of any length and
    ''' does not trim or truncate it.
    ''' </summary>
    <Column(Storage:="_detalleSolucion", DbType:="VarChar(200)")>
    Public Property detalleSolucion() As String
        Get
            Return Me._detalleSolucion
        End Get
        Set
            ' The shared String.Equals is ordinal, case-sensitive and null-safe. For example,
            ' "abc" over "ABC" assigns, and "" over Nothing assigns "", so empty and absent stay
            ' distinguishable.
            If (String.Equals(Me._detalleSolucion, value) = false) Then
                Me._detalleSolucion = value
            End If
        End Set
    End Property

    <Column(Storage:="_detalleRecepcion", DbType:="VarChar(200)")>
    Public Property detalleRecepcion() As String
        Get
            Return Me._detalleRecepcion
        End Get
        Set
            If (String.Equals(Me._detalleRecepcion, value) = false) Then
                Me._detalleRecepcion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTransferencia", DbType:="Int")>
    Public Property idTransferencia() As System.Nullable(Of Integer)
        Get
            Return Me._idTransferencia
        End Get
        Set
            If ((Me._idTransferencia.Equals(value) = false)) Then
                Me._idTransferencia = value
            End If
        End Set
    End Property

    <Column(Storage:="_enviada", DbType:="Int")>
    Public Property enviada() As System.Nullable(Of Integer)
        Get
            Return Me._enviada
        End Get
        Set
            If ((Me._enviada.Equals(value) = false)) Then
                Me._enviada = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text companion of idTipoMov, read from the same row. Reassigning one of them does not update
    ''' the other, so after application code changes either, the pair may disagree.
    ''' </summary>
    <Column(Storage:="_tipomov", DbType:="VarChar(50)")>
    Public Property tipomov() As String
        Get
            Return Me._tipomov
        End Get
        Set
            If (String.Equals(Me._tipomov, value) = false) Then
                Me._tipomov = value
            End If
        End Set
    End Property

    <Column(Storage:="_desc_repuesto", DbType:="VarChar(50)")>
    Public Property desc_repuesto() As String
        Get
            Return Me._desc_repuesto
        End Get
        Set
            If (String.Equals(Me._desc_repuesto, value) = false) Then
                Me._desc_repuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same property name, Storage field, DbType and .NET type as in
    ''' vStDetalleMovimientosStockMinimizado, so values move between the two classes without
    ''' conversion.
    ''' </summary>
    <Column(Storage:="_idDepositoStock", DbType:="Int")>
    Public Property idDepositoStock() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoStock
        End Get
        Set
            If ((Me._idDepositoStock.Equals(value) = false)) Then
                Me._idDepositoStock = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Row type for dbo.vStDetalleMovimientosStockMinimizado, carrying only codRepuesto, cant and
''' idDepositoStock. All three are mapped exactly as in vStDetalleMovimientosStock, so code written
''' against these three members reads the same types from either class.
''' </summary>
<Table(Name:="dbo.vStDetalleMovimientosStockMinimizado")>
Public Class vStDetalleMovimientosStockMinimizado

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _cant As System.Nullable(Of Double)

    Private _idDepositoStock As System.Nullable(Of Integer)

    ''' <summary>
    ''' Public parameterless constructor required by LINQ to SQL materialization. All three fields
    ''' start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_codRepuesto", DbType:="Int")>
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set
            If ((Me._codRepuesto.Equals(value) = false)) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float mapped to Nullable(Of Double). In LINQ to Objects, Enumerable.Sum over these values
    ''' skips Nothing entries, so rows holding 2.5, Nothing and 1 total 3.5 rather than failing.
    ''' </summary>
    <Column(Storage:="_cant", DbType:="Float")>
    Public Property cant() As System.Nullable(Of Double)
        Get
            Return Me._cant
        End Get
        Set
            If ((Me._cant.Equals(value) = false)) Then
                Me._cant = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoStock", DbType:="Int")>
    Public Property idDepositoStock() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoStock
        End Get
        Set
            If ((Me._idDepositoStock.Equals(value) = false)) Then
                Me._idDepositoStock = value
            End If
        End Set
    End Property
End Class
''' <summary>
''' Row type for dbo.vStDetalleOrdenEntrega: one NOT NULL integer (idDetalle) plus nullable ids,
''' quantities, prices, flags, kilometre readings and descriptive text. Its cant is Int and its
''' idArticulo is SmallInt, unlike the same-named members elsewhere in this file.
''' </summary>
<Table(Name:="dbo.vStDetalleOrdenEntrega")>
Public Class vStDetalleOrdenEntrega

    ''' <summary>
    ''' Plain Integer, so it is never Nothing. A freshly constructed instance holds 0 here, which
    ''' cannot be told apart from a real 0 without knowing how the object was obtained.
    ''' </summary>
    Private _idDetalle As Integer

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

    Private _kmsAlCierre As System.Nullable(Of Decimal)

    Private _kmsDesdeUltCambio As System.Nullable(Of Decimal)

    Private _desc_repuesto As String

    Private _idTipo As System.Nullable(Of Integer)

    Private _Ubicacion As String

    Private _idUsuario As System.Nullable(Of Integer)

    Private _UsuarioPanolRepuesto As String

    Private _interno As System.Nullable(Of Integer)

    Private _fechaCierre As System.Nullable(Of Date)

    Private _idEmpresa As System.Nullable(Of Integer)

    Private _analizable As String

    Private _reparable As String

    Private _observaciones As String

    Private _Foto As String

    Private _desc_unimed As String

    Private _idArticulo As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Declared Int NOT NULL and backed by a non-nullable Integer. If a query returns NULL for this
    ''' column, LINQ to SQL throws during materialization instead of storing a default.
    ''' </summary>
    <Column(Storage:="_idDetalle", DbType:="Int NOT NULL")>
    Public Property idDetalle() As Integer
        Get
            Return Me._idDetalle
        End Get
        Set
            ' For a non-nullable Integer, the = operator does a direct value comparison with no
            ' boxing. Assigning 7 over a stored 7 is skipped.
            If ((Me._idDetalle = value) = false) Then
                Me._idDetalle = value
            End If
        End Set
    End Property

    <Column(Storage:="_idOrden", DbType:="Int")>
    Public Property idOrden() As System.Nullable(Of Integer)
        Get
            Return Me._idOrden
        End Get
        Set
            If ((Me._idOrden.Equals(value) = false)) Then
                Me._idOrden = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRepuesto", DbType:="Int")>
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set
            If ((Me._codRepuesto.Equals(value) = false)) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="Int")>
    Public Property nroPartida() As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get
        Set
            If ((Me._nroPartida.Equals(value) = false)) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int here, whereas cant in the movement classes is Float mapped to Double. Combining the two
    ''' needs a conversion such as CDbl: Integer 3 and Double 3.0 are different types to the
    ''' compiler.
    ''' </summary>
    <Column(Storage:="_cant", DbType:="Int")>
    Public Property cant() As System.Nullable(Of Integer)
        Get
            Return Me._cant
        End Get
        Set
            If ((Me._cant.Equals(value) = false)) Then
                Me._cant = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,2) allows at most 16 digits before the point and 2 after, so prices read back
    ''' with two decimals. Decimal avoids the binary rounding that the Double quantity columns
    ''' carry.
    ''' </summary>
    <Column(Storage:="_precioUltCompra", DbType:="Decimal(18,2)")>
    Public Property precioUltCompra() As System.Nullable(Of Decimal)
        Get
            Return Me._precioUltCompra
        End Get
        Set
            If ((Me._precioUltCompra.Equals(value) = false)) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

    <Column(Storage:="_codProveedor", DbType:="VarChar(200)")>
    Public Property codProveedor() As String
        Get
            Return Me._codProveedor
        End Get
        Set
            If (String.Equals(Me._codProveedor, value) = false) Then
                Me._codProveedor = value
            End If
        End Set
    End Property

    <Column(Storage:="_codUbicacion", DbType:="Int")>
    Public Property codUbicacion() As System.Nullable(Of Integer)
        Get
            Return Me._codUbicacion
        End Get
        Set
            If ((Me._codUbicacion.Equals(value) = false)) Then
                Me._codUbicacion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit mapped to Nullable(Of Boolean) gives three states: True, False and Nothing. In a Visual
    ''' Basic If statement, a Nothing value behaves as False, so an unset flag takes the same branch
    ''' as an explicit False.
    ''' </summary>
    <Column(Storage:="_enviadoReparar", DbType:="Bit")>
    Public Property enviadoReparar() As System.Nullable(Of Boolean)
        Get
            Return Me._enviadoReparar
        End Get
        Set
            ' Nothing and False are not equal under Nullable.Equals. Assigning False over a stored
            ' Nothing therefore stores False, and the field no longer reports the column as NULL.
            If ((Me._enviadoReparar.Equals(value) = false)) Then
                Me._enviadoReparar = value
            End If
        End Set
    End Property

    <Column(Storage:="_pendienteReparacion", DbType:="Bit")>
    Public Property pendienteReparacion() As System.Nullable(Of Boolean)
        Get
            Return Me._pendienteReparacion
        End Get
        Set
            If ((Me._pendienteReparacion.Equals(value) = false)) Then
                Me._pendienteReparacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_devolucion", DbType:="Bit")>
    Public Property devolucion() As System.Nullable(Of Boolean)
        Get
            Return Me._devolucion
        End Get
        Set
            If ((Me._devolucion.Equals(value) = false)) Then
                Me._devolucion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kilometre readings here are Decimal(18,2). In vStHistoricoCubiertas they are Int, so mixing
    ''' the two in arithmetic needs an explicit conversion.
    ''' </summary>
    <Column(Storage:="_kmsAlCierre", DbType:="Decimal(18,2)")>
    Public Property kmsAlCierre() As System.Nullable(Of Decimal)
        Get
            Return Me._kmsAlCierre
        End Get
        Set
            If ((Me._kmsAlCierre.Equals(value) = false)) Then
                Me._kmsAlCierre = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsDesdeUltCambio", DbType:="Decimal(18,2)")>
    Public Property kmsDesdeUltCambio() As System.Nullable(Of Decimal)
        Get
            Return Me._kmsDesdeUltCambio
        End Get
        Set
            If ((Me._kmsDesdeUltCambio.Equals(value) = false)) Then
                Me._kmsDesdeUltCambio = value
            End If
        End Set
    End Property

    <Column(Storage:="_desc_repuesto", DbType:="VarChar(50)")>
    Public Property desc_repuesto() As String
        Get
            Return Me._desc_repuesto
        End Get
        Set
            If (String.Equals(Me._desc_repuesto, value) = false) Then
                Me._desc_repuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTipo", DbType:="Int")>
    Public Property idTipo() As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            If ((Me._idTipo.Equals(value) = false)) Then
                Me._idTipo = value
            End If
        End Set
    End Property

    <Column(Storage:="_Ubicacion", DbType:="VarChar(100)")>
    Public Property Ubicacion() As String
        Get
            Return Me._Ubicacion
        End Get
        Set
            If (String.Equals(Me._Ubicacion, value) = false) Then
                Me._Ubicacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuario", DbType:="Int")>
    Public Property idUsuario() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            If ((Me._idUsuario.Equals(value) = false)) Then
                Me._idUsuario = value
            End If
        End Set
    End Property

    <Column(Storage:="_UsuarioPanolRepuesto", DbType:="VarChar(50)")>
    Public Property UsuarioPanolRepuesto() As String
        Get
            Return Me._UsuarioPanolRepuesto
        End Get
        Set
            If (String.Equals(Me._UsuarioPanolRepuesto, value) = false) Then
                Me._UsuarioPanolRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_interno", DbType:="Int")>
    Public Property interno() As System.Nullable(Of Integer)
        Get
            Return Me._interno
        End Get
        Set
            If ((Me._interno.Equals(value) = false)) Then
                Me._interno = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaCierre", DbType:="SmallDateTime")>
    Public Property fechaCierre() As System.Nullable(Of Date)
        Get
            Return Me._fechaCierre
        End Get
        Set
            If ((Me._fechaCierre.Equals(value) = false)) Then
                Me._fechaCierre = value
            End If
        End Set
    End Property

    <Column(Storage:="_idEmpresa", DbType:="Int")>
    Public Property idEmpresa() As System.Nullable(Of Integer)
        Get
            Return Me._idEmpresa
        End Get
        Set
            If ((Me._idEmpresa.Equals(value) = false)) Then
                Me._idEmpresa = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as free text up to 99 characters. The class neither parses nor validates the content,
    ''' so analizable and reparable are whatever strings the row supplies.
    ''' </summary>
    <Column(Storage:="_analizable", DbType:="VarChar(99)")>
    Public Property analizable() As String
        Get
            Return Me._analizable
        End Get
        Set
            If (String.Equals(Me._analizable, value) = false) Then
                Me._analizable = value
            End If
        End Set
    End Property

    <Column(Storage:="_reparable", DbType:="VarChar(99)")>
    Public Property reparable() As String
        Get
            Return Me._reparable
        End Get
        Set
            If (String.Equals(Me._reparable, value) = false) Then
                Me._reparable = value
            End If
        End Set
    End Property

    <Column(Storage:="_observaciones", DbType:="VarChar(255)")>
    Public Property observaciones() As String
        Get
            Return Me._observaciones
        End Get
        Set
            If (String.Equals(Me._observaciones, value) = false) Then
                Me._observaciones = value
            End If
        End Set
    End Property

    <Column(Storage:="_Foto", DbType:="VarChar(255)")>
    Public Property Foto() As String
        Get
            Return Me._Foto
        End Get
        Set
            If (String.Equals(Me._Foto, value) = false) Then
                Me._Foto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared with a six-character limit, which the setter does not check.
    ''' </summary>
    <Column(Storage:="_desc_unimed", DbType:="VarChar(6)")>
    Public Property desc_unimed() As String
        Get
            Return Me._desc_unimed
        End Get
        Set
            If (String.Equals(Me._desc_unimed, value) = false) Then
                Me._desc_unimed = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt mapped to Nullable(Of Short), while vStEntregasPendientes maps idArticulo as Int.
    ''' Widening Short to Integer is lossless, but narrowing Integer to Short overflows for values
    ''' above 32767 or below -32768.
    ''' </summary>
    <Column(Storage:="_idArticulo", DbType:="SmallInt")>
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set
            If ((Me._idArticulo.Equals(value) = false)) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Row type for dbo.vStEntregasPendientes, with seven nullable columns. Two of them pair an id with
''' its text (idArticulo with articulo, idDeposito with Deposito), and reassigning one member of a
''' pair does not touch the other.
''' </summary>
<Table(Name:="dbo.vStEntregasPendientes")>
Public Class vStEntregasPendientes

    Private _idOrdCompras As System.Nullable(Of Integer)

    Private _fecha As System.Nullable(Of Date)

    Private _idArticulo As System.Nullable(Of Integer)

    Private _articulo As String

    ''' <summary>
    ''' Integer quantity, so a pending amount has no fractional part. The Double quantities in the
    ''' movement classes need rounding or conversion before being compared with it.
    ''' </summary>
    Private _cantPendiente As System.Nullable(Of Integer)

    Private _idDeposito As System.Nullable(Of Integer)

    Private _Deposito As String

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_idOrdCompras", DbType:="Int")>
    Public Property idOrdCompras() As System.Nullable(Of Integer)
        Get
            Return Me._idOrdCompras
        End Get
        Set
            If ((Me._idOrdCompras.Equals(value) = false)) Then
                Me._idOrdCompras = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime, so minute precision: a value assigned with seconds keeps them only in this
    ''' object, and the column itself holds none.
    ''' </summary>
    <Column(Storage:="_fecha", DbType:="SmallDateTime")>
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            If ((Me._fecha.Equals(value) = false)) Then
                Me._fecha = value
            End If
        End Set
    End Property

    <Column(Storage:="_idArticulo", DbType:="Int")>
    Public Property idArticulo() As System.Nullable(Of Integer)
        Get
            Return Me._idArticulo
        End Get
        Set
            If ((Me._idArticulo.Equals(value) = false)) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_articulo", DbType:="VarChar(50)")>
    Public Property articulo() As String
        Get
            Return Me._articulo
        End Get
        Set
            If (String.Equals(Me._articulo, value) = false) Then
                Me._articulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_cantPendiente", DbType:="Int")>
    Public Property cantPendiente() As System.Nullable(Of Integer)
        Get
            Return Me._cantPendiente
        End Get
        Set
            If ((Me._cantPendiente.Equals(value) = false)) Then
                Me._cantPendiente = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")>
    Public Property idDeposito() As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get
        Set
            If ((Me._idDeposito.Equals(value) = false)) Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")>
    Public Property Deposito() As String
        Get
            Return Me._Deposito
        End Get
        Set
            If (String.Equals(Me._Deposito, value) = false) Then
                Me._Deposito = value
            End If
        End Set
    End Property

End Class

''' <summary>
''' Row type for dbo.vStHistoricoCubiertas. It has two NOT NULL integers (id, idCubierta), nullable
''' SmallInt ids, start and end dates, Int kilometre readings and text columns. Its nroPartida is
''' text, whereas the other classes here type nroPartida as Integer.
''' </summary>
<Table(Name:="dbo.vStHistoricoCubiertas")>
Public Class vStHistoricoCubiertas

    ''' <summary>
    ''' Non-nullable, so a NULL in this column makes materialization throw. A new instance holds 0.
    ''' </summary>
    Private _id As Integer

    Private _idCubierta As Integer

    ''' <summary>
    ''' Short range is -32768 to 32767. Assigning from an Integer larger than that with CShort
    ''' throws OverflowException.
    ''' </summary>
    Private _nroInterno As System.Nullable(Of Short)

    Private _idUbicacion As System.Nullable(Of Short)

    Private _fechaInicio As System.Nullable(Of Date)

    Private _fechaFin As System.Nullable(Of Date)

    Private _idTipoMov As System.Nullable(Of Short)

    ''' <summary>
    ''' The class computes nothing from the readings. In Visual Basic, subtracting two Nullable(Of
    ''' Integer) values yields Nothing if either is Nothing: 150000 minus 120000 gives 30000, but
    ''' 150000 minus Nothing gives Nothing.
    ''' </summary>
    Private _kmsIniciales As System.Nullable(Of Integer)

    Private _kmsFinales As System.Nullable(Of Integer)

    Private _nroPartida As String

    Private _Ubicacion As String

    Private _Estado As String

    Private _Tipo As String

    Private _kmsAlUltimoCambio As System.Nullable(Of Integer)

    Private _idCoche As System.Nullable(Of Integer)

    Private _KmsActuales As System.Nullable(Of Integer)

    Private _idEstado As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_id", DbType:="Int NOT NULL")>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value) = false) Then
                Me._id = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCubierta", DbType:="Int NOT NULL")>
    Public Property idCubierta() As Integer
        Get
            Return Me._idCubierta
        End Get
        Set
            If ((Me._idCubierta = value) = false) Then
                Me._idCubierta = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroInterno", DbType:="SmallInt")>
    Public Property nroInterno() As System.Nullable(Of Short)
        Get
            Return Me._nroInterno
        End Get
        Set
            If ((Me._nroInterno.Equals(value) = false)) Then
                Me._nroInterno = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUbicacion", DbType:="SmallInt")>
    Public Property idUbicacion() As System.Nullable(Of Short)
        Get
            Return Me._idUbicacion
        End Get
        Set
            If ((Me._idUbicacion.Equals(value) = false)) Then
                Me._idUbicacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaInicio", DbType:="SmallDateTime")>
    Public Property fechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._fechaInicio
        End Get
        Set
            If ((Me._fechaInicio.Equals(value) = false)) Then
                Me._fechaInicio = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here stays distinct from any date. The setter treats Nothing over Nothing as
    ''' unchanged and assigns when moving between Nothing and a value.
    ''' </summary>
    <Column(Storage:="_fechaFin", DbType:="SmallDateTime")>
    Public Property fechaFin() As System.Nullable(Of Date)
        Get
            Return Me._fechaFin
        End Get
        Set
            If ((Me._fechaFin.Equals(value) = false)) Then
                Me._fechaFin = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTipoMov", DbType:="SmallInt")>
    Public Property idTipoMov() As System.Nullable(Of Short)
        Get
            Return Me._idTipoMov
        End Get
        Set
            If ((Me._idTipoMov.Equals(value) = false)) Then
                Me._idTipoMov = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsIniciales", DbType:="Int")>
    Public Property kmsIniciales() As System.Nullable(Of Integer)
        Get
            Return Me._kmsIniciales
        End Get
        Set
            If ((Me._kmsIniciales.Equals(value) = false)) Then
                Me._kmsIniciales = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsFinales", DbType:="Int")>
    Public Property kmsFinales() As System.Nullable(Of Integer)
        Get
            Return Me._kmsFinales
        End Get
        Set
            If ((Me._kmsFinales.Equals(value) = false)) Then
                Me._kmsFinales = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) mapped to String, unlike the Integer nroPartida elsewhere in this file.
    ''' Comparisons across classes need a conversion, and text such as "0042" does not equal the
    ''' number 42 without parsing.
    ''' </summary>
    <Column(Storage:="_nroPartida", DbType:="VarChar(50)")>
    Public Property nroPartida() As String
        Get
            Return Me._nroPartida
        End Get
        Set
            ' Ordinal comparison, so leading zeros and spacing count as differences. For example,
            ' "42" over "042" assigns.
            If (String.Equals(Me._nroPartida, value) = false) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    <Column(Storage:="_Ubicacion", DbType:="VarChar(100)")>
    Public Property Ubicacion() As String
        Get
            Return Me._Ubicacion
        End Get
        Set
            If (String.Equals(Me._Ubicacion, value) = false) Then
                Me._Ubicacion = value
            End If
        End Set
    End Property

    <Column(Storage:="_Estado", DbType:="VarChar(50)")>
    Public Property Estado() As String
        Get
            Return Me._Estado
        End Get
        Set
            If (String.Equals(Me._Estado, value) = false) Then
                Me._Estado = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' String property with no length check in the setter, so any length can be assigned here
    ''' regardless of the declared column size.
    ''' </summary>
    <Column(Storage:="_Tipo", DbType:="VarChar(306)")>
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            If (String.Equals(Me._Tipo, value) = false) Then
                Me._Tipo = value
            End If
        End Set
    End Property

    <Column(Storage:="_kmsAlUltimoCambio", DbType:="Int")>
    Public Property kmsAlUltimoCambio() As System.Nullable(Of Integer)
        Get
            Return Me._kmsAlUltimoCambio
        End Get
        Set
            If ((Me._kmsAlUltimoCambio.Equals(value) = false)) Then
                Me._kmsAlUltimoCambio = value
            End If
        End Set
    End Property

    <Column(Storage:="_idCoche", DbType:="Int")>
    Public Property idCoche() As System.Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set
            If ((Me._idCoche.Equals(value) = false)) Then
                Me._idCoche = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An Int column read alongside kmsIniciales and kmsFinales on the same row. The class keeps no
    ''' ordering between these readings, so nothing enforces that one is greater than another.
    ''' </summary>
    <Column(Storage:="_KmsActuales", DbType:="Int")>
    Public Property KmsActuales() As System.Nullable(Of Integer)
        Get
            Return Me._KmsActuales
        End Get
        Set
            If ((Me._KmsActuales.Equals(value) = false)) Then
                Me._KmsActuales = value
            End If
        End Set
    End Property

    <Column(Storage:="_idEstado", DbType:="SmallInt")>
    Public Property idEstado() As System.Nullable(Of Short)
        Get
            Return Me._idEstado
        End Get
        Set
            ' Nullable.Equals on a Short compares the stored value with the boxed incoming value.
            ' Assigning 3 over a stored 3 is skipped, and assigning Nothing over 3 clears the
            ' field.
            If ((Me._idEstado.Equals(value) = false)) Then
                Me._idEstado = value
            End If
        End Set
    End Property
End Class
