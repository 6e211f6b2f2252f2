' Maps rows of the dbo.tAbogados table to objects for LINQ to SQL, with one property per column
' and three child collections. Each column setter compares the new value with the stored one. Only
' when they differ does it raise PropertyChanging before the write and PropertyChanged after it,
' which is how a DataContext's change tracking learns of edits. The child collections are
' EntitySets whose attach and detach callbacks, bound in the constructor, keep each child's
' reference back to this row in step with its membership.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
IMports System.Data.Linq.SqlClient

<Table(Name:="dbo.tAbogados")>  _
Public Class tAbogados
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Created once and shared by all instances. The empty property name tells listeners that the
    ''' object as a whole is about to change, not one named property, and sharing it avoids an
    ''' allocation on each setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _idAbogado As Integer

    Private _Nombre As String

    Private _Apellido As String

    Private _Telefono As String

    Private _DNI As String

    Private _TelefonoEstudio As String

    Private _mail As String

    Private _domicilio As String

    ''' <summary>
    ''' Holds children whose idAbogadoEmpresa equals this row's idAbogado. The next set holds
    ''' children linked by idAbogadoDamnificado, so one rNovedades row can be reached from two
    ''' tAbogados rows, or twice from the same one when both of its columns hold that id.
    ''' </summary>
    Private _rNovedades As EntitySet(Of rNovedades)

    Private _rNovedades1 As EntitySet(Of rNovedades)

    Private _rReclamos As EntitySet(Of rReclamos)

    Public Sub New()
        MyBase.New
        ' The callbacks must be bound here because EntitySet runs them whenever an entity is added
        ' to or removed from the collection, including through Assign in the association setters.
        Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
        Me._rNovedades1 = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades1, AddressOf Me.detach_rNovedades1)
        Me._rReclamos = New EntitySet(Of rReclamos)(AddressOf Me.attach_rReclamos, AddressOf Me.detach_rReclamos)
    End Sub

    ''' <summary>
    ''' Filled by the database identity column. With IsDbGenerated and AutoSync.OnInsert, the value
    ''' read back after an insert replaces whatever was set here, so a new row can leave it at 0.
    ''' </summary>
    <Column(Storage:="_idAbogado", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property idAbogado() As Integer
        Get
            Return Me._idAbogado
        End Get
        Set
            ' Only a real change raises events, so assigning the same number again leaves the
            ' object unmarked.
            If ((Me._idAbogado = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idAbogado = value
                Me.SendPropertyChanged("idAbogado")
            End If
        End Set
    End Property

    <Column(Storage:="_Nombre", DbType:="VarChar(150)")>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing to Nothing raises no events, while "Perez" to "perez" counts as a change.
            If (String.Equals(Me._Nombre, value) = false) Then
                Me.SendPropertyChanging
                Me._Nombre = value
                Me.SendPropertyChanged("Nombre")
            End If
        End Set
    End Property

    <Column(Storage:="_Apellido", DbType:="VarChar(150)")>  _
    Public Property Apellido() As String
        Get
            Return Me._Apellido
        End Get
        Set
            If (String.Equals(Me._Apellido, value) = false) Then
                Me.SendPropertyChanging
                Me._Apellido = value
                Me.SendPropertyChanged("Apellido")
            End If
        End Set
    End Property

    <Column(Storage:="_Telefono", DbType:="VarChar(150)")>  _
    Public Property Telefono() As String
        Get
            Return Me._Telefono
        End Get
        Set
            If (String.Equals(Me._Telefono, value) = false) Then
                Me.SendPropertyChanging
                Me._Telefono = value
                Me.SendPropertyChanged("Telefono")
            End If
        End Set
    End Property

    <Column(Storage:="_DNI", DbType:="VarChar(50)")>  _
    Public Property DNI() As String
        Get
            Return Me._DNI
        End Get
        Set
            If (String.Equals(Me._DNI, value) = false) Then
                Me.SendPropertyChanging
                Me._DNI = value
                Me.SendPropertyChanged("DNI")
            End If
        End Set
    End Property

    <Column(Storage:="_TelefonoEstudio", DbType:="VarChar(150)")>  _
    Public Property TelefonoEstudio() As String
        Get
            Return Me._TelefonoEstudio
        End Get
        Set
            If (String.Equals(Me._TelefonoEstudio, value) = false) Then
                Me.SendPropertyChanging
                Me._TelefonoEstudio = value
                Me.SendPropertyChanged("TelefonoEstudio")
            End If
        End Set
    End Property

    <Column(Storage:="_mail", DbType:="VarChar(100)")>  _
    Public Property mail() As String
        Get
            Return Me._mail
        End Get
        Set
            If (String.Equals(Me._mail, value) = false) Then
                Me.SendPropertyChanging
                Me._mail = value
                Me.SendPropertyChanged("mail")
            End If
        End Set
    End Property

    <Column(Storage:="_domicilio", DbType:="VarChar(100)")>  _
    Public Property domicilio() As String
        Get
            Return Me._domicilio
        End Get
        Set
            If (String.Equals(Me._domicilio, value) = false) Then
                Me.SendPropertyChanging
                Me._domicilio = value
                Me.SendPropertyChanged("domicilio")
            End If
        End Set
    End Property

    <Association(Name:="tAbogados_rNovedades", Storage:="_rNovedades", ThisKey:="idAbogado", OtherKey:="idAbogadoEmpresa")>  _
    Public Property rNovedades() As EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades
        End Get
        Set
            ' Assign replaces the collection's contents with value, so the detach and attach
            ' callbacks run for the children removed and added.
            Me._rNovedades.Assign(value)
        End Set
    End Property

    <Association(Name:="tAbogados_rNovedades1", Storage:="_rNovedades1", ThisKey:="idAbogado", OtherKey:="idAbogadoDamnificado")>  _
    Public Property rNovedades1() As EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades1
        End Get
        Set
            Me._rNovedades1.Assign(value)
        End Set
    End Property

    <Association(Name:="tAbogados_rReclamos", Storage:="_rReclamos", ThisKey:="idAbogado", OtherKey:="idAbogado")>  _
    Public Property rReclamos() As EntitySet(Of rReclamos)
        Get
            Return Me._rReclamos
        End Get
        Set
            Me._rReclamos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' PropertyChanging event, and it is Nothing while no handler is subscribed.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this one carries the property's name and creates new event
    ''' arguments on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when a child joins rNovedades. This row is first reported as changing, then the child's
    ''' tAbogados property is pointed at this instance so both ends of the idAbogadoEmpresa link
    ''' agree.
    ''' </summary>
    Private Sub attach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tAbogados = Me
    End Sub

    ''' <summary>
    ''' The reverse of attach: clearing the child's tAbogados property leaves it with no parent on
    ''' this association.
    ''' </summary>
    Private Sub detach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tAbogados = Nothing
    End Sub

    ''' <summary>
    ''' The same pattern for the idAbogadoDamnificado link, which goes through the child's
    ''' tAbogados1 property rather than tAbogados.
    ''' </summary>
    Private Sub attach_rNovedades1(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tAbogados1 = Me
    End Sub

    Private Sub detach_rNovedades1(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tAbogados1 = Nothing
    End Sub

    ''' <summary>
    ''' rReclamos children join on a column that is also named idAbogado, and their back-reference
    ''' is set here in the same way.
    ''' </summary>
    Private Sub attach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging
        entity.tAbogados = Me
    End Sub

    Private Sub detach_rReclamos(ByVal entity As rReclamos)
        Me.SendPropertyChanging
        entity.tAbogados = Nothing
    End Sub

End Class
