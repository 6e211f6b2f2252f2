''' <summary>
''' Maps one row of the dbo.stOrdenGomeriaDetalle table for LINQ to SQL and keeps its foreign-key
''' columns and object references consistent in both directions. Scalar column properties hold the
''' row's values. Four EntityRef properties link it to a parent order, a task type and two
''' locations, and five EntitySet collections hold child rows that point back at it by id. Every
''' setter raises PropertyChanging before writing and PropertyChanged after, which is how the
''' DataContext change tracker learns what to update. Once a reference has been loaded or assigned,
''' its matching id column can only change through that reference.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stOrdenGomeriaDetalle")>
Public Class stOrdenGomeriaDetalle
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no arguments object is allocated per change; listeners cannot tell from it which property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Filled by the database on insert, as the id column mapping states; rows in the five child
    ''' collections match their own key column to this value.
    ''' </summary>
    Private _id As Integer

    Private _idOrden As Integer

    ''' <summary>
    ''' idAccion, idUbicacion and idUbicacion2 are nullable, so a detail row may have no task type
    ''' or locations; each is the key behind one EntityRef below.
    ''' </summary>
    Private _idAccion As System.Nullable(Of Short)

    Private _idUbicacion As System.Nullable(Of Short)

    ''' <summary>
    ''' Paired with _stUbicaciones1, not _stUbicaciones; the two location references differ only by
    ''' which key column they use.
    ''' </summary>
    Private _idUbicacion2 As System.Nullable(Of Short)

    Private _finalizada As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Each EntitySet is built in the constructor with attach and detach callbacks, so these fields
    ''' are never Nothing after construction.
    ''' </summary>
    Private _prAlertas As System.Data.Linq.EntitySet(Of prAlertas)

    Private _stCalibracion As System.Data.Linq.EntitySet(Of stCalibracion)

    Private _stCambioCubiertas As System.Data.Linq.EntitySet(Of stCambioCubiertas)

    Private _stMedicionProfundidad As System.Data.Linq.EntitySet(Of stMedicionProfundidad)

    Private _stRotacion As System.Data.Linq.EntitySet(Of stRotacion)

    ''' <summary>
    ''' The order this detail belongs to, joined on idOrden; its association is marked DeleteOnNull,
    ''' so clearing it has a stronger effect than clearing the other references.
    ''' </summary>
    Private _stOrdenGomeria As System.Data.Linq.EntityRef(Of stOrdenGomeria)

    Private _stTipoTareaGomeria As System.Data.Linq.EntityRef(Of stTipoTareaGomeria)

    Private _stUbicaciones As System.Data.Linq.EntityRef(Of stUbicaciones)

    Private _stUbicaciones1 As System.Data.Linq.EntityRef(Of stUbicaciones)

    Public Sub New()
        ' The attach and detach delegates run when an item is added to or removed from the set,
        ' setting the item's back reference so both sides agree.
        _prAlertas = New System.Data.Linq.EntitySet(Of prAlertas)(AddressOf Me.attach_prAlertas, AddressOf Me.detach_prAlertas)
        _stCalibracion = New System.Data.Linq.EntitySet(Of stCalibracion)(AddressOf Me.attach_stCalibracion, AddressOf Me.detach_stCalibracion)
        _stCambioCubiertas = New System.Data.Linq.EntitySet(Of stCambioCubiertas)(AddressOf Me.attach_stCambioCubiertas, AddressOf Me.detach_stCambioCubiertas)
        _stMedicionProfundidad = New System.Data.Linq.EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
        _stRotacion = New System.Data.Linq.EntitySet(Of stRotacion)(AddressOf Me.attach_stRotacion, AddressOf Me.detach_stRotacion)
        ' Assigning Nothing to an EntityRef structure resets it to its default, so
        ' HasLoadedOrAssignedValue starts False; that is what lets the id setters change the keys
        ' on a fresh object.
        _stOrdenGomeria = Nothing
        _stTipoTareaGomeria = Nothing
        _stUbicaciones = Nothing
        _stUbicaciones1 = Nothing
    End Sub

    ''' <summary>
    ''' AutoSync OnInsert makes LINQ to SQL read the generated identity back into _id after the
    ''' insert is submitted, so a new row gets its real id only then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' Writing an unchanged value returns early, so no change events fire.
            If (Me._id <> value) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int NOT NULL")>
    Public Property idOrden() As Integer
        Get
            Return Me._idOrden
        End Get
        Set(ByVal value As Integer)
            If (Me._idOrden <> value) Then
                ' Once the parent order reference is loaded or assigned, the key can only change
                ' through stOrdenGomeria; changing it here would leave the reference pointing at a
                ' different order than idOrden, so the setter throws instead.
                If Me._stOrdenGomeria.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._idOrden = value
                Me.SendPropertyChanged("idOrden")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="SmallInt")>
    Public Property idAccion() As System.Nullable(Of Short)
        Get
            Return Me._idAccion
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Equals treats two Nothing values as equal and Nothing as different from any
            ' value; for example going from Nothing to 3 reaches the guard, while 3 to 3 does
            ' nothing.
            If (Me._idAccion.Equals(value) = False) Then
                If Me._stTipoTareaGomeria.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._idAccion = value
                Me.SendPropertyChanged("idAccion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion", DbType:="SmallInt")>
    Public Property idUbicacion() As System.Nullable(Of Short)
        Get
            Return Me._idUbicacion
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Same guard as idAccion, but checked against the stUbicaciones reference.
            If (Me._idUbicacion.Equals(value) = False) Then
                If Me._stUbicaciones.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._idUbicacion = value
                Me.SendPropertyChanged("idUbicacion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUbicacion2", DbType:="SmallInt")>
    Public Property idUbicacion2() As System.Nullable(Of Short)
        Get
            Return Me._idUbicacion2
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Guarded by _stUbicaciones1, the second location reference, not by _stUbicaciones.
            If (Me._idUbicacion2.Equals(value) = False) Then
                If Me._stUbicaciones1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._idUbicacion2 = value
                Me.SendPropertyChanged("idUbicacion2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")>
    Public Property finalizada() As System.Nullable(Of Boolean)
        Get
            Return Me._finalizada
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' No reference is tied to finalizada, so it has no foreign-key guard; Nothing is a
            ' third state distinct from True and False.
            If (Me._finalizada.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._finalizada = value
                Me.SendPropertyChanged("finalizada")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Alerts are matched by their idOrdenGomeriaDetalle column to this row's id; the other four
    ''' collections use idDetalleOrden.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_prAlertas", Storage:="_prAlertas", ThisKey:="id", OtherKey:="idOrdenGomeriaDetalle")>
    Public Property prAlertas() As System.Data.Linq.EntitySet(Of prAlertas)
        Get
            Return Me._prAlertas
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of prAlertas))
            ' Assign replaces the set's contents rather than the set object, so the field keeps
            ' the same EntitySet with its attach and detach callbacks.
            Me._prAlertas.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stCalibracion", Storage:="_stCalibracion", ThisKey:="id", OtherKey:="idDetalleOrden")>
    Public Property stCalibracion() As System.Data.Linq.EntitySet(Of stCalibracion)
        Get
            Return Me._stCalibracion
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of stCalibracion))
            Me._stCalibracion.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stCambioCubiertas", Storage:="_stCambioCubiertas", ThisKey:="id", OtherKey:="idDetalleOrden")>
    Public Property stCambioCubiertas() As System.Data.Linq.EntitySet(Of stCambioCubiertas)
        Get
            Return Me._stCambioCubiertas
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of stCambioCubiertas))
            Me._stCambioCubiertas.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="id", OtherKey:="idDetalleOrden")>
    Public Property stMedicionProfundidad() As System.Data.Linq.EntitySet(Of stMedicionProfundidad)
        Get
            Return Me._stMedicionProfundidad
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of stMedicionProfundidad))
            Me._stMedicionProfundidad.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stRotacion", Storage:="_stRotacion", ThisKey:="id", OtherKey:="idDetalleOrden")>
    Public Property stRotacion() As System.Data.Linq.EntitySet(Of stRotacion)
        Get
            Return Me._stRotacion
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of stRotacion))
            Me._stRotacion.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' DeleteOnNull means that setting this reference to Nothing and submitting deletes the detail
    ''' row rather than leaving it with no order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stOrdenGomeriaDetalle", Storage:="_stOrdenGomeria", ThisKey:="idOrden", OtherKey:="id", IsForeignKey:=True, DeleteOnNull:=True, DeleteRule:="CASCADE")>
    Public Property stOrdenGomeria() As stOrdenGomeria
        Get
            Return Me._stOrdenGomeria.Entity
        End Get
        Set(ByVal value As stOrdenGomeria)
            Dim previousValue As stOrdenGomeria = Me._stOrdenGomeria.Entity
            ' The block also runs when both values are Nothing but nothing was loaded or assigned
            ' yet; on a new object, assigning Nothing still marks the reference as assigned and
            ' writes 0 to idOrden.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._stOrdenGomeria.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before Remove is called, so it already reads Nothing
                ' while the previous order's collection drops this row.
                If (previousValue IsNot Nothing) Then
                    Me._stOrdenGomeria.Entity = Nothing
                    previousValue.stOrdenGomeriaDetalle.Remove(Me)
                End If
                ' The key is written straight to the field rather than through idOrden, because
                ' that setter would now throw since the reference has a value.
                Me._stOrdenGomeria.Entity = value
                If (value IsNot Nothing) Then
                    value.stOrdenGomeriaDetalle.Add(Me)
                    ' Copies the parent's id; for example assigning an order whose id is 15 leaves
                    ' idOrden at 15.
                    Me._idOrden = value.id
                Else
                    ' CType(Nothing, Integer) is 0, so clearing the order sets idOrden to 0
                    ' instead of a null, matching the NOT NULL column.
                    Me._idOrden = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("stOrdenGomeria")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as stOrdenGomeria but without DeleteOnNull, so clearing the task type only
    ''' empties idAccion.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoTareaGomeria_stOrdenGomeriaDetalle", Storage:="_stTipoTareaGomeria", ThisKey:="idAccion", OtherKey:="id", IsForeignKey:=True)>
    Public Property stTipoTareaGomeria() As stTipoTareaGomeria
        Get
            Return Me._stTipoTareaGomeria.Entity
        End Get
        Set(ByVal value As stTipoTareaGomeria)
            Dim previousValue As stTipoTareaGomeria = Me._stTipoTareaGomeria.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._stTipoTareaGomeria.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    Me._stTipoTareaGomeria.Entity = Nothing
                    previousValue.stOrdenGomeriaDetalle.Remove(Me)
                End If
                Me._stTipoTareaGomeria.Entity = value
                If (value IsNot Nothing) Then
                    value.stOrdenGomeriaDetalle.Add(Me)
                    Me._idAccion = value.id
                Else
                    ' Here the key becomes Nothing because the column is nullable; clearing a task
                    ' type whose id is 4 changes idAccion from 4 to Nothing.
                    Me._idAccion = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("stTipoTareaGomeria")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Matched on the location's idUbicacion column, not on an id column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stOrdenGomeriaDetalle", Storage:="_stUbicaciones", ThisKey:="idUbicacion", OtherKey:="idUbicacion", IsForeignKey:=True)>
    Public Property stUbicaciones() As stUbicaciones
        Get
            Return Me._stUbicaciones.Entity
        End Get
        Set(ByVal value As stUbicaciones)
            Dim previousValue As stUbicaciones = Me._stUbicaciones.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._stUbicaciones.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    Me._stUbicaciones.Entity = Nothing
                    previousValue.stOrdenGomeriaDetalle.Remove(Me)
                End If
                Me._stUbicaciones.Entity = value
                If (value IsNot Nothing) Then
                    value.stOrdenGomeriaDetalle.Add(Me)
                    ' Copies the location's idUbicacion, the column named as OtherKey in the
                    ' association.
                    Me._idUbicacion = value.idUbicacion
                Else
                    Me._idUbicacion = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("stUbicaciones")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second link to the same location table, through idUbicacion2; it uses the location's
    ''' stOrdenGomeriaDetalle1 collection so the two links keep separate back lists.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stUbicaciones_stOrdenGomeriaDetalle1", Storage:="_stUbicaciones1", ThisKey:="idUbicacion2", OtherKey:="idUbicacion", IsForeignKey:=True)>
    Public Property stUbicaciones1() As stUbicaciones
        Get
            Return Me._stUbicaciones1.Entity
        End Get
        Set(ByVal value As stUbicaciones)
            Dim previousValue As stUbicaciones = Me._stUbicaciones1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._stUbicaciones1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (previousValue IsNot Nothing) Then
                    Me._stUbicaciones1.Entity = Nothing
                    ' Uses stOrdenGomeriaDetalle1, not stOrdenGomeriaDetalle, so removing this
                    ' link leaves the first location link's list untouched.
                    previousValue.stOrdenGomeriaDetalle1.Remove(Me)
                End If
                Me._stUbicaciones1.Entity = value
                If (value IsNot Nothing) Then
                    value.stOrdenGomeriaDetalle1.Add(Me)
                    Me._idUbicacion2 = value.idUbicacion
                Else
                    Me._idUbicacion2 = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("stUbicaciones1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before every write, including collection attach and detach, so the change tracker can
    ''' record the row's values before they change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field Visual Basic creates for the event; the
        ' check skips raising it when no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this passes the property name, so listeners learn exactly which
    ''' property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the prAlertas set when an alert is added, so the alert's own reference to its
    ''' detail row matches the collection it was added to.
    ''' </summary>
    Private Sub attach_prAlertas(ByVal entity As prAlertas)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Me
    End Sub

    ''' <summary>
    ''' Called when an alert is removed from the set, so the removed alert no longer refers to this
    ''' row.
    ''' </summary>
    Private Sub detach_prAlertas(ByVal entity As prAlertas)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Nothing
    End Sub

    ''' <summary>
    ''' The remaining attach and detach pairs follow the same scheme for the stCalibracion,
    ''' stCambioCubiertas, stMedicionProfundidad and stRotacion sets.
    ''' </summary>
    Private Sub attach_stCalibracion(ByVal entity As stCalibracion)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Me
    End Sub

    Private Sub detach_stCalibracion(ByVal entity As stCalibracion)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Nothing
    End Sub

    Private Sub attach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Me
    End Sub

    Private Sub detach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Nothing
    End Sub

    Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Me
    End Sub

    Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Nothing
    End Sub

    Private Sub attach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Me
    End Sub

    Private Sub detach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stOrdenGomeriaDetalle = Nothing
    End Sub

    ''' <summary>
    ''' Read-only display text taken from the linked stUbicaciones row; it has no column mapping, so
    ''' LINQ to SQL neither loads nor stores it.
    ''' </summary>
    <System.ComponentModel.DataAnnotations.ScaffoldColumn(True), System.ComponentModel.DataAnnotations.UIHint("Text")>
    Public ReadOnly Property ubicacion() As String
        Get
            ' When no location is linked, reading Ubicacion on Nothing throws and the catch
            ' returns an empty string; any other exception raised by that read is also turned into
            ' an empty string.
            Try
                Return stUbicaciones.Ubicacion
            Catch ex As Exception
                Return ""
            End Try

        End Get
    End Property

End Class
