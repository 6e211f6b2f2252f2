' Maps dbo.mSistemas rows for LINQ to SQL and exposes, as an EntitySet, the mSubsistemas rows
' whose IdSistema matches this Id. Adding an mSubsistemas to the set makes the callback assign its
' mSistemas to this instance, and that setter in mSubsistemas also copies this Id into the child's
' IdSistema. Removing the child clears both. Scalar properties raise PropertyChanging and
' PropertyChanged only when the value actually differs.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mSistemas")>  _
Public Class mSistemas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _Id As Short
    
    Private _Descripcion As String
    
    Private _mSubsistemas As EntitySet(Of mSubsistemas)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._mSubsistemas = New EntitySet(Of mSubsistemas)(AddressOf Me.attach_mSubsistemas, AddressOf Me.detach_mSubsistemas)
    End Sub
    
    ''' <summary>
    ''' Id is not database-generated, and a child copies it into IdSistema only when its mSistemas
    ''' is assigned, so Id needs its final value before children are attached for the keys to match.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Id() As Short
        Get
            Return Me._Id
        End Get
        Set
            If ((Me._Id = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._Id = value
                Me.SendPropertyChanged("Id")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mSistemas_mSubsistemas", Storage:="_mSubsistemas", ThisKey:="Id", OtherKey:="IdSistema")>  _
    Public Property mSubsistemas() As EntitySet(Of mSubsistemas)
        Get
            Return Me._mSubsistemas
        End Get
        Set
            ' Assign swaps the contents, not the set object, so attach_mSubsistemas and
            ' detach_mSubsistemas run for each item added or removed.
            Me._mSubsistemas.Assign(value)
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
    
    Private Sub attach_mSubsistemas(ByVal entity As mSubsistemas)
        ' PropertyChanging is raised on this parent before the child's link changes, so listeners
        ' on the parent hear of the change first.
        Me.SendPropertyChanging
        entity.mSistemas = Me
    End Sub
    
    Private Sub detach_mSubsistemas(ByVal entity As mSubsistemas)
        Me.SendPropertyChanging
        entity.mSistemas = Nothing
    End Sub
    
    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)
End Class
