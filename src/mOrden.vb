' Maps one row of the dbo.mOrden table to an object for LINQ to SQL, with each column a property
' over a private field and each relation held in an EntityRef or EntitySet. Every column setter
' compares the new value with the stored one, and only on a real change raises PropertyChanging,
' writes the field, then raises PropertyChanged, which is how change tracking learns of edits.
' Foreign-key column setters refuse a change once the related object is loaded or assigned. The
' association setters instead write those key fields directly and update the other side of the
' relation. The constructor must run first, since it builds the holders every relation property
' dereferences and wires the callbacks that point each added child back at this order.
Option Strict On
Option Explicit On

''' <summary>
''' Only the table name is set here; column types, keys and relations come from the attributes on
''' the properties below, not from the fields.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mOrden")>  _
Public Class mOrden
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One args object is reused for every PropertyChanging raise, so setters allocate nothing for
    ''' it, and it carries the same property name whichever property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Holds the identity key; it is written by the id setter and also by the mOrden2 setter, which
    ''' copies the related order's id into it.
    ''' </summary>
    Private _id As Integer
    
    ''' <summary>
    ''' Nullable fields mirror nullable columns, with Nothing standing for SQL NULL.
    ''' </summary>
    Private _fecha As System.Nullable(Of Date)
    
    Private _idUsuarioCreacion As System.Nullable(Of Short)
    
    Private _fechaCierre As System.Nullable(Of Date)
    
    Private _idUsuarioCierre As System.Nullable(Of Short)
    
    Private _obs As String
    
    Private _idCoche As System.Nullable(Of Short)
    
    Private _finalizada As System.Nullable(Of Boolean)
    
    Private _idEmpresa As System.Nullable(Of Short)
    
    Private _idLinea As System.Nullable(Of Short)
    
    Private _kmsCierre As System.Nullable(Of Integer)
    
    Private _idMecanico As System.Nullable(Of Short)
    
    Private _nroPlanilla As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' _idCabecera and _idRubro are foreign keys; the tCabecera and mRubros setters write them
    ''' directly, bypassing the guarded idCabecera and idRubro setters.
    ''' </summary>
    Private _idCabecera As System.Nullable(Of Short)
    
    Private _idPrioridad As System.Nullable(Of Byte)
    
    Private _idRubro As System.Nullable(Of Short)
    
    Private _informante As String
    
    ''' <summary>
    ''' _mOrden1 and _mOrden are the two ends of one self relation on id; _mOrden1 is the end that
    ''' does not own the key.
    ''' </summary>
    Private _mOrden1 As System.Data.Linq.EntityRef(Of mOrden)
    
    ''' <summary>
    ''' The two child collections get their attach and detach callbacks in the constructor; the
    ''' collection setters below keep these instances and only refill them.
    ''' </summary>
    Private _mOrdenDetalle As System.Data.Linq.EntitySet(Of mOrdenDetalle)
    
    Private _mVtv As System.Data.Linq.EntitySet(Of mVtv)
    
    Private _mOrden As System.Data.Linq.EntityRef(Of mOrden)
    
    Private _mRubros As System.Data.Linq.EntityRef(Of mRubros)
    
    Private _tCabecera As System.Data.Linq.EntityRef(Of tCabecera)
    
    ''' <summary>
    ''' Creates empty holders for every relation; each EntitySet is given this object's attach and
    ''' detach methods, which run when a child is added to or removed from it.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._mOrden1 = New System.Data.Linq.EntityRef(Of mOrden)()
        Me._mOrdenDetalle = New System.Data.Linq.EntitySet(Of mOrdenDetalle)(AddressOf Me.attach_mOrdenDetalle, AddressOf Me.detach_mOrdenDetalle)
        Me._mVtv = New System.Data.Linq.EntitySet(Of mVtv)(AddressOf Me.attach_mVtv, AddressOf Me.detach_mVtv)
        Me._mOrden = New System.Data.Linq.EntityRef(Of mOrden)()
        Me._mRubros = New System.Data.Linq.EntityRef(Of mRubros)()
        Me._tCabecera = New System.Data.Linq.EntityRef(Of tCabecera)()
    End Sub
    
    ''' <summary>
    ''' Identity column generated by the database and read back after insert (AutoSync OnInsert), so
    ''' a new order's id stays at 0 unless set until it is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            If ((Me._id = value)  _
                        = false) Then
                ' id is also the join key of the mOrden2 reference; once that reference is loaded
                ' or assigned, a direct change throws ForeignKeyReferenceAlreadyHasValueException
                ' rather than letting key and reference disagree.
                If Me._mOrden.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Changing is raised before the field is written, so listeners still see the old
                ' value at that moment.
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
            ' Nullable Equals treats two Nothing values as equal and otherwise compares values;
            ' with _fecha at Nothing, setting Nothing raises no events, while setting any date
            ' raises both.
            If (Me._fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioCreacion", DbType:="SmallInt")>  _
    Public Property idUsuarioCreacion() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioCreacion
        End Get
        Set
            If (Me._idUsuarioCreacion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioCreacion = value
                Me.SendPropertyChanged("idUsuarioCreacion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
    Public Property fechaCierre() As System.Nullable(Of Date)
        Get
            Return Me._fechaCierre
        End Get
        Set
            If (Me._fechaCierre.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaCierre = value
                Me.SendPropertyChanged("fechaCierre")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioCierre", DbType:="SmallInt")>  _
    Public Property idUsuarioCierre() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioCierre
        End Get
        Set
            If (Me._idUsuarioCierre.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioCierre = value
                Me.SendPropertyChanged("idUsuarioCierre")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obs", DbType:="VarChar(500)")>  _
    Public Property obs() As String
        Get
            Return Me._obs
        End Get
        Set
            ' Shared String.Equals is ordinal, case-sensitive and accepts Nothing on either side,
            ' so changing "abc" to "ABC" counts as a change and raises both events.
            If (String.Equals(Me._obs, value) = false) Then
                Me.SendPropertyChanging
                Me._obs = value
                Me.SendPropertyChanged("obs")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
    Public Property idCoche() As System.Nullable(Of Short)
        Get
            Return Me._idCoche
        End Get
        Set
            If (Me._idCoche.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idCoche = value
                Me.SendPropertyChanged("idCoche")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")>  _
    Public Property finalizada() As System.Nullable(Of Boolean)
        Get
            Return Me._finalizada
        End Get
        Set
            If (Me._finalizada.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._finalizada = value
                Me.SendPropertyChanged("finalizada")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
    Public Property idEmpresa() As System.Nullable(Of Short)
        Get
            Return Me._idEmpresa
        End Get
        Set
            If (Me._idEmpresa.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idEmpresa = value
                Me.SendPropertyChanged("idEmpresa")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
    Public Property idLinea() As System.Nullable(Of Short)
        Get
            Return Me._idLinea
        End Get
        Set
            If (Me._idLinea.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idLinea = value
                Me.SendPropertyChanged("idLinea")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierre", DbType:="Int")>  _
    Public Property kmsCierre() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCierre
        End Get
        Set
            If (Me._kmsCierre.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsCierre = value
                Me.SendPropertyChanged("kmsCierre")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMecanico", DbType:="SmallInt")>  _
    Public Property idMecanico() As System.Nullable(Of Short)
        Get
            Return Me._idMecanico
        End Get
        Set
            If (Me._idMecanico.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idMecanico = value
                Me.SendPropertyChanged("idMecanico")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroPlanilla", DbType:="Int")>  _
    Public Property nroPlanilla() As System.Nullable(Of Integer)
        Get
            Return Me._nroPlanilla
        End Get
        Set
            If (Me._nroPlanilla.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._nroPlanilla = value
                Me.SendPropertyChanged("nroPlanilla")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
    Public Property idCabecera() As System.Nullable(Of Short)
        Get
            Return Me._idCabecera
        End Get
        Set
            If (Me._idCabecera.Equals(value) = false) Then
                ' Blocked while the tCabecera reference is loaded or assigned; to change the
                ' header, assign the tCabecera property, which writes this key itself.
                If Me._tCabecera.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idCabecera = value
                Me.SendPropertyChanged("idCabecera")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPrioridad", DbType:="TinyInt")>  _
    Public Property idPrioridad() As System.Nullable(Of Byte)
        Get
            Return Me._idPrioridad
        End Get
        Set
            If (Me._idPrioridad.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idPrioridad = value
                Me.SendPropertyChanged("idPrioridad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="SmallInt")>  _
    Public Property idRubro() As System.Nullable(Of Short)
        Get
            Return Me._idRubro
        End Get
        Set
            If (Me._idRubro.Equals(value) = false) Then
                ' Same guard as idCabecera, checked against the mRubros reference; assign mRubros
                ' instead to point this order at another mRubros entity.
                If Me._mRubros.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idRubro = value
                Me.SendPropertyChanged("idRubro")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_informante", DbType:="VarChar(100)")>  _
    Public Property informante() As String
        Get
            Return Me._informante
        End Get
        Set
            If (String.Equals(Me._informante, value) = false) Then
                Me.SendPropertyChanging
                Me._informante = value
                Me.SendPropertyChanged("informante")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Non-owning end of the self relation, unique on id: it holds no key of its own and mirrors
    ''' whichever order names this one through mOrden2.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrden_mOrden", Storage:="_mOrden1", ThisKey:="id", OtherKey:="id", IsUnique:=true, IsForeignKey:=false)>  _
    Public Property mOrden1() As mOrden
        Get
            Return Me._mOrden1.Entity
        End Get
        Set
            Dim previousValue As mOrden = Me._mOrden1.Entity
            ' Proceeds on a different value, or when the reference was never loaded or assigned,
            ' so the first assignment always marks it assigned, even with Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mOrden1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The local reference is cleared before the old partner is told, so when that
                    ' partner's mOrden2 setter calls back into this setter with Nothing, the
                    ' equality check ends the recursion.
                    Me._mOrden1.Entity = Nothing
                    previousValue.mOrden2 = Nothing
                End If
                ' Stored before value.mOrden2 is set for the same reason: the call back into this
                ' setter finds value already in place and does nothing.
                Me._mOrden1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.mOrden2 = Me
                End If
                Me.SendPropertyChanged("mOrden1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joins this id to the children's idOrden; Assign refills the existing set instead of
    ''' replacing the instance, so the constructor's callbacks stay attached.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrden_mOrdenDetalle", Storage:="_mOrdenDetalle", ThisKey:="id", OtherKey:="idOrden")>  _
    Public Property mOrdenDetalle() As System.Data.Linq.EntitySet(Of mOrdenDetalle)
        Get
            Return Me._mOrdenDetalle
        End Get
        Set
            Me._mOrdenDetalle.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrden_mVtv", Storage:="_mVtv", ThisKey:="id", OtherKey:="idOrden")>  _
    Public Property mVtv() As System.Data.Linq.EntitySet(Of mVtv)
        Get
            Return Me._mVtv
        End Get
        Set
            ' Same refill through Assign as mOrdenDetalle, keeping the mVtv set and its callbacks.
            Me._mVtv.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Owning end of the self relation: the related order's id is copied into this order's own id,
    ''' the same column it is joined on.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mOrden_mOrden", Storage:="_mOrden", ThisKey:="id", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mOrden2() As mOrden
        Get
            Return Me._mOrden.Entity
        End Get
        Set
            Dim previousValue As mOrden = Me._mOrden.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mOrden.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._mOrden.Entity = Nothing
                    previousValue.mOrden1 = Nothing
                End If
                Me._mOrden.Entity = value
                If (value Is Nothing) Then
                    ' id is not nullable, so clearing the reference resets it to the Integer
                    ' default; an order with id 7 whose mOrden2 is set to Nothing is left with id
                    ' 0.
                    Me._id = CType(Nothing,Integer)
                Else
                    value.mOrden1 = Me
                    ' Written to the field, so the id setter's guard is skipped and only "mOrden2"
                    ' is announced, not "id".
                    Me._id = value.id
                End If
                Me.SendPropertyChanged("mOrden2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Many-to-one link from this order's idRubro to the related entity's id; the setter also keeps
    ''' that entity's mOrden collection in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mRubros_mOrden", Storage:="_mRubros", ThisKey:="idRubro", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mRubros() As mRubros
        Get
            Return Me._mRubros.Entity
        End Get
        Set
            Dim previousValue As mRubros = Me._mRubros.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mRubros.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._mRubros.Entity = Nothing
                    ' Removes this order from the old entity's collection only after the local
                    ' reference is cleared.
                    previousValue.mOrden.Remove(Me)
                End If
                Me._mRubros.Entity = value
                If (value Is Nothing) Then
                    ' Unlike _id this key is nullable, so clearing stores Nothing; assigning an
                    ' entity whose id is 12 stores 12.
                    Me._idRubro = CType(Nothing,System.Nullable(Of Short))
                Else
                    value.mOrden.Add(Me)
                    Me._idRubro = value.id
                End If
                Me.SendPropertyChanged("mRubros")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as mRubros, but joined on idCabecera on both sides, and the key copied is
    ''' value.idCabecera.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tCabecera_mOrden", Storage:="_tCabecera", ThisKey:="idCabecera", OtherKey:="idCabecera", IsForeignKey:=true)>  _
    Public Property tCabecera() As tCabecera
        Get
            Return Me._tCabecera.Entity
        End Get
        Set
            Dim previousValue As tCabecera = Me._tCabecera.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tCabecera.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._tCabecera.Entity = Nothing
                    previousValue.mOrden.Remove(Me)
                End If
                Me._tCabecera.Entity = value
                If (value Is Nothing) Then
                    ' Written directly because the reference now counts as assigned, so the
                    ' idCabecera setter would throw on any real change.
                    Me._idCabecera = CType(Nothing,System.Nullable(Of Short))
                Else
                    value.mOrden.Add(Me)
                    Me._idCabecera = value.idCabecera
                End If
                Me.SendPropertyChanged("tCabecera")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only through SendPropertyChanging; VB generates the PropertyChangingEvent backing
    ''' field that is tested there.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called before every field or relation change, including from the attach and detach
    ''' callbacks; Overridable so a derived class can extend or replace the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds new args on each call with the given name; relation setters pass the relation's name,
    ''' such as "mRubros", not the key column they also updated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Run by _mOrdenDetalle when a child is added: this order is flagged as changing, then the
    ''' child's mOrden reference is pointed at this order.
    ''' </summary>
    Private Sub attach_mOrdenDetalle(ByVal entity As mOrdenDetalle)
        Me.SendPropertyChanging
        entity.mOrden = Me
    End Sub
    
    ''' <summary>
    ''' Run on removal: clears the child's back-reference; the child itself is not deleted here.
    ''' </summary>
    Private Sub detach_mOrdenDetalle(ByVal entity As mOrdenDetalle)
        Me.SendPropertyChanging
        entity.mOrden = Nothing
    End Sub
    
    ''' <summary>
    ''' Same as the mOrdenDetalle callbacks, for children added to the mVtv collection.
    ''' </summary>
    Private Sub attach_mVtv(ByVal entity As mVtv)
        Me.SendPropertyChanging
        entity.mOrden = Me
    End Sub
    
    ''' <summary>
    ''' Clears an mVtv child's back-reference when it is removed from the collection.
    ''' </summary>
    Private Sub detach_mVtv(ByVal entity As mVtv)
        Me.SendPropertyChanging
        entity.mOrden = Nothing
    End Sub
End Class
