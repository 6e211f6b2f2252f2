' Maps one row of dbo.rDamnificados for LINQ to SQL, keyed by idDamnificado, idReclamo and
' tipoDamnificado together, with an optional nombre and a foreign-key link to an rReclamos parent.
' Each setter skips equal values and raises PropertyChanging before the write and PropertyChanged
' after it, so a change tracker can record the old state. The rReclamos setter keeps both ends in
' step and copies the parent key into idReclamo.
Imports System.ComponentModel

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rDamnificados")>
Public Class rDamnificados
    Implements INotifyPropertyChanged, INotifyPropertyChanging

    ''' <summary>
    ''' One shared instance serves every PropertyChanging event; it names no property, so listeners
    ''' learn only that this entity will change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _idDamnificado As Integer

    Private _idReclamo As Integer

    Private _tipoDamnificado As Char

    Private _nombre As String

    Private _rReclamos As EntityRef(Of rReclamos)

    Public Sub New()
        _rReclamos = New EntityRef(Of rReclamos)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDamnificado", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property idDamnificado() As Integer
        Get
            Return Me._idDamnificado
        End Get
        Set(ByVal value As Integer)
            If ((Me._idDamnificado = value) = False) Then
                Me.SendPropertyChanging()
                Me._idDamnificado = value
                Me.SendPropertyChanged("idDamnificado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idReclamo", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property idReclamo() As Integer
        Get
            Return Me._idReclamo
        End Get
        Set(ByVal value As Integer)
            If ((Me._idReclamo = value) = False) Then
                ' Once the parent is loaded or assigned, a direct key change would contradict it,
                ' so from then on only the rReclamos property may change the key.
                If Me._rReclamos.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idReclamo = value
                Me.SendPropertyChanged("idReclamo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoDamnificado", DbType:="Char(1) NOT NULL", IsPrimaryKey:=True)>
    Public Property tipoDamnificado() As Char
        Get
            Return Me._tipoDamnificado
        End Get
        Set(ByVal value As Char)
            If ((Me._tipoDamnificado = value) = False) Then
                Me.SendPropertyChanging()
                Me._tipoDamnificado = value
                Me.SendPropertyChanged("tipoDamnificado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nombre", DbType:="VarChar(200)")>
    Public Property nombre() As String
        Get
            Return Me._nombre
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._nombre, value) = False) Then
                Me.SendPropertyChanging()
                Me._nombre = value
                Me.SendPropertyChanged("nombre")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rReclamos_rDamnificados", Storage:="_rReclamos", ThisKey:="idReclamo", OtherKey:="idReclamo", IsForeignKey:=True)>
    Public Property rReclamos() As rReclamos
        Get
            Return Me._rReclamos.Entity
        End Get
        Set(ByVal value As rReclamos)
            Dim previousValue As rReclamos = Me._rReclamos.Entity

            ' The second test lets a first assignment through when nothing was loaded yet, even an
            ' assignment of Nothing, and marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._rReclamos.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detach from the old parent first: this side is emptied, then the row leaves that
                ' parent's rDamnificados collection.
                If (Not (previousValue) Is Nothing) Then
                    Me._rReclamos.Entity = Nothing
                    previousValue.rDamnificados.Remove(Me)
                End If
                Me._rReclamos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rDamnificados.Add(Me)
                    ' Written to the field rather than through idReclamo, whose guard would now
                    ' throw because the reference holds a value; for example, a parent with
                    ' idReclamo 7 sets the key to 7.
                    Me._idReclamo = value.idReclamo
                Else
                    ' Nothing for an Integer is 0, so clearing the parent leaves idReclamo at 0.
                    Me._idReclamo = Nothing
                End If
                Me.SendPropertyChanged("rReclamos")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Unlike the changing event, this one names the property that changed.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
