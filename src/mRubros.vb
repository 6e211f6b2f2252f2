' Maps dbo.mRubros rows for LINQ to SQL and holds two one-to-many collections, mOrden and mTareas,
' each meant for rows whose idRubro equals this row's id. Both are EntitySets built in the
' constructor with attach and detach callbacks. Adding or removing an item runs the matching
' callback, which first raises PropertyChanging on this instance and then points the item's
' mRubros back here or clears it. Scalar setters follow the same compare, notify, store, notify
' sequence.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mRubros")>  _
Public Class mRubros
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Short
    
    Private _Descripcion As String
    
    Private _mOrden As EntitySet(Of mOrden)
    
    Private _mTareas As EntitySet(Of mTareas)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        ' Both sets must exist before any use, because the association properties return them
        ' directly and their setters call Assign on them.
        Me._mOrden = New EntitySet(Of mOrden)(AddressOf Me.attach_mOrden, AddressOf Me.detach_mOrden)
        Me._mTareas = New EntitySet(Of mTareas)(AddressOf Me.attach_mTareas, AddressOf Me.detach_mTareas)
    End Sub
    
    ''' <summary>
    ''' Unlike an identity key, id is not database-generated, so the caller must set it before the
    ''' row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(50)")>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me.SendPropertyChanging()
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mRubros_mOrden", Storage:="_mOrden", ThisKey:="id", OtherKey:="idRubro")>  _
    Public Property mOrden() As EntitySet(Of mOrden)
        Get
            Return Me._mOrden
        End Get
        Set
            ' Assign replaces the contents of the existing set with value's items instead of
            ' swapping in value itself, so the callbacks passed in the constructor stay attached.
            Me._mOrden.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mRubros_mTareas", Storage:="_mTareas", ThisKey:="id", OtherKey:="idRubro")>  _
    Public Property mTareas() As EntitySet(Of mTareas)
        Get
            Return Me._mTareas
        End Get
        Set
            Me._mTareas.Assign(value)
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when an item joins _mOrden; setting entity.mRubros keeps the item's own reference in
    ''' step with the collection.
    ''' </summary>
    Private Sub attach_mOrden(ByVal entity As mOrden)
        Me.SendPropertyChanging
        entity.mRubros = Me
    End Sub
    
    ''' <summary>
    ''' Runs when an item leaves _mOrden; clearing entity.mRubros unlinks the item from this row.
    ''' </summary>
    Private Sub detach_mOrden(ByVal entity As mOrden)
        Me.SendPropertyChanging
        entity.mRubros = Nothing
    End Sub
    
    Private Sub attach_mTareas(ByVal entity As mTareas)
        Me.SendPropertyChanging
        entity.mRubros = Me
    End Sub
    
    Private Sub detach_mTareas(ByVal entity As mTareas)
        Me.SendPropertyChanging
        entity.mRubros = Nothing
    End Sub
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)
End Class
