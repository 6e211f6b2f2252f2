' Maps each row of dbo.mCoches to an object that LINQ to SQL can track, with one property per
' column and further properties for the related chassis, maintenance type and header rows and for
' the order, discard-task and last-task rows that point back to it. Each column setter compares
' first and, only on a real change, raises PropertyChanging, stores the value, then raises
' PropertyChanged, so a tracking DataContext sees the object before and after every edit. A
' foreign-key column and its object reference describe one link, so the key can be set directly
' only while that reference is still unloaded and unassigned. The child collections call back into
' this class as items are added or removed, which keeps both sides of each link pointing at each
' other.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mCoches")>  _
Public Class mCoches
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging
    ''' notification, so raising it allocates nothing, and listeners are not told which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Short
    
    Private _nroCoche As System.Nullable(Of Short)
    
    Private _Patente As String
    
    Private _idCabecera As System.Nullable(Of Short)
    
    Private _idEmpresa As System.Nullable(Of Short)
    
    Private _idTipoMant As System.Nullable(Of Short)
    
    Private _idChasis As System.Nullable(Of Short)
    
    Private _idLinea As System.Nullable(Of Short)
    
    Private _fechaAlta As System.Nullable(Of Date)
    
    Private _enVenta As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Child collections; the constructor builds each one with attach and detach callbacks that run
    ''' as items are added or removed.
    ''' </summary>
    Private _mOrdenAsistencia As EntitySet(Of mOrdenAsistencia)
    
    Private _mTareasDescarte As EntitySet(Of mTareasDescarte)
    
    Private _mUltTareas As EntitySet(Of mUltTareas)
    
    ''' <summary>
    ''' References to the single parent row behind each foreign key; the matching id field holds the
    ''' key value itself.
    ''' </summary>
    Private _mChasis As EntityRef(Of mChasis)
    
    Private _mTipoMantenimiento As EntityRef(Of mTipoMantenimiento)
    
    Private _tCabecera As EntityRef(Of tCabecera)
    
    ''' <summary>
    ''' Wires the three child sets to this object's attach and detach methods and leaves the three
    ''' parent references empty, so none counts as loaded or assigned until a DataContext or a
    ''' setter fills it.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._mOrdenAsistencia = New EntitySet(Of mOrdenAsistencia)(AddressOf Me.attach_mOrdenAsistencia, AddressOf Me.detach_mOrdenAsistencia)
        Me._mTareasDescarte = New EntitySet(Of mTareasDescarte)(AddressOf Me.attach_mTareasDescarte, AddressOf Me.detach_mTareasDescarte)
        Me._mUltTareas = New EntitySet(Of mUltTareas)(AddressOf Me.attach_mUltTareas, AddressOf Me.detach_mUltTareas)
        Me._mChasis = Nothing
        Me._mTipoMantenimiento = Nothing
        Me._tCabecera = Nothing
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set
            ' Comparing before notifying means that setting the current value again raises no
            ' events and marks nothing as changed.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
    Public Property nroCoche() As System.Nullable(Of Short)
        Get
            Return Me._nroCoche
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to any
            ' number, so going from Nothing to 0 counts as a change while Nothing to Nothing does
            ' not.
            If (Me._nroCoche.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._nroCoche = value
                Me.SendPropertyChanged("nroCoche")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Patente", DbType:="Char(7)")>  _
    Public Property Patente() As String
        Get
            Return Me._Patente
        End Get
        Set
            ' String.Equals accepts Nothing on either side and compares ordinally, so a change of
            ' letter case alone counts as a change. SQL Server pads a Char(7) value with spaces,
            ' so a five-character plate read back from the database carries two trailing spaces.
            If (String.Equals(Me._Patente, value) = false) Then
                Me.SendPropertyChanging
                Me._Patente = value
                Me.SendPropertyChanged("Patente")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
    Public Property idCabecera() As System.Nullable(Of Short)
        Get
            Return Me._idCabecera
        End Get
        Set
            If (Me._idCabecera.Equals(value) = false) Then
                ' Once the tCabecera reference has been loaded or assigned, the key may change
                ' only through that reference; throwing here keeps idCabecera and the referenced
                ' header from disagreeing. To set the key directly, do it before the reference is
                ' loaded or set.
                If Me._tCabecera.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idCabecera = value
                Me.SendPropertyChanged("idCabecera")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
    Public Property idEmpresa() As System.Nullable(Of Short)
        Get
            Return Me._idEmpresa
        End Get
        Set
            If (Me._idEmpresa.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idEmpresa = value
                Me.SendPropertyChanged("idEmpresa")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMant", DbType:="SmallInt")>  _
    Public Property idTipoMant() As System.Nullable(Of Short)
        Get
            Return Me._idTipoMant
        End Get
        Set
            If (Me._idTipoMant.Equals(value) = false) Then
                ' Same rule as idCabecera: after mTipoMantenimiento is loaded or assigned, change
                ' the maintenance type through that reference instead.
                If Me._mTipoMantenimiento.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idTipoMant = value
                Me.SendPropertyChanged("idTipoMant")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idChasis", DbType:="SmallInt")>  _
    Public Property idChasis() As System.Nullable(Of Short)
        Get
            Return Me._idChasis
        End Get
        Set
            If (Me._idChasis.Equals(value) = false) Then
                ' Same rule: after mChasis is loaded or assigned, the chassis key follows that
                ' reference and cannot be set here.
                If Me._mChasis.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idChasis = value
                Me.SendPropertyChanged("idChasis")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
    Public Property idLinea() As System.Nullable(Of Short)
        Get
            Return Me._idLinea
        End Get
        Set
            If (Me._idLinea.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idLinea = value
                Me.SendPropertyChanged("idLinea")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallDateTime stores minutes only, so any seconds in a value set here are lost once it is
    ''' saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAlta", DbType:="SmallDateTime")>  _
    Public Property fechaAlta() As System.Nullable(Of Date)
        Get
            Return Me._fechaAlta
        End Get
        Set
            If (Me._fechaAlta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaAlta = value
                Me.SendPropertyChanged("fechaAlta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enVenta", DbType:="Bit")>  _
    Public Property enVenta() As System.Nullable(Of Boolean)
        Get
            Return Me._enVenta
        End Get
        Set
            If (Me._enVenta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._enVenta = value
                Me.SendPropertyChanged("enVenta")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other two child sets, this one links by car number rather than by id: it holds
    ''' the mOrdenAsistencia rows whose Interno equals this nroCoche, so with nroCoche 15 it holds
    ''' the orders whose Interno is 15.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mOrdenAsistencia", Storage:="_mOrdenAsistencia", ThisKey:="nroCoche", OtherKey:="Interno")>  _
    Public Property mOrdenAsistencia() As EntitySet(Of mOrdenAsistencia)
        Get
            Return Me._mOrdenAsistencia
        End Get
        Set
            ' Assign replaces the set's contents rather than the set object, so the detach and
            ' attach callbacks below run for the removed and added orders.
            Me._mOrdenAsistencia.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Keyed on id: holds the mTareasDescarte rows whose idCoche equals this car's id.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mTareasDescarte", Storage:="_mTareasDescarte", ThisKey:="id", OtherKey:="idCoche")>  _
    Public Property mTareasDescarte() As EntitySet(Of mTareasDescarte)
        Get
            Return Me._mTareasDescarte
        End Get
        Set
            Me._mTareasDescarte.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mUltTareas", Storage:="_mUltTareas", ThisKey:="id", OtherKey:="idCoche")>  _
    Public Property mUltTareas() As EntitySet(Of mUltTareas)
        Get
            Return Me._mUltTareas
        End Get
        Set
            Me._mUltTareas.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mChasis_mCoches", Storage:="_mChasis", ThisKey:="idChasis", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mChasis() As mChasis
        Get
            Return Me._mChasis.Entity
        End Get
        Set
            Dim previousValue As mChasis = Me._mChasis.Entity
            ' The body runs when the chassis actually changes, and also when the reference has
            ' never been loaded or assigned, so even assigning Nothing to a fresh object records
            ' the assignment and clears idChasis.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mChasis.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before the removal, so if removing this car from the
                ' old chassis's mCoches reaches back into this setter, that call finds old and new
                ' values both Nothing with the reference already assigned, and does nothing.
                If (Not (previousValue) Is Nothing) Then
                    Me._mChasis.Entity = Nothing
                    previousValue.mCoches.Remove(Me)
                End If
                Me._mChasis.Entity = value
                ' The key field is written directly rather than through idChasis, whose setter
                ' would now throw because the reference is assigned. Example: moving from a
                ' chassis with id 3 to one with id 7 removes this car from the first chassis's
                ' mCoches, adds it to the second's, and leaves idChasis at 7; assigning Nothing
                ' leaves idChasis as Nothing.
                If (Not (value) Is Nothing) Then
                    value.mCoches.Add(Me)
                    Me._idChasis = value.id
                Else
                    Me._idChasis = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("mChasis")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoMantenimiento_mCoches", Storage:="_mTipoMantenimiento", ThisKey:="idTipoMant", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mTipoMantenimiento() As mTipoMantenimiento
        Get
            Return Me._mTipoMantenimiento.Entity
        End Get
        Set
            Dim previousValue As mTipoMantenimiento = Me._mTipoMantenimiento.Entity
            ' Same sequence as mChasis: the old maintenance type loses this car from its mCoches,
            ' the new one gains it, and idTipoMant takes the new type's id, or Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mTipoMantenimiento.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mTipoMantenimiento.Entity = Nothing
                    previousValue.mCoches.Remove(Me)
                End If
                Me._mTipoMantenimiento.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mCoches.Add(Me)
                    Me._idTipoMant = value.id
                Else
                    Me._idTipoMant = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("mTipoMantenimiento")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCabecera_mCoches", Storage:="_tCabecera", ThisKey:="idCabecera", OtherKey:="idCabecera", IsForeignKey:=true)>  _
    Public Property tCabecera() As tCabecera
        Get
            Return Me._tCabecera.Entity
        End Get
        Set
            Dim previousValue As tCabecera = Me._tCabecera.Entity
            ' Same sequence as mChasis, except that the key copied is the header's idCabecera
            ' rather than an id, so linking a header whose idCabecera is 12 leaves this car's
            ' idCabecera at 12.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tCabecera.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tCabecera.Entity = Nothing
                    previousValue.mCoches.Remove(Me)
                End If
                Me._tCabecera.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mCoches.Add(Me)
                    Me._idCabecera = value.idCabecera
                Else
                    Me._idCabecera = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("tCabecera")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden field VB creates for the event and is Nothing while no
    ''' handler is attached, so nothing is raised then. Setters call this before writing, so a
    ''' listener can still read the old values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' A new args object is built on each call because it carries the changed property's name;
    ''' association setters pass the reference's name, not the key column's.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    ''' <summary>
    ''' Runs when an order is added to mOrdenAsistencia; pointing the order's mCoches back at this
    ''' car links the order's side too. The changing notification comes first so that a tracker sees
    ''' this car as about to change.
    ''' </summary>
    Private Sub attach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
        Me.SendPropertyChanging
        entity.mCoches = Me
    End Sub
    
    ''' <summary>
    ''' Runs when an order is removed from the set; clearing its mCoches reference undoes the link
    ''' from the order's side.
    ''' </summary>
    Private Sub detach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
        Me.SendPropertyChanging
        entity.mCoches = Nothing
    End Sub
    
    ''' <summary>
    ''' Same linking as attach_mOrdenAsistencia, for a discard task added to mTareasDescarte.
    ''' </summary>
    Private Sub attach_mTareasDescarte(ByVal entity As mTareasDescarte)
        Me.SendPropertyChanging
        entity.mCoches = Me
    End Sub
    
    ''' <summary>
    ''' Clears the back reference of a discard task removed from mTareasDescarte.
    ''' </summary>
    Private Sub detach_mTareasDescarte(ByVal entity As mTareasDescarte)
        Me.SendPropertyChanging
        entity.mCoches = Nothing
    End Sub
    
    ''' <summary>
    ''' Same linking as attach_mOrdenAsistencia, for an entry added to mUltTareas.
    ''' </summary>
    Private Sub attach_mUltTareas(ByVal entity As mUltTareas)
        Me.SendPropertyChanging
        entity.mCoches = Me
    End Sub
    
    ''' <summary>
    ''' Clears the back reference of an entry removed from mUltTareas.
    ''' </summary>
    Private Sub detach_mUltTareas(ByVal entity As mUltTareas)
        Me.SendPropertyChanging
        entity.mCoches = Nothing
    End Sub
End Class
