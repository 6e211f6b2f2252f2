' Maps one row of dbo.stAuditoria, an audit record holding a date, a user, an action and a detail
' text, to an entity tracked by LINQ to SQL. The id key is generated by the database and read back
' after insert. idUsuario is a nullable foreign key kept in step with the tUsuario association.
' Setters raise PropertyChanging and PropertyChanged only when the value really changes, which is
' how change tracking notices edits.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stAuditoria")>
Partial Public Class stAuditoria
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Funciones de generador de extensibilidad"
    ''' <summary>
    ''' Reused for every PropertyChanging event; the empty name does not say which member is
    ''' changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    Private _id As Integer

    Private _fecha As Nullable(Of Date)

    Private _idUsuario As Nullable(Of Short)

    Private _accion As String

    Private _detalle As String

    Private _tUsuario As EntityRef(Of tUsuario)

#Region "Constructores de objeto"
    ''' <summary>
    ''' Starts with an empty tUsuario reference, so idUsuario can be set freely until the user is
    ''' loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._tUsuario = Nothing
    End Sub
    ''' <summary>
    ''' Marked as database generated with AutoSync.OnInsert, so the identity value the database
    ''' assigns is copied back into this property after an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If (Me._id <> value) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")> _
    Public Property fecha() As Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            If (Me._fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")> _
    Public Property idUsuario() As Nullable(Of Short)
        Get
            Return Me._idUsuario
        End Get
        Set
            If (Me._idUsuario.Equals(value) = false) Then
                ' Once tUsuario is loaded or assigned, the key can change only through that
                ' association; otherwise the key and the referenced user would disagree.
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idUsuario = value
                Me.SendPropertyChanged("idUsuario")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_accion", DbType:="VarChar(50)")> _
    Public Property accion() As String
        Get
            Return Me._accion
        End Get
        Set
            If (String.Equals(Me._accion, value) = false) Then
                Me.SendPropertyChanging
                Me._accion = value
                Me.SendPropertyChanged("accion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalle", DbType:="VarChar(5000)")> _
    Public Property detalle() As String
        Get
            Return Me._detalle
        End Get
        Set
            If (String.Equals(Me._detalle, value) = false) Then
                Me.SendPropertyChanging
                Me._detalle = value
                Me.SendPropertyChanged("detalle")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association matches this row's idUsuario against tUsuario's idUser, not against a column
    ''' of the same name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stAuditoria", Storage:="_tUsuario", ThisKey:="idUsuario", OtherKey:="idUser", [IsForeignKey]:=true)> _
    Public Property tUsuario() As tUsuario
        Get
            Return Me._tUsuario.Entity
        End Get
        Set
            Dim previousValue As tUsuario = Me._tUsuario.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Cleared before this row leaves the old user's stAuditoria collection. If
                    ' that removal sets this property back to Nothing, the setter sees no change
                    ' and returns.
                    Me._tUsuario.Entity = Nothing
                    previousValue.stAuditoria.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stAuditoria.Add(Me)
                    ' Copies the user's idUser straight into the key field, bypassing the
                    ' idUsuario guard and its events. Because the key is nullable, assigning
                    ' Nothing clears it to no value rather than to 0.
                    Me._idUsuario = value.idUser
                Else
                    Me._idUsuario = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property
#End Region

#Region "Implementación de INotifyPropertyChanging e INotifyPropertyChanged"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Runs before each accepted change, ahead of the field write, so listeners can still read
        ' the old value.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class
