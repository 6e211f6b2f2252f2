Option Strict On
Option Explicit On


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stMedicionProfundidad")>  _
Public Class stMedicionProfundidad
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idDetalleOrden As System.Nullable(Of Integer)
	
	Private _medicion As System.Nullable(Of Decimal)
	
	Private _kms As System.Nullable(Of Integer)
	
	Private _idPartida As System.Nullable(Of Integer)
	
	Private _tipoMedicion As System.Nullable(Of Byte)
	
	Private _idDeposito As System.Nullable(Of Integer)
	
	Private _idInconveniente As System.Nullable(Of Byte)
	
	Private _idEnvio As System.Nullable(Of Integer)
	
	Private _idEstado As System.Nullable(Of Short)
	
	Private _prTipoInconveniente As System.Data.Linq.EntityRef(Of prTipoInconveniente)
	
	Private _stDepositos As System.Data.Linq.EntityRef(Of stDepositos)
	
	Private _stEnvioCubiertas As System.Data.Linq.EntityRef(Of stEnvioCubiertas)
	
	Private _stMedicionProfundidadTipo As System.Data.Linq.EntityRef(Of stMedicionProfundidadTipo)
	
	Private _stOrdenGomeriaDetalle As System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle)
	
	Private _stPartidas As System.Data.Linq.EntityRef(Of stPartidas)
	
	Public Sub New()
		MyBase.New
		Me._prTipoInconveniente = CType(Nothing,System.Data.Linq.EntityRef(Of prTipoInconveniente))
		Me._stDepositos = CType(Nothing,System.Data.Linq.EntityRef(Of stDepositos))
		Me._stEnvioCubiertas = CType(Nothing,System.Data.Linq.EntityRef(Of stEnvioCubiertas))
		Me._stMedicionProfundidadTipo = CType(Nothing,System.Data.Linq.EntityRef(Of stMedicionProfundidadTipo))
		Me._stOrdenGomeriaDetalle = CType(Nothing,System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle))
		Me._stPartidas = CType(Nothing,System.Data.Linq.EntityRef(Of stPartidas))
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalleOrden", DbType:="Int")>  _
	Public Property idDetalleOrden() As System.Nullable(Of Integer)
		Get
			Return Me._idDetalleOrden
		End Get
		Set
			If (Me._idDetalleOrden.Equals(value) = false) Then
				If Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idDetalleOrden = value
				Me.SendPropertyChanged("idDetalleOrden")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_medicion", DbType:="Decimal(18,2)")>  _
	Public Property medicion() As System.Nullable(Of Decimal)
		Get
			Return Me._medicion
		End Get
		Set
			If (Me._medicion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._medicion = value
				Me.SendPropertyChanged("medicion")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kms", DbType:="Int")>  _
	Public Property kms() As System.Nullable(Of Integer)
		Get
			Return Me._kms
		End Get
		Set
			If (Me._kms.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kms = value
				Me.SendPropertyChanged("kms")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")>  _
	Public Property idPartida() As System.Nullable(Of Integer)
		Get
			Return Me._idPartida
		End Get
		Set
			If (Me._idPartida.Equals(value) = false) Then
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idPartida = value
				Me.SendPropertyChanged("idPartida")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoMedicion", DbType:="TinyInt")>  _
	Public Property tipoMedicion() As System.Nullable(Of Byte)
		Get
			Return Me._tipoMedicion
		End Get
		Set
			If (Me._tipoMedicion.Equals(value) = false) Then
				If Me._stMedicionProfundidadTipo.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._tipoMedicion = value
				Me.SendPropertyChanged("tipoMedicion")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int")>  _
	Public Property idDeposito() As System.Nullable(Of Integer)
		Get
			Return Me._idDeposito
		End Get
		Set
			If (Me._idDeposito.Equals(value) = false) Then
				If Me._stDepositos.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idDeposito = value
				Me.SendPropertyChanged("idDeposito")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idInconveniente", DbType:="TinyInt")>  _
	Public Property idInconveniente() As System.Nullable(Of Byte)
		Get
			Return Me._idInconveniente
		End Get
		Set
			If (Me._idInconveniente.Equals(value) = false) Then
				If Me._prTipoInconveniente.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idInconveniente = value
				Me.SendPropertyChanged("idInconveniente")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEnvio", DbType:="Int")>  _
	Public Property idEnvio() As System.Nullable(Of Integer)
		Get
			Return Me._idEnvio
		End Get
		Set
			If (Me._idEnvio.Equals(value) = false) Then
				If Me._stEnvioCubiertas.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idEnvio = value
				Me.SendPropertyChanged("idEnvio")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstado", DbType:="SmallInt")>  _
	Public Property idEstado() As System.Nullable(Of Short)
		Get
			Return Me._idEstado
		End Get
		Set
			If (Me._idEstado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idEstado = value
				Me.SendPropertyChanged("idEstado")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoInconveniente_stMedicionProfundidad", Storage:="_prTipoInconveniente", ThisKey:="idInconveniente", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property prTipoInconveniente() As prTipoInconveniente
		Get
			Return Me._prTipoInconveniente.Entity
		End Get
		Set
			Dim previousValue As prTipoInconveniente = Me._prTipoInconveniente.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._prTipoInconveniente.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._prTipoInconveniente.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._prTipoInconveniente.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._idInconveniente = CType(value.id,System.Nullable(Of Byte))
				Else
					Me._idInconveniente = CType(Nothing,System.Nullable(Of Byte))
				End If
				Me.SendPropertyChanged("prTipoInconveniente")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMedicionProfundidad", Storage:="_stDepositos", ThisKey:="idDeposito", OtherKey:="idDeposito", IsForeignKey:=true)>  _
	Public Property stDepositos() As stDepositos
		Get
			Return Me._stDepositos.Entity
		End Get
		Set
			Dim previousValue As stDepositos = Me._stDepositos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stDepositos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stDepositos.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._stDepositos.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._idDeposito = CType(value.idDeposito,System.Nullable(Of Integer))
				Else
					Me._idDeposito = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stDepositos")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stEnvioCubiertas_stMedicionProfundidad", Storage:="_stEnvioCubiertas", ThisKey:="idEnvio", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stEnvioCubiertas() As stEnvioCubiertas
		Get
			Return Me._stEnvioCubiertas.Entity
		End Get
		Set
			Dim previousValue As stEnvioCubiertas = Me._stEnvioCubiertas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stEnvioCubiertas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stEnvioCubiertas.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._stEnvioCubiertas.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._idEnvio = CType(value.id,System.Nullable(Of Integer))
				Else
					Me._idEnvio = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stEnvioCubiertas")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stMedicionProfundidadTipo_stMedicionProfundidad", Storage:="_stMedicionProfundidadTipo", ThisKey:="tipoMedicion", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stMedicionProfundidadTipo() As stMedicionProfundidadTipo
		Get
			Return Me._stMedicionProfundidadTipo.Entity
		End Get
		Set
			Dim previousValue As stMedicionProfundidadTipo = Me._stMedicionProfundidadTipo.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stMedicionProfundidadTipo.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stMedicionProfundidadTipo.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._stMedicionProfundidadTipo.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._tipoMedicion = CType(value.id,System.Nullable(Of Byte))
				Else
					Me._tipoMedicion = CType(Nothing,System.Nullable(Of Byte))
				End If
				Me.SendPropertyChanged("stMedicionProfundidadTipo")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stMedicionProfundidad", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idDetalleOrden", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stOrdenGomeriaDetalle() As stOrdenGomeriaDetalle
		Get
			Return Me._stOrdenGomeriaDetalle.Entity
		End Get
		Set
			Dim previousValue As stOrdenGomeriaDetalle = Me._stOrdenGomeriaDetalle.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stOrdenGomeriaDetalle.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._stOrdenGomeriaDetalle.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._idDetalleOrden = CType(value.id,System.Nullable(Of Integer))
				Else
					Me._idDetalleOrden = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stOrdenGomeriaDetalle")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stMedicionProfundidad", Storage:="_stPartidas", ThisKey:="idPartida", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas() As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stPartidas.Entity = Nothing
					previousValue.stMedicionProfundidad.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If (Not (value) Is Nothing) Then
					value.stMedicionProfundidad.Add(Me)
					Me._idPartida = CType(value.id,System.Nullable(Of Integer))
				Else
					Me._idPartida = CType(Nothing,System.Nullable(Of Integer))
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
