' Maps rows of dbo.tMotivoBaja, each holding a generated key and a text of up to 100 characters,
' and exposes the related rNovedades rows as a collection. Scalar setters act only when the value
' differs: they raise PropertyChanging, write the field, then raise PropertyChanged. The
' constructor builds the rNovedades collection with attach and detach callbacks. As a result,
' adding an item to it sets that item's tMotivoBaja to this row, and removing one clears it, so
' both ends of the idMotivoBaja link agree.
Option Explicit On
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tMotivoBaja")> _
Public Class tMotivoBaja
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


#Region "Private Fields"
    Private _idMotivoBaja As Integer

    Private _MotivoBaja As String


    ''' <summary>
    ''' Created once in the constructor and never replaced by the property setter, so the callbacks
    ''' wired there remain in effect for the life of the object.
    ''' </summary>
    Private _rNovedades As EntitySet(Of rNovedades)

    '---Event and Handler declarations---
    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
      Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

#End Region

    Public Sub New()
        ' The two callbacks run when the set gains or loses an item; without them, adding an item
        ' here would leave its tMotivoBaja unset.
        Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
    End Sub

#Region "Public Properties"
    <Column(Storage:="_idMotivoBaja", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idMotivoBaja As Integer
        Get
            Return Me._idMotivoBaja
        End Get
        Set(value As Integer)
            If (Me._idMotivoBaja <> value) Then
                Me.SendPropertyChanging()
                Me._idMotivoBaja = value
                Me.SendPropertyChanged("idMotivoBaja")
            End If
        End Set
    End Property

    <Column(Storage:="_MotivoBaja", DbType:="VarChar(100)")>
    Public Property MotivoBaja As String
        Get
            Return Me._MotivoBaja
        End Get
        Set(value As String)
            ' Ordinal, Nothing-tolerant comparison: setting the same text again raises nothing,
            ' but a change of case does.
            If (String.Equals(Me._MotivoBaja, value) = False) Then
                Me.SendPropertyChanging()
                Me._MotivoBaja = value
                Me.SendPropertyChanged("MotivoBaja")
            End If
        End Set
    End Property


#End Region


#Region "Public Associations"

    ''' <summary>
    ''' One-to-many link: the rNovedades rows whose idMotivoBaja equals this row's idMotivoBaja.
    ''' </summary>
    <Association(Name:="tMotivoBaja_rNovedades", Storage:="_rNovedades", ThisKey:="idMotivoBaja", OtherKey:="idMotivoBaja")>
    Public Property rNovedades As EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades
        End Get
        Set(value As EntitySet(Of rNovedades))
            ' Assign copies the given items into the existing set instead of swapping the field,
            ' keeping the constructor's callbacks attached.
            Me._rNovedades.Assign(value)
        End Set
    End Property

#End Region

#Region "Custom Property Changing and Property Changed Methods"

    Protected Overridable Sub SendPropertyChanging()

        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])

        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub


#End Region

#Region "Custom Association Attachers and Detachers (EntitySets)"

    ''' <summary>
    ''' Runs when an item is added to the set: raises PropertyChanging on this row, then points the
    ''' item's tMotivoBaja back at this row.
    ''' </summary>
    Private Sub attach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging()
        entity.tMotivoBaja = Me
    End Sub
    ''' <summary>
    ''' Runs on removal: raises PropertyChanging, then clears the item's back-reference, so it no
    ''' longer names this row.
    ''' </summary>
    Private Sub detach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging()
        entity.tMotivoBaja = Nothing
    End Sub
#End Region
End Class
