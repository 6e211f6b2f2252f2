' Maps rows of several SQL Server views in the dbo schema onto plain classes that LINQ to SQL can
' fill from query results: stock totals at different groupings, a sub-group lookup, pending
' transfers, the latest adjustment movement, grouped event types and person records. Each class
' carries a Table attribute naming its view, and each property a Column attribute whose Storage
' points at a private backing field. When LINQ to SQL materializes a row it writes straight into
' those fields, bypassing the setters. No column in any class is marked IsPrimaryKey, so a
' DataContext can query these types but cannot insert, update or delete them. The classes share no
' state and need no call order.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Binds the class to the view dbo.vStStockActual. No Column attribute gives a Name, so LINQ to SQL
''' matches each property to the view column with the same name, and renaming a property breaks the
''' mapping. Declaration order does not matter.
''' </summary>
<Table(Name:="dbo.vStStockActual")> _
Public Class vStStockActual

    ''' <summary>
    ''' Backing field written directly by LINQ to SQL through the Storage setting. Nothing in it
    ''' stands for a NULL in the Int column.
    ''' </summary>
    Private _codRepuesto As System.Nullable(Of Integer)

    ''' <summary>
    ''' Here stock comes from a Float column and can hold fractions. The per-deposit views below map
    ''' their stock column as Int, so mixing the two needs an explicit conversion.
    ''' </summary>
    Private _stock As System.Nullable(Of Double)

    Private _descRepuesto As System.String

    Private _codRubro As System.String

    Private _descRubro As System.String

    Private _precioUltCompra As System.Nullable(Of Double)

    ''' <summary>
    ''' SmallInt maps to Short, so any id outside -32768 to 32767 cannot be stored here. codRepuesto
    ''' in the same row is a full Integer.
    ''' </summary>
    Private _idArticulo As System.Nullable(Of Short)

    ''' <summary>
    ''' Public parameterless constructor. LINQ to SQL needs it to create an instance before it fills
    ''' the backing fields from a row, so removing it or adding a required parameter stops
    ''' materialization.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the field that LINQ to SQL writes while reading rows. The setter below
    ''' therefore runs only when application code assigns the property.
    ''' </summary>
    <Column(Storage:="_codRepuesto", DbType:="Int")> _
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals boxes its argument before comparing. With the field at Nothing and
            ' value Nothing the result is True and nothing is written. With the field at 5 and
            ' value Nothing it is False and the field becomes Nothing. No change event is raised
            ' either way, so skipping an equal value has no other effect.
            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_stock", DbType:="Float")> _
    Public Property stock() As System.Nullable(Of Double)
        Get
            Return Me._stock
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Same nullable comparison on a Double. Two NaN values count as equal under Equals, so
            ' assigning NaN over NaN writes nothing.
            If (Me._stock.Equals(value) = False) Then
                Me._stock = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) is the column width. The setter does not check length, so a longer string
    ''' assigned in code stays whole in memory.
    ''' </summary>
    <Column(Storage:="_descRepuesto", DbType:="VarChar(50)")> _
    Public Property descRepuesto() As System.String
        Get
            Return Me._descRepuesto
        End Get
        Set(ByVal value As System.String)
            ' Shared String.Equals handles Nothing on either side and compares ordinally with
            ' case. "abc" to "ABC" is written, Nothing to Nothing is skipped, and Nothing to the
            ' empty string is written because they differ.
            If (String.Equals(Me._descRepuesto, value) = False) Then
                Me._descRepuesto = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' codRubro is a four-character code column kept as text. Comparisons against it are
    ''' case-sensitive, as the setter check shows.
    ''' </summary>
    <Column(Storage:="_codRubro", DbType:="VarChar(4)")> _
    Public Property codRubro() As System.String
        Get
            Return Me._codRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._codRubro, value) = False) Then
                Me._codRubro = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Descriptive text for the same row, limited to 25 characters in the view.
    ''' </summary>
    <Column(Storage:="_descRubro", DbType:="VarChar(25)")> _
    Public Property descRubro() As System.String
        Get
            Return Me._descRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._descRubro, value) = False) Then
                Me._descRubro = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double, a binary floating-point type. A price such as 0.1 is held
    ''' approximately, and sums of many rows can carry rounding error.
    ''' </summary>
    <Column(Storage:="_precioUltCompra", DbType:="Float")> _
    Public Property precioUltCompra() As System.Nullable(Of Double)
        Get
            Return Me._precioUltCompra
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._precioUltCompra.Equals(value) = False) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' idArticulo links this row to the article-level views that follow, using the same SmallInt
    ''' mapping.
    ''' </summary>
    <Column(Storage:="_idArticulo", DbType:="SmallInt")> _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Short comparison, with Nothing against Nothing treated as equal as in the
            ' other nullable setters.
            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStStockPorArticuloActual. Each row is identified by idArticulo and the articulo
''' text; it has no codRepuesto or descRepuesto column, unlike vStStockActual.
''' </summary>
<Table(Name:="dbo.vStStockPorArticuloActual")> _
Public Class vStStockPorArticuloActual

    ''' <summary>
    ''' Nullable even though it identifies the row. Without a declared key LINQ to SQL keeps no
    ''' identity cache for this type, so each query returns fresh instances.
    ''' </summary>
    Private _idArticulo As System.Nullable(Of Short)

    Private _articulo As System.String

    ''' <summary>
    ''' Stock is again Float, so values here may be fractional, like vStStockActual and unlike the
    ''' per-deposit views.
    ''' </summary>
    Private _stock As System.Nullable(Of Double)

    Private _codRubro As System.String

    Private _descRubro As System.String

    Private _precioUltCompra As System.Nullable(Of Double)

    ''' <summary>
    ''' Parameterless constructor, needed for materialization as in the other classes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_idArticulo", DbType:="SmallInt")> _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' articulo is limited to 25 characters, half the width of descRepuesto in vStStockActual.
    ''' </summary>
    <Column(Storage:="_articulo", DbType:="VarChar(25)")> _
    Public Property articulo() As System.String
        Get
            Return Me._articulo
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._articulo, value) = False) Then
                Me._articulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_stock", DbType:="Float")> _
    Public Property stock() As System.Nullable(Of Double)
        Get
            Return Me._stock
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Change check on the nullable Double before assigning, with no event raised
            ' afterwards.
            If (Me._stock.Equals(value) = False) Then
                Me._stock = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRubro", DbType:="VarChar(4)")> _
    Public Property codRubro() As System.String
        Get
            Return Me._codRubro
        End Get
        Set(ByVal value As System.String)
            ' Ordinal, case-sensitive comparison, so "AB" and "ab" count as different codes here
            ' too.
            If (String.Equals(Me._codRubro, value) = False) Then
                Me._codRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_descRubro", DbType:="VarChar(25)")> _
    Public Property descRubro() As System.String
        Get
            Return Me._descRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._descRubro, value) = False) Then
                Me._descRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_precioUltCompra", DbType:="Float")> _
    Public Property precioUltCompra() As System.Nullable(Of Double)
        Get
            Return Me._precioUltCompra
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._precioUltCompra.Equals(value) = False) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStStockPorArticuloPorDeposito, one row per idArticulo and idDeposito pair as its
''' columns suggest. It adds the deposit name, controlaStock and baja to the article-level fields.
''' </summary>
<Table(Name:="dbo.vStStockPorArticuloPorDeposito")> _
Public Class vStStockPorArticuloPorDeposito

    Private _idArticulo As System.Nullable(Of Short)

    Private _articulo As System.String

    ''' <summary>
    ''' Int deposit id, wider than the SmallInt idArticulo next to it.
    ''' </summary>
    Private _idDeposito As System.Nullable(Of Integer)

    ''' <summary>
    ''' In this view stock is an Int column, so it is whole units only. Code comparing it with the
    ''' Double stock of the article-level view must convert, for example CDbl(7) = 7.0.
    ''' </summary>
    Private _stock As System.Nullable(Of Integer)

    Private _Deposito As System.String

    Private _codRubro As System.String

    Private _descRubro As System.String

    Private _precioUltCompra As System.Nullable(Of Double)

    ''' <summary>
    ''' controlaStock is VarChar(30) text, not a Bit. Any test on it compares strings, and the
    ''' setter treats different casing as a different value.
    ''' </summary>
    Private _controlaStock As System.String

    ''' <summary>
    ''' baja is a nullable Int, not a Boolean, so it has three states at least: NULL, 0 and any
    ''' other integer. Callers must compare numbers rather than use it as a flag directly.
    ''' </summary>
    Private _baja As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_idArticulo", DbType:="SmallInt")> _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_articulo", DbType:="VarChar(25)")> _
    Public Property articulo() As System.String
        Get
            Return Me._articulo
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._articulo, value) = False) Then
                Me._articulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")> _
    Public Property idDeposito() As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDeposito.Equals(value) = False) Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int column mapped to Nullable(Of Integer). A view NULL arrives as Nothing, which is not the
    ''' same as 0.
    ''' </summary>
    <Column(Storage:="_stock", DbType:="Int")> _
    Public Property stock() As System.Nullable(Of Integer)
        Get
            Return Me._stock
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._stock.Equals(value) = False) Then
                Me._stock = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Deposit name up to 100 characters, the widest text in this class.
    ''' </summary>
    <Column(Storage:="_Deposito", DbType:="VarChar(100)")> _
    Public Property Deposito() As System.String
        Get
            Return Me._Deposito
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRubro", DbType:="VarChar(4)")> _
    Public Property codRubro() As System.String
        Get
            Return Me._codRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._codRubro, value) = False) Then
                Me._codRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_descRubro", DbType:="VarChar(25)")> _
    Public Property descRubro() As System.String
        Get
            Return Me._descRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._descRubro, value) = False) Then
                Me._descRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_precioUltCompra", DbType:="Float")> _
    Public Property precioUltCompra() As System.Nullable(Of Double)
        Get
            Return Me._precioUltCompra
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._precioUltCompra.Equals(value) = False) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

    <Column(Storage:="_controlaStock", DbType:="VarChar(30)")> _
    Public Property controlaStock() As System.String
        Get
            Return Me._controlaStock
        End Get
        Set(ByVal value As System.String)
            ' String change check, null-safe in both directions.
            If (String.Equals(Me._controlaStock, value) = False) Then
                Me._controlaStock = value
            End If
        End Set
    End Property

    <Column(Storage:="_baja", DbType:="Int")> _
    Public Property baja() As System.Nullable(Of Integer)
        Get
            Return Me._baja
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Integer comparison; assigning 0 over Nothing writes, because 0 and Nothing
            ' are not equal.
            If (Me._baja.Equals(value) = False) Then
                Me._baja = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStStockPorDeposito. It carries both the codRepuesto and the idArticulo identifiers
''' together with the deposit, group and article columns, so it is the widest of the four stock
''' views.
''' </summary>
<Table(Name:="dbo.vStStockPorDeposito")> _
Public Class vStStockPorDeposito

    ''' <summary>
    ''' codRepuesto is a full Int while idArticulo further down is SmallInt. Comparing the two in a
    ''' query widens the Short without loss.
    ''' </summary>
    Private _codRepuesto As System.Nullable(Of Integer)

    Private _idDeposito As System.Nullable(Of Integer)

    ''' <summary>
    ''' Int stock again, matching vStStockPorArticuloPorDeposito rather than the Float-based views.
    ''' </summary>
    Private _stock As System.Nullable(Of Integer)

    Private _Deposito As System.String

    Private _descRepuesto As System.String

    Private _codRubro As System.String

    Private _descRubro As System.String

    Private _precioUltCompra As System.Nullable(Of Double)

    ''' <summary>
    ''' SmallInt range applies, as in the other classes.
    ''' </summary>
    Private _idArticulo As System.Nullable(Of Short)

    Private _articulo As System.String

    Private _controlaStock As System.String

    ''' <summary>
    ''' Same nullable Int shape for baja as in vStStockPorArticuloPorDeposito, so filters written
    ''' for one view carry over to this one.
    ''' </summary>
    Private _baja As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_codRepuesto", DbType:="Int")> _
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing-aware comparison; with no notification raised, it only saves a redundant
            ' write.
            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDeposito", DbType:="Int")> _
    Public Property idDeposito() As System.Nullable(Of Integer)
        Get
            Return Me._idDeposito
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDeposito.Equals(value) = False) Then
                Me._idDeposito = value
            End If
        End Set
    End Property

    <Column(Storage:="_stock", DbType:="Int")> _
    Public Property stock() As System.Nullable(Of Integer)
        Get
            Return Me._stock
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._stock.Equals(value) = False) Then
                Me._stock = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deposito", DbType:="VarChar(100)")> _
    Public Property Deposito() As System.String
        Get
            Return Me._Deposito
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Deposito, value) = False) Then
                Me._Deposito = value
            End If
        End Set
    End Property

    <Column(Storage:="_descRepuesto", DbType:="VarChar(50)")> _
    Public Property descRepuesto() As System.String
        Get
            Return Me._descRepuesto
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._descRepuesto, value) = False) Then
                Me._descRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRubro", DbType:="VarChar(4)")> _
    Public Property codRubro() As System.String
        Get
            Return Me._codRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._codRubro, value) = False) Then
                Me._codRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_descRubro", DbType:="VarChar(25)")> _
    Public Property descRubro() As System.String
        Get
            Return Me._descRubro
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._descRubro, value) = False) Then
                Me._descRubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_precioUltCompra", DbType:="Float")> _
    Public Property precioUltCompra() As System.Nullable(Of Double)
        Get
            Return Me._precioUltCompra
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._precioUltCompra.Equals(value) = False) Then
                Me._precioUltCompra = value
            End If
        End Set
    End Property

    <Column(Storage:="_idArticulo", DbType:="SmallInt")> _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_articulo", DbType:="VarChar(25)")> _
    Public Property articulo() As System.String
        Get
            Return Me._articulo
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._articulo, value) = False) Then
                Me._articulo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text column, as in the per-article-per-deposit view; its width is 30.
    ''' </summary>
    <Column(Storage:="_controlaStock", DbType:="VarChar(30)")> _
    Public Property controlaStock() As System.String
        Get
            Return Me._controlaStock
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._controlaStock, value) = False) Then
                Me._controlaStock = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped with the same Int type as the sibling view, so a filter such as baja = 0 behaves the
    ''' same on both.
    ''' </summary>
    <Column(Storage:="_baja", DbType:="Int")> _
    Public Property baja() As System.Nullable(Of Integer)
        Get
            Return Me._baja
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._baja.Equals(value) = False) Then
                Me._baja = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStSubRubrosN, three columns. idRubro here is a SmallInt, while the stock views
''' carry codRubro as VarChar(4), so relating the two requires a conversion in the query.
''' </summary>
<Table(Name:="dbo.vStSubRubrosN")> _
Public Class vStSubRubrosN

    ''' <summary>
    ''' Nullable SmallInt, so a row with a NULL id materializes with Nothing rather than failing.
    ''' </summary>
    Private _idSubrubro As System.Nullable(Of Short)

    Private _subrubro As System.String

    Private _idRubro As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_idSubrubro", DbType:="SmallInt")> _
    Public Property idSubrubro() As System.Nullable(Of Short)
        Get
            Return Me._idSubrubro
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Standard nullable change check on a Short.
            If (Me._idSubrubro.Equals(value) = False) Then
                Me._idSubrubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_subrubro", DbType:="VarChar(25)")> _
    Public Property subrubro() As System.String
        Get
            Return Me._subrubro
        End Get
        Set(ByVal value As System.String)
            ' Name text limited to 25 characters, compared ordinally before assignment.
            If (String.Equals(Me._subrubro, value) = False) Then
                Me._subrubro = value
            End If
        End Set
    End Property

    <Column(Storage:="_idRubro", DbType:="SmallInt")> _
    Public Property idRubro() As System.Nullable(Of Short)
        Get
            Return Me._idRubro
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Short comparison, as in the other SmallInt setters.
            If (Me._idRubro.Equals(value) = False) Then
                Me._idRubro = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStTransferenciasPendientes. Each row pairs two deposit ids with their names, plus
''' the article, a quantity, a user name, a transfer id, the non-nullable puc and Atraso.
''' </summary>
<Table(Name:="dbo.vStTransferenciasPendientes")> _
Public Class vStTransferenciasPendientes

    ''' <summary>
    ''' DateTime keeps fractions of a second, unlike the SmallDateTime columns elsewhere in this
    ''' file.
    ''' </summary>
    Private _fecha As System.Nullable(Of Date)

    Private _idArticulo As System.Nullable(Of Short)

    Private _articulo As System.String

    ''' <summary>
    ''' The fields are declared in an order that interleaves In and Out. Mapping goes by name, so
    ''' this order has no effect on which column lands where.
    ''' </summary>
    Private _idDepositoOut As System.Nullable(Of Integer)

    Private _DepositoIn As System.String

    Private _idDepositoIn As System.Nullable(Of Integer)

    Private _DepositoOut As System.String

    ''' <summary>
    ''' Quantity as a nullable Int. Nothing means the view returned NULL, not zero.
    ''' </summary>
    Private _cantAenviar As System.Nullable(Of Integer)

    ''' <summary>
    ''' User name as text up to 50 characters. This view carries no numeric user id.
    ''' </summary>
    Private _Usuario As System.String

    Private _idTransferencia As System.Nullable(Of Integer)

    ''' <summary>
    ''' Plain Integer with no Nullable wrapper, so it cannot represent NULL and defaults to 0 in a
    ''' new instance.
    ''' </summary>
    Private _puc As Integer

    Private _Atraso As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_fecha", DbType:="DateTime")> _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value
            End If
        End Set
    End Property

    <Column(Storage:="_idArticulo", DbType:="SmallInt")> _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idArticulo.Equals(value) = False) Then
                Me._idArticulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_articulo", DbType:="VarChar(25)")> _
    Public Property articulo() As System.String
        Get
            Return Me._articulo
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._articulo, value) = False) Then
                Me._articulo = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoOut", DbType:="Int")> _
    Public Property idDepositoOut() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoOut
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDepositoOut.Equals(value) = False) Then
                Me._idDepositoOut = value
            End If
        End Set
    End Property

    <Column(Storage:="_DepositoIn", DbType:="VarChar(100)")> _
    Public Property DepositoIn() As System.String
        Get
            Return Me._DepositoIn
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._DepositoIn, value) = False) Then
                Me._DepositoIn = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoIn", DbType:="Int")> _
    Public Property idDepositoIn() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoIn
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDepositoIn.Equals(value) = False) Then
                Me._idDepositoIn = value
            End If
        End Set
    End Property

    <Column(Storage:="_DepositoOut", DbType:="VarChar(100)")> _
    Public Property DepositoOut() As System.String
        Get
            Return Me._DepositoOut
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._DepositoOut, value) = False) Then
                Me._DepositoOut = value
            End If
        End Set
    End Property

    <Column(Storage:="_cantAenviar", DbType:="Int")> _
    Public Property cantAenviar() As System.Nullable(Of Integer)
        Get
            Return Me._cantAenviar
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._cantAenviar.Equals(value) = False) Then
                Me._cantAenviar = value
            End If
        End Set
    End Property

    <Column(Storage:="_Usuario", DbType:="VarChar(50)")> _
    Public Property Usuario() As System.String
        Get
            Return Me._Usuario
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Usuario, value) = False) Then
                Me._Usuario = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTransferencia", DbType:="Int")> _
    Public Property idTransferencia() As System.Nullable(Of Integer)
        Get
            Return Me._idTransferencia
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idTransferencia.Equals(value) = False) Then
                Me._idTransferencia = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared Int NOT NULL. Because the property type is a non-nullable Integer, a row where the
    ''' view yields NULL here cannot be materialized into it.
    ''' </summary>
    <Column(Storage:="_puc", DbType:="Int NOT NULL")> _
    Public Property puc() As Integer
        Get
            Return Me._puc
        End Get
        Set(ByVal value As Integer)
            ' Value-type comparison with =, since no Nothing case exists for a plain Integer.
            ' Assigning 3 over 3 writes nothing.
            If ((Me._puc = value) _
                        = False) Then
                Me._puc = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Atraso is a nullable Int. Any arithmetic on it in VB propagates Nothing, so Atraso + 1 is
    ''' Nothing when the column was NULL.
    ''' </summary>
    <Column(Storage:="_Atraso", DbType:="Int")> _
    Public Property Atraso() As System.Nullable(Of Integer)
        Get
            Return Me._Atraso
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Atraso.Equals(value) = False) Then
                Me._Atraso = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vStUltimoAjuste, which exposes 21 movement columns: deposits in and out,
''' quantities, users and dates for the movement and its acceptance, several flags, two detail texts
''' and a BigInt rank.
''' </summary>
<Table(Name:="dbo.vStUltimoAjuste")> _
Public Class vStUltimoAjuste

    ''' <summary>
    ''' Non-nullable Integer, so it is 0 until a row is read into it.
    ''' </summary>
    Private _idMov As Integer

    Private _fecha As System.Nullable(Of Date)

    Private _idTipoMov As System.Nullable(Of Integer)

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _nroPartida As System.Nullable(Of Integer)

    Private _cant As System.Nullable(Of Integer)

    Private _idDepositoIn As System.Nullable(Of Integer)

    Private _idDepositoOut As System.Nullable(Of Integer)

    ''' <summary>
    ''' User ids are SmallInt here, mapped to Short like the article ids.
    ''' </summary>
    Private _idUsuario As System.Nullable(Of Short)

    ''' <summary>
    ''' SmallDateTime stores minutes only and covers 1900 through 2079. A time with seconds is
    ''' rounded when the database produces it, and a date outside that range cannot come from this
    ''' column.
    ''' </summary>
    Private _fechaMovUsuario As System.Nullable(Of Date)

    Private _idPedido As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable Boolean, so aceptado has three states. In VB, If aceptado Then treats Nothing as
    ''' False, which hides the difference between NULL and False.
    ''' </summary>
    Private _aceptado As System.Nullable(Of Boolean)

    Private _idUsuarioAceptado As System.Nullable(Of Short)

    Private _fechaAceptado As System.Nullable(Of Date)

    ''' <summary>
    ''' cantAceptada is a separate column from cant. The two can differ, and either can be Nothing
    ''' independently.
    ''' </summary>
    Private _cantAceptada As System.Nullable(Of Integer)

    Private _solucionado As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Free text up to 200 characters, paired with detalleRecepcion below under the same limit.
    ''' </summary>
    Private _detalleSolucion As System.String

    Private _detalleRecepcion As System.String

    Private _idTransferencia As System.Nullable(Of Integer)

    Private _enviada As System.Nullable(Of Boolean)

    ''' <summary>
    ''' rank maps BigInt to Long, the only 64-bit integer in this class.
    ''' </summary>
    Private _rank As System.Nullable(Of Long)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Describes an identity column that the database fills (IsDbGenerated). AutoSync.Always makes
    ''' LINQ to SQL read the value back after any insert or update it submits. It is not flagged
    ''' IsPrimaryKey, so the class still has no key.
    ''' </summary>
    <Column(Storage:="_idMov", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
    Public Property idMov() As Integer
        Get
            Return Me._idMov
        End Get
        Set(ByVal value As Integer)
            ' The = comparison on two Integers cannot meet Nothing, so there is no null case to
            ' handle.
            If ((Me._idMov = value) _
                        = False) Then
                Me._idMov = value
            End If
        End Set
    End Property

    <Column(Storage:="_fecha", DbType:="DateTime")> _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' DateTime comparison through Nullable Equals, so two equal instants count as equal
            ' and are not reassigned.
            If (Me._fecha.Equals(value) = False) Then
                Me._fecha = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTipoMov", DbType:="Int")> _
    Public Property idTipoMov() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoMov
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idTipoMov.Equals(value) = False) Then
                Me._idTipoMov = value
            End If
        End Set
    End Property

    <Column(Storage:="_codRepuesto", DbType:="Int")> _
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._codRepuesto.Equals(value) = False) Then
                Me._codRepuesto = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="Int")> _
    Public Property nroPartida() As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._nroPartida.Equals(value) = False) Then
                Me._nroPartida = value
            End If
        End Set
    End Property

    <Column(Storage:="_cant", DbType:="Int")> _
    Public Property cant() As System.Nullable(Of Integer)
        Get
            Return Me._cant
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._cant.Equals(value) = False) Then
                Me._cant = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoIn", DbType:="Int")> _
    Public Property idDepositoIn() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoIn
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDepositoIn.Equals(value) = False) Then
                Me._idDepositoIn = value
            End If
        End Set
    End Property

    <Column(Storage:="_idDepositoOut", DbType:="Int")> _
    Public Property idDepositoOut() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoOut
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idDepositoOut.Equals(value) = False) Then
                Me._idDepositoOut = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuario", DbType:="SmallInt")> _
    Public Property idUsuario() As System.Nullable(Of Short)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idUsuario.Equals(value) = False) Then
                Me._idUsuario = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Minute-precision column. Comparing it with the DateTime fecha of the same row can show
    ''' differences of up to a minute that come only from rounding.
    ''' </summary>
    <Column(Storage:="_fechaMovUsuario", DbType:="SmallDateTime")> _
    Public Property fechaMovUsuario() As System.Nullable(Of Date)
        Get
            Return Me._fechaMovUsuario
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fechaMovUsuario.Equals(value) = False) Then
                Me._fechaMovUsuario = value
            End If
        End Set
    End Property

    <Column(Storage:="_idPedido", DbType:="Int")> _
    Public Property idPedido() As System.Nullable(Of Integer)
        Get
            Return Me._idPedido
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idPedido.Equals(value) = False) Then
                Me._idPedido = value
            End If
        End Set
    End Property

    <Column(Storage:="_aceptado", DbType:="Bit")> _
    Public Property aceptado() As System.Nullable(Of Boolean)
        Get
            Return Me._aceptado
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Boolean nullable check. Changing Nothing to False is a real change and is written.
            If (Me._aceptado.Equals(value) = False) Then
                Me._aceptado = value
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuarioAceptado", DbType:="SmallInt")> _
    Public Property idUsuarioAceptado() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioAceptado
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idUsuarioAceptado.Equals(value) = False) Then
                Me._idUsuarioAceptado = value
            End If
        End Set
    End Property

    <Column(Storage:="_fechaAceptado", DbType:="SmallDateTime")> _
    Public Property fechaAceptado() As System.Nullable(Of Date)
        Get
            Return Me._fechaAceptado
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fechaAceptado.Equals(value) = False) Then
                Me._fechaAceptado = value
            End If
        End Set
    End Property

    <Column(Storage:="_cantAceptada", DbType:="Int")> _
    Public Property cantAceptada() As System.Nullable(Of Integer)
        Get
            Return Me._cantAceptada
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._cantAceptada.Equals(value) = False) Then
                Me._cantAceptada = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another three-state flag, like aceptado and enviada.
    ''' </summary>
    <Column(Storage:="_solucionado", DbType:="Bit")> _
    Public Property solucionado() As System.Nullable(Of Boolean)
        Get
            Return Me._solucionado
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._solucionado.Equals(value) = False) Then
                Me._solucionado = value
            End If
        End Set
    End Property

    <Column(Storage:="_detalleSolucion", DbType:="VarChar(200)")> _
    Public Property detalleSolucion() As System.String
        Get
            Return Me._detalleSolucion
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._detalleSolucion, value) = False) Then
                Me._detalleSolucion = value
            End If
        End Set
    End Property

    <Column(Storage:="_detalleRecepcion", DbType:="VarChar(200)")> _
    Public Property detalleRecepcion() As System.String
        Get
            Return Me._detalleRecepcion
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._detalleRecepcion, value) = False) Then
                Me._detalleRecepcion = value
            End If
        End Set
    End Property

    <Column(Storage:="_idTransferencia", DbType:="Int")> _
    Public Property idTransferencia() As System.Nullable(Of Integer)
        Get
            Return Me._idTransferencia
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idTransferencia.Equals(value) = False) Then
                Me._idTransferencia = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' enviada is a nullable Bit, so code must test for Nothing explicitly when NULL has its own
    ''' meaning.
    ''' </summary>
    <Column(Storage:="_enviada", DbType:="Bit")> _
    Public Property enviada() As System.Nullable(Of Boolean)
        Get
            Return Me._enviada
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._enviada.Equals(value) = False) Then
                Me._enviada = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' BigInt to Nullable(Of Long). Assigning it to an Integer in code overflows for values above
    ''' 2147483647.
    ''' </summary>
    <Column(Storage:="_rank", DbType:="BigInt")> _
    Public Property rank() As System.Nullable(Of Long)
        Get
            Return Me._rank
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._rank.Equals(value) = False) Then
                Me._rank = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vTipoNovedadAgrupada, two columns only: a long text and a nullable flag.
''' </summary>
<Table(Name:="dbo.vTipoNovedadAgrupada")> _
Public Class vTipoNovedadAgrupada

    Private _Novedad As System.String

    Private _Reclamo As System.Nullable(Of Boolean)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' VarChar(500) is the widest text mapped in this file.
    ''' </summary>
    <Column(Storage:="_Novedad", DbType:="VarChar(500)")> _
    Public Property Novedad() As System.String
        Get
            Return Me._Novedad
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Novedad, value) = False) Then
                Me._Novedad = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit, with the same three-state meaning as the flags in vStUltimoAjuste.
    ''' </summary>
    <Column(Storage:="_Reclamo", DbType:="Bit")> _
    Public Property Reclamo() As System.Nullable(Of Boolean)
        Get
            Return Me._Reclamo
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Reclamo.Equals(value) = False) Then
                Me._Reclamo = value
            End If
        End Set
    End Property

End Class
''' <summary>
''' Binds to dbo.vVictimsDamagePerson. It holds personal data columns (names, address, phone,
''' document) alongside an injury type, internment fields and a report date and number.
''' </summary>
<Table(Name:="dbo.vVictimsDamagePerson")> _
Public Class vVictimsDamagePerson

    Private _Name As System.String

    Private _LastName As System.String

    Private _Address As System.String

    Private _Phone As System.String

    ''' <summary>
    ''' Plain Integer with NOT NULL in its DbType, the only non-nullable column in this class.
    ''' </summary>
    Private _DocumentTypeId As Integer

    ''' <summary>
    ''' Document number as a nullable BigInt, so leading zeros in a document number cannot be
    ''' represented.
    ''' </summary>
    Private _DocumentNumber As System.Nullable(Of Long)

    ''' <summary>
    ''' BornDate is an Int column, not a date type. No conversion to Date happens here; any decoding
    ''' is up to the caller.
    ''' </summary>
    Private _BornDate As System.Nullable(Of Integer)

    Private _InjuryTypeId As System.Nullable(Of Integer)

    Private _Description As System.String

    Private _InternedIn As System.String

    Private _Transported As System.Nullable(Of Boolean)

    Private _idInternado As System.Nullable(Of Integer)

    Private _FechaParte As System.Nullable(Of Date)

    Private _NroParteInterno As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_Name", DbType:="VarChar(50)")> _
    Public Property Name() As System.String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Name, value) = False) Then
                Me._Name = value
            End If
        End Set
    End Property

    <Column(Storage:="_LastName", DbType:="VarChar(50)")> _
    Public Property LastName() As System.String
        Get
            Return Me._LastName
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._LastName, value) = False) Then
                Me._LastName = value
            End If
        End Set
    End Property

    <Column(Storage:="_Address", DbType:="VarChar(50)")> _
    Public Property Address() As System.String
        Get
            Return Me._Address
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Address, value) = False) Then
                Me._Address = value
            End If
        End Set
    End Property

    <Column(Storage:="_Phone", DbType:="VarChar(30)")> _
    Public Property Phone() As System.String
        Get
            Return Me._Phone
        End Get
        Set(ByVal value As System.String)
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
        Set(ByVal value As Integer)
            ' Non-nullable comparison, so assigning the same type id twice writes once.
            If ((Me._DocumentTypeId = value) _
                        = False) Then
                Me._DocumentTypeId = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Long compared with Equals, so Nothing over Nothing is skipped.
    ''' </summary>
    <Column(Storage:="_DocumentNumber", DbType:="BigInt")> _
    Public Property DocumentNumber() As System.Nullable(Of Long)
        Get
            Return Me._DocumentNumber
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._DocumentNumber.Equals(value) = False) Then
                Me._DocumentNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored and compared as a plain nullable Integer, exactly as the view returns it.
    ''' </summary>
    <Column(Storage:="_BornDate", DbType:="Int")> _
    Public Property BornDate() As System.Nullable(Of Integer)
        Get
            Return Me._BornDate
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BornDate.Equals(value) = False) Then
                Me._BornDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_InjuryTypeId", DbType:="Int")> _
    Public Property InjuryTypeId() As System.Nullable(Of Integer)
        Get
            Return Me._InjuryTypeId
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._InjuryTypeId.Equals(value) = False) Then
                Me._InjuryTypeId = value
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="VarChar(50)")> _
    Public Property Description() As System.String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._Description, value) = False) Then
                Me._Description = value
            End If
        End Set
    End Property

    <Column(Storage:="_InternedIn", DbType:="VarChar(50)")> _
    Public Property InternedIn() As System.String
        Get
            Return Me._InternedIn
        End Get
        Set(ByVal value As System.String)
            If (String.Equals(Me._InternedIn, value) = False) Then
                Me._InternedIn = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Bit; Nothing means the view returned NULL rather than False.
    ''' </summary>
    <Column(Storage:="_Transported", DbType:="Bit")> _
    Public Property Transported() As System.Nullable(Of Boolean)
        Get
            Return Me._Transported
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Transported.Equals(value) = False) Then
                Me._Transported = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int id, separate from the InternedIn text column above.
    ''' </summary>
    <Column(Storage:="_idInternado", DbType:="Int")> _
    Public Property idInternado() As System.Nullable(Of Integer)
        Get
            Return Me._idInternado
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idInternado.Equals(value) = False) Then
                Me._idInternado = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime again, so it has minute precision and the 1900 through 2079 range.
    ''' </summary>
    <Column(Storage:="_FechaParte", DbType:="SmallDateTime")> _
    Public Property FechaParte() As System.Nullable(Of Date)
        Get
            Return Me._FechaParte
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._FechaParte.Equals(value) = False) Then
                Me._FechaParte = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Report number as a nullable Int. Its change check mirrors every other nullable setter in the
    ''' file, and no event follows the assignment.
    ''' </summary>
    <Column(Storage:="_NroParteInterno", DbType:="Int")> _
    Public Property NroParteInterno() As System.Nullable(Of Integer)
        Get
            Return Me._NroParteInterno
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NroParteInterno.Equals(value) = False) Then
                Me._NroParteInterno = value
            End If
        End Set
    End Property

End Class
