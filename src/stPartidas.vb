' Maps rows of the dbo.stPartidas table to a LINQ to SQL entity with one property per column,
' thirteen child collections keyed on id, and three parent references keyed on idTipo, idEstado
' and idMotivoBaja. Each column setter and parent-reference setter raises PropertyChanging before
' it writes and PropertyChanged after, so a DataContext tracking this object can record the
' original values and find what to update. The child collections call attach and detach callbacks
' that point each child's back reference at this row or clear it. The parent-reference setters add
' or remove this row in the parent's stPartidas collection and copy the parent's id into the
' matching foreign key field. The completo property joins number, type and state into one display
' string.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports AssociationAttribute = System.Data.Linq.Mapping.AssociationAttribute

''' <summary>
''' Binds the class to the dbo.stPartidas table; each Column attribute below names its backing field
''' through Storage, so LINQ to SQL reads and writes the fields directly and skips the setters when
''' it materializes rows.
''' </summary>
<TableAttribute(Name:="dbo.stPartidas")>
Public Class stPartidas
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Identity key; stays 0 on a new object until an insert is submitted and the generated value
    ''' is synced back.
    ''' </summary>
    Private _id As Integer
    Private _nroPartida As String
    ''' <summary>
    ''' Foreign key to stTiposCubiertas.id; it must stay consistent with _stTiposCubiertas, which is
    ''' why the idTipo setter refuses changes once that reference is loaded or assigned.
    ''' </summary>
    Private _idTipo As Short?
    Private _idEstado As Short?
    Private _idIngreso As Integer?
    Private _kmsIniciales As Integer?
    ''' <summary>
    ''' Nullable single character stored in a Char(1) column; the public property needs brackets
    ''' because Where is a Visual Basic keyword.
    ''' </summary>
    Private _where As Char?
    Private _idWhere As Integer?
    Private _kmsAlUltimoCambio As Integer?
    Private _fechaBaja As Date?
    Private _idMotivoBaja As Byte?
    Private _bajaXerror As Boolean?
    Private _fechaIngreso As Date?
    ''' <summary>
    ''' Child collections are created once in the constructor and never replaced; their property
    ''' setters copy contents in with Assign rather than swapping the instance, so the attach and
    ''' detach callbacks stay wired.
    ''' </summary>
    Private _prAlertas As EntitySet(Of prAlertas)
    Private _stBajas As EntitySet(Of stBajas)
    Private _stCalibracion As EntitySet(Of stCalibracion)
    Private _stCambioCubiertas As EntitySet(Of stCambioCubiertas)
    ''' <summary>
    ''' A second collection of the same child type, reached through a different column
    ''' (idPartidaSacada rather than idPartidaNueva), so a change row can point at this entity from
    ''' either side.
    ''' </summary>
    Private _stCambioCubiertas1 As EntitySet(Of stCambioCubiertas)
    Private _stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
    Private _stHistoricoCubiertas As EntitySet(Of stHistoricoCubiertas)
    Private _stMedicionProfundidad As EntitySet(Of stMedicionProfundidad)
    Private _stPartidasParaEnviar As EntitySet(Of stPartidasParaEnviar)
    Private _stReajuste As EntitySet(Of stReajuste)
    Private _stReparacion As EntitySet(Of stReparacion)
    Private _stRotacion As EntitySet(Of stRotacion)
    Private _stRotacion1 As EntitySet(Of stRotacion)
    ''' <summary>
    ''' Parent references hold the loaded or assigned parent; left at their default they have no
    ''' value until first read or set.
    ''' </summary>
    Private _stEstado As EntityRef(Of stEstado)
    Private _stMotivosBaja As EntityRef(Of stMotivosBaja)
    Private _stTiposCubiertas As EntityRef(Of stTiposCubiertas)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused by every SendPropertyChanging
    ''' call, so raising the event allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Wires every child collection to its pair of callbacks; without them, adding a child to a
    ''' collection would not set that child's back reference.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' EntitySet calls the first delegate after an entity is added and the second after one is
        ' removed, whether through Add, Remove or Assign.
        Me._prAlertas = New EntitySet(Of prAlertas)(AddressOf Me.attach_prAlertas, AddressOf Me.detach_prAlertas)
        Me._stBajas = New EntitySet(Of stBajas)(AddressOf Me.attach_stBajas, AddressOf Me.detach_stBajas)
        Me._stCalibracion = New EntitySet(Of stCalibracion)(AddressOf Me.attach_stCalibracion, AddressOf Me.detach_stCalibracion)
        Me._stCambioCubiertas = New EntitySet(Of stCambioCubiertas)(AddressOf Me.attach_stCambioCubiertas, AddressOf Me.detach_stCambioCubiertas)
        Me._stCambioCubiertas1 = New EntitySet(Of stCambioCubiertas)(AddressOf Me.attach_stCambioCubiertas1, AddressOf Me.detach_stCambioCubiertas1)
        Me._stEnvioCubiertas = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
        Me._stHistoricoCubiertas = New EntitySet(Of stHistoricoCubiertas)(AddressOf Me.attach_stHistoricoCubiertas, AddressOf Me.detach_stHistoricoCubiertas)
        Me._stMedicionProfundidad = New EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
        Me._stPartidasParaEnviar = New EntitySet(Of stPartidasParaEnviar)(AddressOf Me.attach_stPartidasParaEnviar, AddressOf Me.detach_stPartidasParaEnviar)
        Me._stReajuste = New EntitySet(Of stReajuste)(AddressOf Me.attach_stReajuste, AddressOf Me.detach_stReajuste)
        Me._stReparacion = New EntitySet(Of stReparacion)(AddressOf Me.attach_stReparacion, AddressOf Me.detach_stReparacion)
        Me._stRotacion = New EntitySet(Of stRotacion)(AddressOf Me.attach_stRotacion, AddressOf Me.detach_stRotacion)
        Me._stRotacion1 = New EntitySet(Of stRotacion)(AddressOf Me.attach_stRotacion1, AddressOf Me.detach_stRotacion1)
        ' Resets the three parent references to their empty default, so nothing is loaded or
        ' assigned until the database or a setter fills them.
        Me._stEstado = CType(Nothing, EntityRef(Of stEstado))
        Me._stMotivosBaja = CType(Nothing, EntityRef(Of stMotivosBaja))
        Me._stTiposCubiertas = CType(Nothing, EntityRef(Of stTiposCubiertas))
    End Sub

    ''' <summary>
    ''' The database generates this identity value; AutoSync.OnInsert reads it back into _id after
    ''' the insert.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(ByVal value As Integer)
            ' Assigning the same value raises no events, so the change tracker does not see a
            ' modification.
            If Me._id <> value Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Column(Storage:="_nroPartida", DbType:="VarChar(50)")>
    Public Property nroPartida() As String
        Get
            Return Me._nroPartida
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so clearing an
            ' already-empty number is a no-op instead of an exception.
            If String.Equals(Me._nroPartida, value) = False Then
                Me.SendPropertyChanging()
                Me._nroPartida = value
                Me.SendPropertyChanged("nroPartida")
            End If
        End Set
    End Property

    <Column(Storage:="_idTipo", DbType:="SmallInt")>
    Public Property idTipo() As Short?
        Get
            Return Me._idTipo
        End Get
        Set(ByVal value As Short?)
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing when the
            ' field is already Nothing raises no events.
            If Me._idTipo.Equals(value) = False Then
                ' While a stTiposCubiertas object is loaded or assigned, changing the raw key
                ' would leave the reference pointing elsewhere; the exception forces callers to
                ' change the stTiposCubiertas property instead.
                If Me._stTiposCubiertas.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idTipo = value
                Me.SendPropertyChanged("idTipo")
            End If
        End Set
    End Property

    <Column(Storage:="_idEstado", DbType:="SmallInt")>
    Public Property idEstado() As Short?
        Get
            Return Me._idEstado
        End Get
        Set(ByVal value As Short?)
            If Me._idEstado.Equals(value) = False Then
                ' Same rule as idTipo: once stEstado is loaded or assigned, the key may only
                ' change through the stEstado property.
                If Me._stEstado.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idEstado = value
                Me.SendPropertyChanged("idEstado")
            End If
        End Set
    End Property

    <Column(Storage:="_idIngreso", DbType:="Int")>
    Public Property idIngreso() As Integer?
        Get
            Return Me._idIngreso
        End Get
        Set(ByVal value As Integer?)
            If Me._idIngreso.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._idIngreso = value
                Me.SendPropertyChanged("idIngreso")
            End If
        End Set
    End Property

    <Column(Storage:="_kmsIniciales", DbType:="Int")>
    Public Property kmsIniciales() As Integer?
        Get
            Return Me._kmsIniciales
        End Get
        Set(ByVal value As Integer?)
            If Me._kmsIniciales.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._kmsIniciales = value
                Me.SendPropertyChanged("kmsIniciales")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Brackets let the Where keyword serve as the property name; the PropertyChanged event still
    ''' reports it as "where".
    ''' </summary>
    <Column(Storage:="_where", DbType:="Char(1)")>
    Public Property [where]() As Char?
        Get
            Return Me._where
        End Get
        Set(ByVal value As Char?)
            If Me._where.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._where = value
                Me.SendPropertyChanged("where")
            End If
        End Set
    End Property

    <Column(Storage:="_idWhere", DbType:="Int")>
    Public Property idWhere() As Integer?
        Get
            Return Me._idWhere
        End Get
        Set(ByVal value As Integer?)
            If Me._idWhere.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._idWhere = value
                Me.SendPropertyChanged("idWhere")
            End If
        End Set
    End Property

    <Column(Storage:="_kmsAlUltimoCambio", DbType:="Int")>
    Public Property kmsAlUltimoCambio() As Integer?
        Get
            Return Me._kmsAlUltimoCambio
        End Get
        Set(ByVal value As Integer?)
            If Me._kmsAlUltimoCambio.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._kmsAlUltimoCambio = value
                Me.SendPropertyChanged("kmsAlUltimoCambio")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallDateTime keeps only minutes and covers a narrower date range than Date, so values
    ''' outside that range fail when changes are submitted.
    ''' </summary>
    <Column(Storage:="_fechaBaja", DbType:="SmallDateTime")>
    Public Property fechaBaja() As Date?
        Get
            Return Me._fechaBaja
        End Get
        Set(ByVal value As Date?)
            If Me._fechaBaja.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._fechaBaja = value
                Me.SendPropertyChanged("fechaBaja")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so keys run from 0 to 255.
    ''' </summary>
    <Column(Storage:="_idMotivoBaja", DbType:="TinyInt")>
    Public Property idMotivoBaja() As Byte?
        Get
            Return Me._idMotivoBaja
        End Get
        Set(ByVal value As Byte?)
            If Me._idMotivoBaja.Equals(value) = False Then
                ' Same rule as idTipo: with stMotivosBaja loaded or assigned, the key may only
                ' change through the stMotivosBaja property.
                If Me._stMotivosBaja.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idMotivoBaja = value
                Me.SendPropertyChanged("idMotivoBaja")
            End If
        End Set
    End Property

    <Column(Storage:="_bajaXerror", DbType:="Bit")>
    Public Property bajaXerror() As Boolean?
        Get
            Return Me._bajaXerror
        End Get
        Set(ByVal value As Boolean?)
            If Me._bajaXerror.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bajaXerror = value
                Me.SendPropertyChanged("bajaXerror")
            End If
        End Set
    End Property

    <Column(Storage:="_fechaIngreso", DbType:="SmallDateTime")>
    Public Property fechaIngreso() As Date?
        Get
            Return Me._fechaIngreso
        End Get
        Set(ByVal value As Date?)
            If Me._fechaIngreso.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._fechaIngreso = value
                Me.SendPropertyChanged("fechaIngreso")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link where prAlertas.idPartida holds this row's id.
    ''' </summary>
    <Association(Name:="stPartidas_prAlertas", Storage:="_prAlertas", ThisKey:="id", OtherKey:="idPartida")>
    Public Property prAlertas() As EntitySet(Of prAlertas)
        Get
            Return Me._prAlertas
        End Get
        Set(ByVal value As EntitySet(Of prAlertas))
            ' Assign replaces the current contents with the given entities, so the detach callback
            ' runs for removed items and the attach callback for added ones.
            Me._prAlertas.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' stBajas, stEnvioCubiertas and stHistoricoCubiertas reference this row through a column named
    ''' idCubierta rather than idPartida.
    ''' </summary>
    <Association(Name:="stPartidas_stBajas", Storage:="_stBajas", ThisKey:="id", OtherKey:="idCubierta")>
    Public Property stBajas() As EntitySet(Of stBajas)
        Get
            Return Me._stBajas
        End Get
        Set(ByVal value As EntitySet(Of stBajas))
            Me._stBajas.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stCalibracion", Storage:="_stCalibracion", ThisKey:="id", OtherKey:="idPartida")>
    Public Property stCalibracion() As EntitySet(Of stCalibracion)
        Get
            Return Me._stCalibracion
        End Get
        Set(ByVal value As EntitySet(Of stCalibracion))
            Me._stCalibracion.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Change rows where this entity is the one put in, through idPartidaNueva; their back
    ''' reference is stPartidas.
    ''' </summary>
    <Association(Name:="stPartidas_stCambioCubiertas", Storage:="_stCambioCubiertas", ThisKey:="id", OtherKey:="idPartidaNueva")>
    Public Property stCambioCubiertas() As EntitySet(Of stCambioCubiertas)
        Get
            Return Me._stCambioCubiertas
        End Get
        Set(ByVal value As EntitySet(Of stCambioCubiertas))
            Me._stCambioCubiertas.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Change rows where this entity is the one taken out, through idPartidaSacada; their back
    ''' reference is stPartidas1, set by attach_stCambioCubiertas1.
    ''' </summary>
    <Association(Name:="stPartidas_stCambioCubiertas1", Storage:="_stCambioCubiertas1", ThisKey:="id", OtherKey:="idPartidaSacada")>
    Public Property stCambioCubiertas1() As EntitySet(Of stCambioCubiertas)
        Get
            Return Me._stCambioCubiertas1
        End Get
        Set(ByVal value As EntitySet(Of stCambioCubiertas))
            Me._stCambioCubiertas1.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="id", OtherKey:="idCubierta")>
    Public Property stEnvioCubiertas() As EntitySet(Of stEnvioCubiertas)
        Get
            Return Me._stEnvioCubiertas
        End Get
        Set(ByVal value As EntitySet(Of stEnvioCubiertas))
            Me._stEnvioCubiertas.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stHistoricoCubiertas", Storage:="_stHistoricoCubiertas", ThisKey:="id", OtherKey:="idCubierta")>
    Public Property stHistoricoCubiertas() As EntitySet(Of stHistoricoCubiertas)
        Get
            Return Me._stHistoricoCubiertas
        End Get
        Set(ByVal value As EntitySet(Of stHistoricoCubiertas))
            Me._stHistoricoCubiertas.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="id", OtherKey:="idPartida")>
    Public Property stMedicionProfundidad() As EntitySet(Of stMedicionProfundidad)
        Get
            Return Me._stMedicionProfundidad
        End Get
        Set(ByVal value As EntitySet(Of stMedicionProfundidad))
            Me._stMedicionProfundidad.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Also keyed on idPartidaSacada, the same column name as the second change collection, but on
    ''' a different child table.
    ''' </summary>
    <Association(Name:="stPartidas_stPartidasParaEnviar", Storage:="_stPartidasParaEnviar", ThisKey:="id", OtherKey:="idPartidaSacada")>
    Public Property stPartidasParaEnviar() As EntitySet(Of stPartidasParaEnviar)
        Get
            Return Me._stPartidasParaEnviar
        End Get
        Set(ByVal value As EntitySet(Of stPartidasParaEnviar))
            Me._stPartidasParaEnviar.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stReajuste", Storage:="_stReajuste", ThisKey:="id", OtherKey:="idPartida")>
    Public Property stReajuste() As EntitySet(Of stReajuste)
        Get
            Return Me._stReajuste
        End Get
        Set(ByVal value As EntitySet(Of stReajuste))
            Me._stReajuste.Assign(value)
        End Set
    End Property

    <Association(Name:="stPartidas_stReparacion", Storage:="_stReparacion", ThisKey:="id", OtherKey:="idPartida")>
    Public Property stReparacion() As EntitySet(Of stReparacion)
        Get
            Return Me._stReparacion
        End Get
        Set(ByVal value As EntitySet(Of stReparacion))
            Me._stReparacion.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rotation rows that name this entity as idPartida1; the next property covers the same table
    ''' through idPartida2.
    ''' </summary>
    <Association(Name:="stPartidas_stRotacion", Storage:="_stRotacion", ThisKey:="id", OtherKey:="idPartida1")>
    Public Property stRotacion() As EntitySet(Of stRotacion)
        Get
            Return Me._stRotacion
        End Get
        Set(ByVal value As EntitySet(Of stRotacion))
            Me._stRotacion.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Rotation rows that name this entity as idPartida2; their back reference is stPartidas1.
    ''' </summary>
    <Association(Name:="stPartidas_stRotacion1", Storage:="_stRotacion1", ThisKey:="id", OtherKey:="idPartida2")>
    Public Property stRotacion1() As EntitySet(Of stRotacion)
        Get
            Return Me._stRotacion1
        End Get
        Set(ByVal value As EntitySet(Of stRotacion))
            Me._stRotacion1.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the owner of the key, so idEstado here holds stEstado.id.
    ''' </summary>
    <Association(Name:="stEstado_stPartidas", Storage:="_stEstado", ThisKey:="idEstado", OtherKey:="id", IsForeignKey:=True)>
    Public Property stEstado() As stEstado
        Get
            ' Reading Entity can load the parent on demand when the object is attached to a
            ' context that allows deferred loading.
            Return Me._stEstado.Entity
        End Get
        Set(ByVal value As stEstado)
            Dim previousValue As stEstado = Me._stEstado.Entity
            ' Runs even for an equal value while nothing is loaded or assigned, so setting Nothing
            ' on an untouched reference still marks it as assigned and clears the key.
            If Object.Equals(previousValue, value) = False OrElse Me._stEstado.HasLoadedOrAssignedValue = False Then
                Me.SendPropertyChanging()
                ' The reference is cleared before removing from the old parent's collection; if
                ' that removal calls back into this setter, the previous value is already Nothing
                ' and the equality check stops a second pass.
                If previousValue IsNot Nothing Then
                    Me._stEstado.Entity = Nothing
                    previousValue.stPartidas.Remove(Me)
                End If
                ' Stored before Add for the same reason: an attach callback that sets this
                ' property back to value finds it equal and already assigned, so it does nothing.
                Me._stEstado.Entity = value
                If value IsNot Nothing Then
                    value.stPartidas.Add(Me)
                    ' Writes the field, not the idEstado property, because the property would
                    ' throw now that the reference has an assigned value; for example, a parent
                    ' with id 3 leaves _idEstado at 3.
                    Me._idEstado = New Short?(value.id)
                Else
                    ' Clearing the reference also clears the key, so a later submit writes NULL to
                    ' idEstado.
                    Me._idEstado = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("stEstado")
            End If
        End Set
    End Property

    <Association(Name:="stMotivosBaja_stPartidas", Storage:="_stMotivosBaja", ThisKey:="idMotivoBaja", OtherKey:="id", IsForeignKey:=True)>
    Public Property stMotivosBaja() As stMotivosBaja
        Get
            Return Me._stMotivosBaja.Entity
        End Get
        Set(ByVal value As stMotivosBaja)
            ' Same pattern as stEstado: detach from the old parent, attach to the new one, then
            ' copy its id into _idMotivoBaja.
            Dim previousValue As stMotivosBaja = Me._stMotivosBaja.Entity
            If Object.Equals(previousValue, value) = False OrElse Me._stMotivosBaja.HasLoadedOrAssignedValue = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    Me._stMotivosBaja.Entity = Nothing
                    previousValue.stPartidas.Remove(Me)
                End If
                Me._stMotivosBaja.Entity = value
                If value IsNot Nothing Then
                    value.stPartidas.Add(Me)
                    Me._idMotivoBaja = New Byte?(value.id)
                Else
                    Me._idMotivoBaja = CType(Nothing, Byte?)
                End If
                Me.SendPropertyChanged("stMotivosBaja")
            End If
        End Set
    End Property

    <Association(Name:="stTiposCubiertas_stPartidas", Storage:="_stTiposCubiertas", ThisKey:="idTipo", OtherKey:="id", IsForeignKey:=True)>
    Public Property stTiposCubiertas() As stTiposCubiertas
        Get
            Return Me._stTiposCubiertas.Entity
        End Get
        Set(ByVal value As stTiposCubiertas)
            ' Same pattern as stEstado, keeping _idTipo in line with the assigned type.
            Dim previousValue As stTiposCubiertas = Me._stTiposCubiertas.Entity
            If Object.Equals(previousValue, value) = False OrElse Me._stTiposCubiertas.HasLoadedOrAssignedValue = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    Me._stTiposCubiertas.Entity = Nothing
                    previousValue.stPartidas.Remove(Me)
                End If
                Me._stTiposCubiertas.Entity = value
                If value IsNot Nothing Then
                    value.stPartidas.Add(Me)
                    Me._idTipo = New Short?(value.id)
                Else
                    Me._idTipo = CType(Nothing, Short?)
                End If
                Me.SendPropertyChanged("stTiposCubiertas")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sends the shared empty-name arguments, which only tell listeners that some value on this
    ''' object is about to change, so a tracker can snapshot originals before the first write.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Me.PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new arguments object is created for each call because the property name differs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Me.PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs after a prAlertas is added to this collection: it notifies listeners, then points the
    ''' child's stPartidas reference at this object so the child's key follows.
    ''' </summary>
    Private Sub attach_prAlertas(ByVal entity As prAlertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    ''' <summary>
    ''' Runs after removal; the child's back reference is set to Nothing, which also clears its key
    ''' on its side.
    ''' </summary>
    Private Sub detach_prAlertas(ByVal entity As prAlertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stBajas(ByVal entity As stBajas)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stBajas(ByVal entity As stBajas)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stCalibracion(ByVal entity As stCalibracion)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stCalibracion(ByVal entity As stCalibracion)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stCambioCubiertas(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    ''' <summary>
    ''' Uses stPartidas1 because this collection maps to the second association on the change table
    ''' (idPartidaSacada).
    ''' </summary>
    Private Sub attach_stCambioCubiertas1(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas1 = Me
    End Sub

    Private Sub detach_stCambioCubiertas1(ByVal entity As stCambioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas1 = Nothing
    End Sub

    Private Sub attach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stEnvioCubiertas(ByVal entity As stEnvioCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stHistoricoCubiertas(ByVal entity As stHistoricoCubiertas)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stPartidasParaEnviar(ByVal entity As stPartidasParaEnviar)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stReajuste(ByVal entity As stReajuste)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stReajuste(ByVal entity As stReajuste)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stReparacion(ByVal entity As stReparacion)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stReparacion(ByVal entity As stReparacion)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    Private Sub attach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stPartidas = Me
    End Sub

    Private Sub detach_stRotacion(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stPartidas = Nothing
    End Sub

    ''' <summary>
    ''' Uses stPartidas1 because this collection maps to idPartida2 on the rotation table.
    ''' </summary>
    Private Sub attach_stRotacion1(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stPartidas1 = Me
    End Sub

    Private Sub detach_stRotacion1(ByVal entity As stRotacion)
        Me.SendPropertyChanging()
        entity.stPartidas1 = Nothing
    End Sub

    ''' <summary>
    ''' Exposed to scaffolded UI as a plain text column; it has no Column attribute, so it is
    ''' computed and never stored.
    ''' </summary>
    <ScaffoldColumn(True), UIHint("Text")>
    Public ReadOnly Property completo As String
        Get
            Try
                ' Example: number "A1", type completo "R22" and state Estado "Stock" give "A1 -
                ' R22 - Stock"; a Nothing number becomes an empty string under the & operator,
                ' giving " - R22 - Stock".
                Return nroPartida & " - " & stTiposCubiertas.completo & " - " & stEstado.Estado
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property
End Class
