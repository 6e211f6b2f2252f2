<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stMotivosBaja")> _
Public Class stMotivosBaja
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _id As Byte

    Private _Motivo As String

    Private _stBajas As System.Data.Linq.EntitySet(Of stBajas)

    Private _stPartidas As System.Data.Linq.EntitySet(Of stPartidas)

    Public Sub New()
        MyBase.New
        Me._stBajas = New System.Data.Linq.EntitySet(Of stBajas)(AddressOf Me.attach_stBajas, AddressOf Me.detach_stBajas)
        Me._stPartidas = New System.Data.Linq.EntitySet(Of stPartidas)(AddressOf Me.attach_stPartidas, AddressOf Me.detach_stPartidas)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property id() As Byte
        Get
            Return Me._id
        End Get
        Set(value As Byte)
            If (Me._id <> value) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Motivo", DbType:="VarChar(200)")> _
    Public Property Motivo() As String
        Get
            Return Me._Motivo
        End Get
        Set(value As String)
            If (String.Equals(Me._Motivo, value) = false) Then
                Me.SendPropertyChanging
                Me._Motivo = value
                Me.SendPropertyChanged("Motivo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMotivosBaja_stBajas", Storage:="_stBajas", ThisKey:="id", OtherKey:="idMotivo")> _
    Public Property stBajas() As System.Data.Linq.EntitySet(Of stBajas)
        Get
            Return Me._stBajas
        End Get
        Set(value As System.Data.Linq.EntitySet(Of stBajas))
            Me._stBajas.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMotivosBaja_stPartidas", Storage:="_stPartidas", ThisKey:="id", OtherKey:="idMotivoBaja")> _
    Public Property stPartidas() As System.Data.Linq.EntitySet(Of stPartidas)
        Get
            Return Me._stPartidas
        End Get
        Set(value As System.Data.Linq.EntitySet(Of stPartidas))
            Me._stPartidas.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, stMotivosBaja.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_stBajas(entity As stBajas)
        Me.SendPropertyChanging
        entity.stMotivosBaja = Me
    End Sub

    Private Sub detach_stBajas(entity As stBajas)
        Me.SendPropertyChanging
        entity.stMotivosBaja = Nothing
    End Sub

    Private Sub attach_stPartidas(entity As stPartidas)
        Me.SendPropertyChanging
        entity.stMotivosBaja = Me
    End Sub

    Private Sub detach_stPartidas(entity As stPartidas)
        Me.SendPropertyChanging
        entity.stMotivosBaja = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stMovimientosStock")> _
Public Class stMovimientosStock
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idMov As Integer

    Private _fecha As System.Nullable(Of Date)

    Private _idTipoMov As System.Nullable(Of Integer)

    Private _codRepuesto As System.Nullable(Of Integer)

    Private _nroPartida As System.Nullable(Of Integer)

    Private _cant As System.Nullable(Of Integer)

    Private _idDepositoIn As System.Nullable(Of Integer)

    Private _idDepositoOut As System.Nullable(Of Integer)

    Private _idUsuario As System.Nullable(Of Short)

    Private _fechaMovUsuario As System.Nullable(Of Date)

    Private _idPedido As System.Nullable(Of Integer)

    Private _aceptado As System.Nullable(Of Boolean)

    Private _idUsuarioAceptado As System.Nullable(Of Short)

    Private _fechaAceptado As System.Nullable(Of Date)

    Private _cantAceptada As System.Nullable(Of Integer)

    Private _solucionado As System.Nullable(Of Boolean)

    Private _detalleSolucion As String

    Private _detalleRecepcion As String

    Private _idTransferencia As System.Nullable(Of Integer)

    Private _enviada As System.Nullable(Of Boolean)

    Private _stMovimientosStock1 As System.Data.Linq.EntityRef(Of stMovimientosStock)

    Private _stDepositos As System.Data.Linq.EntityRef(Of stDepositos)

    Private _stDepositos1 As System.Data.Linq.EntityRef(Of stDepositos)

    Private _stMovimientosStock As System.Data.Linq.EntityRef(Of stMovimientosStock)

    Private _stTipoMov As System.Data.Linq.EntityRef(Of stTipoMov)

    Private _tUsuario As System.Data.Linq.EntityRef(Of tUsuario)

    Private _tUsuario1 As System.Data.Linq.EntityRef(Of tUsuario)

    Public Sub New()
        MyBase.New
        Me._stMovimientosStock1 = CType(Nothing, System.Data.Linq.EntityRef(Of stMovimientosStock))
        Me._stDepositos = CType(Nothing, System.Data.Linq.EntityRef(Of stDepositos))
        Me._stDepositos1 = CType(Nothing, System.Data.Linq.EntityRef(Of stDepositos))
        Me._stMovimientosStock = CType(Nothing, System.Data.Linq.EntityRef(Of stMovimientosStock))
        Me._stTipoMov = CType(Nothing, System.Data.Linq.EntityRef(Of stTipoMov))
        Me._tUsuario = CType(Nothing, System.Data.Linq.EntityRef(Of tUsuario))
        Me._tUsuario1 = CType(Nothing, System.Data.Linq.EntityRef(Of tUsuario))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMov", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property idMov() As Integer
        Get
            Return Me._idMov
        End Get
        Set(value As Integer)
            If (Me._idMov <> value) Then
                If Me._stMovimientosStock.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idMov = value
                Me.SendPropertyChanged("idMov")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="DateTime")> _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoMov", DbType:="Int")> _
    Public Property idTipoMov() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoMov
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idTipoMov.Equals(value) = false) Then
                If Me._stTipoMov.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idTipoMov = value
                Me.SendPropertyChanged("idTipoMov")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_codRepuesto", DbType:="Int")> _
    Public Property codRepuesto() As System.Nullable(Of Integer)
        Get
            Return Me._codRepuesto
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._codRepuesto.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._codRepuesto = value
                Me.SendPropertyChanged("codRepuesto")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPartida", DbType:="Int")> _
    Public Property nroPartida() As System.Nullable(Of Integer)
        Get
            Return Me._nroPartida
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._nroPartida.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._nroPartida = value
                Me.SendPropertyChanged("nroPartida")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cant", DbType:="Int")> _
    Public Property cant() As System.Nullable(Of Integer)
        Get
            Return Me._cant
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._cant.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cant = value
                Me.SendPropertyChanged("cant")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDepositoIn", DbType:="Int")> _
    Public Property idDepositoIn() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoIn
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idDepositoIn.Equals(value) = false) Then
                If Me._stDepositos1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idDepositoIn = value
                Me.SendPropertyChanged("idDepositoIn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDepositoOut", DbType:="Int")> _
    Public Property idDepositoOut() As System.Nullable(Of Integer)
        Get
            Return Me._idDepositoOut
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idDepositoOut.Equals(value) = false) Then
                If Me._stDepositos.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idDepositoOut = value
                Me.SendPropertyChanged("idDepositoOut")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuario", DbType:="SmallInt")> _
    Public Property idUsuario() As System.Nullable(Of Short)
        Get
            Return Me._idUsuario
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._idUsuario.Equals(value) = false) Then
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuario = value
                Me.SendPropertyChanged("idUsuario")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaMovUsuario", DbType:="SmallDateTime")> _
    Public Property fechaMovUsuario() As System.Nullable(Of Date)
        Get
            Return Me._fechaMovUsuario
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._fechaMovUsuario.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaMovUsuario = value
                Me.SendPropertyChanged("fechaMovUsuario")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPedido", DbType:="Int")> _
    Public Property idPedido() As System.Nullable(Of Integer)
        Get
            Return Me._idPedido
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idPedido.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idPedido = value
                Me.SendPropertyChanged("idPedido")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_aceptado", DbType:="Bit")> _
    Public Property aceptado() As System.Nullable(Of Boolean)
        Get
            Return Me._aceptado
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._aceptado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._aceptado = value
                Me.SendPropertyChanged("aceptado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAceptado", DbType:="SmallInt")> _
    Public Property idUsuarioAceptado() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioAceptado
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._idUsuarioAceptado.Equals(value) = false) Then
                If Me._tUsuario1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuarioAceptado = value
                Me.SendPropertyChanged("idUsuarioAceptado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAceptado", DbType:="SmallDateTime")> _
    Public Property fechaAceptado() As System.Nullable(Of Date)
        Get
            Return Me._fechaAceptado
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._fechaAceptado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaAceptado = value
                Me.SendPropertyChanged("fechaAceptado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantAceptada", DbType:="Int")> _
    Public Property cantAceptada() As System.Nullable(Of Integer)
        Get
            Return Me._cantAceptada
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._cantAceptada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cantAceptada = value
                Me.SendPropertyChanged("cantAceptada")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_solucionado", DbType:="Bit")> _
    Public Property solucionado() As System.Nullable(Of Boolean)
        Get
            Return Me._solucionado
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._solucionado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._solucionado = value
                Me.SendPropertyChanged("solucionado")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalleSolucion", DbType:="VarChar(200)")> _
    Public Property detalleSolucion() As String
        Get
            Return Me._detalleSolucion
        End Get
        Set(value As String)
            If (String.Equals(Me._detalleSolucion, value) = false) Then
                Me.SendPropertyChanging
                Me._detalleSolucion = value
                Me.SendPropertyChanged("detalleSolucion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalleRecepcion", DbType:="VarChar(200)")> _
    Public Property detalleRecepcion() As String
        Get
            Return Me._detalleRecepcion
        End Get
        Set(value As String)
            If (String.Equals(Me._detalleRecepcion, value) = false) Then
                Me.SendPropertyChanging
                Me._detalleRecepcion = value
                Me.SendPropertyChanged("detalleRecepcion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTransferencia", DbType:="Int")> _
    Public Property idTransferencia() As System.Nullable(Of Integer)
        Get
            Return Me._idTransferencia
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._idTransferencia.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idTransferencia = value
                Me.SendPropertyChanged("idTransferencia")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_enviada", DbType:="Bit")> _
    Public Property enviada() As System.Nullable(Of Boolean)
        Get
            Return Me._enviada
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._enviada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._enviada = value
                Me.SendPropertyChanged("enviada")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMovimientosStock_stMovimientosStock", Storage:="_stMovimientosStock1", ThisKey:="idMov", OtherKey:="idMov", IsUnique:=true, IsForeignKey:=false)> _
    Public Property stMovimientosStock1() As stMovimientosStock
        Get
            Return Me._stMovimientosStock1.Entity
        End Get
        Set(value As stMovimientosStock)
            Dim previousValue As stMovimientosStock = Me._stMovimientosStock1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stMovimientosStock1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stMovimientosStock1.Entity = Nothing
                    previousValue.stMovimientosStock2 = Nothing
                End If
                Me._stMovimientosStock1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock2 = Me
                End If
                Me.SendPropertyChanged("stMovimientosStock1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMovimientosStock", Storage:="_stDepositos", ThisKey:="idDepositoOut", OtherKey:="idDeposito", IsForeignKey:=true)> _
    Public Property stDepositos() As stDepositos
        Get
            Return Me._stDepositos.Entity
        End Get
        Set(value As stDepositos)
            Dim previousValue As stDepositos = Me._stDepositos.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stDepositos.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stDepositos.Entity = Nothing
                    previousValue.stMovimientosStock.Remove(Me)
                End If
                Me._stDepositos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock.Add(Me)
                    Me._idDepositoOut = value.idDeposito
                Else
                    Me._idDepositoOut = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stDepositos")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_stMovimientosStock1", Storage:="_stDepositos1", ThisKey:="idDepositoIn", OtherKey:="idDeposito", IsForeignKey:=true)> _
    Public Property stDepositos1() As stDepositos
        Get
            Return Me._stDepositos1.Entity
        End Get
        Set(value As stDepositos)
            Dim previousValue As stDepositos = Me._stDepositos1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stDepositos1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stDepositos1.Entity = Nothing
                    previousValue.stMovimientosStock1.Remove(Me)
                End If
                Me._stDepositos1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock1.Add(Me)
                    Me._idDepositoIn = value.idDeposito
                Else
                    Me._idDepositoIn = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stDepositos1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMovimientosStock_stMovimientosStock", Storage:="_stMovimientosStock", ThisKey:="idMov", OtherKey:="idMov", IsForeignKey:=true)> _
    Public Property stMovimientosStock2() As stMovimientosStock
        Get
            Return Me._stMovimientosStock.Entity
        End Get
        Set(value As stMovimientosStock)
            Dim previousValue As stMovimientosStock = Me._stMovimientosStock.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stMovimientosStock.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stMovimientosStock.Entity = Nothing
                    previousValue.stMovimientosStock1 = Nothing
                End If
                Me._stMovimientosStock.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock1 = Me
                    Me._idMov = value.idMov
                Else
                    Me._idMov = CType(0, Integer)
                End If
                Me.SendPropertyChanged("stMovimientosStock2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoMov_stMovimientosStock", Storage:="_stTipoMov", ThisKey:="idTipoMov", OtherKey:="idTipoMov", IsForeignKey:=true)> _
    Public Property stTipoMov() As stTipoMov
        Get
            Return Me._stTipoMov.Entity
        End Get
        Set(value As stTipoMov)
            Dim previousValue As stTipoMov = Me._stTipoMov.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stTipoMov.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stTipoMov.Entity = Nothing
                    previousValue.stMovimientosStock.Remove(Me)
                End If
                Me._stTipoMov.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock.Add(Me)
                    Me._idTipoMov = value.idTipoMov
                Else
                    Me._idTipoMov = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stTipoMov")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stMovimientosStock", Storage:="_tUsuario", ThisKey:="idUsuario", OtherKey:="idUser", IsForeignKey:=true)> _
    Public Property tUsuario() As tUsuario
        Get
            Return Me._tUsuario.Entity
        End Get
        Set(value As tUsuario)
            Dim previousValue As tUsuario = Me._tUsuario.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tUsuario.Entity = Nothing
                    previousValue.stMovimientosStock.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock.Add(Me)
                    Me._idUsuario = value.idUser
                Else
                    Me._idUsuario = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stMovimientosStock1", Storage:="_tUsuario1", ThisKey:="idUsuarioAceptado", OtherKey:="idUser", IsForeignKey:=true)> _
    Public Property tUsuario1() As tUsuario
        Get
            Return Me._tUsuario1.Entity
        End Get
        Set(value As tUsuario)
            Dim previousValue As tUsuario = Me._tUsuario1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tUsuario1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tUsuario1.Entity = Nothing
                    previousValue.stMovimientosStock1.Remove(Me)
                End If
                Me._tUsuario1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stMovimientosStock1.Add(Me)
                    Me._idUsuarioAceptado = value.idUser
                Else
                    Me._idUsuarioAceptado = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("tUsuario1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, stMovimientosStock.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
