' Maps one row of the dbo.rReclamos table for LINQ to SQL, exposing each column as a property and
' each foreign-key link as either a child collection or a single parent reference. Every column
' setter compares the new value with the stored one and, only when they differ, raises
' PropertyChanging before the write and PropertyChanged after it; this is how a DataContext learns
' what to update. The parent-reference setters and the attach and detach callbacks of the child
' collections keep both ends of each link, and the matching key field, in step. The read-only
' properties at the end open their own LegalesDataContext on every read and query related rows by
' idReclamo, so they only give meaningful results once idReclamo holds a saved key.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.rReclamos")> _
Public Class rReclamos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notice. The name is left empty because the
    ''' notice only signals that some value of this object is about to change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL reads and writes these backing fields through the Storage names in the Column
    ''' and Association attributes, so renaming a field without updating its attribute breaks
    ''' loading.
    ''' </summary>
    Private _idReclamo As Integer

    Private _idParte As System.Nullable(Of Integer)

    Private _Fecha As System.Nullable(Of DateTime)

    Private _idTipoReclamo As System.Nullable(Of Byte)

    Private _idAbogado As System.Nullable(Of Integer)

    Private _notas As String

    Private _titulo As String

    Private _idUltimaNovedad As System.Nullable(Of Integer)

    Private _esRecupero As System.Nullable(Of Boolean)

    Private _idCiaSeguro As System.Nullable(Of Integer)

    Private _fechaResolucion As System.Nullable(Of Date)

    Private _idUsuarioBaja As System.Nullable(Of Integer)

    Private _fechaBaja As System.Nullable(Of Date)

    Private _idUsuarioAlta As System.Nullable(Of Integer)

    Private _fechaAlta As System.Nullable(Of Date)

    Private _ultimaOferta As String

    Private _idNivelGravedad As System.Nullable(Of Byte)

    ''' <summary>
    ''' These are child collections for one-to-many links in which rows of other tables point back
    ''' at this row.
    ''' </summary>
    Private _rAlertas As EntitySet(Of rAlertas)

    Private _rCiaDeSeguro As EntitySet(Of rCiaDeSeguro)

    Private _rDamnificados As EntitySet(Of rDamnificados)

    Private _rNovedades As EntitySet(Of rNovedades)

    Private _rRequisitos As EntitySet(Of rRequisitos)

    ''' <summary>
    ''' These are single parent references. Each one pairs with a nullable key field above, and both
    ''' the key setter and the reference setter keep the two in agreement.
    ''' </summary>
    Private _pHeader As EntityRef(Of pHeader)

    Private _tAbogados As EntityRef(Of tAbogados)

    Private _tCiaDeSeguro As EntityRef(Of tCiaDeSeguro)

    Private _tTipoNovedad As EntityRef(Of tTipoNovedad)

    Private _tTipoReclamo As EntityRef(Of tTipoReclamo)

    ''' <summary>
    ''' Each EntitySet is built with attach and detach callbacks, so adding or removing a child also
    ''' updates that child's back-reference. EntityRef is a structure, so the CType(Nothing, ...)
    ''' lines give each reference its default state, with nothing loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._rAlertas = New EntitySet(Of rAlertas)(AddressOf Me.attach_rAlertas, AddressOf Me.detach_rAlertas)
        Me._rCiaDeSeguro = New EntitySet(Of rCiaDeSeguro)(AddressOf Me.attach_rCiaDeSeguro, AddressOf Me.detach_rCiaDeSeguro)
        Me._rDamnificados = New EntitySet(Of rDamnificados)(AddressOf Me.attach_rDamnificados, AddressOf Me.detach_rDamnificados)
        Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
        Me._rRequisitos = New EntitySet(Of rRequisitos)(AddressOf Me.attach_rRequisitos, AddressOf Me.detach_rRequisitos)
        Me._pHeader = CType(Nothing, EntityRef(Of pHeader))
        Me._tAbogados = CType(Nothing, EntityRef(Of tAbogados))
        Me._tCiaDeSeguro = CType(Nothing, EntityRef(Of tCiaDeSeguro))
        Me._tTipoNovedad = CType(Nothing, EntityRef(Of tTipoNovedad))
        Me._tTipoReclamo = CType(Nothing, EntityRef(Of tTipoReclamo))
    End Sub

    ''' <summary>
    ''' The key comes from the database identity column. AutoSync OnInsert makes LINQ to SQL copy
    ''' the new value back into this field after the insert, so a new object reads 0 here until its
    ''' insert has been submitted.
    ''' </summary>
    <Column(Storage:="_idReclamo", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property idReclamo() As Integer
        Get
            Return Me._idReclamo
        End Get
        Set(ByVal value As Integer)
            ' An equal value returns without raising any event, so re-assigning the current key
            ' does not mark the row as changed.
            If (Me._idReclamo <> value) Then
                Me.SendPropertyChanging()
                Me._idReclamo = value
                Me.SendPropertyChanged("idReclamo")
            End If
        End Set
    End Property

    <Column(Storage:="_idParte", DbType:="Int")> _
    Public Property idParte() As System.Nullable(Of Integer)
        Get
            Return Me._idParte
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number. Going from Nothing to 5, or from 5 to Nothing, therefore counts as
            ' a change.
            If (Me._idParte.Equals(value) = False) Then
                ' Once a pHeader object is loaded or assigned, the key may only change through the
                ' pHeader property. Writing idParte directly would leave the number and the object
                ' disagreeing, so the setter throws instead.
                If Me._pHeader.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idParte = value
                Me.SendPropertyChanged("idParte")
            End If
        End Set
    End Property

    <Column(Storage:="_Fecha", DbType:="SmallDateTime")> _
    Public Property Fecha() As System.Nullable(Of DateTime)
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            If (Me._Fecha.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Fecha = value
                Me.SendPropertyChanged("Fecha")
            End If
        End Set
    End Property

    <Column(Storage:="_idTipoReclamo", DbType:="TinyInt")> _
    Public Property idTipoReclamo() As System.Nullable(Of Byte)
        Get
            Return Me._idTipoReclamo
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._idTipoReclamo.Equals(value) = False) Then
                ' The same rule as idParte applies here: while a tTipoReclamo object is present,
                ' change the link through tTipoReclamo, not through this number.
                If Me._tTipoReclamo.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idTipoReclamo = value
                Me.SendPropertyChanged("idTipoReclamo")
            End If
        End Set
    End Property

    <Column(Storage:="_idAbogado", DbType:="Int")> _
    Public Property idAbogado() As System.Nullable(Of Integer)
        Get
            Return Me._idAbogado
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idAbogado.Equals(value) = False) Then
                ' The key is locked while a tAbogados object is loaded or assigned.
                If Me._tAbogados.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idAbogado = value
                Me.SendPropertyChanged("idAbogado")
            End If
        End Set
    End Property

    <Column(Storage:="_notas", DbType:="VarChar(8000)")> _
    Public Property notas() As String
        Get
            Return Me._notas
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Replacing "abc" with "ABC" is a change, and so is replacing Nothing with an empty
            ' string, while replacing Nothing with Nothing is not.
            If (String.Equals(Me._notas, value) = False) Then
                Me.SendPropertyChanging()
                Me._notas = value
                Me.SendPropertyChanged("notas")
            End If
        End Set
    End Property

    <Column(Storage:="_titulo", DbType:="VarChar(200)")> _
    Public Property titulo() As String
        Get
            Return Me._titulo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._titulo, value) = False) Then
                Me.SendPropertyChanging()
                Me._titulo = value
                Me.SendPropertyChanged("titulo")
            End If
        End Set
    End Property

    <Column(Storage:="_idUltimaNovedad", DbType:="Int")> _
    Public Property idUltimaNovedad() As System.Nullable(Of Integer)
        Get
            Return Me._idUltimaNovedad
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idUltimaNovedad.Equals(value) = False) Then
                ' idUltimaNovedad is the key tied to the tTipoNovedad reference below, so it is
                ' locked the same way once that reference is loaded or assigned.
                If Me._tTipoNovedad.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idUltimaNovedad = value
                Me.SendPropertyChanged("idUltimaNovedad")
            End If
        End Set
    End Property

    <Column(Storage:="_esRecupero", DbType:="Bit")> _
    Public Property esRecupero() As System.Nullable(Of Boolean)
        Get
            Return Me._esRecupero
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._esRecupero.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._esRecupero = value
                Me.SendPropertyChanged("esRecupero")
            End If
        End Set
    End Property

    <Column(Storage:="_idCiaSeguro", DbType:="Int")> _
    Public Property idCiaSeguro() As System.Nullable(Of Integer)
        Get
            Return Me._idCiaSeguro
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idCiaSeguro.Equals(value) = False) Then
                ' The key is locked while a tCiaDeSeguro object is loaded or assigned; change the
                ' link through the tCiaDeSeguro property instead.
                If Me._tCiaDeSeguro.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idCiaSeguro = value
                Me.SendPropertyChanged("idCiaSeguro")
            End If
        End Set
    End Property

    <Column(Storage:="_fechaResolucion", DbType:="SmallDateTime")> _
    Public Property fechaResolucion() As System.Nullable(Of Date)
        Get
            Return Me._fechaResolucion
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fechaResolucion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fechaResolucion = value
                Me.SendPropertyChanged("fechaResolucion")
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuarioBaja", DbType:="Int")> _
    Public Property idUsuarioBaja() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioBaja
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idUsuarioBaja.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idUsuarioBaja = value
                Me.SendPropertyChanged("idUsuarioBaja")
            End If
        End Set
    End Property

    <Column(Storage:="_fechaBaja", DbType:="SmallDateTime")> _
    Public Property fechaBaja() As System.Nullable(Of Date)
        Get
            Return Me._fechaBaja
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fechaBaja.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fechaBaja = value
                Me.SendPropertyChanged("fechaBaja")
            End If
        End Set
    End Property

    <Column(Storage:="_idUsuarioAlta", DbType:="Int")> _
    Public Property idUsuarioAlta() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioAlta
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._idUsuarioAlta.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idUsuarioAlta = value
                Me.SendPropertyChanged("idUsuarioAlta")
            End If
        End Set
    End Property

    <Column(Storage:="_fechaAlta", DbType:="SmallDateTime")> _
    Public Property fechaAlta() As System.Nullable(Of Date)
        Get
            Return Me._fechaAlta
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fechaAlta.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fechaAlta = value
                Me.SendPropertyChanged("fechaAlta")
            End If
        End Set
    End Property

    <Column(Storage:="_ultimaOferta", DbType:="VarChar(50)")> _
    Public Property ultimaOferta() As String
        Get
            Return Me._ultimaOferta
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ultimaOferta, value) = False) Then
                Me.SendPropertyChanging()
                Me._ultimaOferta = value
                Me.SendPropertyChanged("ultimaOferta")
            End If
        End Set
    End Property

    <Column(Storage:="_idNivelGravedad", DbType:="TinyInt")> _
    Public Property idNivelGravedad() As System.Nullable(Of Byte)
        Get
            Return Me._idNivelGravedad
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._idNivelGravedad.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idNivelGravedad = value
                Me.SendPropertyChanged("idNivelGravedad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assign replaces the contents of the existing set rather than the field itself. The attach
    ''' and detach callbacks wired in the constructor therefore stay in force for the new items.
    ''' </summary>
    <Association(Name:="rReclamos_rAlertas", Storage:="_rAlertas", ThisKey:="idReclamo", OtherKey:="idReclamo")> _
    Public Property rAlertas() As EntitySet(Of rAlertas)
        Get
            Return Me._rAlertas
        End Get
        Set(ByVal value As EntitySet(Of rAlertas))
            Me._rAlertas.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This link matches this row's idReclamo to the child's idRecupero column, not to an idReclamo
    ''' column as the other collections do.
    ''' </summary>
    <Association(Name:="rReclamos_rCiaDeSeguro", Storage:="_rCiaDeSeguro", ThisKey:="idReclamo", OtherKey:="idRecupero")> _
    Public Property rCiaDeSeguro() As EntitySet(Of rCiaDeSeguro)
        Get
            Return Me._rCiaDeSeguro
        End Get
        Set(ByVal value As EntitySet(Of rCiaDeSeguro))
            Me._rCiaDeSeguro.Assign(value)
        End Set
    End Property

    <Association(Name:="rReclamos_rDamnificados", Storage:="_rDamnificados", ThisKey:="idReclamo", OtherKey:="idReclamo")> _
    Public Property rDamnificados() As EntitySet(Of rDamnificados)
        Get
            Return Me._rDamnificados
        End Get
        Set(ByVal value As EntitySet(Of rDamnificados))
            Me._rDamnificados.Assign(value)
        End Set
    End Property

    <Association(Name:="rReclamos_rNovedades", Storage:="_rNovedades", ThisKey:="idReclamo", OtherKey:="idReclamo")> _
    Public Property rNovedades() As EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades
        End Get
        Set(ByVal value As EntitySet(Of rNovedades))
            Me._rNovedades.Assign(value)
        End Set
    End Property

    <Association(Name:="rReclamos_rRequisitos", Storage:="_rRequisitos", ThisKey:="idReclamo", OtherKey:="idReclamo")> _
    Public Property rRequisitos() As EntitySet(Of rRequisitos)
        Get
            Return Me._rRequisitos
        End Get
        Set(ByVal value As EntitySet(Of rRequisitos))
            Me._rRequisitos.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The key idParte on this side is matched to Idheader on pHeader.
    ''' </summary>
    <Association(Name:="pHeader_rReclamos", Storage:="_pHeader", ThisKey:="idParte", OtherKey:="Idheader", IsForeignKey:=True)> _
    Public Property pHeader() As pHeader
        Get
            Return Me._pHeader.Entity
        End Get
        Set(ByVal value As pHeader)
            Dim previousValue As pHeader = Me._pHeader.Entity
            ' The second condition lets an assignment go through even when the new value equals
            ' the current one, as long as nothing has been loaded or assigned yet. Assigning
            ' Nothing to an untouched reference thus still records it as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._pHeader.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before this object is removed from the old parent's
                ' collection. If that removal calls back into this setter with Nothing, the guard
                ' above finds nothing left to change and the call ends there.
                If (Not (previousValue) Is Nothing) Then
                    Me._pHeader.Entity = Nothing
                    previousValue.rReclamos.Remove(Me)
                End If
                ' Once the new entity is stored, adding this object to its collection may call
                ' back into this setter with the same value. The guard then finds it equal and
                ' already assigned, so no loop follows.
                Me._pHeader.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rReclamos.Add(Me)
                    ' The key is written straight to the field rather than through idParte,
                    ' because the idParte setter would now throw: the reference already holds an
                    ' assigned value. For example, assigning a pHeader whose Idheader is 12 leaves
                    ' idParte at 12, and assigning Nothing leaves idParte empty.
                    Me._idParte = value.Idheader
                Else
                    Me._idParte = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("pHeader")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This setter follows the same steps as pHeader, linking idAbogado to idAbogado on tAbogados
    ''' and copying that key into _idAbogado.
    ''' </summary>
    <Association(Name:="tAbogados_rReclamos", Storage:="_tAbogados", ThisKey:="idAbogado", OtherKey:="idAbogado", IsForeignKey:=True)> _
    Public Property tAbogados() As tAbogados
        Get
            Return Me._tAbogados.Entity
        End Get
        Set(ByVal value As tAbogados)
            Dim previousValue As tAbogados = Me._tAbogados.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tAbogados.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._tAbogados.Entity = Nothing
                    previousValue.rReclamos.Remove(Me)
                End If
                Me._tAbogados.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rReclamos.Add(Me)
                    Me._idAbogado = value.idAbogado
                Else
                    Me._idAbogado = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tAbogados")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This setter follows the same steps as pHeader. The key idCiaSeguro on this side is matched
    ''' to idCiaDeSeguro on tCiaDeSeguro.
    ''' </summary>
    <Association(Name:="tCiaDeSeguro_rReclamos", Storage:="_tCiaDeSeguro", ThisKey:="idCiaSeguro", OtherKey:="idCiaDeSeguro", IsForeignKey:=True)> _
    Public Property tCiaDeSeguro() As tCiaDeSeguro
        Get
            Return Me._tCiaDeSeguro.Entity
        End Get
        Set(ByVal value As tCiaDeSeguro)
            Dim previousValue As tCiaDeSeguro = Me._tCiaDeSeguro.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tCiaDeSeguro.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._tCiaDeSeguro.Entity = Nothing
                    previousValue.rReclamos.Remove(Me)
                End If
                Me._tCiaDeSeguro.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rReclamos.Add(Me)
                    Me._idCiaSeguro = value.idCiaDeSeguro
                Else
                    Me._idCiaSeguro = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tCiaDeSeguro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This reference links idUltimaNovedad on this side to idTipoNovedad on tTipoNovedad, so the
    ''' copied key is the related row's idTipoNovedad.
    ''' </summary>
    <Association(Name:="tTipoNovedad_rReclamos", Storage:="_tTipoNovedad", ThisKey:="idUltimaNovedad", OtherKey:="idTipoNovedad", IsForeignKey:=True)> _
    Public Property tTipoNovedad() As tTipoNovedad
        Get
            Return Me._tTipoNovedad.Entity
        End Get
        Set(ByVal value As tTipoNovedad)
            Dim previousValue As tTipoNovedad = Me._tTipoNovedad.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tTipoNovedad.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._tTipoNovedad.Entity = Nothing
                    previousValue.rReclamos.Remove(Me)
                End If
                Me._tTipoNovedad.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rReclamos.Add(Me)
                    Me._idUltimaNovedad = value.idTipoNovedad
                Else
                    Me._idUltimaNovedad = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tTipoNovedad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This setter follows the same steps as pHeader. The key is a Nullable(Of Byte), matching the
    ''' TinyInt column.
    ''' </summary>
    <Association(Name:="tTipoReclamo_rReclamos", Storage:="_tTipoReclamo", ThisKey:="idTipoReclamo", OtherKey:="idTipoReclamo", IsForeignKey:=True)> _
    Public Property tTipoReclamo() As tTipoReclamo
        Get
            Return Me._tTipoReclamo.Entity
        End Get
        Set(ByVal value As tTipoReclamo)
            Dim previousValue As tTipoReclamo = Me._tTipoReclamo.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tTipoReclamo.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._tTipoReclamo.Entity = Nothing
                    previousValue.rReclamos.Remove(Me)
                End If
                Me._tTipoReclamo.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rReclamos.Add(Me)
                    Me._idTipoReclamo = value.idTipoReclamo
                Else
                    Me._idTipoReclamo = CType(Nothing, Nullable(Of Byte))
                End If
                Me.SendPropertyChanged("tTipoReclamo")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so this method needs no null check.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' PropertyChangedEvent is the delegate field that VB creates for the event. Testing it
        ' first skips building the event arguments when nobody is listening.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The rAlertas EntitySet calls this when an item is added. The changing notice goes out for
    ''' this object before the child's rReclamos back-reference is pointed here.
    ''' </summary>
    Private Sub attach_rAlertas(ByVal entity As rAlertas)
        Me.SendPropertyChanging()
        entity.rReclamos = Me
    End Sub

    ''' <summary>
    ''' The rAlertas EntitySet calls this when an item is removed. It clears the child's
    ''' back-reference so the child no longer points at this row.
    ''' </summary>
    Private Sub detach_rAlertas(ByVal entity As rAlertas)
        Me.SendPropertyChanging()
        entity.rReclamos = Nothing
    End Sub

    ''' <summary>
    ''' The same pair of callbacks repeats for each child set below: each raises the changing
    ''' notice, then sets or clears the child's rReclamos property.
    ''' </summary>
    Private Sub attach_rCiaDeSeguro(ByVal entity As rCiaDeSeguro)
        Me.SendPropertyChanging()
        entity.rReclamos = Me
    End Sub
    Private Sub detach_rCiaDeSeguro(ByVal entity As rCiaDeSeguro)
        Me.SendPropertyChanging()
        entity.rReclamos = Nothing
    End Sub

    Private Sub attach_rDamnificados(ByVal entity As rDamnificados)
        Me.SendPropertyChanging()
        entity.rReclamos = Me
    End Sub

    Private Sub detach_rDamnificados(ByVal entity As rDamnificados)
        Me.SendPropertyChanging()
        entity.rReclamos = Nothing
    End Sub

    Private Sub attach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging()
        entity.rReclamos = Me
    End Sub

    Private Sub detach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging()
        entity.rReclamos = Nothing
    End Sub

    Private Sub attach_rRequisitos(ByVal entity As rRequisitos)
        Me.SendPropertyChanging()
        entity.rReclamos = Me
    End Sub

    Private Sub detach_rRequisitos(ByVal entity As rRequisitos)
        Me.SendPropertyChanging()
        entity.rReclamos = Nothing
    End Sub

    ''' <summary>
    ''' This property has no Column attribute, so LINQ to SQL ignores it when loading and saving,
    ''' while ScaffoldColumn(True) still lets DataAnnotations-driven scaffolding show it. Each read
    ''' opens a new LegalesDataContext and runs a query.
    ''' </summary>
    <ComponentModel.DataAnnotations.ScaffoldColumn(True)> _
    Public ReadOnly Property ciaSeguro As String
        Get
            Dim db As New LegalesDataContext()
            ' The query takes the first rCiaDeSeguro row whose idRecupero equals this idReclamo,
            ' the same pairing the rCiaDeSeguro association uses. It has no ordering, so with
            ' several matches the row picked is whichever the database returns first.
            Dim retorno As tellaZo.rCiaDeSeguro = (From c In db.rCiaDeSeguro Where c.idRecupero = idReclamo).FirstOrDefault
            ' With no matching row this returns Nothing. Otherwise it follows the row's
            ' tCiaDeSeguro reference, loaded through the same new context, and returns its
            ' CiaDeSeguro text.
            Return If(retorno Is Nothing, Nothing, retorno.tCiaDeSeguro.CiaDeSeguro)
        End Get
    End Property

    <ComponentModel.DataAnnotations.ScaffoldColumn(True)> _
    Public ReadOnly Property idCiaSeguroMETA As Integer
        Get
            Dim db As New LegalesDataContext()
            Dim retorno As tellaZo.rCiaDeSeguro = (From c In db.rCiaDeSeguro Where c.idRecupero = idReclamo).FirstOrDefault
            ' In this If, Nothing takes the Integer type of the other branch, so a missing row
            ' yields 0 rather than an empty value. Callers cannot tell "no row" apart from an id
            ' of 0.
            Return If(retorno Is Nothing, Nothing, retorno.tCiaDeSeguro.idCiaDeSeguro)
        End Get
    End Property

    <ComponentModel.DataAnnotations.ScaffoldColumn(True)> _
    Public ReadOnly Property fechaUltApertura As DateTime
        Get
            Dim db As New LegalesDataContext
            ' ExecuteQuery turns {0} into a command parameter holding idReclamo and maps the
            ' result columns onto rNovedades by name. The SQL keeps rows of this idReclamo whose
            ' idTipoNovedad is one of the listed values, then returns only the one with the latest
            ' fecha.
            Dim qry = db.ExecuteQuery(Of tellaZo.rNovedades)("select top 1 * from rNovedades n where n.idReclamo = {0} and (idTipoNovedad = 1 or idTipoNovedad = 10 or idTipoNovedad = 19 or idTipoNovedad = 28 or idTipoNovedad =  42 or idTipoNovedad = 53 or idTipoNovedad = 64) order by fecha desc", idReclamo).ToList
            If qry.Count > 0 Then
                Return qry(0).fecha.Value
            End If
            ' Returning Nothing from a DateTime property gives DateTime.MinValue, so with no
            ' matching row callers get midnight on 1 January of year 1 rather than an empty value.
            Return Nothing
        End Get
    End Property

    <ComponentModel.DataAnnotations.ScaffoldColumn(True)> _
    Public ReadOnly Property montoReclamado As Decimal
        Get
            Dim db As New LegalesDataContext
            ' The pattern matches fechaUltApertura, but the type list stops at 53 and leaves out
            ' 64, and isNull turns a missing montoreclamado into 0 so such rows are filtered out.
            ' For example, if the latest matching row has no amount and an older one has 500, the
            ' SQL drops the null row and 500 is returned.
            Dim qry = db.ExecuteQuery(Of tellaZo.rNovedades)("select top 1 * from rNovedades n where isNull(montoreclamado,0) > 0 and n.idReclamo = {0} and (idTipoNovedad = 1 or idTipoNovedad = 10 or idTipoNovedad = 19 or idTipoNovedad = 28 or idTipoNovedad =  42 or idTipoNovedad = 53) order by fecha desc", idReclamo).ToList
            If qry.Count > 0 Then
                ' This repeats the SQL's positive-amount test on the loaded row. Any other outcome
                ' falls through to the 0 below.
                If qry(0).montoReclamado > 0 Then
                    Return qry(0).montoReclamado
                End If
            End If
            ' The method returns 0 both when no row matches and when the loaded amount is not
            ' positive.
            Return 0
        End Get
    End Property

End Class
