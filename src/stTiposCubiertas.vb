' Maps one row of dbo.stTiposCubiertas to a LINQ to SQL entity: text columns for Marca, Modelo,
' Rodado, IndiceCarga, Suelo and Uso; nullable Decimal(18,2) columns; an optional idRepuesto; and
' the stPartidas rows whose idTipo equals this id. Each setter compares against the stored value
' and, only on a difference, raises PropertyChanging, stores the value, then raises
' PropertyChanged with the property's name. Adding or removing a partida goes through
' attach_stPartidas or detach_stPartidas, which notify and then set or clear that partida's
' stTiposCubiertas reference. The completo property joins three text columns for display and is
' not mapped to any column.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel.DataAnnotations

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stTiposCubiertas")> _
Public Class stTiposCubiertas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    Private _id As Short

    Private _Marca As String

    Private _Modelo As String

    Private _Rodado As String

    ''' <summary>
    ''' Nullable, so an unknown value is Nothing rather than zero. The column keeps two decimal
    ''' places, while the in-memory Decimal may carry more until saved.
    ''' </summary>
    Private _ProfMM As System.Nullable(Of Decimal)

    Private _ProfNDS As System.Nullable(Of Decimal)

    Private _IndiceCarga As String

    Private _PresionMaxInflado As System.Nullable(Of Decimal)

    Private _Suelo As String

    Private _Uso As String

    Private _EspacioMinimo As System.Nullable(Of Decimal)

    ''' <summary>
    ''' A plain nullable Int column. No association for it is declared in this class.
    ''' </summary>
    Private _idRepuesto As System.Nullable(Of Integer)

    ''' <summary>
    ''' Children keyed by their idTipo. The constructor gives this set the attach and detach
    ''' callbacks below.
    ''' </summary>
    Private _stPartidas As EntitySet(Of stPartidas)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared by all instances, with an empty name meaning "some property of this object is
    ''' changing"; it is never altered, so sharing it is harmless.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        Me._stPartidas = New EntitySet(Of stPartidas)(New Action(Of stPartidas)(AddressOf Me.attach_stPartidas), New Action(Of stPartidas)(AddressOf Me.detach_stPartidas))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set(ByVal value As Short)
            ' Equal Short values skip both events, so reassigning the key to its current value
            ' leaves the entity unmodified.
            If ((Me._id = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Marca", DbType:="VarChar(100)")> _
    Public Property Marca() As String
        Get
            Return Me._Marca
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison: "Pirelli" to "PIRELLI" is a change, and so is Nothing to "".
            If (String.Equals(Me._Marca, value) = False) Then
                Me.SendPropertyChanging()
                Me._Marca = value
                Me.SendPropertyChanged("Marca")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modelo", DbType:="VarChar(100)")> _
    Public Property Modelo() As String
        Get
            Return Me._Modelo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Modelo, value) = False) Then
                Me.SendPropertyChanging()
                Me._Modelo = value
                Me.SendPropertyChanged("Modelo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rodado", DbType:="VarChar(100)")> _
    Public Property Rodado() As String
        Get
            Return Me._Rodado
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Rodado, value) = False) Then
                Me.SendPropertyChanging()
                Me._Rodado = value
                Me.SendPropertyChanged("Rodado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProfMM", DbType:="Decimal(18,2)")> _
    Public Property ProfMM() As System.Nullable(Of Decimal)
        Get
            Return Me._ProfMM
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, and Nothing against any number
            ' as unequal. Decimal equality is by value, so 2.5 replacing 2.50 raises no event.
            If (Me._ProfMM.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProfMM = value
                Me.SendPropertyChanged("ProfMM")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProfNDS", DbType:="Decimal(18,2)")> _
    Public Property ProfNDS() As System.Nullable(Of Decimal)
        Get
            Return Me._ProfNDS
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProfNDS.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProfNDS = value
                Me.SendPropertyChanged("ProfNDS")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IndiceCarga", DbType:="VarChar(20)")> _
    Public Property IndiceCarga() As String
        Get
            Return Me._IndiceCarga
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IndiceCarga, value) = False) Then
                Me.SendPropertyChanging()
                Me._IndiceCarga = value
                Me.SendPropertyChanged("IndiceCarga")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PresionMaxInflado", DbType:="Decimal(18,2)")> _
    Public Property PresionMaxInflado() As System.Nullable(Of Decimal)
        Get
            Return Me._PresionMaxInflado
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Same nullable comparison as ProfMM: Nothing to 0 counts as a change, because Nothing
            ' has no value.
            If (Me._PresionMaxInflado.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PresionMaxInflado = value
                Me.SendPropertyChanged("PresionMaxInflado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Suelo", DbType:="VarChar(50)")> _
    Public Property Suelo() As String
        Get
            Return Me._Suelo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Suelo, value) = False) Then
                Me.SendPropertyChanging()
                Me._Suelo = value
                Me.SendPropertyChanged("Suelo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Uso", DbType:="VarChar(50)")> _
    Public Property Uso() As String
        Get
            Return Me._Uso
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Uso, value) = False) Then
                Me.SendPropertyChanging()
                Me._Uso = value
                Me.SendPropertyChanged("Uso")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EspacioMinimo", DbType:="Decimal(18,2)")> _
    Public Property EspacioMinimo() As System.Nullable(Of Decimal)
        Get
            Return Me._EspacioMinimo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._EspacioMinimo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EspacioMinimo = value
                Me.SendPropertyChanged("EspacioMinimo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRepuesto", DbType:="Int")> _
    Public Property idRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._idRepuesto
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing to Nothing is no change. Nothing to 0 is a change.
            If (Me._idRepuesto.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idRepuesto = value
                Me.SendPropertyChanged("idRepuesto")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTiposCubiertas_stPartidas", Storage:="_stPartidas", ThisKey:="id", OtherKey:="idTipo")> _
    Public Property stPartidas() As EntitySet(Of stPartidas)
        Get
            Return Me._stPartidas
        End Get
        Set(ByVal value As EntitySet(Of stPartidas))
            ' Assign copies value's items into the existing set rather than replacing the field,
            ' so the callbacks still fire for each item that enters or leaves.
            Me._stPartidas.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing field VB declares for the event; it is Nothing
        ' while no handler is subscribed, and raising is skipped then.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object per call carries the specific property name that handlers and
            ' bindings use.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_stPartidas(ByVal entity As stPartidas)
        ' Raising changing first lets the tracker note this parent before the partida's reference
        ' is pointed at it.
        Me.SendPropertyChanging()
        entity.stTiposCubiertas = Me
    End Sub

    Private Sub detach_stPartidas(ByVal entity As stPartidas)
        Me.SendPropertyChanging()
        entity.stTiposCubiertas = Nothing
    End Sub

    ''' <summary>
    ''' The DataAnnotations attributes ask scaffolding UIs to show this computed value and render it
    ''' with the Text template.
    ''' </summary>
    <ScaffoldColumn(True)>
    <UIHint("Text")>
    Public ReadOnly Property completo As String
        Get
            Try
                ' VB's & treats Nothing as an empty string, so Marca "A", Rodado Nothing and
                ' Modelo "B" give "A -  - B".
                Return Marca & " - " & Rodado & " - " & Modelo
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

End Class
