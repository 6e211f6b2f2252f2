' Maps rows of dbo.tNormas, each a generated key plus a text of up to 50 characters, and exposes
' the pHeader rows that refer to it through idNormas. Scalar setters raise PropertyChanging, write
' the field, and raise PropertyChanged, but only when the value actually differs. The pHeader
' collection is created in the constructor with attach and detach callbacks. Adding a pHeader to
' it sets that item's tNormas to this row, and removing one sets it to Nothing, so both sides of
' the link stay consistent.
Option Explicit On
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tNormas")> _
Public Class tNormas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


#Region "Private Fields"
    Private _idNormas As Integer

    Private _NormasNoRespetadas As String

    ''' <summary>
    ''' Built once in the constructor; the pHeader property setter only copies items into it, so
    ''' this field always holds the set carrying the callbacks.
    ''' </summary>
    Private _pHeader As EntitySet(Of pHeader)


    '---Event and Handler declarations---
    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
      Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
#End Region

    Public Sub New()
        ' Wires the callbacks the set calls on add and remove, which keep each pHeader's tNormas
        ' reference in step with membership here.
        Me._pHeader = New EntitySet(Of pHeader)(AddressOf Me.attach_pHeader, AddressOf Me.detach_pHeader)
    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' AutoSync.OnInsert reads the identity value generated by the database back into _idNormas
    ''' after insert; before that it stays at its default of 0.
    ''' </summary>
    <Column(Storage:="_idNormas", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idNormas As Integer
        Get
            Return Me._idNormas
        End Get
        Set(value As Integer)
            If (Me._idNormas <> value) Then
                Me.SendPropertyChanging()
                Me._idNormas = value
                Me.SendPropertyChanged("idNormas")
            End If
        End Set
    End Property

    <Column(Storage:="_NormasNoRespetadas", DbType:="VarChar(50)")>
    Public Property NormasNoRespetadas As String
        Get
            Return Me._NormasNoRespetadas
        End Get
        Set(value As String)
            ' String.Equals handles Nothing safely: Nothing to "" counts as a change, Nothing to
            ' Nothing does not.
            If (String.Equals(Me._NormasNoRespetadas, value) = False) Then
                Me.SendPropertyChanging()
                Me._NormasNoRespetadas = value
                Me.SendPropertyChanged("NormasNoRespetadas")
            End If
        End Set
    End Property


#End Region

#Region "Public Associations"

    ''' <summary>
    ''' One-to-many: pHeader rows whose idNormas matches this row's idNormas.
    ''' </summary>
    <Association(Name:="tNormas_pHeader", Storage:="_pHeader", ThisKey:="idNormas", OtherKey:="idNormas")>
    Public Property pHeader As EntitySet(Of pHeader)
        Get
            Return Me._pHeader
        End Get
        Set(value As EntitySet(Of pHeader))
            ' Assign fills the existing set with the given items rather than replacing the field.
            Me._pHeader.Assign(value)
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

    ''' <summary>
    ''' Called on add: marks this row as changing, then sets the item's tNormas to this row.
    ''' </summary>
    Private Sub attach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging()
        entity.tNormas = Me
    End Sub
    ''' <summary>
    ''' Called on remove: marks this row as changing, then detaches the item by clearing its
    ''' tNormas.
    ''' </summary>
    Private Sub detach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging()
        entity.tNormas = Nothing
    End Sub

End Class
