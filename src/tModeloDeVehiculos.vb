' Maps one row of the dbo.tModeloDeVehiculos table to an object with a database-generated key and
' a model name, for use by LINQ to SQL. Each setter first compares the new value with the stored
' one. Only when they differ does it raise PropertyChanging, write the field, and then raise
' PropertyChanged, in that order, so listeners see the object before and after the write.
Option Explicit On
Option Strict On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tModeloDeVehiculos")> _
Public Class tModeloDeVehiculos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


#Region "Private Fields"
    ''' <summary>
    ''' Filled by the database: AutoSync.OnInsert copies the generated identity value back into this
    ''' field once the row is inserted.
    ''' </summary>
    Private _idModelo As Integer

    Private _ModeloDeVehiculos As String

    '---Event and Handler declarations---
    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler _
      Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging event, so
    ''' no new arguments object is created per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

#End Region

#Region "Public Properties"
    <Column(Storage:="_idModelo", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idModelo As Integer
        Get
            Return Me._idModelo
        End Get
        Set(value As Integer)
            ' Assigning the current value is a no-op: no events are raised and the object is not
            ' reported as changing.
            If (Me._idModelo <> value) Then
                Me.SendPropertyChanging()
                Me._idModelo = value
                Me.SendPropertyChanged("idModelo")
            End If
        End Set
    End Property

    <Column(Storage:="_ModeloDeVehiculos", DbType:="VarChar(30)")>
    Public Property ModeloDeVehiculos As String
        Get
            Return Me._ModeloDeVehiculos
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing to Nothing raises no events, while "a" to "A" counts as a change. The
            ' 30-character column limit is not checked here.
            If (String.Equals(Me._ModeloDeVehiculos, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModeloDeVehiculos = value
                Me.SendPropertyChanged("ModeloDeVehiculos")
            End If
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

End Class
