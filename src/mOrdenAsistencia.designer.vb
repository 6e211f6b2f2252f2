Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mOrdenAsistencia")>
Public Class mOrdenAsistencia
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Id As Integer

    Private _Fecha As System.Nullable(Of Date)

    Private _Interno As System.Nullable(Of Short)

    Private _Cabecera As System.Nullable(Of Short)

    Private _LegajoChofer As System.Nullable(Of Integer)

    Private _IdOrdenReparacion As System.Nullable(Of Integer)

    Private _Tipo As System.Nullable(Of Integer)

    Private _Estado As System.Nullable(Of Integer)

    Private _Empresa As System.Nullable(Of Integer)

    Private _Detalle As String

    Private _TelefonoChofer As String

    Private _LegajoAuxiliador As System.Nullable(Of Integer)

    Private _Remolque As System.Nullable(Of Short)

    Private _PerdidaKilometros As System.Nullable(Of Short)

    Private _Taller As String

    Private _MotivoSistema As System.Nullable(Of Integer)

    Private _MotivoSubsistema As System.Nullable(Of Integer)

    Private _MotivoComponente As System.Nullable(Of Integer)

    Private _OtroMotivo As String

    Private _Causa As String

    Private _Recomendacion As String

    Private _Finalizada As Short

    Private _FechaFinalizada As System.Nullable(Of Date)

    Private _FechaUltimaModificacion As System.Nullable(Of Date)

    Private _UsuarioFinalizada As String

    Private _UsuarioUltimaModificacion As String

    Private _Linea As System.Nullable(Of Integer)

    Private _MotivoQuedo As String

    Private _UsuarioCreacion As String

    Private _mCoches As EntityRef(Of mCoches)

    Private _mEstadoOrdenAsistencia As EntityRef(Of mEstadoOrdenAsistencia)

    Private _mTipoOrdenAsistencia As EntityRef(Of mTipoOrdenAsistencia)

    Private _tCabecera As EntityRef(Of tCabecera)

    Public Sub New()
        MyBase.New()
        Me._mCoches = New EntityRef(Of mCoches)()
        Me._mEstadoOrdenAsistencia = New EntityRef(Of mEstadoOrdenAsistencia)()
        Me._mTipoOrdenAsistencia = New EntityRef(Of mTipoOrdenAsistencia)()
        Me._tCabecera = New EntityRef(Of tCabecera)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            If ((Me._Id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Id = value
                Me.SendPropertyChanged("Id")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fecha", DbType:="SmallDateTime")>
    Public Property Fecha() As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._Fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Fecha = value
                Me.SendPropertyChanged("Fecha")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="SmallInt")>
    Public Property Interno() As System.Nullable(Of Short)
        Get
            Return Me._Interno
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._Interno.Equals(value) = false) Then
                If Me._mCoches.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._Interno = value
                Me.SendPropertyChanged("Interno")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cabecera", DbType:="SmallInt")>
    Public Property Cabecera() As System.Nullable(Of Short)
        Get
            Return Me._Cabecera
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._Cabecera.Equals(value) = false) Then
                If Me._tCabecera.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._Cabecera = value
                Me.SendPropertyChanged("Cabecera")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoChofer", DbType:="Int")>
    Public Property LegajoChofer() As System.Nullable(Of Integer)
        Get
            Return Me._LegajoChofer
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._LegajoChofer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LegajoChofer = value
                Me.SendPropertyChanged("LegajoChofer")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdOrdenReparacion", DbType:="Int")>
    Public Property IdOrdenReparacion() As System.Nullable(Of Integer)
        Get
            Return Me._IdOrdenReparacion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._IdOrdenReparacion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._IdOrdenReparacion = value
                Me.SendPropertyChanged("IdOrdenReparacion")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tipo", DbType:="Int")>
    Public Property Tipo() As System.Nullable(Of Integer)
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Tipo.Equals(value) = false) Then
                If Me._mTipoOrdenAsistencia.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._Tipo = value
                Me.SendPropertyChanged("Tipo")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="Int")>
    Public Property Estado() As System.Nullable(Of Integer)
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Estado.Equals(value) = false) Then
                If Me._mEstadoOrdenAsistencia.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._Estado = value
                Me.SendPropertyChanged("Estado")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Empresa", DbType:="Int")>
    Public Property Empresa() As System.Nullable(Of Integer)
        Get
            Return Me._Empresa
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Empresa.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Empresa = value
                Me.SendPropertyChanged("Empresa")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(100)")>
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Detalle, value) = false) Then
                Me.SendPropertyChanging
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelefonoChofer", DbType:="VarChar(50)")>
    Public Property TelefonoChofer() As String
        Get
            Return Me._TelefonoChofer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._TelefonoChofer, value) = false) Then
                Me.SendPropertyChanging
                Me._TelefonoChofer = value
                Me.SendPropertyChanged("TelefonoChofer")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoAuxiliador", DbType:="Int")>
    Public Property LegajoAuxiliador() As System.Nullable(Of Integer)
        Get
            Return Me._LegajoAuxiliador
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._LegajoAuxiliador.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LegajoAuxiliador = value
                Me.SendPropertyChanged("LegajoAuxiliador")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Remolque", DbType:="SmallInt")>
    Public Property Remolque() As System.Nullable(Of Short)
        Get
            Return Me._Remolque
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._Remolque.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Remolque = value
                Me.SendPropertyChanged("Remolque")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PerdidaKilometros", DbType:="SmallInt")>
    Public Property PerdidaKilometros() As System.Nullable(Of Short)
        Get
            Return Me._PerdidaKilometros
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._PerdidaKilometros.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PerdidaKilometros = value
                Me.SendPropertyChanged("PerdidaKilometros")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Taller", DbType:="VarChar(250)")>
    Public Property Taller() As String
        Get
            Return Me._Taller
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Taller, value) = false) Then
                Me.SendPropertyChanging
                Me._Taller = value
                Me.SendPropertyChanged("Taller")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoSistema", DbType:="Int")>
    Public Property MotivoSistema() As System.Nullable(Of Integer)
        Get
            Return Me._MotivoSistema
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MotivoSistema.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MotivoSistema = value
                Me.SendPropertyChanged("MotivoSistema")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoSubsistema", DbType:="Int")>
    Public Property MotivoSubsistema() As System.Nullable(Of Integer)
        Get
            Return Me._MotivoSubsistema
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MotivoSubsistema.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MotivoSubsistema = value
                Me.SendPropertyChanged("MotivoSubsistema")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoComponente", DbType:="Int")>
    Public Property MotivoComponente() As System.Nullable(Of Integer)
        Get
            Return Me._MotivoComponente
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MotivoComponente.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MotivoComponente = value
                Me.SendPropertyChanged("MotivoComponente")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OtroMotivo", DbType:="VarChar(100)")>
    Public Property OtroMotivo() As String
        Get
            Return Me._OtroMotivo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OtroMotivo, value) = false) Then
                Me.SendPropertyChanging
                Me._OtroMotivo = value
                Me.SendPropertyChanged("OtroMotivo")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Causa", DbType:="VarChar(100)")>
    Public Property Causa() As String
        Get
            Return Me._Causa
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Causa, value) = false) Then
                Me.SendPropertyChanging
                Me._Causa = value
                Me.SendPropertyChanged("Causa")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Recomendacion", DbType:="VarChar(100)")>
    Public Property Recomendacion() As String
        Get
            Return Me._Recomendacion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Recomendacion, value) = false) Then
                Me.SendPropertyChanging
                Me._Recomendacion = value
                Me.SendPropertyChanged("Recomendacion")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Finalizada", DbType:="SmallInt NOT NULL")>
    Public Property Finalizada() As Short
        Get
            Return Me._Finalizada
        End Get
        Set(ByVal value As Short)
            If ((Me._Finalizada = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Finalizada = value
                Me.SendPropertyChanged("Finalizada")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaFinalizada", DbType:="SmallDateTime")>
    Public Property FechaFinalizada() As System.Nullable(Of Date)
        Get
            Return Me._FechaFinalizada
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._FechaFinalizada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FechaFinalizada = value
                Me.SendPropertyChanged("FechaFinalizada")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaUltimaModificacion", DbType:="SmallDateTime")>
    Public Property FechaUltimaModificacion() As System.Nullable(Of Date)
        Get
            Return Me._FechaUltimaModificacion
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._FechaUltimaModificacion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FechaUltimaModificacion = value
                Me.SendPropertyChanged("FechaUltimaModificacion")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioFinalizada", DbType:="VarChar(50)")>
    Public Property UsuarioFinalizada() As String
        Get
            Return Me._UsuarioFinalizada
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UsuarioFinalizada, value) = false) Then
                Me.SendPropertyChanging
                Me._UsuarioFinalizada = value
                Me.SendPropertyChanged("UsuarioFinalizada")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioUltimaModificacion", DbType:="VarChar(50)")>
    Public Property UsuarioUltimaModificacion() As String
        Get
            Return Me._UsuarioUltimaModificacion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UsuarioUltimaModificacion, value) = false) Then
                Me.SendPropertyChanging
                Me._UsuarioUltimaModificacion = value
                Me.SendPropertyChanged("UsuarioUltimaModificacion")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Linea", DbType:="Int")>
    Public Property Linea() As System.Nullable(Of Integer)
        Get
            Return Me._Linea
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Linea.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Linea = value
                Me.SendPropertyChanged("Linea")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MotivoQuedo", DbType:="VarChar(100)")>
    Public Property MotivoQuedo() As String
        Get
            Return Me._MotivoQuedo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MotivoQuedo, value) = false) Then
                Me.SendPropertyChanging
                Me._MotivoQuedo = value
                Me.SendPropertyChanged("MotivoQuedo")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsuarioCreacion", DbType:="VarChar(50)")>
    Public Property UsuarioCreacion() As String
        Get
            Return Me._UsuarioCreacion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UsuarioCreacion, value) = false) Then
                Me.SendPropertyChanging
                Me._UsuarioCreacion = value
                Me.SendPropertyChanged("UsuarioCreacion")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mCoches_mOrdenAsistencia", Storage:="_mCoches", ThisKey:="Interno", OtherKey:="nroCoche", IsForeignKey:=true)>
    Public Property mCoches() As mCoches
        Get
            Return Me._mCoches.Entity
        End Get
        Set(ByVal value As mCoches)
            Dim previousValue As mCoches = Me._mCoches.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._mCoches.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mCoches.Entity = Nothing
                    previousValue.mOrdenAsistencia.Remove(Me)
                End If

                Me._mCoches.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mOrdenAsistencia.Add(Me)
                    Me._Interno = value.nroCoche
                Else
                    Me._Interno = Nothing
                End If

                Me.SendPropertyChanged("mCoches")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mEstadoOrdenAsistencia_mOrdenAsistencia", Storage:="_mEstadoOrdenAsistencia", ThisKey:="Estado", OtherKey:="Id", IsForeignKey:=true)>
    Public Property mEstadoOrdenAsistencia() As mEstadoOrdenAsistencia
        Get
            Return Me._mEstadoOrdenAsistencia.Entity
        End Get
        Set(ByVal value As mEstadoOrdenAsistencia)
            Dim previousValue As mEstadoOrdenAsistencia = Me._mEstadoOrdenAsistencia.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._mEstadoOrdenAsistencia.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mEstadoOrdenAsistencia.Entity = Nothing
                    previousValue.mOrdenAsistencia.Remove(Me)
                End If

                Me._mEstadoOrdenAsistencia.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mOrdenAsistencia.Add(Me)
                    Me._Estado = value.Id
                Else
                    Me._Estado = Nothing
                End If

                Me.SendPropertyChanged("mEstadoOrdenAsistencia")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoOrdenAsistencia_mOrdenAsistencia", Storage:="_mTipoOrdenAsistencia", ThisKey:="Tipo", OtherKey:="Id", IsForeignKey:=true)>
    Public Property mTipoOrdenAsistencia() As mTipoOrdenAsistencia
        Get
            Return Me._mTipoOrdenAsistencia.Entity
        End Get
        Set(ByVal value As mTipoOrdenAsistencia)
            Dim previousValue As mTipoOrdenAsistencia = Me._mTipoOrdenAsistencia.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._mTipoOrdenAsistencia.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._mTipoOrdenAsistencia.Entity = Nothing
                    previousValue.mOrdenAsistencia.Remove(Me)
                End If

                Me._mTipoOrdenAsistencia.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mOrdenAsistencia.Add(Me)
                    Me._Tipo = value.Id
                Else
                    Me._Tipo = Nothing
                End If

                Me.SendPropertyChanged("mTipoOrdenAsistencia")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCabecera_mOrdenAsistencia", Storage:="_tCabecera", ThisKey:="Cabecera", OtherKey:="idCabecera", IsForeignKey:=true)>
    Public Property tCabecera() As tCabecera
        Get
            Return Me._tCabecera.Entity
        End Get
        Set(ByVal value As tCabecera)
            Dim previousValue As tCabecera = Me._tCabecera.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tCabecera.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tCabecera.Entity = Nothing
                    previousValue.mOrdenAsistencia.Remove(Me)
                End If

                Me._tCabecera.Entity = value
                If (Not (value) Is Nothing) Then
                    value.mOrdenAsistencia.Add(Me)
                    Me._Cabecera = value.idCabecera
                Else
                    Me._Cabecera = Nothing
                End If

                Me.SendPropertyChanged("tCabecera")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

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
