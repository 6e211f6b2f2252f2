' Maps rows of dbo.tAcciones to objects for LINQ to SQL, with five column properties and a
' tPermisos collection of rows that share the same idAccion. Setters raise PropertyChanging and
' then PropertyChanged only when the value actually differs, which feeds the DataContext's change
' tracking. The attach and detach callbacks bound in the constructor keep each tPermisos child's
' tAcciones reference in step with the collection.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
IMports System.Data.Linq.SqlClient

<Table(Name:="dbo.tAcciones")>  _
Public Class tAcciones
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _idAccion As Integer

    Private _Accion As String

    Private _Grupo As String

    Private _Orden As System.Nullable(Of Integer)

    Private _idSistema As String

    Private _tPermisos As EntitySet(Of tPermisos)

    Public Sub New()
        MyBase.New
        Me._tPermisos = New EntitySet(Of tPermisos)(AddressOf Me.attach_tPermisos, AddressOf Me.detach_tPermisos)
    End Sub

    ''' <summary>
    ''' A primary key that the database does not generate, so a new row must have its idAccion set
    ''' by the code that creates it.
    ''' </summary>
    <Column(Storage:="_idAccion", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property idAccion() As Integer
        Get
            Return Me._idAccion
        End Get
        Set
            If ((Me._idAccion = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idAccion = value
                Me.SendPropertyChanged("idAccion")
            End If
        End Set
    End Property

    <Column(Storage:="_Accion", DbType:="VarChar(100)")>  _
    Public Property Accion() As String
        Get
            Return Me._Accion
        End Get
        Set
            If (String.Equals(Me._Accion, value) = false) Then
                Me.SendPropertyChanging
                Me._Accion = value
                Me.SendPropertyChanged("Accion")
            End If
        End Set
    End Property

    <Column(Storage:="_Grupo", DbType:="VarChar(50)")>  _
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set
            If (String.Equals(Me._Grupo, value) = false) Then
                Me.SendPropertyChanging
                Me._Grupo = value
                Me.SendPropertyChanged("Grupo")
            End If
        End Set
    End Property

    <Column(Storage:="_Orden", DbType:="Int")>  _
    Public Property Orden() As System.Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, so Nothing to Nothing raises no
            ' events, while Nothing to 0 or 3 to Nothing counts as a change.
            If (Me._Orden.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Orden = value
                Me.SendPropertyChanged("Orden")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapped column is VarChar(2), and the setter applies no length check of its own.
    ''' </summary>
    <Column(Storage:="_idSistema", DbType:="VarChar(2)")>  _
    Public Property idSistema() As String
        Get
            Return Me._idSistema
        End Get
        Set
            If (String.Equals(Me._idSistema, value) = false) Then
                Me.SendPropertyChanging
                Me._idSistema = value
                Me.SendPropertyChanged("idSistema")
            End If
        End Set
    End Property

    <Association(Name:="tAcciones_tPermisos", Storage:="_tPermisos", ThisKey:="idAccion", OtherKey:="idAccion")>  _
    Public Property tPermisos() As EntitySet(Of tPermisos)
        Get
            Return Me._tPermisos
        End Get
        Set
            ' Assign swaps in the given entities, so detach_tPermisos and attach_tPermisos run for
            ' the children leaving and joining.
            Me._tPermisos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Passes the shared empty-name arguments, which signal a change to the whole object before any
    ''' field is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Reports this action as changing, then points the new child's tAcciones property at this
    ''' instance so the child and the collection agree on the idAccion link.
    ''' </summary>
    Private Sub attach_tPermisos(ByVal entity As tPermisos)
        Me.SendPropertyChanging
        entity.tAcciones = Me
    End Sub

    ''' <summary>
    ''' The reverse of attach: the removed child's tAcciones property is set to Nothing.
    ''' </summary>
    Private Sub detach_tPermisos(ByVal entity As tPermisos)
        Me.SendPropertyChanging
        entity.tAcciones = Nothing
    End Sub

End Class
