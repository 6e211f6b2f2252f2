' Maps dbo.mSubsistemas rows for LINQ to SQL. Each row sits under one optional mSistemas parent
' and owns an EntitySet of mComponentes rows keyed by IdSubsistema. The parent link is held twice,
' as the IdSistema foreign key and as the _mSistemas reference, and the mSistemas setter keeps
' both in step with the parent's own mSubsistemas set. Once the reference has been loaded or
' assigned, IdSistema can no longer be set directly, so changes must go through mSistemas.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mSubsistemas")>  _
Public Class mSubsistemas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _Id As Short
    
    Private _Descripcion As String
    
    Private _IdSistema As System.Nullable(Of Short)
    
    Private _mComponentes As EntitySet(Of mComponentes)
    
    Private _mSistemas As EntityRef(Of mSistemas)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._mComponentes = New EntitySet(Of mComponentes)(AddressOf Me.attach_mComponentes, AddressOf Me.detach_mComponentes)
        ' The EntityRef starts empty and not loaded. That leaves IdSistema free to be set, and it
        ' makes the first mSistemas assignment run even when the value is Nothing.
        Me._mSistemas = New EntityRef(Of mSistemas)
    End Sub
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdSistema", DbType:="SmallInt")>  _
    Public Property IdSistema() As System.Nullable(Of Short)
        Get
            Return Me._IdSistema
        End Get
        Set
            If (Me._IdSistema.Equals(value) = false) Then
                ' Changing the key while the reference holds a value would leave the two
                ' disagreeing, so the setter throws ForeignKeyReferenceAlreadyHasValueException
                ' instead.
                If Me._mSistemas.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._IdSistema = value
                Me.SendPropertyChanged("IdSistema")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mSubsistemas_mComponentes", Storage:="_mComponentes", ThisKey:="Id", OtherKey:="IdSubsistema")>  _
    Public Property mComponentes() As EntitySet(Of mComponentes)
        Get
            Return Me._mComponentes
        End Get
        Set
            Me._mComponentes.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mSistemas_mSubsistemas", Storage:="_mSistemas", ThisKey:="IdSistema", OtherKey:="Id", IsForeignKey:=true)>  _
    Public Property mSistemas() As mSistemas
        Get
            Return Me._mSistemas.Entity
        End Get
        Set
            Dim previousValue As mSistemas = Me._mSistemas.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mSistemas.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove because Remove runs
                    ' detach_mSubsistemas in the old parent, which sets this property to Nothing
                    ' again. With the entity already Nothing, that inner call finds no change and
                    ' returns.
                    Me._mSistemas.Entity = Nothing
                    previousValue.mSubsistemas.Remove(Me)
                End If
                Me._mSistemas.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Add runs the new parent's attach_mSubsistemas, which assigns this property
                    ' to value; the entity already equals value by then, so that nested call does
                    ' nothing.
                    value.mSubsistemas.Add(Me)
                    ' The field is written directly because going through IdSistema would throw
                    ' now that the reference holds a value. Example: moving from a parent with Id
                    ' 3 to one with Id 5 removes this row from the first set, adds it to the
                    ' second and leaves _IdSistema at 5.
                    Me._IdSistema = value.Id
                Else
                    ' With no parent the foreign key becomes Nothing; only PropertyChanged for
                    ' mSistemas follows, and none is raised for IdSistema.
                    Me._IdSistema = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("mSistemas")
            End If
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
    
    Private Sub attach_mComponentes(ByVal entity As mComponentes)
        Me.SendPropertyChanging
        entity.mSubsistemas = Me
    End Sub
    
    Private Sub detach_mComponentes(ByVal entity As mComponentes)
        Me.SendPropertyChanging
        entity.mSubsistemas = Nothing
    End Sub
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)
End Class
