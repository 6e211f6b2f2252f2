Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tPermisos")>  _
Public Class tPermisos
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _idPermiso As Integer

	Private _idAccion As System.Nullable(Of Integer)

	Private _idUsuario As System.Nullable(Of Short)

	Private _idEtapa As System.Nullable(Of Integer)

	Private _idDeposito As System.Nullable(Of Short)

	Private _idDepositoEnvioCubierta As System.Nullable(Of Short)

	Private _idCabecera As System.Nullable(Of Short)

	Private _tAcciones As EntityRef(Of tAcciones)

	Private _tUsuario As EntityRef(Of tUsuario)

	Public Sub New()
		MyBase.New
		Me._tAcciones = CType(Nothing, EntityRef(Of tAcciones))
		Me._tUsuario = CType(Nothing, EntityRef(Of tUsuario))
	End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPermiso", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idPermiso() As Integer
        Get
            Return Me._idPermiso
        End Get
        Set(ByVal value As Integer)
            If ((Me._idPermiso = value)  _
                = false) Then
                Me.SendPropertyChanging
                Me._idPermiso = value
                Me.SendPropertyChanged("idPermiso")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="Int")>  _
	Public Property idAccion() As System.Nullable(Of Integer)
        Get
            Return Me._idAccion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idAccion.Equals(value) = false) Then
                If Me._tAcciones.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idAccion = value
                Me.SendPropertyChanged("idAccion")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")>  _
	Public Property idUsuario() As System.Nullable(Of Short)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idUsuario.Equals(value) = false) Then
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuario = value
                Me.SendPropertyChanged("idUsuario")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEtapa", DbType:="Int")>  _
	Public Property idEtapa() As System.Nullable(Of Integer)
        Get
            Return Me._idEtapa
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idEtapa.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idEtapa = value
                Me.SendPropertyChanged("idEtapa")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="SmallInt")>  _
	Public Property idDeposito() As System.Nullable(Of Short)
        Get
            Return Me._idDeposito
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idDeposito.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idDeposito = value
                Me.SendPropertyChanged("idDeposito")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDepositoEnvioCubierta", DbType:="SmallInt")>  _
	Public Property idDepositoEnvioCubierta() As System.Nullable(Of Short)
        Get
            Return Me._idDepositoEnvioCubierta
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idDepositoEnvioCubierta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idDepositoEnvioCubierta = value
                Me.SendPropertyChanged("idDepositoEnvioCubierta")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As System.Nullable(Of Short)
        Get
            Return Me._idCabecera
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._idCabecera.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idCabecera = value
                Me.SendPropertyChanged("idCabecera")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tAcciones_tPermisos", Storage:="_tAcciones", ThisKey:="idAccion", OtherKey:="idAccion", IsForeignKey:=true)>  _
	Public Property tAcciones() As tAcciones
        Get
            Return Me._tAcciones.Entity
        End Get
        Set(ByVal value As tAcciones)
            Dim previousValue As tAcciones = Me._tAcciones.Entity
            If ((Object.Equals(previousValue, value)  _
                = false) OrElse (Me._tAcciones.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tAcciones.Entity = Nothing
                    previousValue.tPermisos.Remove(Me)
                End If
                Me._tAcciones.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tPermisos.Add(Me)
                    Me._idAccion = value.idAccion
                Else
                    Me._idAccion = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("tAcciones")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_tPermisos", Storage:="_tUsuario", ThisKey:="idUsuario", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
        Get
            Return Me._tUsuario.Entity
        End Get
        Set(ByVal value As tUsuario)
            Dim previousValue As tUsuario = Me._tUsuario.Entity
            If ((Object.Equals(previousValue, value)  _
                = false) OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tUsuario.Entity = Nothing
                    previousValue.tPermisos.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tPermisos.Add(Me)
                    Me._idUsuario = value.idUser
                Else
                    Me._idUsuario = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging() 
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tPoliza")>  _
Public Class tPoliza
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idPoliza As Integer
	
	Private _idLinea As System.Nullable(Of Integer)
	
	Private _NumeroPoliza As String
	
	Private _FechaDesde As System.Nullable(Of Date)
	
	Private _FechaHasta As System.Nullable(Of Date)
	
	Private _idCiaDeSeguro As System.Nullable(Of Integer)

	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPoliza", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set(ByVal value As Integer)
            If ((Me._idPoliza = value)  _
                = false) Then
                Me.SendPropertyChanging
                Me._idPoliza = value
                Me.SendPropertyChanged("idPoliza")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="Int")>  _
	Public Property idLinea() As System.Nullable(Of Integer)
        Get
            Return Me._idLinea
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idLinea.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idLinea = value
                Me.SendPropertyChanged("idLinea")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumeroPoliza", DbType:="VarChar(20)")>  _
	Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._NumeroPoliza, value) = false) Then
                Me.SendPropertyChanging
                Me._NumeroPoliza = value
                Me.SendPropertyChanged("NumeroPoliza")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaDesde", DbType:="SmallDateTime")>  _
	Public Property FechaDesde() As System.Nullable(Of Date)
        Get
            Return Me._FechaDesde
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._FechaDesde.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FechaDesde = value
                Me.SendPropertyChanged("FechaDesde")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaHasta", DbType:="SmallDateTime")>  _
	Public Property FechaHasta() As System.Nullable(Of Date)
        Get
            Return Me._FechaHasta
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._FechaHasta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FechaHasta = value
                Me.SendPropertyChanged("FechaHasta")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCiaDeSeguro", DbType:="Int")>  _
	Public Property idCiaDeSeguro() As System.Nullable(Of Integer)
        Get
            Return Me._idCiaDeSeguro
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idCiaDeSeguro.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idCiaDeSeguro = value
                Me.SendPropertyChanged("idCiaDeSeguro")
            End If
        End Set
    End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging() 
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tRequisitos")>  _
Public Class tRequisitos
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idRequisito As Integer
	
	Private _Requisito As String
	
	Private _idTipoReclamo As System.Nullable(Of Byte)
	
	Private _Tipo As String
	
	Private _rRequisitos As EntitySet(Of rRequisitos)
	
	Private _tTipoReclamo As EntityRef(Of tTipoReclamo)

	Public Sub New()
		MyBase.New
		Me._rRequisitos = New EntitySet(Of rRequisitos)(AddressOf Me.attach_rRequisitos, AddressOf Me.detach_rRequisitos)
		Me._tTipoReclamo = CType(Nothing, EntityRef(Of tTipoReclamo))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRequisito", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idRequisito() As Integer
        Get
            Return Me._idRequisito
        End Get
        Set(ByVal value As Integer)
            If ((Me._idRequisito = value)  _
                = false) Then
                Me.SendPropertyChanging
                Me._idRequisito = value
                Me.SendPropertyChanged("idRequisito")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Requisito", DbType:="VarChar(100)")>  _
	Public Property Requisito() As String
        Get
            Return Me._Requisito
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Requisito, value) = false) Then
                Me.SendPropertyChanging
                Me._Requisito = value
                Me.SendPropertyChanged("Requisito")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoReclamo", DbType:="TinyInt")>  _
	Public Property idTipoReclamo() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoReclamo
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._idTipoReclamo.Equals(value) = false) Then
                If Me._tTipoReclamo.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idTipoReclamo = value
                Me.SendPropertyChanged("idTipoReclamo")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tipo", DbType:="VarChar(10)")>  _
	Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Tipo, value) = false) Then
                Me.SendPropertyChanging
                Me._Tipo = value
                Me.SendPropertyChanged("Tipo")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tRequisitos_rRequisitos", Storage:="_rRequisitos", ThisKey:="idRequisito", OtherKey:="idRequisito")>  _
	Public Property rRequisitos() As EntitySet(Of rRequisitos)
        Get
            Return Me._rRequisitos
        End Get
        Set(ByVal value As EntitySet(Of rRequisitos))
            Me._rRequisitos.Assign(value)
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tTipoReclamo_tRequisitos", Storage:="_tTipoReclamo", ThisKey:="idTipoReclamo", OtherKey:="idTipoReclamo", IsForeignKey:=true)>  _
	Public Property tTipoReclamo() As tTipoReclamo
        Get
            Return Me._tTipoReclamo.Entity
        End Get
        Set(ByVal value As tTipoReclamo)
            Dim previousValue As tTipoReclamo = Me._tTipoReclamo.Entity
            If ((Object.Equals(previousValue, value)  _
                = false) OrElse (Me._tTipoReclamo.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tTipoReclamo.Entity = Nothing
                    previousValue.tRequisitos.Remove(Me)
                End If
                Me._tTipoReclamo.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tRequisitos.Add(Me)
                    Me._idTipoReclamo = value.idTipoReclamo
                Else
                    Me._idTipoReclamo = CType(Nothing,Byte?)
                End If
                Me.SendPropertyChanged("tTipoReclamo")
            End If
        End Set
    End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging() 
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_rRequisitos(ByVal entity As rRequisitos) 
		Me.SendPropertyChanging
		entity.tRequisitos = Me
	End Sub
	
	Private Sub detach_rRequisitos(ByVal entity As rRequisitos) 
		Me.SendPropertyChanging
		entity.tRequisitos = Nothing
	End Sub
	
End Class
