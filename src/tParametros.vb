' Maps rows of dbo.tParametros, where each row pairs a name with a text value under a
' small-integer key. Like the other table classes, each setter compares the new value with the
' stored one. On a difference it raises PropertyChanging, writes the field, then raises
' PropertyChanged. Unlike their keys, idParametro is not generated by the database, so the caller
' must assign it before the row is inserted.
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tParametros")> _
Public Class tParametros
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


#Region "Private Fields"
    Private _idParametro As Short

    Private _parametro As String

    Private _valor As String


    '---Event and Handler declarations---
    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
      Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' SmallInt maps to Short (−32768 to 32767). Since the key is neither database-generated nor
    ''' auto-synced, two new objects given the same value would clash on the primary key.
    ''' </summary>
    <Column(Storage:="_idParametro", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property idParametro As Short
        Get
            Return Me._idParametro
        End Get
        Set(value As Short)
            ' Equal values skip both events, so reassigning the same key leaves the object
            ' unmarked.
            If (Me._idParametro <> value) Then
                Me.SendPropertyChanging()
                Me._idParametro = value
                Me.SendPropertyChanged("idParametro")
            End If
        End Set
    End Property

    <Column(Storage:="_parametro", DbType:="VarChar(500)")>
    Public Property parametro As String
        Get
            Return Me._parametro
        End Get
        Set(value As String)
            If (String.Equals(Me._parametro, value) = False) Then
                Me.SendPropertyChanging()
                Me._parametro = value
                Me.SendPropertyChanged("parametro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as text up to 500 characters; the setter neither parses nor checks length, so any
    ''' numeric or flag meaning is left to the callers that read it.
    ''' </summary>
    <Column(Storage:="_valor", DbType:="VarChar(500)")>
    Public Property valor As String
        Get
            Return Me._valor
        End Get
        Set(value As String)
            If (String.Equals(Me._valor, value) = False) Then
                Me.SendPropertyChanging()
                Me._valor = value
                Me.SendPropertyChanged("valor")
            End If
        End Set
    End Property


#End Region

#Region "Custom Property Changing and Property Changed Methods"

    ''' <summary>
    ''' Raised before each write with the shared empty-name arguments, so listeners learn the object
    ''' is about to change but not which property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()

        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A fresh arguments object carries the property name; for example, setting valor to a new text
    ''' raises this with "valor".
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])

        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region
End Class
