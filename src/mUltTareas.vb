' Maps one row of the dbo.mUltTareas table for LINQ to SQL, keyed by the pair idCoche and idTarea,
' and reports every edit through PropertyChanging and PropertyChanged so a DataContext can track
' it. Each column setter compares the new value with the stored one. Only when they differ does it
' raise PropertyChanging, write the field, then raise PropertyChanged with the property name.
' Three key columns can also be reached through the association properties mCoches, mTareas and
' mOrdenDetalle. Once an association holds an entity, its key can no longer be set directly and
' must change through the association, which rewrites the key field and keeps the other side's
' mUltTareas collection in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mUltTareas")>  _
Public Class mUltTareas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance, shared by all rows, goes out with every PropertyChanging. It carries an empty
    ''' property name, so handlers learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' _idCoche and _idTarea together form the primary key. Neither can be empty, and the mCoches
    ''' and mTareas setters also write them directly.
    ''' </summary>
    Private _idCoche As Short
    
    Private _idTarea As Short
    
    Private _fechaCierreP As System.Nullable(Of Date)
    
    Private _kmsCierreP As System.Nullable(Of Integer)
    
    Private _fechaCierreC As System.Nullable(Of Date)
    
    Private _kmsCierreC As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' _idOrdenDet is the only nullable foreign key in this class, so a row can exist with no
    ''' mOrdenDetalle attached.
    ''' </summary>
    Private _idOrdenDet As System.Nullable(Of Integer)
    
    Private _kmsProxServ As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Each EntityRef holds the related entity for one foreign key. Its HasLoadedOrAssignedValue
    ''' flag is what the key setters check before they allow a direct change.
    ''' </summary>
    Private _mCoches As EntityRef(Of mCoches)
    
    Private _mOrdenDetalle As EntityRef(Of mOrdenDetalle)
    
    Private _mTareas As EntityRef(Of mTareas)
    
    Public Sub New()
        MyBase.New
        ' Starting each EntityRef at its default leaves it with no entity and
        ' HasLoadedOrAssignedValue false. Until an association is loaded or assigned, the key
        ' columns can be set directly.
        Me._mCoches = CType(Nothing,EntityRef(Of mCoches))
        Me._mOrdenDetalle = CType(Nothing,EntityRef(Of mOrdenDetalle))
        Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property idCoche() As Short
        Get
            Return Me._idCoche
        End Get
        Set
            ' A plain = comparison is enough for a non-nullable Short. Writing the same number
            ' again raises no events and skips the guard below.
            If ((Me._idCoche = value)  _
                        = false) Then
                ' If mCoches is already loaded or assigned, changing only the key would leave
                ' idCoche disagreeing with the held mCoches entity, so the exception blocks it.
                ' Assign mCoches instead.
                If Me._mCoches.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' PropertyChanging goes out before the field is written, so a listener can still
                ' read the old value.
                Me.SendPropertyChanging
                Me._idCoche = value
                Me.SendPropertyChanged("idCoche")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property idTarea() As Short
        Get
            Return Me._idTarea
        End Get
        Set
            If ((Me._idTarea = value)  _
                        = false) Then
                If Me._mTareas.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idTarea = value
                Me.SendPropertyChanged("idTarea")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierreP", DbType:="SmallDateTime")>  _
    Public Property fechaCierreP() As System.Nullable(Of Date)
        Get
            Return Me._fechaCierreP
        End Get
        Set
            ' Nullable Equals counts two empty values as equal and an empty value as unequal to
            ' any date. Clearing an already empty date raises no events, while setting a first
            ' date does.
            If (Me._fechaCierreP.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaCierreP = value
                Me.SendPropertyChanged("fechaCierreP")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierreP", DbType:="Int")>  _
    Public Property kmsCierreP() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCierreP
        End Get
        Set
            If (Me._kmsCierreP.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsCierreP = value
                Me.SendPropertyChanged("kmsCierreP")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierreC", DbType:="SmallDateTime")>  _
    Public Property fechaCierreC() As System.Nullable(Of Date)
        Get
            Return Me._fechaCierreC
        End Get
        Set
            If (Me._fechaCierreC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaCierreC = value
                Me.SendPropertyChanged("fechaCierreC")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierreC", DbType:="Int")>  _
    Public Property kmsCierreC() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCierreC
        End Get
        Set
            If (Me._kmsCierreC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsCierreC = value
                Me.SendPropertyChanged("kmsCierreC")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrdenDet", DbType:="Int")>  _
    Public Property idOrdenDet() As System.Nullable(Of Integer)
        Get
            Return Me._idOrdenDet
        End Get
        Set
            ' Unlike the other nullable columns, this key is guarded by _mOrdenDetalle. While no
            ' order detail is attached, it can be set or cleared freely.
            If (Me._idOrdenDet.Equals(value) = false) Then
                If Me._mOrdenDetalle.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idOrdenDet = value
                Me.SendPropertyChanged("idOrdenDet")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsProxServ", DbType:="Int")>  _
    Public Property kmsProxServ() As System.Nullable(Of Integer)
        Get
            Return Me._kmsProxServ
        End Get
        Set
            If (Me._kmsProxServ.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsProxServ = value
                Me.SendPropertyChanged("kmsProxServ")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mUltTareas", Storage:="_mCoches", ThisKey:="idCoche", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mCoches() As mCoches
        Get
            Return Me._mCoches.Entity
        End Get
        Set
            Dim previousValue As mCoches = Me._mCoches.Entity
            ' The body also runs when the new value equals the old one but the reference was never
            ' loaded or assigned. So a first assignment still goes through and sets the EntityRef,
            ' after which the idCoche setter throws.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mCoches.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row leaves the old entity's mUltTareas
                    ' collection, so during that removal this side no longer points at the old
                    ' entity.
                    Me._mCoches.Entity = Nothing
                    previousValue.mUltTareas.Remove(Me)
                End If
                Me._mCoches.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mUltTareas.Add(Me)
                    ' The key field is written directly, not through idCoche, because the
                    ' reference now holds an assigned value and the idCoche setter would throw. As
                    ' a result, only a mCoches change is announced, none for idCoche.
                    Me._idCoche = value.id
                Else
                    ' Detaching sets the key to 0, the default Short, since the column cannot be
                    ' empty. For example, assigning Nothing to mCoches on a row with idCoche 12
                    ' leaves idCoche 0.
                    Me._idCoche = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("mCoches")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrdenDetalle_mUltTareas", Storage:="_mOrdenDetalle", ThisKey:="idOrdenDet", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mOrdenDetalle() As mOrdenDetalle
        Get
            Return Me._mOrdenDetalle.Entity
        End Get
        Set
            Dim previousValue As mOrdenDetalle = Me._mOrdenDetalle.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mOrdenDetalle.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mOrdenDetalle.Entity = Nothing
                    previousValue.mUltTareas.Remove(Me)
                End If
                Me._mOrdenDetalle.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mUltTareas.Add(Me)
                    Me._idOrdenDet = value.id
                Else
                    ' This nullable key is cleared to no value, not to 0.
                    Me._idOrdenDet = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("mOrdenDetalle")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mUltTareas", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mTareas() As mTareas
        Get
            Return Me._mTareas.Entity
        End Get
        Set
            Dim previousValue As mTareas = Me._mTareas.Entity
            ' Same steps as mCoches: unlink from the old mTareas collection, link into the new
            ' one, then copy its id into _idTarea without going through the guarded idTarea
            ' setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mTareas.Entity = Nothing
                    previousValue.mUltTareas.Remove(Me)
                End If
                Me._mTareas.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mUltTareas.Add(Me)
                    Me._idTarea = value.id
                Else
                    Me._idTarea = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("mTareas")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event. Testing it skips the raise
        ' when nothing subscribes.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The check avoids building a PropertyChangedEventArgs when no handler is attached. Unlike
        ' the changing event, each call names the property that changed, including the association
        ' names.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
