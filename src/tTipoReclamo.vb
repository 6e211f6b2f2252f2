' LINQ to SQL entity for table dbo.tTipoReclamo, holding a one-byte key, a text column and two
' child collections, rReclamos and tRequisitos, joined on idTipoReclamo. Each property setter
' raises PropertyChanging before writing and PropertyChanged after, and does so only when the
' value actually differs. The constructor gives both child sets attach and detach callbacks, which
' point each child's tTipoReclamo back at this object or clear it.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tTipoReclamo")> _
Public Class tTipoReclamo
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ' Se definen eventos de miembros para seguimiento de cambios de valor
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty name is reused for every changing notification, so
    ''' listeners learn only that the object is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idTipoReclamo As Byte

    Private _Tipo As String

    Private _rReclamos As System.Data.Linq.EntitySet(Of rReclamos)

    Private _tRequisitos As System.Data.Linq.EntitySet(Of tRequisitos)

    Public Sub New()

        ' The getters return these fields and the setters call Assign on them, so the sets must
        ' exist from construction, with callbacks in place.
        Me._rReclamos = New System.Data.Linq.EntitySet(Of rReclamos)(AddressOf Me.attach_rReclamos, AddressOf Me.detach_rReclamos)
        Me._tRequisitos = New System.Data.Linq.EntitySet(Of tRequisitos)(AddressOf Me.attach_tRequisitos, AddressOf Me.detach_tRequisitos)

    End Sub

    <Column(Storage:="_idTipoReclamo", DbType:="TinyInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property idTipoReclamo() As Byte
        Get
            Return Me._idTipoReclamo
        End Get
        Set(ByVal value As Byte)
            ' Assigning the current value, for example 3 over 3, raises no events.
            If (Me._idTipoReclamo <> value) Then

                Me.SendPropertyChanging()
                Me._idTipoReclamo = value
                Me.SendPropertyChanged("idTipoReclamo")
            End If

        End Set
    End Property

    <Column(Storage:="_Tipo", DbType:="VarChar(50)")> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats Nothing and Nothing as equal, but Nothing and an
            ' empty string as different.
            If String.Equals(Me._Tipo, value) = False Then

                Me.SendPropertyChanging()
                Me._Tipo = value
                Me.SendPropertyChanged("Tipo")
            End If

        End Set
    End Property

    <Association(Name:="tTipoReclamo_rReclamos", Storage:="_rReclamos", ThisKey:="idTipoReclamo", OtherKey:="idTipoReclamo")> _
    Public Property rReclamos() As System.Data.Linq.EntitySet(Of rReclamos)
        Get
            Return Me._rReclamos
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of rReclamos))
            ' Assign changes the contents of the existing set and keeps the same instance, so the
            ' callbacks wired in the constructor stay in effect.
            Me._rReclamos.Assign(value)
        End Set
    End Property

    <Association(Name:="tTipoReclamo_tRequisitos", Storage:="_tRequisitos", ThisKey:="idTipoReclamo", OtherKey:="idTipoReclamo")> _
    Public Property tRequisitos() As System.Data.Linq.EntitySet(Of tRequisitos)
        Get
            Return Me._tRequisitos
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of tRequisitos))
            Me._tRequisitos.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's hidden backing field, and it is Nothing while there
        ' are no subscribers.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then

            RaiseEvent PropertyChanging(Me, tTipoReclamo.emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then

            ' Unlike the changing notification, each call builds new arguments that carry the
            ' property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when a child is added to the set and makes that child's tTipoReclamo reference this
    ''' object.
    ''' </summary>
    Private Sub attach_rReclamos(ByVal entity As rReclamos)

        Me.SendPropertyChanging()
        entity.tTipoReclamo = Me

    End Sub

    ''' <summary>
    ''' Runs when a child is removed and clears that child's reference to this object.
    ''' </summary>
    Private Sub detach_rReclamos(ByVal entity As rReclamos)

        Me.SendPropertyChanging()
        entity.tTipoReclamo = Nothing

    End Sub

    Private Sub attach_tRequisitos(ByVal entity As tRequisitos)

        Me.SendPropertyChanging()
        entity.tTipoReclamo = Me

    End Sub

    Private Sub detach_tRequisitos(ByVal entity As tRequisitos)

        Me.SendPropertyChanging()
        entity.tTipoReclamo = Nothing

    End Sub

End Class
