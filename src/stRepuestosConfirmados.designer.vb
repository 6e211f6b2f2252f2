Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stRepuestosConfirmados")>  _
Public Class stRepuestosConfirmados
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idConfirmacion As Integer
	
	Private _idDetalle As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idUsuario As System.Nullable(Of Short)
	
	Private _idMotivo As System.Nullable(Of Short)
	
	Private _detalle As String
	
	Private _cant As System.Nullable(Of Integer)
	
	Private _accion As System.Nullable(Of Byte)
	
	Private _stRepuestosEnviados As EntitySet(Of stRepuestosEnviados)
	
	Private _stMotivos As EntityRef(Of stMotivos)
	
	Private _stTipoAccionRevision As EntityRef(Of stTipoAccionRevision)
	
	Private _tUsuario As EntityRef(Of tUsuario)
	
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
		MyBase.New
		Me._stRepuestosEnviados = New EntitySet(Of stRepuestosEnviados)(AddressOf Me.attach_stRepuestosEnviados, AddressOf Me.detach_stRepuestosEnviados)
		Me._stMotivos = New EntityRef(Of stMotivos)()
		Me._stTipoAccionRevision = New EntityRef(Of stTipoAccionRevision)()
		Me._tUsuario = New EntityRef(Of tUsuario)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idConfirmacion", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idConfirmacion() As Integer
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._idConfirmacion
		End Get
		Set
            If ((Me._idConfirmacion = value) = false) Then
                Me.SendPropertyChanging
				Me._idConfirmacion = value
                Me.SendPropertyChanged("idConfirmacion")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalle", DbType:="Int")>  _
    Public Property idDetalle() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idDetalle
        End Get
        Set
            If (Me._idDetalle.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idDetalle = value
                Me.SendPropertyChanged("idDetalle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
    Public Property fecha() As System.Nullable(Of Date)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._fecha
        End Get
        Set
            If (Me._fecha.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")>  _
    Public Property idUsuario() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idUsuario
        End Get
        Set
            If (Me._idUsuario.Equals(value) = False) Then
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuario = value
                Me.SendPropertyChanged("idUsuario")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivo", DbType:="SmallInt")>  _
    Public Property idMotivo() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idMotivo
        End Get
        Set
            If (Me._idMotivo.Equals(value) = False) Then
                If Me._stMotivos.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idMotivo = value
                Me.SendPropertyChanged("idMotivo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalle", DbType:="VarChar(200)")>  _
    Public Property detalle() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")>  _
    Public Property cant() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._cant
        End Get
        Set
            If (Me._cant.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._cant = value
                Me.SendPropertyChanged("cant")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_accion", DbType:="TinyInt")>  _
    Public Property accion() As System.Nullable(Of Byte)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._accion
        End Get
        Set
            If (Me._accion.Equals(value) = False) Then
                If Me._stTipoAccionRevision.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._accion = value
                Me.SendPropertyChanged("accion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosConfirmados_stRepuestosEnviados", Storage:="_stRepuestosEnviados", ThisKey:="idConfirmacion", OtherKey:="idConfirmacion")>  _
	Public Property stRepuestosEnviados() As EntitySet(Of stRepuestosEnviados)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._stRepuestosEnviados
        End Get
        Set
            Me._stRepuestosEnviados.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMotivos_stRepuestosConfirmados", Storage:="_stMotivos", ThisKey:="idMotivo", OtherKey:="idMotivo", IsForeignKey:=true)>  _
	Public Property stMotivos() As stMotivos
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._stMotivos.Entity
        End Get
        Set
            Dim previousValue As stMotivos = Me._stMotivos.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stMotivos.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stMotivos.Entity = Nothing
                    previousValue.stRepuestosConfirmados.Remove(Me)
                End If
                Me._stMotivos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stRepuestosConfirmados.Add(Me)
                    Me._idMotivo = value.idMotivo
                Else
                    Me._idMotivo = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("stMotivos")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stRepuestosConfirmados", Storage:="_stTipoAccionRevision", ThisKey:="accion", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stTipoAccionRevision() As stTipoAccionRevision
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._stTipoAccionRevision.Entity
        End Get
        Set
            Dim previousValue As stTipoAccionRevision = Me._stTipoAccionRevision.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stTipoAccionRevision.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stTipoAccionRevision.Entity = Nothing
                    previousValue.stRepuestosConfirmados.Remove(Me)
                End If
                Me._stTipoAccionRevision.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stRepuestosConfirmados.Add(Me)
                    Me._accion = value.id
                Else
                    Me._accion = CType(Nothing,Byte?)
                End If
                Me.SendPropertyChanged("stTipoAccionRevision")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stRepuestosConfirmados", Storage:="_tUsuario", ThisKey:="idUsuario", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._tUsuario.Entity
        End Get
        Set
            Dim previousValue As tUsuario = Me._tUsuario.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tUsuario.Entity = Nothing
                    previousValue.stRepuestosConfirmados.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stRepuestosConfirmados.Add(Me)
                    Me._idUsuario = value.idUser
                Else
                    Me._idUsuario = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_stRepuestosEnviados(ByVal entity As stRepuestosEnviados)
        Me.SendPropertyChanging
        entity.stRepuestosConfirmados = Me
    End Sub

    Private Sub detach_stRepuestosEnviados(ByVal entity As stRepuestosEnviados)
        Me.SendPropertyChanging
        entity.stRepuestosConfirmados = Nothing
    End Sub
End Class
