
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stCalibracion")>  _
   Public Class stCalibracion
       Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
       Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idDetalleOrden As Global.System.Nullable(Of Integer)
	
	Private _presion As Global.System.Nullable(Of Decimal)
	
	Private _kms As Global.System.Nullable(Of Integer)
	
	Private _idPartida As Global.System.Nullable(Of Integer)
	
	Private _idInconveniente As Global.System.Nullable(Of Byte)
	
	Private _idEstado As Global.System.Nullable(Of Short)
	
	Private _stOrdenGomeriaDetalle As Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle)
	
	Private _stPartidas As Global.System.Data.Linq.EntityRef(Of stPartidas)
	
	<Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
       <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
       Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

       Public Sub New()
           Me._stOrdenGomeriaDetalle = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle))
           Me._stPartidas = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stPartidas))
       End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalleOrden", DbType:="Int")>  _
       Public Property idDetalleOrden() As Global.System.Nullable(Of Integer)
           Get
               Return Me._idDetalleOrden
           End Get
           Set
               If (Me._idDetalleOrden.Equals(value) = false) Then
                   If Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._idDetalleOrden = value
                   Me.SendPropertyChanged("idDetalleOrden")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_presion", DbType:="Decimal(18,2)")>  _
       Public Property presion() As Global.System.Nullable(Of Decimal)
           Get
               Return Me._presion
           End Get
           Set
               If (Me._presion.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._presion = value
                   Me.SendPropertyChanged("presion")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kms", DbType:="Int")>  _
       Public Property kms() As Global.System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")>  _
       Public Property idPartida() As Global.System.Nullable(Of Integer)
           Get
               Return Me._idPartida
           End Get
           Set
               If (Me._idPartida.Equals(value) = false) Then
                   If Me._stPartidas.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._idPartida = value
                   Me.SendPropertyChanged("idPartida")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idInconveniente", DbType:="TinyInt")>  _
       Public Property idInconveniente() As Global.System.Nullable(Of Byte)
           Get
               Return Me._idInconveniente
           End Get
           Set
               If (Me._idInconveniente.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._idInconveniente = value
                   Me.SendPropertyChanged("idInconveniente")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstado", DbType:="SmallInt")>  _
       Public Property idEstado() As Global.System.Nullable(Of Short)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stCalibracion", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idDetalleOrden", OtherKey:="id", IsForeignKey:=true)>  _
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
                       previousValue.stCalibracion.Remove(Me)
                   End If
                   Me._stOrdenGomeriaDetalle.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCalibracion.Add(Me)
                       Me._idDetalleOrden = value.id
                   Else
                       Me._idDetalleOrden = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stOrdenGomeriaDetalle")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stCalibracion", Storage:="_stPartidas", ThisKey:="idPartida", OtherKey:="id", IsForeignKey:=true)>  _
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
                       previousValue.stCalibracion.Remove(Me)
                   End If
                   Me._stPartidas.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCalibracion.Add(Me)
                       Me._idPartida = value.id
                   Else
                       Me._idPartida = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stPartidas")
               End If
           End Set
       End Property
	
	Protected Overridable Sub SendPropertyChanging()
           If (Me.PropertyChangingEvent IsNot Nothing) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
       End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           If (Me.PropertyChangedEvent IsNot Nothing) Then
               RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
           End If
       End Sub
   End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stCambioCubiertas")>  _
   Public Class stCambioCubiertas
       Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
       Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idDetalleOrden As Global.System.Nullable(Of Integer)
	
	Private _idPartidaNueva As Global.System.Nullable(Of Integer)
	
	Private _idPartidaSacada As Global.System.Nullable(Of Integer)
	
	Private _Destino As Global.System.Nullable(Of Byte)
	
	Private _resuelto As Global.System.Nullable(Of Boolean)
	
	Private _nuevoDeposito As Global.System.Nullable(Of Integer)
	
	Private _stBajas As Global.System.Data.Linq.EntitySet(Of stBajas)
	
	Private _stEnvioCubiertas As Global.System.Data.Linq.EntitySet(Of stEnvioCubiertas)
	
	Private _stHistoricoCubiertas As Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)
	
	Private _stHistoricoCubiertas1 As Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)
	
	Private _stDepositos As Global.System.Data.Linq.EntityRef(Of stDepositos)
	
	Private _stOrdenGomeriaDetalle As Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle)
	
	Private _stPartidas As Global.System.Data.Linq.EntityRef(Of stPartidas)
       Private _stPartidas1 As Global.System.Data.Linq.EntityRef(Of stPartidas)
       Private _stTipoAccionRevision As Global.System.Data.Linq.EntityRef(Of stTipoAccionRevision)

       Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
       Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

       Public Sub New()
           Me._stBajas = New Global.System.Data.Linq.EntitySet(Of stBajas)(AddressOf Me.attach_stBajas, AddressOf Me.detach_stBajas)
           Me._stEnvioCubiertas = New Global.System.Data.Linq.EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
           Me._stHistoricoCubiertas = New Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)(AddressOf Me.attach_stHistoricoCubiertas, AddressOf Me.detach_stHistoricoCubiertas)
           Me._stHistoricoCubiertas1 = New Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)(AddressOf Me.attach_stHistoricoCubiertas1, AddressOf Me.detach_stHistoricoCubiertas1)
           Me._stDepositos = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stDepositos))
           Me._stOrdenGomeriaDetalle = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle))
           Me._stPartidas = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stPartidas))
           Me._stPartidas1 = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stPartidas))
           Me._stTipoAccionRevision = CType(Nothing, Global.System.Data.Linq.EntityRef(Of stTipoAccionRevision))
       End Sub


       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDetalleOrden", DbType:="Int")>  _
       Public Property idDetalleOrden() As Global.System.Nullable(Of Integer)
           Get
               Return Me._idDetalleOrden
           End Get
           Set
               If (Me._idDetalleOrden.Equals(value) = false) Then
                   If Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._idDetalleOrden = value
                   Me.SendPropertyChanged("idDetalleOrden")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartidaNueva", DbType:="Int")>  _
       Public Property idPartidaNueva() As Global.System.Nullable(Of Integer)
           Get
               Return Me._idPartidaNueva
           End Get
           Set
               If (Me._idPartidaNueva.Equals(value) = false) Then
                   If Me._stPartidas.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._idPartidaNueva = value
                   Me.SendPropertyChanged("idPartidaNueva")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartidaSacada", DbType:="Int")>  _
       Public Property idPartidaSacada() As Global.System.Nullable(Of Integer)
           Get
               Return Me._idPartidaSacada
           End Get
           Set
               If (Me._idPartidaSacada.Equals(value) = false) Then
                   If Me._stPartidas1.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._idPartidaSacada = value
                   Me.SendPropertyChanged("idPartidaSacada")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Destino", DbType:="TinyInt")>  _
       Public Property Destino() As Global.System.Nullable(Of Byte)
           Get
               Return Me._Destino
           End Get
           Set
               If (Me._Destino.Equals(value) = false) Then
                   If Me._stTipoAccionRevision.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._Destino = value
                   Me.SendPropertyChanged("Destino")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_resuelto", DbType:="Bit")>  _
       Public Property resuelto() As Global.System.Nullable(Of Boolean)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nuevoDeposito", DbType:="Int")>  _
       Public Property nuevoDeposito() As Global.System.Nullable(Of Integer)
           Get
               Return Me._nuevoDeposito
           End Get
           Set
               If (Me._nuevoDeposito.Equals(value) = false) Then
                   If Me._stDepositos.HasLoadedOrAssignedValue Then
                       Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._nuevoDeposito = value
                   Me.SendPropertyChanged("nuevoDeposito")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stBajas", Storage:="_stBajas", ThisKey:="id", OtherKey:="idCambioCubiertas")>  _
       Public Property stBajas() As Global.System.Data.Linq.EntitySet(Of stBajas)
           Get
               Return Me._stBajas
           End Get
           Set
               Me._stBajas.Assign(value)
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="id", OtherKey:="idCambio")>  _
       Public Property stEnvioCubiertas() As Global.System.Data.Linq.EntitySet(Of stEnvioCubiertas)
           Get
               Return Me._stEnvioCubiertas
           End Get
           Set
               Me._stEnvioCubiertas.Assign(value)
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stHistoricoCubiertas", Storage:="_stHistoricoCubiertas", ThisKey:="id", OtherKey:="idCamibioIn")>  _
       Public Property stHistoricoCubiertas() As Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)
           Get
               Return Me._stHistoricoCubiertas
           End Get
           Set
               Me._stHistoricoCubiertas.Assign(value)
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stHistoricoCubiertas1", Storage:="_stHistoricoCubiertas1", ThisKey:="id", OtherKey:="idCambioOut")>  _
       Public Property stHistoricoCubiertas1() As Global.System.Data.Linq.EntitySet(Of stHistoricoCubiertas)
           Get
               Return Me._stHistoricoCubiertas1
           End Get
           Set
               Me._stHistoricoCubiertas1.Assign(value)
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stCambioCubiertas", Storage:="_stDepositos", ThisKey:="nuevoDeposito", OtherKey:="idDeposito", IsForeignKey:=true)>  _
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
                       previousValue.stCambioCubiertas.Remove(Me)
                   End If
                   Me._stDepositos.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCambioCubiertas.Add(Me)
                       Me._nuevoDeposito = value.idDeposito
                   Else
                       Me._nuevoDeposito = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stDepositos")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeriaDetalle_stCambioCubiertas", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idDetalleOrden", OtherKey:="id", IsForeignKey:=true)>  _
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
                       previousValue.stCambioCubiertas.Remove(Me)
                   End If
                   Me._stOrdenGomeriaDetalle.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCambioCubiertas.Add(Me)
                       Me._idDetalleOrden = value.id
                   Else
                       Me._idDetalleOrden = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stOrdenGomeriaDetalle")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stCambioCubiertas", Storage:="_stPartidas", ThisKey:="idPartidaNueva", OtherKey:="id", IsForeignKey:=true)>  _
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
                       previousValue.stCambioCubiertas.Remove(Me)
                   End If
                   Me._stPartidas.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCambioCubiertas.Add(Me)
                       Me._idPartidaNueva = value.id
                   Else
                       Me._idPartidaNueva = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stPartidas")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stCambioCubiertas1", Storage:="_stPartidas1", ThisKey:="idPartidaSacada", OtherKey:="id", IsForeignKey:=true)>  _
       Public Property stPartidas1() As stPartidas
           Get
               Return Me._stPartidas1.Entity
           End Get
           Set
               Dim previousValue As stPartidas = Me._stPartidas1.Entity
               If ((Object.Equals(previousValue, value) = false)  _
                           OrElse (Me._stPartidas1.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If (Not (previousValue) Is Nothing) Then
                       Me._stPartidas1.Entity = Nothing
                       previousValue.stCambioCubiertas1.Remove(Me)
                   End If
                   Me._stPartidas1.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCambioCubiertas1.Add(Me)
                       Me._idPartidaSacada = value.id
                   Else
                       Me._idPartidaSacada = CType(Nothing, Global.System.Nullable(Of Integer))
                   End If
                   Me.SendPropertyChanged("stPartidas1")
               End If
           End Set
       End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stCambioCubiertas", Storage:="_stTipoAccionRevision", ThisKey:="Destino", OtherKey:="id", IsForeignKey:=true)>  _
       Public Property stTipoAccionRevision() As stTipoAccionRevision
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
                       previousValue.stCambioCubiertas.Remove(Me)
                   End If
                   Me._stTipoAccionRevision.Entity = value
                   If (Not (value) Is Nothing) Then
                       value.stCambioCubiertas.Add(Me)
                       Me._Destino = value.id
                   Else
                       Me._Destino = CType(Nothing, Global.System.Nullable(Of Byte))
                   End If
                   Me.SendPropertyChanged("stTipoAccionRevision")
               End If
           End Set
       End Property
	
	Protected Overridable Sub SendPropertyChanging()
           If (Not (Me.PropertyChangingEvent) Is Nothing) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
       End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           If (Not (Me.PropertyChangedEvent) Is Nothing) Then
               RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
           End If
       End Sub
	
	Private Sub attach_stBajas(ByVal entity As stBajas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Me
       End Sub
	
	Private Sub detach_stBajas(ByVal entity As stBajas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Nothing
       End Sub
	
	Private Sub attach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Me
       End Sub
	
	Private Sub detach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Nothing
       End Sub
	
	Private Sub attach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Me
       End Sub
	
	Private Sub detach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas = Nothing
       End Sub
	
	Private Sub attach_stHistoricoCubiertas1(ByVal entity As stHistoricoCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas1 = Me
       End Sub
	
	Private Sub detach_stHistoricoCubiertas1(ByVal entity As stHistoricoCubiertas)
           Me.SendPropertyChanging
           entity.stCambioCubiertas1 = Nothing
       End Sub
   End Class
