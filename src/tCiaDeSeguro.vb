' Maps dbo.tCiaDeSeguro rows to objects and keeps three child collections, pVehiculo, rCiaDeSeguro
' and rReclamos, linked to them by key. The constructor builds each EntitySet with an attach
' callback and a detach callback. When a child is added to or removed from a set, the matching
' callback first calls SendPropertyChanging on this object, then points the child's tCiaDeSeguro
' property at this object or at Nothing. The scalar properties follow the same compare, notify,
' assign, notify pattern as the other mapped tables.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tCiaDeSeguro")>
Public Class tCiaDeSeguro
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' This object is shared across all instances: the changing event carries no property name, so
    ''' one argument object serves every notification.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


#Region "Propiedades asignables"
    Private _idCiaDeSeguro As Integer

    Private _CiaDeSeguro As String

    Private _pVehiculo As EntitySet(Of pVehiculo)

    Private _rCiaDeSeguro As EntitySet(Of rCiaDeSeguro)

    Private _rReclamos As EntitySet(Of rReclamos)
#End Region

    ''' <summary>
    ''' The sets must exist before any load or Add, because the association getters return them as
    ''' they are and the setters call Assign on them. The callbacks passed here bind each set to
    ''' this instance.
    ''' </summary>
    Public Sub New()
        Me._pVehiculo = New EntitySet(Of pVehiculo)(AddressOf Me.attach_pVehiculo, AddressOf Me.detach_pVehiculo)
        Me._rCiaDeSeguro = New EntitySet(Of rCiaDeSeguro)(AddressOf Me.attach_rCiaDeSeguro, AddressOf Me.detach_rCiaDeSeguro)
        Me._rReclamos = New EntitySet(Of rReclamos)(AddressOf Me.attach_rReclamos, AddressOf Me.detach_rReclamos)
    End Sub

    ''' <summary>
    ''' The database fills this identity key, and it is read back after an insert. It is also the
    ''' ThisKey value that the three associations below match against the children's foreign keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCiaDeSeguro", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idCiaDeSeguro As Integer
        Get
            Return Me._idCiaDeSeguro
        End Get
        Set(value As Integer)
            If ((Me._idCiaDeSeguro = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idCiaDeSeguro = value
                Me.SendPropertyChanged("idCiaDeSeguro")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CiaDeSeguro", DbType:="VarChar(50)")>
    Public Property CiaDeSeguro As String
        Get
            Return Me._CiaDeSeguro
        End Get
        Set(value As String)
            If (System.String.Equals(Me._CiaDeSeguro, value) = False) Then
                Me.SendPropertyChanging()
                Me._CiaDeSeguro = value
                Me.SendPropertyChanged("CiaDeSeguro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children are matched by their IdCiaSeguro column, while the other two associations use
    ''' idCiaDeSeguro and idCiaSeguro. Each OtherKey must be spelled exactly as the child class
    ''' names its member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCiaDeSeguro_pVehiculo", Storage:="_pVehiculo", ThisKey:="idCiaDeSeguro", OtherKey:="IdCiaSeguro")>
    Public Property pVehiculo As EntitySet(Of pVehiculo)
        Get
            Return Me._pVehiculo
        End Get
        Set(value As EntitySet(Of pVehiculo))
            ' Assign replaces the set's contents with those of value rather than replacing the set
            ' object itself. The same EntitySet, with its attach and detach callbacks, stays in
            ' place.
            Me._pVehiculo.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCiaDeSeguro_rCiaDeSeguro", Storage:="_rCiaDeSeguro", ThisKey:="idCiaDeSeguro", OtherKey:="idCiaDeSeguro")>
    Public Property rCiaDeSeguro As EntitySet(Of rCiaDeSeguro)
        Get
            Return Me._rCiaDeSeguro
        End Get
        Set(value As EntitySet(Of rCiaDeSeguro))
            Me._rCiaDeSeguro.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCiaDeSeguro_rReclamos", Storage:="_rReclamos", ThisKey:="idCiaDeSeguro", OtherKey:="idCiaSeguro")>
    Public Property rReclamos As EntitySet(Of rReclamos)
        Get
            Return Me._rReclamos
        End Get
        Set(value As EntitySet(Of rReclamos))
            Me._rReclamos.Assign(value)
        End Set
    End Property

#Region "Cabeceras para las librerías IQueryable."
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Raising PropertyChanging on the parent before touching the child lets the tracker record the
    ''' parent's state ahead of the relationship change.
    ''' </summary>
    Private Sub attach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        entity.tCiaDeSeguro = Me
    End Sub

    Private Sub detach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        ' Clearing the back reference carries the removal from the set over to the child side.
        entity.tCiaDeSeguro = Nothing
    End Sub

    Private Sub attach_rCiaDeSeguro(ByVal entity As rCiaDeSeguro)
        Me.SendPropertyChanging()
        entity.tCiaDeSeguro = Me
    End Sub

    Private Sub detach_rCiaDeSeguro(ByVal entity As rCiaDeSeguro)
        Me.SendPropertyChanging()
        entity.tCiaDeSeguro = Nothing
    End Sub

    Private Sub attach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging()
        entity.tCiaDeSeguro = Me
    End Sub

    Private Sub detach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging()
        entity.tCiaDeSeguro = Nothing
    End Sub


End Class
