' Maps one row of dbo.rRequisitos, which pairs a requisito with a reclamo, to an entity tracked by
' LINQ to SQL. idRequisito and idReclamo together form the primary key, and each is also the
' foreign key behind one EntityRef association, so each key and its association must stay in
' agreement. Each setter first compares the new value with the stored one. Only on a real change
' does it raise PropertyChanging, store the value and then raise PropertyChanged with the property
' name, which is how change tracking learns of edits. Two read-only properties at the end read
' fields through the associated reclamo.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rRequisitos")>
<MetadataType(GetType(rRequisitosMetadata))>
Partial Public Class rRequisitos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Funciones de generador de extensibilidad"
    ''' <summary>
    ''' Shared by all instances: PropertyChanging is raised with an empty property name, so
    ''' listeners learn that the entity is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    Private _idRequisito As Integer

    Private _idReclamo As Integer

    Private _Detalle As String

    Private _documento As String

    Private _idUsuarioBaja As Nullable(Of Integer)

    Private _fechaBaja As Nullable(Of Date)

    Private _idUsuarioAlta As Nullable(Of Integer)

    Private _fechaAlta As Nullable(Of Date)

    Private _rReclamos As EntityRef(Of rReclamos)

    Private _tRequisitos As EntityRef(Of tRequisitos)

#Region "Constructores de objeto"
    ''' <summary>
    ''' Resets both EntityRef holders to an empty state, so neither association counts as loaded or
    ''' assigned until one is set or fetched.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._rReclamos = Nothing
        Me._tRequisitos = Nothing
    End Sub
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRequisito", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property idRequisito() As Integer
        Get
            Return Me._idRequisito
        End Get
        Set
            ' Changing the key is refused once tRequisitos has been loaded or assigned, since key
            ' and entity would then disagree; set the tRequisitos property instead, which updates
            ' this key itself. Assigning the current value is a no-op that raises no events.
            If (Me._idRequisito <> value) Then
                If Me._tRequisitos.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idRequisito = value
                Me.SendPropertyChanged("idRequisito")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idReclamo", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property idReclamo() As Integer
        Get
            Return Me._idReclamo
        End Get
        Set
            ' Same guard as idRequisito, tied to rReclamos: once that entity is loaded or
            ' assigned, only the rReclamos setter may change this key.
            If (Me._idReclamo <> value) Then
                If Me._rReclamos.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idReclamo = value
                Me.SendPropertyChanged("idReclamo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(8000)")> _
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal but Nothing and an empty
            ' string as different, so switching between those two still counts as a change.
            If (String.Equals(Me._Detalle, value) = false) Then
                Me.SendPropertyChanging
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_documento", DbType:="VarChar(100)")> _
    Public Property documento() As String
        Get
            Return Me._documento
        End Get
        Set
            If (String.Equals(Me._documento, value) = false) Then
                Me.SendPropertyChanging
                Me._documento = value
                Me.SendPropertyChanged("documento")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioBaja", DbType:="Int")> _
    Public Property idUsuarioBaja() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioBaja
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty
            ' value raises no events.
            If (Me._idUsuarioBaja.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioBaja = value
                Me.SendPropertyChanged("idUsuarioBaja")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaBaja", DbType:="SmallDateTime")> _
    Public Property fechaBaja() As Nullable(Of Date)
        Get
            Return Me._fechaBaja
        End Get
        Set
            If (Me._fechaBaja.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaBaja = value
                Me.SendPropertyChanged("fechaBaja")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAlta", DbType:="Int")> _
    Public Property idUsuarioAlta() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioAlta
        End Get
        Set
            If (Me._idUsuarioAlta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioAlta = value
                Me.SendPropertyChanged("idUsuarioAlta")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAlta", DbType:="SmallDateTime")> _
    Public Property fechaAlta() As Nullable(Of Date)
        Get
            Return Me._fechaAlta
        End Get
        Set
            If (Me._fechaAlta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaAlta = value
                Me.SendPropertyChanged("fechaAlta")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rReclamos_rRequisitos", Storage:="_rReclamos", ThisKey:="idReclamo", OtherKey:="idReclamo", [IsForeignKey]:=true)> _
    Public Property rReclamos() As rReclamos
        Get
            Return Me._rReclamos.Entity
        End Get
        Set
            Dim previousValue As rReclamos = Me._rReclamos.Entity
            ' The second condition lets an assignment through even when it matches the current
            ' entity, as long as the reference was never loaded, so assigning Nothing to an
            ' unloaded reference still marks it as assigned.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._rReclamos.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row is removed from the old reclamo's
                    ' rRequisitos collection. If that removal sets this property back to Nothing,
                    ' the setter sees no change and stops instead of looping.
                    Me._rReclamos.Entity = Nothing
                    previousValue.rRequisitos.Remove(Me)
                End If
                Me._rReclamos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rRequisitos.Add(Me)
                    ' Writes the backing field directly, skipping the idReclamo setter's guard and
                    ' events. Assigning a reclamo whose idReclamo is 42 leaves this row's
                    ' idReclamo at 42, and assigning Nothing sets it to 0.
                    Me._idReclamo = value.idReclamo
                Else
                    Me._idReclamo = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("rReclamos")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tRequisitos_rRequisitos", Storage:="_tRequisitos", ThisKey:="idRequisito", OtherKey:="idRequisito", [IsForeignKey]:=true)> _
    Public Property tRequisitos() As tRequisitos
        Get
            Return Me._tRequisitos.Entity
        End Get
        Set
            Dim previousValue As tRequisitos = Me._tRequisitos.Entity
            ' Mirrors the rReclamos setter: unlink from the previous entity's rRequisitos
            ' collection, link into the new one, and copy its idRequisito into the key, or 0 when
            ' the new value is Nothing.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tRequisitos.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tRequisitos.Entity = Nothing
                    previousValue.rRequisitos.Remove(Me)
                End If
                Me._tRequisitos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rRequisitos.Add(Me)
                    Me._idRequisito = value.idRequisito
                Else
                    Me._idRequisito = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("tRequisitos")
            End If
        End Set
    End Property
#End Region

#Region "Implementación de INotifyPropertyChanging e INotifyPropertyChanged"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new event arguments naming the changed property on each call, and runs only after
    ''' the field holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Not mapped to a column. It navigates through rReclamos, so the associated reclamo must be
    ''' set or loadable for this to return a value. ScaffoldColumn and UIHint ask a scaffolding UI
    ''' to show it as text.
    ''' </summary>
    <ScaffoldColumn(true), UIHint("Text")> Public ReadOnly Property idParte() As String
        get
            return rReclamos.idParte
        End get
    End Property

    ''' <summary>
    ''' Same navigation as idParte, returning the reclamo's titulo for display next to the
    ''' requisito.
    ''' </summary>
    <ScaffoldColumn(true), UIHint("Text")> Public ReadOnly Property tituloReclamo() As String
        get
            return rReclamos.titulo
        End get
    End Property
End Class
