' Maps each row of the dbo.mTipoMantenimiento table to an object that LINQ to SQL can load, track
' and save, and links it to its mCoches and mTareasTopes rows. Every column setter returns early
' on an equal value. Otherwise it raises PropertyChanging before storing and PropertyChanged with
' the property name after, so listeners see the old state first. Both child collections are
' EntitySets built in the constructor with attach and detach callbacks, which keep each child's
' mTipoMantenimiento reference in step with membership. The column attributes name private fields
' as Storage, so values loaded from the database land in those fields without passing through the
' setters.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTipoMantenimiento")>  _
Public Class mTipoMantenimiento
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification of
    ''' every instance. Listeners learn only that something in the entity is about to change, not
    ''' which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _id As Short
    
    Private _Descripcion As String
    
    Private _multiplo As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Holds the children whose idTipoMant equals this id, per the association below. It is created
    ''' once in the constructor and never replaced, so its callbacks stay wired.
    ''' </summary>
    Private _mCoches As EntitySet(Of mCoches)
    
    Private _mTareasTopes As EntitySet(Of mTareasTopes)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' Both sets must exist before any child is added, because their callbacks run whenever an
        ' item enters or leaves a set.
        Me._mCoches = New EntitySet(Of mCoches)(AddressOf Me.attach_mCoches, AddressOf Me.detach_mCoches)
        Me._mTareasTopes = New EntitySet(Of mTareasTopes)(AddressOf Me.attach_mTareasTopes, AddressOf Me.detach_mTareasTopes)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property id() As Short
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._id
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Equal values return early with no events. For example, setting 5 over 5 changes
            ' nothing, while 5 to 6 raises changing, stores 6, then raises changed.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
    Public Property Descripcion() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._Descripcion
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' The shared String.Equals treats two Nothing values as equal, and Nothing versus an
            ' empty string as different.
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me.SendPropertyChanging
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_multiplo", DbType:="Int")>  _
    Public Property multiplo() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._multiplo
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Nullable.Equals makes Nothing over Nothing a no-op, while Nothing to 0 counts as a
            ' change because only one side has a value.
            If (Me._multiplo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._multiplo = value
                Me.SendPropertyChanged("multiplo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoMantenimiento_mCoches", Storage:="_mCoches", ThisKey:="id", OtherKey:="idTipoMant")>  _
    Public Property mCoches() As EntitySet(Of mCoches)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._mCoches
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Assign copies the items of value into the existing set instead of swapping the
            ' field, so the attach and detach callbacks still run for each item.
            Me._mCoches.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoMantenimiento_mTareasTopes", Storage:="_mTareasTopes", ThisKey:="id", OtherKey:="idTipoMant")>  _
    Public Property mTareasTopes() As EntitySet(Of mTareasTopes)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._mTareasTopes
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            Me._mTareasTopes.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overridable Sub SendPropertyChanging()
        ' Events fire only when a handler is subscribed. Being Overridable, subclasses may change
        ' how notifications are sent.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Raising changing before the child's reference is set lets a change tracker note this parent
    ''' as modified, even though none of its columns move.
    ''' </summary>
    Private Sub attach_mCoches(ByVal entity As mCoches)
        Me.SendPropertyChanging
        entity.mTipoMantenimiento = Me
    End Sub
    
    ''' <summary>
    ''' Clears the child's back reference when it leaves the set, mirroring attach_mCoches.
    ''' </summary>
    Private Sub detach_mCoches(ByVal entity As mCoches)
        Me.SendPropertyChanging
        entity.mTipoMantenimiento = Nothing
    End Sub
    
    ''' <summary>
    ''' Applies the same pairing as for mCoches to the mTareasTopes set.
    ''' </summary>
    Private Sub attach_mTareasTopes(ByVal entity As mTareasTopes)
        Me.SendPropertyChanging
        entity.mTipoMantenimiento = Me
    End Sub
    
    Private Sub detach_mTareasTopes(ByVal entity As mTareasTopes)
        Me.SendPropertyChanging
        entity.mTipoMantenimiento = Nothing
    End Sub
End Class
