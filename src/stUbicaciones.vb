' Maps one row of dbo.stUbicaciones to a LINQ to SQL entity with a SmallInt key, an optional
' idTipo, a text Ubicacion, and five child collections. stOrdenGomeriaDetalle and stRotacion each
' appear twice, joined through different foreign-key columns: idUbicacion and idUbicacion2 for the
' detalle rows, idUbicacion1 and idUbicacion2 for the rotation rows. Each set has its own attach
' and detach pair that sets or clears the matching back-reference on the child, either
' stUbicaciones or stUbicaciones1. Setters and callbacks all call SendPropertyChanging first, so
' change tracking sees this entity before data moves.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stUbicaciones")> _
Public Class stUbicaciones
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    Private _idUbicacion As Short

    Private _idTipo As System.Nullable(Of Integer)

    Private _Ubicacion As String

    Private _stHistoricoCubiertas As EntitySet(Of stHistoricoCubiertas)

    ''' <summary>
    ''' Detalle rows linked through their idUbicacion column. The callbacks use the child's
    ''' stUbicaciones reference.
    ''' </summary>
    Private _stOrdenGomeriaDetalle As EntitySet(Of stOrdenGomeriaDetalle)

    ''' <summary>
    ''' A second set of the same child type, linked through idUbicacion2. Its callbacks use the
    ''' child's stUbicaciones1 reference, so the two sets must never share callbacks.
    ''' </summary>
    Private _stOrdenGomeriaDetalle1 As EntitySet(Of stOrdenGomeriaDetalle)

    ''' <summary>
    ''' Rotation rows linked through idUbicacion1, paired with the child's stUbicaciones reference.
    ''' </summary>
    Private _stRotacion As EntitySet(Of stRotacion)

    ''' <summary>
    ''' Rotation rows linked through idUbicacion2, paired with the child's stUbicaciones1 reference.
    ''' </summary>
    Private _stRotacion1 As EntitySet(Of stRotacion)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty name; it signals a change to the object as a whole
    ''' and avoids an allocation on each setter.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        ' Every set needs its callbacks before any child is added, or later additions would not
        ' update the child's back-reference.
        Me._stHistoricoCubiertas = New EntitySet(Of stHistoricoCubiertas)(New Action(Of stHistoricoCubiertas)(AddressOf Me.attach_stHistoricoCubiertas), New Action(Of stHistoricoCubiertas)(AddressOf Me.detach_stHistoricoCubiertas))
        Me._stOrdenGomeriaDetalle = New EntitySet(Of stOrdenGomeriaDetalle)(New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.attach_stOrdenGomeriaDetalle), New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.detach_stOrdenGomeriaDetalle))
        ' Swapping the attach_stOrdenGomeriaDetalle1 pair with the unsuffixed pair would write the
        ' wrong reference, and so the wrong foreign key, on the child.
        Me._stOrdenGomeriaDetalle1 = New EntitySet(Of stOrdenGomeriaDetalle)(New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.attach_stOrdenGomeriaDetalle1), New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.detach_stOrdenGomeriaDetalle1))
        Me._stRotacion = New EntitySet(Of stRotacion)(New Action(Of stRotacion)(AddressOf Me.attach_stRotacion), New Action(Of stRotacion)(AddressOf Me.detach_stRotacion))
        Me._stRotacion1 = New EntitySet(Of stRotacion)(New Action(Of stRotacion)(AddressOf Me.attach_stRotacion1), New Action(Of stRotacion)(AddressOf Me.detach_stRotacion1))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property idUbicacion() As Short
        Get
            Return Me._idUbicacion
        End Get
        Set(ByVal value As Short)
            ' Setting the same key, such as 3 over 3, raises no event.
            If ((Me._idUbicacion = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idUbicacion = value
                Me.SendPropertyChanged("idUbicacion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipo", DbType:="Int")> _
    Public Property idTipo() As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing equals Nothing, and Nothing differs from any number including 0.
            If (Me._idTipo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idTipo = value
                Me.SendPropertyChanged("idTipo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ubicacion", DbType:="VarChar(100)")> _
    Public Property Ubicacion() As String
        Get
            Return Me._Ubicacion
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive, so a change of case alone still
            ' notifies.
            If (String.Equals(Me._Ubicacion, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ubicacion = value
                Me.SendPropertyChanged("Ubicacion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stHistoricoCubiertas", Storage:="_stHistoricoCubiertas", ThisKey:="idUbicacion", OtherKey:="idUbicacion")> _
    Public Property stHistoricoCubiertas() As EntitySet(Of stHistoricoCubiertas)
        Get
            Return Me._stHistoricoCubiertas
        End Get
        Set(ByVal value As EntitySet(Of stHistoricoCubiertas))
            ' Assign copies the given items into the existing set, firing detach for removed rows
            ' and attach for added ones.
            Me._stHistoricoCubiertas.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stOrdenGomeriaDetalle", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idUbicacion", OtherKey:="idUbicacion")> _
    Public Property stOrdenGomeriaDetalle() As EntitySet(Of stOrdenGomeriaDetalle)
        Get
            Return Me._stOrdenGomeriaDetalle
        End Get
        Set(ByVal value As EntitySet(Of stOrdenGomeriaDetalle))
            Me._stOrdenGomeriaDetalle.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' All four association properties here key on this row's idUbicacion. They differ only in
    ''' which child column they match.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stOrdenGomeriaDetalle1", Storage:="_stOrdenGomeriaDetalle1", ThisKey:="idUbicacion", OtherKey:="idUbicacion2")> _
    Public Property stOrdenGomeriaDetalle1() As EntitySet(Of stOrdenGomeriaDetalle)
        Get
            Return Me._stOrdenGomeriaDetalle1
        End Get
        Set(ByVal value As EntitySet(Of stOrdenGomeriaDetalle))
            Me._stOrdenGomeriaDetalle1.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stRotacion", Storage:="_stRotacion", ThisKey:="idUbicacion", OtherKey:="idUbicacion1")> _
    Public Property stRotacion() As EntitySet(Of stRotacion)
        Get
            Return Me._stRotacion
        End Get
        Set(ByVal value As EntitySet(Of stRotacion))
            Me._stRotacion.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stRotacion1", Storage:="_stRotacion1", ThisKey:="idUbicacion", OtherKey:="idUbicacion2")> _
    Public Property stRotacion1() As EntitySet(Of stRotacion)
        Get
            Return Me._stRotacion1
        End Get
        Set(ByVal value As EntitySet(Of stRotacion))
            Me._stRotacion1.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        ' The backing field is Nothing until a handler subscribes, and the event is skipped in
        ' that case.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
        Me.SendPropertyChanging()
        entity.stUbicaciones = Me
    End Sub

    Private Sub detach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
        Me.SendPropertyChanging()
        entity.stUbicaciones = Nothing
    End Sub

    Private Sub attach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
        Me.SendPropertyChanging()
        ' Points the child at this location through the association that uses idUbicacion.
        entity.stUbicaciones = Me
    End Sub

    Private Sub detach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
        Me.SendPropertyChanging()
        entity.stUbicaciones = Nothing
    End Sub

    Private Sub attach_stOrdenGomeriaDetalle1(ByVal entity As stOrdenGomeriaDetalle)
        Me.SendPropertyChanging()
        ' Uses stUbicaciones1, the association through idUbicacion2, so the row lands in the
        ' second set and not the first.
        entity.stUbicaciones1 = Me
    End Sub

    Private Sub detach_stOrdenGomeriaDetalle1(ByVal entity As stOrdenGomeriaDetalle)
        Me.SendPropertyChanging()
        entity.stUbicaciones1 = Nothing
    End Sub

    Private Sub attach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        ' Uses the child's stUbicaciones reference, whose association column is idUbicacion1.
        entity.stUbicaciones = Me
    End Sub

    Private Sub detach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stUbicaciones = Nothing
    End Sub

    Private Sub attach_stRotacion1(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        ' Uses stUbicaciones1, tied to the rotation's idUbicacion2 column.
        entity.stUbicaciones1 = Me
    End Sub

    Private Sub detach_stRotacion1(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        ' Clearing the reference removes the link held through idUbicacion2 and leaves the child's
        ' other association untouched.
        entity.stUbicaciones1 = Nothing
    End Sub

End Class
