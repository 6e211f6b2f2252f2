Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tComisaria")>
Public Class tComisaria
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idComisaria As Short

    Private _ComisariaNro As System.Nullable(Of Short)

    Private _Detalle As String

    Private _pAccidente As EntitySet(Of pAccidente)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idComisaria", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idComisaria() As Short
        Get
            Return Me._idComisaria
        End Get
        Set(ByVal value As Short)
            If ((Me._idComisaria = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idComisaria = value
                Me.SendPropertyChanged("idComisaria")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ComisariaNro", DbType:="SmallInt")>
    Public Property ComisariaNro() As System.Nullable(Of Short)
        Get
            Return Me._ComisariaNro
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._ComisariaNro.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ComisariaNro = value
                Me.SendPropertyChanged("ComisariaNro")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(50)")>
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Detalle, value) = False) Then
                Me.SendPropertyChanging()
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tComisaria_pAccidente", Storage:="_pAccidente", ThisKey:="idComisaria", OtherKey:="idComisaria")>
    Public Property pAccidente() As EntitySet(Of pAccidente)
        Get
            Return Me._pAccidente
        End Get
        Set(ByVal value As EntitySet(Of pAccidente))
            Me._pAccidente.Assign(value)
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me._pAccidente = New EntitySet(Of pAccidente)(AddressOf Me.attach_pAccidente, AddressOf Me.detach_pAccidente)
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging()
        entity.tComisaria = Me
    End Sub

    Private Sub detach_pAccidente(ByVal entity As pAccidente)
        Me.SendPropertyChanging()
        entity.tComisaria = Nothing
    End Sub

End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tCulpabilidad")>
Public Class tCulpabilidad
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idCulpabilidad As Integer

    Private _Culpabilidad As String

    Private _pHeader As EntitySet(Of pHeader)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCulpabilidad", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idCulpabilidad() As Integer
        Get
            Return Me._idCulpabilidad
        End Get
        Set(ByVal value As Integer)
            If ((Me._idCulpabilidad = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idCulpabilidad = value
                Me.SendPropertyChanged("idCulpabilidad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Culpabilidad", DbType:="VarChar(50)")>
    Public Property Culpabilidad() As String
        Get
            Return Me._Culpabilidad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Culpabilidad, value) = False) Then
                Me.SendPropertyChanging()
                Me._Culpabilidad = value
                Me.SendPropertyChanged("Culpabilidad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCulpabilidad_pHeader", Storage:="_pHeader", ThisKey:="idCulpabilidad", OtherKey:="idCulpabilidad")>
    Public Property pHeader() As EntitySet(Of pHeader)
        Get
            Return Me._pHeader
        End Get
        Set(ByVal value As EntitySet(Of pHeader))
            Me._pHeader.Assign(value)
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me._pHeader = New EntitySet(Of pHeader)(AddressOf Me.attach_pHeader, AddressOf Me.detach_pHeader)
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging()
        entity.tCulpabilidad = Me
    End Sub

    Private Sub detach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging()
        entity.tCulpabilidad = Nothing
    End Sub

    Public Overrides Function ToString() As String
        Return _Culpabilidad
    End Function
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tDanio")>
Public Class tDanio
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idTipoDeDanio As Integer

    Private _TipoDeDanio As String

    Private _DanioPropiedad As System.Nullable(Of Boolean)

    Private _DanioVehiculo As System.Nullable(Of Boolean)

    Private _pPropiedad As EntitySet(Of pPropiedad)

    Private _pVehiculo As EntitySet(Of pVehiculo)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeDanio", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idTipoDeDanio() As Integer
        Get
            Return Me._idTipoDeDanio
        End Get
        Set(ByVal value As Integer)
            If ((Me._idTipoDeDanio = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idTipoDeDanio = value
                Me.SendPropertyChanged("idTipoDeDanio")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoDeDanio", DbType:="VarChar(50)")>
    Public Property TipoDeDanio() As String
        Get
            Return Me._TipoDeDanio
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._TipoDeDanio, value) = False) Then
                Me.SendPropertyChanging()
                Me._TipoDeDanio = value
                Me.SendPropertyChanged("TipoDeDanio")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DanioPropiedad", DbType:="Bit")>
    Public Property DanioPropiedad() As System.Nullable(Of Boolean)
        Get
            Return Me._DanioPropiedad
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._DanioPropiedad.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DanioPropiedad = value
                Me.SendPropertyChanged("DanioPropiedad")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DanioVehiculo", DbType:="Bit")>
    Public Property DanioVehiculo() As System.Nullable(Of Boolean)
        Get
            Return Me._DanioVehiculo
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._DanioVehiculo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DanioVehiculo = value
                Me.SendPropertyChanged("DanioVehiculo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tDanio_pPropiedad", Storage:="_pPropiedad", ThisKey:="idTipoDeDanio", OtherKey:="idTipoDeDanio")>
    Public Property pPropiedad() As EntitySet(Of pPropiedad)
        Get
            Return Me._pPropiedad
        End Get
        Set(ByVal value As EntitySet(Of pPropiedad))
            Me._pPropiedad.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tDanio_pVehiculo", Storage:="_pVehiculo", ThisKey:="idTipoDeDanio", OtherKey:="idTipoDeDanio")>
    Public Property pVehiculo() As EntitySet(Of pVehiculo)
        Get
            Return Me._pVehiculo
        End Get
        Set(ByVal value As EntitySet(Of pVehiculo))
            Me._pVehiculo.Assign(value)
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me._pPropiedad = New EntitySet(Of pPropiedad)(AddressOf Me.attach_pPropiedad, AddressOf Me.detach_pPropiedad)
        Me._pVehiculo = New EntitySet(Of pVehiculo)(AddressOf Me.attach_pVehiculo, AddressOf Me.detach_pVehiculo)
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_pPropiedad(ByVal entity As pPropiedad)
        Me.SendPropertyChanging()
        entity.tDanio = Me
    End Sub

    Private Sub detach_pPropiedad(ByVal entity As pPropiedad)
        Me.SendPropertyChanging()
        entity.tDanio = Nothing
    End Sub

    Private Sub attach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        entity.tDanio = Me
    End Sub

    Private Sub detach_pVehiculo(ByVal entity As pVehiculo)
        Me.SendPropertyChanging()
        entity.tDanio = Nothing
    End Sub

End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tDepositoCabecera")>
Public Class tDepositoCabecera
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _idDeposito As Integer

    Private _idCabecera As Integer

    Private _stDepositos As EntityRef(Of stDepositos)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            If ((Me._id = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int NOT NULL")>
    Public Property idDeposito() As Integer
        Get
            Return Me._idDeposito
        End Get
        Set(ByVal value As Integer)
            If ((Me._idDeposito = value) _
                        = False) Then
                If Me._stDepositos.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idDeposito = value
                Me.SendPropertyChanged("idDeposito")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="Int NOT NULL")>
    Public Property idCabecera() As Integer
        Get
            Return Me._idCabecera
        End Get
        Set(ByVal value As Integer)
            If ((Me._idCabecera = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idCabecera = value
                Me.SendPropertyChanged("idCabecera")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stDepositos_tDepositoCabecera", Storage:="_stDepositos", ThisKey:="idDeposito", OtherKey:="idDeposito", IsForeignKey:=True)>
    Public Property stDepositos() As stDepositos
        Get
            Return Me._stDepositos.Entity
        End Get
        Set(ByVal value As stDepositos)
            Dim previousValue As stDepositos = Me._stDepositos.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._stDepositos.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._stDepositos.Entity = Nothing
                    previousValue.tDepositoCabecera.Remove(Me)
                End If
                Me._stDepositos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tDepositoCabecera.Add(Me)
                    Me._idDeposito = value.idDeposito
                Else
                    Me._idDeposito = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("stDepositos")
            End If
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me._stDepositos = New EntityRef(Of stDepositos)
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
