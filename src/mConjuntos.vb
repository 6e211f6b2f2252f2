' Maps each row of dbo.mConjuntos to a change-tracked object with an id, a description and the
' collection of mTareasConjuntos rows whose idConjunto equals that id. Adding a task to that
' collection or removing one runs the attach or detach method here, which sets or clears the
' task's mConjuntos reference so that both sides stay linked. Setters raise PropertyChanging
' before and PropertyChanged after a real change only.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mConjuntos")>  _
Public Class mConjuntos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Short
    
    Private _Descripcion As String
    
    Private _mTareasConjuntos As EntitySet(Of mTareasConjuntos)
    
    Public Sub New()
        MyBase.New
        ' The set is built with this object's callbacks, so each add and remove passes through
        ' attach_mTareasConjuntos or detach_mTareasConjuntos.
        Me._mTareasConjuntos = New EntitySet(Of mTareasConjuntos)(AddressOf Me.attach_mTareasConjuntos, AddressOf Me.detach_mTareasConjuntos)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set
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
        Get
            Return Me._Descripcion
        End Get
        Set
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me.SendPropertyChanging
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mConjuntos_mTareasConjuntos", Storage:="_mTareasConjuntos", ThisKey:="id", OtherKey:="idConjunto")>  _
    Public Property mTareasConjuntos() As EntitySet(Of mTareasConjuntos)
        Get
            Return Me._mTareasConjuntos
        End Get
        Set
            ' Assign replaces the contents rather than the set object, so the callbacks run for
            ' each removed and each added task.
            Me._mTareasConjuntos.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Raises nothing while no handler is attached, tested through VB's hidden
        ' PropertyChangingEvent field.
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
    ''' Notifies first so a tracker records this set as about to change, then points the added task
    ''' back at this set.
    ''' </summary>
    Private Sub attach_mTareasConjuntos(ByVal entity As mTareasConjuntos)
        Me.SendPropertyChanging
        entity.mConjuntos = Me
    End Sub
    
    ''' <summary>
    ''' Notifies, then clears the removed task's reference back to this set.
    ''' </summary>
    Private Sub detach_mTareasConjuntos(ByVal entity As mTareasConjuntos)
        Me.SendPropertyChanging
        entity.mConjuntos = Nothing
    End Sub
End Class
