' Maps one row of the SQL Server table dbo.stEnvioCubiertas to an object that LINQ to SQL can
' query, track and save. Each column is a property whose setter skips unchanged values and
' otherwise raises PropertyChanging before and PropertyChanged after the store, so a DataContext
' or bound UI sees every edit. Seven parent links pair a nullable foreign-key field with an
' EntityRef, and their setters keep both sides in step: the key field, this object's reference,
' and the parent's collection of children. Two child collections are EntitySets whose attach and
' detach callbacks point each child back at this object. Once a parent reference has been loaded
' or assigned, its key can only change through the reference property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The TableAttribute binds this class to dbo.stEnvioCubiertas, so a DataContext can build queries,
''' inserts and updates for it without an external mapping file.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stEnvioCubiertas")>  _
Public Class stEnvioCubiertas
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging call, because
    ''' that event here never says which property is changing; sharing it avoids an allocation on
    ''' each edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    ''' <summary>
    ''' Most columns are Nullable, so Nothing stands for SQL NULL, and a new object starts with
    ''' every one of them as NULL.
    ''' </summary>
    Private _idCubierta As System.Nullable(Of Integer)
    
    Private _fechaEnvio As System.Nullable(Of Date)
    
    Private _idProveedor As System.Nullable(Of Short)
    
    Private _idAccion As System.Nullable(Of Byte)
    
    Private _idEstadoIda As System.Nullable(Of Short)
    
    Private _idEstadoVuelta As System.Nullable(Of Short)
    
    Private _fechaVuelta As System.Nullable(Of Date)
    
    Private _obsIda As String
    
    Private _obsVuelta As String
    
    Private _idUsuarioEnvio As System.Nullable(Of Short)
    
    Private _idEnvio As System.Nullable(Of Integer)
    
    Private _idRecepcion As System.Nullable(Of Integer)
    
    Private _idCambio As System.Nullable(Of Integer)
    
    Private _bajaXerror As System.Nullable(Of Boolean)
    
    Private _eliminado As System.Nullable(Of Boolean)
    
    Private _nroComprobante As String
    
    Private _precio As System.Nullable(Of Decimal)
    
    Private _idPartidasParaEnviar As System.Nullable(Of Integer)
    
    Private _idReclamo As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Child rows from other tables whose foreign key holds this row's id; they are filled lazily
    ''' by the DataContext or by adding to the set.
    ''' </summary>
    Private _stBajas As EntitySet(Of stBajas)
    
    Private _stMedicionProfundidad As EntitySet(Of stMedicionProfundidad)
    
    ''' <summary>
    ''' Parent references, each paired with the foreign-key field named in its AssociationAttribute;
    ''' the setters below keep the EntityRef and that field in agreement.
    ''' </summary>
    Private _stCambioCubiertas As EntityRef(Of stCambioCubiertas)
    
    ''' <summary>
    ''' Two references point at stEstado: this one follows idEstadoIda, and _stEstado1 follows
    ''' idEstadoVuelta.
    ''' </summary>
    Private _stEstado As EntityRef(Of stEstado)
    
    Private _stEstado1 As EntityRef(Of stEstado)
    
    Private _stPartidas As EntityRef(Of stPartidas)
    
    Private _stPartidasParaEnviar As EntityRef(Of stPartidasParaEnviar)
    
    Private _stTipoAccionRevision As EntityRef(Of stTipoAccionRevision)
    
    Private _tUsuario As EntityRef(Of tUsuario)
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' EntityRef is a structure, so assigning Nothing here resets each one to its empty default
    ''' with HasLoadedOrAssignedValue False, which lets the key setters change their values freely
    ''' until a reference is set or loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The attach and detach callbacks run whenever an entity is added to or removed from the
        ' set, so the child's back reference is kept current without the caller setting it.
        Me._stBajas = New EntitySet(Of stBajas)(AddressOf Me.attach_stBajas, AddressOf Me.detach_stBajas)
        Me._stMedicionProfundidad = New EntitySet(Of stMedicionProfundidad)(AddressOf Me.attach_stMedicionProfundidad, AddressOf Me.detach_stMedicionProfundidad)
        Me._stCambioCubiertas = Nothing
        Me._stEstado = Nothing
        Me._stEstado1 = Nothing
        Me._stPartidas = Nothing
        Me._stPartidasParaEnviar = Nothing
        Me._stTipoAccionRevision = Nothing
        Me._tUsuario = Nothing
    End Sub
    
    ''' <summary>
    ''' Identity primary key filled by the database; AutoSync.OnInsert reads the generated value
    ''' back after insert, so a new object holds 0 until SubmitChanges succeeds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Writing the same value again raises no events and marks nothing as modified.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' idCubierta is the foreign key of the stPartidas association below, not of any association
    ''' named after it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCubierta", DbType:="Int")>  _
    Public Property idCubierta() As System.Nullable(Of Integer)
        Get
            Return Me._idCubierta
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so setting NULL over NULL is a
            ' no-op, while NULL to 5 or 5 to NULL counts as a change.
            If (Me._idCubierta.Equals(value) = false) Then
                ' Once stPartidas is loaded or assigned, the key may only change through that
                ' reference. For example, with a loaded parent whose id is 7, setting 8 throws,
                ' while setting 7 again passes because the Equals check above returns first.
                If Me._stPartidas.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the store so the change tracker can record the
                ' original value; reversing the order would lose it.
                Me.SendPropertyChanging
                Me._idCubierta = value
                Me.SendPropertyChanged("idCubierta")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallDateTime keeps only minute precision and a narrower range than Date, so seconds are
    ''' dropped on save and out-of-range dates are rejected by the server, not by this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaEnvio", DbType:="SmallDateTime")>  _
    Public Property fechaEnvio() As System.Nullable(Of Date)
        Get
            Return Me._fechaEnvio
        End Get
        Set
            If (Me._fechaEnvio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaEnvio = value
                Me.SendPropertyChanged("fechaEnvio")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idProveedor", DbType:="SmallInt")>  _
    Public Property idProveedor() As System.Nullable(Of Short)
        Get
            Return Me._idProveedor
        End Get
        Set
            If (Me._idProveedor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idProveedor = value
                Me.SendPropertyChanged("idProveedor")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, so keys for stTipoAccionRevision range from 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="TinyInt")>  _
    Public Property idAccion() As System.Nullable(Of Byte)
        Get
            Return Me._idAccion
        End Get
        Set
            If (Me._idAccion.Equals(value) = false) Then
                If Me._stTipoAccionRevision.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idAccion = value
                Me.SendPropertyChanged("idAccion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key for the stEstado reference; idEstadoVuelta below uses the same stEstado table through
    ''' the separate stEstado1 reference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstadoIda", DbType:="SmallInt")>  _
    Public Property idEstadoIda() As System.Nullable(Of Short)
        Get
            Return Me._idEstadoIda
        End Get
        Set
            If (Me._idEstadoIda.Equals(value) = false) Then
                If Me._stEstado.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idEstadoIda = value
                Me.SendPropertyChanged("idEstadoIda")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstadoVuelta", DbType:="SmallInt")>  _
    Public Property idEstadoVuelta() As System.Nullable(Of Short)
        Get
            Return Me._idEstadoVuelta
        End Get
        Set
            If (Me._idEstadoVuelta.Equals(value) = false) Then
                If Me._stEstado1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idEstadoVuelta = value
                Me.SendPropertyChanged("idEstadoVuelta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaVuelta", DbType:="SmallDateTime")>  _
    Public Property fechaVuelta() As System.Nullable(Of Date)
        Get
            Return Me._fechaVuelta
        End Get
        Set
            If (Me._fechaVuelta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaVuelta = value
                Me.SendPropertyChanged("fechaVuelta")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check the VarChar(100) limit; a longer string is accepted here and only
    ''' meets the column limit when the change is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsIda", DbType:="VarChar(100)")>  _
    Public Property obsIda() As String
        Get
            Return Me._obsIda
        End Get
        Set
            ' The shared String.Equals tolerates Nothing on either side; Nothing and an empty
            ' string are different values, so switching between them raises events.
            If (String.Equals(Me._obsIda, value) = false) Then
                Me.SendPropertyChanging
                Me._obsIda = value
                Me.SendPropertyChanged("obsIda")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsVuelta", DbType:="VarChar(100)")>  _
    Public Property obsVuelta() As String
        Get
            Return Me._obsVuelta
        End Get
        Set
            If (String.Equals(Me._obsVuelta, value) = false) Then
                Me.SendPropertyChanging
                Me._obsVuelta = value
                Me.SendPropertyChanged("obsVuelta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioEnvio", DbType:="SmallInt")>  _
    Public Property idUsuarioEnvio() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioEnvio
        End Get
        Set
            If (Me._idUsuarioEnvio.Equals(value) = false) Then
                If Me._tUsuario.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idUsuarioEnvio = value
                Me.SendPropertyChanged("idUsuarioEnvio")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' idEnvio is a plain column with no guard; the stMedicionProfundidad link below joins on id,
    ''' not on this field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEnvio", DbType:="Int")>  _
    Public Property idEnvio() As System.Nullable(Of Integer)
        Get
            Return Me._idEnvio
        End Get
        Set
            If (Me._idEnvio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idEnvio = value
                Me.SendPropertyChanged("idEnvio")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRecepcion", DbType:="Int")>  _
    Public Property idRecepcion() As System.Nullable(Of Integer)
        Get
            Return Me._idRecepcion
        End Get
        Set
            If (Me._idRecepcion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idRecepcion = value
                Me.SendPropertyChanged("idRecepcion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCambio", DbType:="Int")>  _
    Public Property idCambio() As System.Nullable(Of Integer)
        Get
            Return Me._idCambio
        End Get
        Set
            If (Me._idCambio.Equals(value) = false) Then
                If Me._stCambioCubiertas.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idCambio = value
                Me.SendPropertyChanged("idCambio")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Nullable Boolean mapped to Bit has three states: True, False and NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bajaXerror", DbType:="Bit")>  _
    Public Property bajaXerror() As System.Nullable(Of Boolean)
        Get
            Return Me._bajaXerror
        End Get
        Set
            If (Me._bajaXerror.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bajaXerror = value
                Me.SendPropertyChanged("bajaXerror")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_eliminado", DbType:="Bit")>  _
    Public Property eliminado() As System.Nullable(Of Boolean)
        Get
            Return Me._eliminado
        End Get
        Set
            If (Me._eliminado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._eliminado = value
                Me.SendPropertyChanged("eliminado")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroComprobante", DbType:="VarChar(50)")>  _
    Public Property nroComprobante() As String
        Get
            Return Me._nroComprobante
        End Get
        Set
            If (String.Equals(Me._nroComprobante, value) = false) Then
                Me.SendPropertyChanging
                Me._nroComprobante = value
                Me.SendPropertyChanged("nroComprobante")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal(18,2) stores two decimal places, while the in-memory value keeps whatever precision
    ''' was assigned until the row is saved and reloaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precio", DbType:="Decimal(18,2)")>  _
    Public Property precio() As System.Nullable(Of Decimal)
        Get
            Return Me._precio
        End Get
        Set
            If (Me._precio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._precio = value
                Me.SendPropertyChanged("precio")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartidasParaEnviar", DbType:="Int")>  _
    Public Property idPartidasParaEnviar() As System.Nullable(Of Integer)
        Get
            Return Me._idPartidasParaEnviar
        End Get
        Set
            If (Me._idPartidasParaEnviar.Equals(value) = false) Then
                If Me._stPartidasParaEnviar.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idPartidasParaEnviar = value
                Me.SendPropertyChanged("idPartidasParaEnviar")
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
                Me.SendPropertyChanging
                Me._idReclamo = value
                Me.SendPropertyChanged("idReclamo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link: every stBajas row whose idEnvioCubiertas equals this id. Assign replaces
    ''' the contents but keeps the same set object, so the callbacks wired in the constructor stay
    ''' attached.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stEnvioCubiertas_stBajas", Storage:="_stBajas", ThisKey:="id", OtherKey:="idEnvioCubiertas")>  _
    Public Property stBajas() As EntitySet(Of stBajas)
        Get
            Return Me._stBajas
        End Get
        Set
            Me._stBajas.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Child rows are matched on their idEnvio against this row's id, not against this class's own
    ''' idEnvio column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stEnvioCubiertas_stMedicionProfundidad", Storage:="_stMedicionProfundidad", ThisKey:="id", OtherKey:="idEnvio")>  _
    Public Property stMedicionProfundidad() As EntitySet(Of stMedicionProfundidad)
        Get
            Return Me._stMedicionProfundidad
        End Get
        Set
            Me._stMedicionProfundidad.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link joined on idCambio; IsForeignKey marks this side as the one holding the
    ''' key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stEnvioCubiertas", Storage:="_stCambioCubiertas", ThisKey:="idCambio", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stCambioCubiertas() As stCambioCubiertas
        Get
            Return Me._stCambioCubiertas.Entity
        End Get
        Set
            Dim previousValue As stCambioCubiertas = Me._stCambioCubiertas.Entity
            ' The body also runs when the reference was never loaded or assigned, so a first
            ' assignment of Nothing still marks it assigned and clears idCambio.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stCambioCubiertas.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before Remove so that, when the old parent's detach
                ' callback sets this property back to Nothing, the equality check finds Nothing
                ' equal to Nothing on an assigned reference and stops instead of recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._stCambioCubiertas.Entity = Nothing
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                ' Entity is set before Add for the same reason: the parent's attach callback
                ' assigns this object to this property again, finds it equal, and returns.
                Me._stCambioCubiertas.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    ' The key is written to the field directly because the idCambio setter would
                    ' now throw, since the reference has just been assigned; it copies whatever id
                    ' the parent holds at this moment.
                    Me._idCambio = value.id
                Else
                    Me._idCambio = CType(Nothing,System.Nullable(Of Integer))
                End If
                ' Only the association name is reported; no separate notification is raised for
                ' idCambio, even though it changed too.
                Me.SendPropertyChanged("stCambioCubiertas")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joined on idEstadoIda; this object is added to the parent's stEnvioCubiertas collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stEstado_stEnvioCubiertas", Storage:="_stEstado", ThisKey:="idEstadoIda", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stEstado() As stEstado
        Get
            Return Me._stEstado.Entity
        End Get
        Set
            Dim previousValue As stEstado = Me._stEstado.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stEstado.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stEstado.Entity = Nothing
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                Me._stEstado.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    Me._idEstadoIda = value.id
                Else
                    Me._idEstadoIda = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("stEstado")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joined on idEstadoVuelta, and it uses the parent's stEnvioCubiertas1 collection, so a row
    ''' linked to the same stEstado both ways appears once in each collection rather than twice in
    ''' one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stEstado_stEnvioCubiertas1", Storage:="_stEstado1", ThisKey:="idEstadoVuelta", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stEstado1() As stEstado
        Get
            Return Me._stEstado1.Entity
        End Get
        Set
            Dim previousValue As stEstado = Me._stEstado1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stEstado1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stEstado1.Entity = Nothing
                    previousValue.stEnvioCubiertas1.Remove(Me)
                End If
                Me._stEstado1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas1.Add(Me)
                    Me._idEstadoVuelta = value.id
                Else
                    Me._idEstadoVuelta = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("stEstado1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joined on idCubierta against stPartidas.id, so assigning a parent overwrites idCubierta with
    ''' that parent's id.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stEnvioCubiertas", Storage:="_stPartidas", ThisKey:="idCubierta", OtherKey:="id", IsForeignKey:=true)>  _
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
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                Me._stPartidas.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    Me._idCubierta = value.id
                Else
                    Me._idCubierta = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stPartidas")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joined on idPartidasParaEnviar; it follows the same detach, assign, attach and copy-key
    ''' order as the links above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidasParaEnviar_stEnvioCubiertas", Storage:="_stPartidasParaEnviar", ThisKey:="idPartidasParaEnviar", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stPartidasParaEnviar() As stPartidasParaEnviar
        Get
            Return Me._stPartidasParaEnviar.Entity
        End Get
        Set
            Dim previousValue As stPartidasParaEnviar = Me._stPartidasParaEnviar.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._stPartidasParaEnviar.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stPartidasParaEnviar.Entity = Nothing
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                Me._stPartidasParaEnviar.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    Me._idPartidasParaEnviar = value.id
                Else
                    Me._idPartidasParaEnviar = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stPartidasParaEnviar")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joined on idAccion; the Byte key means the parent's id must fit 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stTipoAccionRevision_stEnvioCubiertas", Storage:="_stTipoAccionRevision", ThisKey:="idAccion", OtherKey:="id", IsForeignKey:=true)>  _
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
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                Me._stTipoAccionRevision.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    Me._idAccion = value.id
                Else
                    Me._idAccion = CType(Nothing,System.Nullable(Of Byte))
                End If
                Me.SendPropertyChanged("stTipoAccionRevision")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other links, this one matches against the parent's idUser, so that is the value
    ''' copied into idUsuarioEnvio.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stEnvioCubiertas", Storage:="_tUsuario", ThisKey:="idUsuarioEnvio", OtherKey:="idUser", IsForeignKey:=true)>  _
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
                    previousValue.stEnvioCubiertas.Remove(Me)
                End If
                Me._tUsuario.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stEnvioCubiertas.Add(Me)
                    Me._idUsuarioEnvio = value.idUser
                Else
                    Me._idUsuarioEnvio = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("tUsuario")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The check of the event's backing delegate means nothing is raised when no one is subscribed;
    ''' the same shared empty-name arguments go to every subscriber.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, each call builds new arguments carrying the property name, so
    ''' subscribers can tell which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the stBajas set when a child is added; setting the child's reference routes
    ''' through the child's own association setter, which also adds it to this set's bookkeeping.
    ''' </summary>
    Private Sub attach_stBajas(ByVal entity As stBajas)
        Me.SendPropertyChanging
        entity.stEnvioCubiertas = Me
    End Sub
    
    ''' <summary>
    ''' Called when a child is removed from stBajas; the child's reference is set to Nothing, but
    ''' the child object itself is not deleted.
    ''' </summary>
    Private Sub detach_stBajas(ByVal entity As stBajas)
        Me.SendPropertyChanging
        entity.stEnvioCubiertas = Nothing
    End Sub
    
    ''' <summary>
    ''' Same pattern for stMedicionProfundidad: this object reports a change, then becomes the
    ''' child's parent reference.
    ''' </summary>
    Private Sub attach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging
        entity.stEnvioCubiertas = Me
    End Sub
    
    ''' <summary>
    ''' Clears the removed child's back reference so it no longer points at this row.
    ''' </summary>
    Private Sub detach_stMedicionProfundidad(ByVal entity As stMedicionProfundidad)
        Me.SendPropertyChanging
        entity.stEnvioCubiertas = Nothing
    End Sub
End Class
