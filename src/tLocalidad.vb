' Maps rows of dbo.tLocalidad to objects for LINQ to SQL and links each one to its pAccidente rows
' through a one-to-many association on idLocalidad. Scalar setters compare first, then raise
' PropertyChanging, write the field and raise PropertyChanged, in that order, so change tracking
' sees the old state first. The child collection is an EntitySet built in the constructor with
' attach and detach callbacks, which set or clear each child's tLocalidad reference as items enter
' or leave the set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tLocalidad")> _
Public Class tLocalidad
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _idLocalidad As Short
    
    Private _Detalle As String
    
    Private _Provincia As String
    
    Private _pAccidente As EntitySet(Of pAccidente)
    
    Public Sub New()
        MyBase.New
        ' Created here rather than on first use, so the pAccidente getter never returns Nothing
        ' and the callbacks are in place before any item is added.
        Me._pAccidente = New EntitySet(Of pAccidente)(AddressOf Me.attach_pAccidente, AddressOf Me.detach_pAccidente)
    End Sub
    
    ''' <summary>
    ''' SmallInt identity key, so database-assigned values fit in Short; AutoSync.OnInsert writes
    ''' the value back after insert, and a new object holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLocalidad", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property idLocalidad() As Short
        Get
            Return Me._idLocalidad
        End Get
        Set
            If ((Me._idLocalidad = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idLocalidad = value
                Me.SendPropertyChanged("idLocalidad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(50)")> _
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set
            If (String.Equals(Me._Detalle, value) = false) Then
                Me.SendPropertyChanging
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Provincia", DbType:="VarChar(20)")> _
    Public Property Provincia() As String
        Get
            Return Me._Provincia
        End Get
        Set
            If (String.Equals(Me._Provincia, value) = false) Then
                Me.SendPropertyChanging
                Me._Provincia = value
                Me.SendPropertyChanged("Provincia")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Pairs this row's idLocalidad with idLocalidad on pAccidente; Storage points LINQ to SQL at
    ''' the field, so it can fill the set without going through the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tLocalidad_pAccidente", Storage:="_pAccidente", ThisKey:="idLocalidad", OtherKey:="idLocalidad")> _
    Public Property pAccidente() As EntitySet(Of pAccidente)
        Get
            Return Me._pAccidente
        End Get
        Set
            ' Assign replaces the set's contents with the given items instead of swapping the
            ' instance, so the attach and detach callbacks run for the items that are added and
            ' removed.
            Me._pAccidente.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    ''' <summary>
    ''' Runs when an item joins the set; PropertyChanging is raised first to tell the tracker this
    ''' object is changing, and then the child's back reference is pointed here.
    ''' </summary>
    Private Sub attach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging
        entity.tLocalidad = Me
    End Sub
    
    ''' <summary>
    ''' Runs when an item leaves the set and clears the child's back reference after raising
    ''' PropertyChanging.
    ''' </summary>
    Private Sub detach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging
        entity.tLocalidad = Nothing
    End Sub
End Class
