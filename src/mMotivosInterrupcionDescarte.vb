' Maps a row of dbo.mMotivosInterrupcionDescarte to an object for LINQ to SQL, with no links to
' other tables. Each setter compares the new value with the stored one, raises PropertyChanging,
' writes the field and then raises PropertyChanged, so listeners see every real edit before and
' after it happens. The key is not generated by the database, and both nullable columns can hold
' NULL.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.mMotivosInterrupcionDescarte")>
Public Class mMotivosInterrupcionDescarte
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private & Public Properties"
    Private _id As Short

    Private _Tipo As String

    Private _origen As Nullable(Of Byte)

    Private _interrupcion As Nullable(Of Boolean)

#End Region

#Region "Property Changing Events"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' One shared instance with an empty name is reused by every changing notification, so each set
    ''' allocates nothing for it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region

#Region "Constructors"

    Public Sub New()
        ' With no child collections to set up, the constructor only calls the base constructor.
        MyBase.New()
    End Sub

#End Region

#Region "Column Mappings"

    ''' <summary>
    ''' There is no IsDbGenerated here, so the caller must set id before insert; a new object starts
    ''' at 0.
    ''' </summary>
    <Column(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property id() As Short
        Get
            Return Me._id
        End Get
        Set
            If (Me._id <> value) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Column(Storage:="_Tipo", DbType:="VarChar(100)")>
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            If (String.Equals(Me._Tipo, value) = False) Then
                Me.SendPropertyChanging()
                Me._Tipo = value
                Me.SendPropertyChanged("Tipo")
            End If
        End Set
    End Property

    <Column(Storage:="_origen", DbType:="TinyInt")>
    Public Property origen() As Nullable(Of Byte)
        Get
            Return Me._origen
        End Get
        Set
            ' Nullable Equals compares HasValue as well as the value: Nothing equals Nothing, but
            ' Nothing against 0 differs, so clearing the value still raises both notifications.
            If (Me._origen.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._origen = value
                Me.SendPropertyChanged("origen")
            End If
        End Set
    End Property

    <Column(Storage:="_interrupcion", DbType:="Bit")>
    Public Property interrupcion() As Nullable(Of Boolean)
        Get
            Return Me._interrupcion
        End Get
        Set
            ' A Bit column read as Nullable(Of Boolean) has three states: True, False and Nothing
            ' for NULL.
            If (Me._interrupcion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._interrupcion = value
                Me.SendPropertyChanged("interrupcion")
            End If
        End Set
    End Property

#End Region

#Region "Property Change Events"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Raising is skipped while no handler is subscribed.
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            ' A new args object per call carries the property name, so listeners can tell which
            ' column changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End If

    End Sub

#End Region

End Class
