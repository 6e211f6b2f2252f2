Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stRepuestosEnviados")>  _
Public Class stRepuestosEnviados
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _fechaEnvioProveedor As System.Nullable(Of Date)
	
	Private _idConfirmacion As System.Nullable(Of Integer)
	
	Private _idProveedor As System.Nullable(Of Short)
	
	Private _cantEnviadaProveedor As System.Nullable(Of Short)
	
	Private _idUsuarioEnvioProv As System.Nullable(Of Short)
	
	Private _esReclamo As System.Nullable(Of Boolean)
	
	Private _obsEnvio As String
	
	Private _idImpresion As System.Nullable(Of Integer)
	
	Private _fechaDevolucion As System.Nullable(Of Date)
	
	Private _idUsuarioRecibio As System.Nullable(Of Integer)
	
	Private _obsRecepcion As String
	
	Private _cantDesechada As System.Nullable(Of Integer)
	
	Private _cantReingresada As System.Nullable(Of Integer)
	
	Private _idRemitoRecepcion As System.Nullable(Of Integer)
	
	Private _precio As System.Nullable(Of Decimal)
	
	Private _nroComprobante As String
	
	Private _stRepuestosRecibidos As EntitySet(Of stRepuestosRecibidos)
	
	Private _stRepuestosConfirmados As EntityRef(Of stRepuestosConfirmados)
	
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Public Sub New()
		MyBase.New
		Me._stRepuestosRecibidos = New EntitySet(Of stRepuestosRecibidos)(AddressOf Me.attach_stRepuestosRecibidos, AddressOf Me.detach_stRepuestosRecibidos)
		Me._stRepuestosConfirmados = New EntityRef(Of stRepuestosConfirmados)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._id
		End Get
		Set
            If ((Me._id = value) = false) Then
                Me.SendPropertyChanging
				Me._id = value
                Me.SendPropertyChanged("id")
            End If
		End Set
	End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaEnvioProveedor", DbType:="SmallDateTime")>  _
    Public Property fechaEnvioProveedor() As System.Nullable(Of Date)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._fechaEnvioProveedor
        End Get
        Set
            If (Me._fechaEnvioProveedor.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._fechaEnvioProveedor = value
                Me.SendPropertyChanged("fechaEnvioProveedor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idConfirmacion", DbType:="Int")>
    Public Property idConfirmacion() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idConfirmacion
        End Get
        Set
            If (Me._idConfirmacion.Equals(value) = False) Then
                If Me._stRepuestosConfirmados.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idConfirmacion = value
                Me.SendPropertyChanged("idConfirmacion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idProveedor", DbType:="SmallInt")>  _
    Public Property idProveedor() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idProveedor
        End Get
        Set
            If (Me._idProveedor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idProveedor = value
                Me.SendPropertyChanged("idProveedor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantEnviadaProveedor", DbType:="SmallInt")>
    Public Property cantEnviadaProveedor() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._cantEnviadaProveedor
        End Get
        Set
            If (Me._cantEnviadaProveedor.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cantEnviadaProveedor = value
                Me.SendPropertyChanged("cantEnviadaProveedor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioEnvioProv", DbType:="SmallInt")>  _
    Public Property idUsuarioEnvioProv() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idUsuarioEnvioProv
        End Get
        Set
            If (Me._idUsuarioEnvioProv.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idUsuarioEnvioProv = value
                Me.SendPropertyChanged("idUsuarioEnvioProv")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_esReclamo", DbType:="Bit")>  _
    Public Property esReclamo() As System.Nullable(Of Boolean)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._esReclamo
        End Get
        Set
            If (Me._esReclamo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._esReclamo = value
                Me.SendPropertyChanged("esReclamo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsEnvio", DbType:="VarChar(500)")>
    Public Property obsEnvio() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._obsEnvio
        End Get
        Set
            If (String.Equals(Me._obsEnvio, value) = False) Then
                Me.SendPropertyChanging()
                Me._obsEnvio = value
                Me.SendPropertyChanged("obsEnvio")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idImpresion", DbType:="Int")>  _
    Public Property idImpresion() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idImpresion
        End Get
        Set
            If (Me._idImpresion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idImpresion = value
                Me.SendPropertyChanged("idImpresion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaDevolucion", DbType:="SmallDateTime")>  _
    Public Property fechaDevolucion() As System.Nullable(Of Date)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._fechaDevolucion
        End Get
        Set
            If (Me._fechaDevolucion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fechaDevolucion = value
                Me.SendPropertyChanged("fechaDevolucion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioRecibio", DbType:="Int")>  _
    Public Property idUsuarioRecibio() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idUsuarioRecibio
        End Get
        Set
            If (Me._idUsuarioRecibio.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idUsuarioRecibio = value
                Me.SendPropertyChanged("idUsuarioRecibio")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsRecepcion", DbType:="VarChar(500)")>
    Public Property obsRecepcion() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._obsRecepcion
        End Get
        Set
            If (String.Equals(Me._obsRecepcion, value) = False) Then
                Me.SendPropertyChanging()
                Me._obsRecepcion = value
                Me.SendPropertyChanged("obsRecepcion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantDesechada", DbType:="Int")>  _
    Public Property cantDesechada() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._cantDesechada
        End Get
        Set
            If (Me._cantDesechada.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cantDesechada = value
                Me.SendPropertyChanged("cantDesechada")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantReingresada", DbType:="Int")>  _
    Public Property cantReingresada() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._cantReingresada
        End Get
        Set
            If (Me._cantReingresada.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cantReingresada = value
                Me.SendPropertyChanged("cantReingresada")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRemitoRecepcion", DbType:="Int")>  _
    Public Property idRemitoRecepcion() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._idRemitoRecepcion
        End Get
        Set
            If (Me._idRemitoRecepcion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idRemitoRecepcion = value
                Me.SendPropertyChanged("idRemitoRecepcion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precio", DbType:="Decimal(18,2)")>
    Public Property precio() As System.Nullable(Of Decimal)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._precio
        End Get
        Set
            If (Me._precio.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._precio = value
                Me.SendPropertyChanged("precio")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroComprobante", DbType:="VarChar(50)")>
    Public Property nroComprobante() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._nroComprobante
        End Get
        Set
            If (String.Equals(Me._nroComprobante, value) = False) Then
                Me.SendPropertyChanging()
                Me._nroComprobante = value
                Me.SendPropertyChanged("nroComprobante")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosEnviados_stRepuestosRecibidos", Storage:="_stRepuestosRecibidos", ThisKey:="id", OtherKey:="idEnvio")>  _
	Public Property stRepuestosRecibidos() As EntitySet(Of stRepuestosRecibidos)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._stRepuestosRecibidos
        End Get
        Set
            Me._stRepuestosRecibidos.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosConfirmados_stRepuestosEnviados", Storage:="_stRepuestosConfirmados", ThisKey:="idConfirmacion", OtherKey:="idConfirmacion", IsForeignKey:=true)>
    Public Property stRepuestosConfirmados() As stRepuestosConfirmados
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Get
            Return Me._stRepuestosConfirmados.Entity
        End Get
        Set
            Dim previousValue As stRepuestosConfirmados = Me._stRepuestosConfirmados.Entity
            If ((Object.Equals(previousValue, value) = false) OrElse (Me._stRepuestosConfirmados.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._stRepuestosConfirmados.Entity = Nothing
                    previousValue.stRepuestosEnviados.Remove(Me)
                End If
                Me._stRepuestosConfirmados.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stRepuestosEnviados.Add(Me)
                    Me._idConfirmacion = value.idConfirmacion
                Else
                    Me._idConfirmacion = CType(Nothing, Integer?)
                End If
                Me.SendPropertyChanged("stRepuestosConfirmados")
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

    Private Sub attach_stRepuestosRecibidos(ByVal entity As stRepuestosRecibidos)
        Me.SendPropertyChanging
        entity.stRepuestosEnviados = Me
    End Sub

    Private Sub detach_stRepuestosRecibidos(ByVal entity As stRepuestosRecibidos)
        Me.SendPropertyChanging
        entity.stRepuestosEnviados = Nothing
    End Sub
End Class
