' Maps a row of dbo.mEstadoOrdenAsistencia to an object for LINQ to SQL and links each state to
' the many mOrdenAsistencia rows whose Estado column holds its Id. Every column setter raises
' PropertyChanging before it writes the field and PropertyChanged after, so listeners can watch
' the object before and after each edit. The child collection is built in the constructor with
' attach and detach callbacks, so adding or removing an order also updates that order's reference
' back to this state.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.mEstadoOrdenAsistencia")>
Public Class mEstadoOrdenAsistencia
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private & Public Properties"

    Private _Id As Integer

    Private _Codigo As String

    Private _Descripcion As String

    Private _mOrdenAsistencia As EntitySet(Of mOrdenAsistencia)

#End Region

#Region "Property Changing Events"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification, so no
    ''' object is allocated per set; listeners learn only that something on this object is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region

#Region "Constructors"

    Public Sub New()
        ' Adding an order to this collection runs attach_mOrdenAsistencia and removing one runs
        ' detach_mOrdenAsistencia, which keeps each order's back-reference in step.
        _mOrdenAsistencia = New EntitySet(Of mOrdenAsistencia)(AddressOf attach_mOrdenAsistencia, AddressOf detach_mOrdenAsistencia)
    End Sub

#End Region

#Region "Column Mappings"

    ''' <summary>
    ''' The database generates the IDENTITY value and AutoSync.OnInsert copies it back after insert,
    ''' so a new object holds Id 0 until it is saved.
    ''' </summary>
    <Column(Storage:="_Id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set
            ' Notifications fire only on a real change; assigning the current value raises
            ' nothing.
            If (Me._Id <> value) Then
                Me.SendPropertyChanging()
                Me._Id = value
                Me.SendPropertyChanged("Id")
            End If
        End Set
    End Property

    <Column(Storage:="_Codigo", DbType:="VarChar(5)")>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
            ' counts as equal, but Nothing against "" does not.
            If (String.Equals(Me._Codigo, value) = False) Then
                Me.SendPropertyChanging()
                Me._Codigo = value
                Me.SendPropertyChanged("Codigo")
            End If
        End Set
    End Property

    <Column(Storage:="_Descripcion", DbType:="VarChar(50)")>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            If (String.Equals(Me._Descripcion, value) = False) Then
                Me.SendPropertyChanging()
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
        End Set
    End Property

#End Region

#Region "Child Mappings"

    ''' <summary>
    ''' Joins this row's Id to the Estado column of mOrdenAsistencia, giving one state to many
    ''' orders.
    ''' </summary>
    <Association(Name:="mEstadoOrdenAsistencia_mOrdenAsistencia", Storage:="_mOrdenAsistencia", ThisKey:="Id", OtherKey:="Estado")>
    Public Property mOrdenAsistencia() As EntitySet(Of mOrdenAsistencia)
        Get
            Return Me._mOrdenAsistencia
        End Get
        Set
            ' Assign copies the contents of value into the existing set instead of replacing it,
            ' so the attach and detach callbacks stay wired.
            Me._mOrdenAsistencia.Assign(value)
        End Set
    End Property

#End Region

#Region "Property Change Events"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate behind the event and is Nothing while no
        ' handler is subscribed.
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End If

    End Sub

#End Region

#Region "Attach & Detach Methods"

    ''' <summary>
    ''' The changing event is raised first, and then the order is pointed at this state so both
    ''' sides of the link agree.
    ''' </summary>
    Private Sub attach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
        Me.SendPropertyChanging()
        entity.mEstadoOrdenAsistencia = Me
    End Sub

    ''' <summary>
    ''' Clearing the reference leaves the removed order with no state.
    ''' </summary>
    Private Sub detach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
        Me.SendPropertyChanging()
        entity.mEstadoOrdenAsistencia = Nothing
    End Sub

#End Region


End Class
