' Maps one row of dbo.mVtv for LINQ to SQL, with an id that the database generates on insert and
' change notifications that let a DataContext track edits. Every column setter follows one
' pattern. It compares the new value with the old one, raises PropertyChanging, writes the field
' and raises PropertyChanged with the property name, doing nothing when the value is unchanged.
' Two nullable keys, idOrden and idMotivoRechazo, pair with the association properties mOrden and
' mVTVMotivosRechazos. Once either association holds an entity, its key can only change through
' the association, which also moves this row between the related entities' mVtv collections.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mVtv")>  _
Public Class mVtv
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is sent on every PropertyChanging, so those
    ''' handlers cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' _id is filled from the database after insert. For a new, unsaved row it stays 0 unless
    ''' something sets it.
    ''' </summary>
    Private _id As Integer
    
    ''' <summary>
    ''' _idCoche has no association in this class, so its setter never throws. The same holds for
    ''' _idUsuarioTraslado and _idMecanico.
    ''' </summary>
    Private _idCoche As System.Nullable(Of Integer)
    
    Private _fechaVenc As System.Nullable(Of Date)
    
    Private _fechaTurno As System.Nullable(Of Date)
    
    Private _idUsuarioTraslado As System.Nullable(Of Short)
    
    Private _idOrden As System.Nullable(Of Integer)
    
    Private _idMecanico As System.Nullable(Of Short)
    
    ''' <summary>
    ''' _estado maps to TinyInt, so any Byte from 0 to 255 fits. The setter puts no narrower range
    ''' on it.
    ''' </summary>
    Private _estado As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' The String fields may hold Nothing. The VarChar lengths in the mappings below are not
    ''' checked by the setters.
    ''' </summary>
    Private _nroInspeccion As String
    
    Private _nroOblea As String
    
    Private _idMotivoRechazo As System.Nullable(Of Short)
    
    Private _observaciones As String
    
    Private _observacionesRechazo As String
    
    Private _fechaProxVenc As System.Nullable(Of Date)
    
    Private _codigoQR As String
    
    ''' <summary>
    ''' Each EntityRef holds the related entity for one nullable key. Its HasLoadedOrAssignedValue
    ''' flag decides whether that key may still be set directly.
    ''' </summary>
    Private _mOrden As EntityRef(Of mOrden)
    
    Private _mVTVMotivosRechazos As EntityRef(Of mVTVMotivosRechazos)
    
    Public Sub New()
        MyBase.New
        ' Default EntityRef values hold no entity and report HasLoadedOrAssignedValue false.
        ' idOrden and idMotivoRechazo are therefore writable until an association is loaded or
        ' assigned.
        Me._mOrden = CType(Nothing,EntityRef(Of mOrden))
        Me._mVTVMotivosRechazos = CType(Nothing,EntityRef(Of mVTVMotivosRechazos))
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns id when the row is inserted,
    ''' and the generated value is copied back into _id afterwards. Read id after the insert rather
    ''' than relying on a value set before it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' No foreign key guard here, since id is this table's own key and no association uses
            ' it as ThisKey.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")>  _
    Public Property idCoche() As System.Nullable(Of Integer)
        Get
            Return Me._idCoche
        End Get
        Set
            ' Nullable Equals compares both presence and value. Clearing an already empty idCoche
            ' raises nothing, but changing an empty value to 5, or 5 to empty, raises both events.
            If (Me._idCoche.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idCoche = value
                Me.SendPropertyChanged("idCoche")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallDateTime keeps only whole minutes, so seconds assigned here do not survive a save and
    ''' reload.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaVenc", DbType:="SmallDateTime")>  _
    Public Property fechaVenc() As System.Nullable(Of Date)
        Get
            Return Me._fechaVenc
        End Get
        Set
            If (Me._fechaVenc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaVenc = value
                Me.SendPropertyChanged("fechaVenc")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaTurno", DbType:="SmallDateTime")>  _
    Public Property fechaTurno() As System.Nullable(Of Date)
        Get
            Return Me._fechaTurno
        End Get
        Set
            If (Me._fechaTurno.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaTurno = value
                Me.SendPropertyChanged("fechaTurno")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioTraslado", DbType:="SmallInt")>  _
    Public Property idUsuarioTraslado() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioTraslado
        End Get
        Set
            If (Me._idUsuarioTraslado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioTraslado = value
                Me.SendPropertyChanged("idUsuarioTraslado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
    Public Property idOrden() As System.Nullable(Of Integer)
        Get
            Return Me._idOrden
        End Get
        Set
            If (Me._idOrden.Equals(value) = false) Then
                ' If mOrden is already loaded or assigned, a direct key change would disagree with
                ' the held entity, so the exception stops it. Assign mOrden instead.
                If Me._mOrden.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idOrden = value
                Me.SendPropertyChanged("idOrden")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
    Public Property idMecanico() As System.Nullable(Of Short)
        Get
            Return Me._idMecanico
        End Get
        Set
            If (Me._idMecanico.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idMecanico = value
                Me.SendPropertyChanged("idMecanico")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_estado", DbType:="TinyInt")>  _
    Public Property estado() As System.Nullable(Of Byte)
        Get
            Return Me._estado
        End Get
        Set
            If (Me._estado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._estado = value
                Me.SendPropertyChanged("estado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroInspeccion", DbType:="VarChar(100)")>  _
    Public Property nroInspeccion() As String
        Get
            Return Me._nroInspeccion
        End Get
        Set
            ' String.Equals counts two Nothing values as equal but Nothing and an empty string as
            ' different. Replacing Nothing with an empty string raises both events and marks the
            ' row changed.
            If (String.Equals(Me._nroInspeccion, value) = false) Then
                Me.SendPropertyChanging
                Me._nroInspeccion = value
                Me.SendPropertyChanged("nroInspeccion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroOblea", DbType:="VarChar(100)")>  _
    Public Property nroOblea() As String
        Get
            Return Me._nroOblea
        End Get
        Set
            If (String.Equals(Me._nroOblea, value) = false) Then
                Me.SendPropertyChanging
                Me._nroOblea = value
                Me.SendPropertyChanged("nroOblea")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivoRechazo", DbType:="SmallInt")>  _
    Public Property idMotivoRechazo() As System.Nullable(Of Short)
        Get
            Return Me._idMotivoRechazo
        End Get
        Set
            If (Me._idMotivoRechazo.Equals(value) = false) Then
                ' Same guard as idOrden, tied to the mVTVMotivosRechazos reference. With no reason
                ' entity attached, idMotivoRechazo can be set or cleared freely.
                If Me._mVTVMotivosRechazos.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idMotivoRechazo = value
                Me.SendPropertyChanged("idMotivoRechazo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observaciones", DbType:="VarChar(500)")>  _
    Public Property observaciones() As String
        Get
            Return Me._observaciones
        End Get
        Set
            ' Observation texts are compared with ordinal, case-sensitive equality. Changing only
            ' the letter case of the text still counts as an edit and raises both events.
            If (String.Equals(Me._observaciones, value) = false) Then
                Me.SendPropertyChanging
                Me._observaciones = value
                Me.SendPropertyChanged("observaciones")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_observacionesRechazo", DbType:="VarChar(500)")>  _
    Public Property observacionesRechazo() As String
        Get
            Return Me._observacionesRechazo
        End Get
        Set
            If (String.Equals(Me._observacionesRechazo, value) = false) Then
                Me.SendPropertyChanging
                Me._observacionesRechazo = value
                Me.SendPropertyChanged("observacionesRechazo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaProxVenc", DbType:="SmallDateTime")>  _
    Public Property fechaProxVenc() As System.Nullable(Of Date)
        Get
            Return Me._fechaProxVenc
        End Get
        Set
            If (Me._fechaProxVenc.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaProxVenc = value
                Me.SendPropertyChanged("fechaProxVenc")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codigoQR", DbType:="VarChar(2000)")>  _
    Public Property codigoQR() As String
        Get
            Return Me._codigoQR
        End Get
        Set
            ' codigoQR is mapped to the widest text column here, at 2000 characters. Like the
            ' other strings, it is compared case-sensitively and stored without a length check.
            If (String.Equals(Me._codigoQR, value) = false) Then
                Me.SendPropertyChanging
                Me._codigoQR = value
                Me.SendPropertyChanged("codigoQR")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrden_mVtv", Storage:="_mOrden", ThisKey:="idOrden", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mOrden() As mOrden
        Get
            Return Me._mOrden.Entity
        End Get
        Set
            Dim previousValue As mOrden = Me._mOrden.Entity
            ' The body runs when the entity changes, or when the reference was never loaded or
            ' assigned. So even a first assignment equal to the current entity sets the EntityRef,
            ' after which the idOrden setter throws.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mOrden.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row leaves the old order's mVtv
                    ' collection, so during that removal this row no longer points at the old
                    ' order.
                    Me._mOrden.Entity = Nothing
                    previousValue.mVtv.Remove(Me)
                End If
                Me._mOrden.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mVtv.Add(Me)
                    ' _idOrden is written directly because the idOrden setter would now throw.
                    ' Only an mOrden change is announced, none for idOrden.
                    Me._idOrden = value.id
                Else
                    ' Detaching leaves idOrden with no value, matching its nullable column.
                    Me._idOrden = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("mOrden")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mVTVMotivosRechazos_mVtv", Storage:="_mVTVMotivosRechazos", ThisKey:="idMotivoRechazo", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mVTVMotivosRechazos() As mVTVMotivosRechazos
        Get
            Return Me._mVTVMotivosRechazos.Entity
        End Get
        Set
            Dim previousValue As mVTVMotivosRechazos = Me._mVTVMotivosRechazos.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mVTVMotivosRechazos.HasLoadedOrAssignedValue = false)) Then
                ' Same sequence as mOrden: announce the change, unlink from the old reason's mVtv
                ' collection, link into the new one, then copy its id or clear the key.
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mVTVMotivosRechazos.Entity = Nothing
                    previousValue.mVtv.Remove(Me)
                End If
                Me._mVTVMotivosRechazos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mVtv.Add(Me)
                    Me._idMotivoRechazo = value.id
                Else
                    ' Assigning Nothing clears idMotivoRechazo to no value rather than to 0.
                    Me._idMotivoRechazo = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("mVTVMotivosRechazos")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' PropertyChangingEvent is the hidden field behind the event. When nothing subscribes,
            ' the raise is skipped.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Skipping the raise with no subscriber avoids building a new
            ' PropertyChangedEventArgs. Each call carries the name passed by the setter, including
            ' the association names mOrden and mVTVMotivosRechazos.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
