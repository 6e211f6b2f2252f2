Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stPartidasParaEnviar")>  _
Public Class stPartidasParaEnviar
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _idPartidaSacada As System.Nullable(Of Integer)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _idAccion As System.Nullable(Of Byte)
	
	Private _resuelto As System.Nullable(Of Boolean)
	
	Private _stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
	
	Private _stDepositos As EntityRef(Of stDepositos)
	
	Private _stPartidas As EntityRef(Of stPartidas)
	
	Private _stTipoAccionRevision As EntityRef(Of stTipoAccionRevision)
	
	Public Sub New()
		MyBase.New
		Me._stEnvioCubiertas = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
		Me._stDepositos = New EntityRef(Of stDepositos)()
		Me._stPartidas = New EntityRef(Of stPartidas)()
		Me._stTipoAccionRevision = New EntityRef(Of stTipoAccionRevision)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As System.Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartidaSacada", DbType:="Int")>  _
	Public Property idPartidaSacada() As System.Nullable(Of Integer)
		Get
			Return Me._idPartidaSacada
		End Get
		Set
			If (Me._idPartidaSacada.Equals(value) = false) Then
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idPartidaSacada = value
				Me.SendPropertyChanged("idPartidaSacada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				If Me._stDepositos.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idDeposito = value
				Me.SendPropertyChanged("idDeposito")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="TinyInt")>  _
	Public Property idAccion() As System.Nullable(Of Byte)
		Get
			Return Me._idAccion
		End Get
		Set
			If (Me._idAccion.Equals(value) = false) Then
				If Me._stTipoAccionRevision.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idAccion = value
				Me.SendPropertyChanged("idAccion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_resuelto", DbType:="Bit")>  _
	Public Property resuelto() As System.Nullable(Of Boolean)
		Get
			Return Me._resuelto
		End Get
		Set
			If (Me._resuelto.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._resuelto = value
				Me.SendPropertyChanged("resuelto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidasParaEnviar_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="id", OtherKey:="idPartidasParaEnviar")>  _
	Public Property stEnvioCubiertas() As EntitySet(Of stEnvioCubiertas)
		Get
			Return Me._stEnvioCubiertas
		End Get
		Set
			Me._stEnvioCubiertas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stPartidasParaEnviar", Storage:="_stDepositos", ThisKey:="idDeposito", OtherKey:="idDeposito", IsForeignKey:=true)>  _
	Public Property stDepositos() As stDepositos
		Get
			Return Me._stDepositos.Entity
		End Get
		Set
			Dim previousValue As stDepositos = Me._stDepositos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stDepositos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stDepositos.Entity = Nothing
					previousValue.stPartidasParaEnviar.Remove(Me)
				End If
				Me._stDepositos.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stPartidasParaEnviar.Add(Me)
					Me._idDeposito = value.idDeposito
				Else
					Me._idDeposito = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stDepositos")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stPartidasParaEnviar", Storage:="_stPartidas", ThisKey:="idPartidaSacada", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas() As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stPartidas.Entity = Nothing
					previousValue.stPartidasParaEnviar.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stPartidasParaEnviar.Add(Me)
					Me._idPartidaSacada = value.id
				Else
					Me._idPartidaSacada = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stPartidas")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stPartidasParaEnviar", Storage:="_stTipoAccionRevision", ThisKey:="idAccion", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stTipoAccionRevision() As stTipoAccionRevision
		Get
			Return Me._stTipoAccionRevision.Entity
		End Get
		Set
			Dim previousValue As stTipoAccionRevision = Me._stTipoAccionRevision.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stTipoAccionRevision.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stTipoAccionRevision.Entity = Nothing
					previousValue.stPartidasParaEnviar.Remove(Me)
				End If
				Me._stTipoAccionRevision.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stPartidasParaEnviar.Add(Me)
					Me._idAccion = value.id
				Else
					Me._idAccion = CType(Nothing,Nullable(Of Byte))
				End If
				Me.SendPropertyChanged("stTipoAccionRevision")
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
	
	Private Sub attach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stPartidasParaEnviar = Me
	End Sub
	
	Private Sub detach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stPartidasParaEnviar = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stReajuste")>  _
Public Class stReajuste
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _preventivo As System.Nullable(Of Boolean)
	
	Private _idOrden As System.Nullable(Of Integer)
	
	Private _kmsCubierta As System.Nullable(Of Integer)
	
	Private _idPartida As System.Nullable(Of Integer)
	
	Private _stOrdenGomeria As EntityRef(Of stOrdenGomeria)
	
	Private _stPartidas As EntityRef(Of stPartidas)
	
	Public Sub New()
		MyBase.New
		Me._stOrdenGomeria = New EntityRef(Of stOrdenGomeria)()
		Me._stPartidas = New EntityRef(Of stPartidas)()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_preventivo", DbType:="Bit")>  _
	Public Property preventivo() As System.Nullable(Of Boolean)
		Get
			Return Me._preventivo
		End Get
		Set
			If (Me._preventivo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._preventivo = value
				Me.SendPropertyChanged("preventivo")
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
				If Me._stOrdenGomeria.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idOrden = value
				Me.SendPropertyChanged("idOrden")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCubierta", DbType:="Int")>  _
	Public Property kmsCubierta() As System.Nullable(Of Integer)
		Get
			Return Me._kmsCubierta
		End Get
		Set
			If (Me._kmsCubierta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsCubierta = value
				Me.SendPropertyChanged("kmsCubierta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")>  _
	Public Property idPartida() As System.Nullable(Of Integer)
		Get
			Return Me._idPartida
		End Get
		Set
			If (Me._idPartida.Equals(value) = false) Then
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idPartida = value
				Me.SendPropertyChanged("idPartida")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stReajuste", Storage:="_stOrdenGomeria", ThisKey:="idOrden", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stOrdenGomeria() As stOrdenGomeria
		Get
			Return Me._stOrdenGomeria.Entity
		End Get
		Set
			Dim previousValue As stOrdenGomeria = Me._stOrdenGomeria.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stOrdenGomeria.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stOrdenGomeria.Entity = Nothing
					previousValue.stReajuste.Remove(Me)
				End If
				Me._stOrdenGomeria.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stReajuste.Add(Me)
					Me._idOrden = value.id
				Else
					Me._idOrden = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stOrdenGomeria")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stReajuste", Storage:="_stPartidas", ThisKey:="idPartida", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas() As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._stPartidas.Entity = Nothing
					previousValue.stReajuste.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.stReajuste.Add(Me)
					Me._idPartida = value.id
				Else
					Me._idPartida = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stPartidas")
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
End Class
