' Maps one row of the dbo.stTipoTareaGomeria table to an object for LINQ to SQL: a SmallInt key, a
' task text, and the stOrdenGomeriaDetalle rows whose idAccion equals that key. Every setter
' raises PropertyChanging before it stores a new value and PropertyChanged after, so a tracking
' DataContext can snapshot the row and mark it dirty. The constructor wires the child EntitySet to
' the attach and detach callbacks, which keep each child's back-reference in step with the set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stTipoTareaGomeria")> _
Public Class stTipoTareaGomeria
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    Private _id As Short

    Private _Tarea As String

    ''' <summary>
    ''' The attach and detach callbacks of this set run each time a child is added or removed.
    ''' </summary>
    Private _stOrdenGomeriaDetalle As EntitySet(Of stOrdenGomeriaDetalle)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification. No
    ''' allocation happens per setter call, and the empty name signals that the object as a whole is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        Me._stOrdenGomeriaDetalle = New EntitySet(Of stOrdenGomeriaDetalle)(New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.attach_stOrdenGomeriaDetalle), New Action(Of stOrdenGomeriaDetalle)(AddressOf Me.detach_stOrdenGomeriaDetalle))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set(ByVal value As Short)
            ' Only a real change notifies: assigning 5 over 5 raises neither event.
            If ((Me._id = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tarea", DbType:="VarChar(50)")> _
    Public Property Tarea() As String
        Get
            Return Me._Tarea
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive, and Nothing differs from an empty
            ' string, so "abc" to "ABC" or Nothing to "" both count as changes.
            If (String.Equals(Me._Tarea, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tarea = value
                Me.SendPropertyChanged("Tarea")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoTareaGomeria_stOrdenGomeriaDetalle", Storage:="_stOrdenGomeriaDetalle", ThisKey:="id", OtherKey:="idAccion")> _
    Public Property stOrdenGomeriaDetalle() As EntitySet(Of stOrdenGomeriaDetalle)
        Get
            Return Me._stOrdenGomeriaDetalle
        End Get
        Set(ByVal value As EntitySet(Of stOrdenGomeriaDetalle))
            ' Assign replaces the current contents with those of value, so attach and detach fire
            ' per item while the field keeps the same set.
            Me._stOrdenGomeriaDetalle.Assign(value)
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

    Private Sub attach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
        ' Notifying first lets change tracking record this entity before the child's reference
        ' moves.
        Me.SendPropertyChanging()
        entity.stTipoTareaGomeria = Me
    End Sub

    Private Sub detach_stOrdenGomeriaDetalle(ByVal entity As stOrdenGomeriaDetalle)
        Me.SendPropertyChanging()
        entity.stTipoTareaGomeria = Nothing
    End Sub

End Class
