Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rAlertas")>  _
Public Class rAlertas
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idReclamo As System.Nullable(Of Integer)
	
	Private _desdeFecha As System.Nullable(Of Date)
	
	Private _hastaFecha As System.Nullable(Of Date)
	
	Private _Nota As String
	
	Private _rAlertasUsuarios As EntitySet(Of rAlertasUsuarios)
	
	Private _rReclamos As EntityRef(Of rReclamos)
	
	Public Sub New()
		MyBase.New
		Me._rAlertasUsuarios = New EntitySet(Of rAlertasUsuarios)(AddressOf Me.attach_rAlertasUsuarios, AddressOf Me.detach_rAlertasUsuarios)
		Me._rReclamos = New EntityRef(Of rReclamos)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idReclamo", DbType:="Int")>  _
	Public Property idReclamo() As System.Nullable(Of Integer)
		Get
			Return Me._idReclamo
		End Get
		Set
			If (Me._idReclamo.Equals(value) = false) Then
				If Me._rReclamos.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idReclamo = value
				Me.SendPropertyChanged("idReclamo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_desdeFecha", DbType:="SmallDateTime")>  _
	Public Property desdeFecha() As System.Nullable(Of Date)
		Get
			Return Me._desdeFecha
		End Get
		Set
			If (Me._desdeFecha.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._desdeFecha = value
				Me.SendPropertyChanged("desdeFecha")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_hastaFecha", DbType:="SmallDateTime")>  _
	Public Property hastaFecha() As System.Nullable(Of Date)
		Get
			Return Me._hastaFecha
		End Get
		Set
			If (Me._hastaFecha.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._hastaFecha = value
				Me.SendPropertyChanged("hastaFecha")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nota", DbType:="VarChar(500)")>  _
	Public Property Nota() As String
		Get
			Return Me._Nota
		End Get
		Set
			If (String.Equals(Me._Nota, value) = false) Then
				Me.SendPropertyChanging
				Me._Nota = value
				Me.SendPropertyChanged("Nota")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rAlertas_rAlertasUsuarios", Storage:="_rAlertasUsuarios", ThisKey:="id", OtherKey:="idAlerta")>  _
	Public Property rAlertasUsuarios() As EntitySet(Of rAlertasUsuarios)
		Get
			Return Me._rAlertasUsuarios
		End Get
		Set
			Me._rAlertasUsuarios.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rReclamos_rAlertas", Storage:="_rReclamos", ThisKey:="idReclamo", OtherKey:="idReclamo", IsForeignKey:=true)>  _
	Public Property rReclamos() As rReclamos
		Get
			Return Me._rReclamos.Entity
		End Get
		Set
			Dim previousValue As rReclamos = Me._rReclamos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._rReclamos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._rReclamos.Entity = Nothing
					previousValue.rAlertas.Remove(Me)
				End If
				Me._rReclamos.Entity = value
				If (Not (value) Is Nothing) Then
					value.rAlertas.Add(Me)
					Me._idReclamo = value.idReclamo
				Else
					Me._idReclamo = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("rReclamos")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_rAlertasUsuarios(ByVal entity As rAlertasUsuarios)
		Me.SendPropertyChanging
		entity.rAlertas = Me
	End Sub
	
	Private Sub detach_rAlertasUsuarios(ByVal entity As rAlertasUsuarios)
		Me.SendPropertyChanging
		entity.rAlertas = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rAlertasUsuarios")>  _
Public Class rAlertasUsuarios
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idUsuario As Short
	
	Private _idAlerta As Integer
	
	Private _rAlertas As EntityRef(Of rAlertas)
	
	Private _tUsuario As EntityRef(Of tUsuario)
	
	Public Sub New()
		MyBase.New
		Me._rAlertas = New EntityRef(Of rAlertas)
		Me._tUsuario = New EntityRef(Of tUsuario)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idUsuario() As Short
		Get
			Return Me._idUsuario
		End Get
		Set
			If ((Me._idUsuario = value)  _
						= false) Then
				If Me._tUsuario.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idUsuario = value
				Me.SendPropertyChanged("idUsuario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAlerta", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idAlerta() As Integer
		Get
			Return Me._idAlerta
		End Get
		Set
			If ((Me._idAlerta = value)  _
						= false) Then
				If Me._rAlertas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idAlerta = value
				Me.SendPropertyChanged("idAlerta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rAlertas_rAlertasUsuarios", Storage:="_rAlertas", ThisKey:="idAlerta", OtherKey:="id", IsForeignKey:=true, DeleteOnNull:=true, DeleteRule:="CASCADE")>  _
	Public Property rAlertas() As rAlertas
		Get
			Return Me._rAlertas.Entity
		End Get
		Set
			Dim previousValue As rAlertas = Me._rAlertas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._rAlertas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._rAlertas.Entity = Nothing
					previousValue.rAlertasUsuarios.Remove(Me)
				End If
				Me._rAlertas.Entity = value
				If (Not (value) Is Nothing) Then
					value.rAlertasUsuarios.Add(Me)
					Me._idAlerta = value.id
				Else
					Me._idAlerta = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("rAlertas")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_rAlertasUsuarios", Storage:="_tUsuario", ThisKey:="idUsuario", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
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
					previousValue.rAlertasUsuarios.Remove(Me)
				End If
				Me._tUsuario.Entity = value
				If (Not (value) Is Nothing) Then
					value.rAlertasUsuarios.Add(Me)
					Me._idUsuario = value.idUser
				Else
					Me._idUsuario = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("tUsuario")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rCiaDeSeguro")>  _
Public Class rCiaDeSeguro
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idCiaDeSeguro As Integer
	
	Private _idRecupero As Integer
	
	Private _rReclamos As EntityRef(Of rReclamos)
	
	Private _tCiaDeSeguro As EntityRef(Of tCiaDeSeguro)
	
	Public Sub New()
		MyBase.New
		Me._rReclamos = New EntityRef(Of rReclamos)
		Me._tCiaDeSeguro = New EntityRef(Of tCiaDeSeguro)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCiaDeSeguro", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idCiaDeSeguro() As Integer
		Get
			Return Me._idCiaDeSeguro
		End Get
		Set
			If ((Me._idCiaDeSeguro = value)  _
						= false) Then
				If Me._tCiaDeSeguro.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idCiaDeSeguro = value
				Me.SendPropertyChanged("idCiaDeSeguro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRecupero", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idRecupero() As Integer
		Get
			Return Me._idRecupero
		End Get
		Set
			If ((Me._idRecupero = value)  _
						= false) Then
				If Me._rReclamos.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idRecupero = value
				Me.SendPropertyChanged("idRecupero")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="rReclamos_rCiaDeSeguro", Storage:="_rReclamos", ThisKey:="idRecupero", OtherKey:="idReclamo", IsForeignKey:=true)>  _
	Public Property rReclamos() As rReclamos
		Get
			Return Me._rReclamos.Entity
		End Get
		Set
			Dim previousValue As rReclamos = Me._rReclamos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._rReclamos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._rReclamos.Entity = Nothing
					previousValue.rCiaDeSeguro.Remove(Me)
				End If
				Me._rReclamos.Entity = value
				If (Not (value) Is Nothing) Then
					value.rCiaDeSeguro.Add(Me)
					Me._idRecupero = value.idReclamo
				Else
					Me._idRecupero = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("rReclamos")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCiaDeSeguro_rCiaDeSeguro", Storage:="_tCiaDeSeguro", ThisKey:="idCiaDeSeguro", OtherKey:="idCiaDeSeguro", IsForeignKey:=true)>  _
	Public Property tCiaDeSeguro() As tCiaDeSeguro
		Get
			Return Me._tCiaDeSeguro.Entity
		End Get
		Set
			Dim previousValue As tCiaDeSeguro = Me._tCiaDeSeguro.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tCiaDeSeguro.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tCiaDeSeguro.Entity = Nothing
					previousValue.rCiaDeSeguro.Remove(Me)
				End If
				Me._tCiaDeSeguro.Entity = value
				If (Not (value) Is Nothing) Then
					value.rCiaDeSeguro.Add(Me)
					Me._idCiaDeSeguro = value.idCiaDeSeguro
				Else
					Me._idCiaDeSeguro = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("tCiaDeSeguro")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
