' Maps each row of dbo.mComponentes to a change-tracked object with an id, a description and an
' optional link to one mSubsistemas row. IdSubsistema and the mSubsistemas reference describe that
' same link: the key may be set directly only while the reference is unloaded and unassigned, and
' setting the reference updates both the key and this component's place in the subsystem's
' mComponentes collection. Each setter raises PropertyChanging before and PropertyChanged after a
' real change only.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mComponentes")>  _
Public Class mComponentes
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared and reused for every changing notification; it carries no property name, so raising
    ''' it allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _Id As Short
    
    Private _Descripcion As String
    
    Private _IdSubsistema As System.Nullable(Of Short)
    
    Private _mSubsistemas As EntityRef(Of mSubsistemas)
    
    Public Sub New()
        MyBase.New
        Me._mSubsistemas = Nothing
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property Id() As Short
        Get
            Return Me._Id
        End Get
        Set
            If ((Me._Id = value)  _
                        = false) Then
                Me.SendPropertyChanging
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
            ' String.Equals accepts Nothing on either side and compares ordinally, so only a real
            ' text change, including a change of case, raises notifications.
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me.SendPropertyChanging
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdSubsistema", DbType:="SmallInt")>  _
    Public Property IdSubsistema() As System.Nullable(Of Short)
        Get
            Return Me._IdSubsistema
        End Get
        Set
            If (Me._IdSubsistema.Equals(value) = false) Then
                ' Throws once mSubsistemas has been loaded or assigned, so the key and the
                ' referenced subsystem cannot disagree; after that, change the link through
                ' mSubsistemas instead.
                If Me._mSubsistemas.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._IdSubsistema = value
                Me.SendPropertyChanged("IdSubsistema")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mSubsistemas_mComponentes", Storage:="_mSubsistemas", ThisKey:="IdSubsistema", OtherKey:="Id", IsForeignKey:=true)>  _
    Public Property mSubsistemas() As mSubsistemas
        Get
            Return Me._mSubsistemas.Entity
        End Get
        Set
            Dim previousValue As mSubsistemas = Me._mSubsistemas.Entity
            ' Also runs when the reference was never loaded or assigned, so assigning Nothing to a
            ' fresh object still marks it assigned and clears IdSubsistema.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mSubsistemas.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before the removal, so a call back into this setter
                ' from the old subsystem's collection finds nothing left to change.
                If (Not (previousValue) Is Nothing) Then
                    Me._mSubsistemas.Entity = Nothing
                    previousValue.mComponentes.Remove(Me)
                End If
                Me._mSubsistemas.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mComponentes.Add(Me)
                    ' Written to the field directly because the IdSubsistema setter would now
                    ' throw. Example: moving to a subsystem whose Id is 4 leaves IdSubsistema at
                    ' 4; assigning Nothing leaves it Nothing.
                    Me._IdSubsistema = value.Id
                Else
                    Me._IdSubsistema = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("mSubsistemas")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Tests VB's hidden PropertyChangingEvent field, so nothing is raised while no handler is
        ' attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class
