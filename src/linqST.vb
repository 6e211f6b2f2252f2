' LINQ to SQL entity classes map the dbo.stReparacion and dbo.stReposicion tables, with every
' mapped column stored in a private field named in its ColumnAttribute. Each setter compares the
' new value with the stored one and, only when they differ, raises PropertyChanging, stores the
' value and raises PropertyChanged, which is how a DataContext learns that an entity must be
' updated. stReparacion also holds three foreign-key associations, each kept as an EntityRef
' paired with a nullable key field. The association setters keep the key field, the reference and
' the parent's stReparacion collection in step. Once a reference is loaded or assigned, its key
' property refuses direct changes, so keys are then changed through the association property.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Data

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stReparacion")>  _
Public Class stReparacion
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification
    ''' of every stReparacion, so listeners learn that something is about to change but not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key filled by the database identity; see the attribute on id.
    ''' </summary>
    Private _id As Integer
    
    Private _idOrden As System.Nullable(Of Integer)
    
    Private _idInconveniente As System.Nullable(Of Byte)
    
    Private _Obs As String
    
    Private _idPartida As System.Nullable(Of Integer)
    
    Private _kmsCubierta As System.Nullable(Of Integer)
    
    Private _reparo As System.Nullable(Of Boolean)
    
    Private _ObsReparacion As String
    
    ''' <summary>
    ''' Each EntityRef holds the related entity once loaded or assigned, and
    ''' HasLoadedOrAssignedValue reports which state it is in; the setters below rely on that flag.
    ''' </summary>
    Private _prTipoInconveniente As System.Data.Linq.EntityRef(Of prTipoInconveniente)
    
    Private _stOrdenGomeria As System.Data.Linq.EntityRef(Of stOrdenGomeria)
    
    Private _stPartidas As System.Data.Linq.EntityRef(Of stPartidas)
    
    Public Sub New()
        MyBase.New
        ' Resets each reference to its default, empty state, so no association counts as loaded or
        ' assigned at construction and the key properties may still be set directly.
        Me._prTipoInconveniente = CType(Nothing,System.Data.Linq.EntityRef(Of prTipoInconveniente))
        Me._stOrdenGomeria = CType(Nothing,System.Data.Linq.EntityRef(Of stOrdenGomeria))
        Me._stPartidas = CType(Nothing,System.Data.Linq.EntityRef(Of stPartidas))
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated means the database supplies this value on insert, and AutoSync.OnInsert copies
    ''' the new identity back into _id after SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Assigning the current value raises no events, so the entity is not marked as
            ' changed.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
    Public Property idOrden() As System.Nullable(Of Integer)
        Get
            Return Me._idOrden
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different, so clearing a set key counts as a change.
            If (Me._idOrden.Equals(value) = false) Then
                ' Changing the key while stOrdenGomeria is loaded or assigned would leave the key
                ' and the reference disagreeing, so it throws instead; for example, after reading
                ' r.stOrdenGomeria, setting r.idOrden = 7 throws, while r.stOrdenGomeria =
                ' otherOrder works.
                If Me._stOrdenGomeria.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idOrden = value
                Me.SendPropertyChanged("idOrden")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idInconveniente", DbType:="TinyInt")>  _
    Public Property idInconveniente() As System.Nullable(Of Byte)
        Get
            Return Me._idInconveniente
        End Get
        Set
            If (Me._idInconveniente.Equals(value) = false) Then
                ' Same guard as idOrden, tied to the prTipoInconveniente reference.
                If Me._prTipoInconveniente.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idInconveniente = value
                Me.SendPropertyChanged("idInconveniente")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Obs", DbType:="VarChar(500)")>  _
    Public Property Obs() As String
        Get
            Return Me._Obs
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side; Nothing and an empty string are
            ' unequal, so switching between them is recorded as a change.
            If (String.Equals(Me._Obs, value) = false) Then
                Me.SendPropertyChanging
                Me._Obs = value
                Me.SendPropertyChanged("Obs")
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
                ' Same guard as idOrden, tied to the stPartidas reference.
                If Me._stPartidas.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._idPartida = value
                Me.SendPropertyChanged("idPartida")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCubierta", DbType:="Int")>  _
    Public Property kmsCubierta() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCubierta
        End Get
        Set
            ' No association uses this column, so any value, Nothing included, is accepted without
            ' a reference check.
            If (Me._kmsCubierta.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsCubierta = value
                Me.SendPropertyChanged("kmsCubierta")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_reparo", DbType:="Bit")>  _
    Public Property reparo() As System.Nullable(Of Boolean)
        Get
            Return Me._reparo
        End Get
        Set
            If (Me._reparo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._reparo = value
                Me.SendPropertyChanged("reparo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ObsReparacion", DbType:="VarChar(500)")>  _
    Public Property ObsReparacion() As String
        Get
            Return Me._ObsReparacion
        End Get
        Set
            If (String.Equals(Me._ObsReparacion, value) = false) Then
                Me.SendPropertyChanging
                Me._ObsReparacion = value
                Me.SendPropertyChanged("ObsReparacion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association matches idInconveniente on this side to id on prTipoInconveniente;
    ''' IsForeignKey marks this class as the side holding the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="prTipoInconveniente_stReparacion", Storage:="_prTipoInconveniente", ThisKey:="idInconveniente", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property prTipoInconveniente() As prTipoInconveniente
        Get
            Return Me._prTipoInconveniente.Entity
        End Get
        Set
            Dim previousValue As prTipoInconveniente = Me._prTipoInconveniente.Entity
            ' The setter also runs when the reference was never loaded or assigned, even if both
            ' values are Nothing; on a fresh entity, assigning Nothing still marks the reference
            ' as assigned and clears _idInconveniente.
            If (Object.Equals(previousValue, value) = false) _
                        OrElse (Me._prTipoInconveniente.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' The old parent is detached first, the reference cleared before its collection
                ' drops this entity, so both sides stop pointing at each other.
                If (Not (previousValue) Is Nothing) Then
                    Me._prTipoInconveniente.Entity = Nothing
                    previousValue.stReparacion.Remove(Me)
                End If
                Me._prTipoInconveniente.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stReparacion.Add(Me)
                    ' Writes the backing field rather than the idInconveniente property, whose
                    ' guard would throw now that the reference holds an assigned value; no
                    ' separate notification is raised for the key.
                    Me._idInconveniente = value.id
                Else
                    ' Assigning Nothing also clears the foreign key, so the row is saved without a
                    ' related inconvenience type.
                    Me._idInconveniente = CType(Nothing, System.Nullable(Of Byte))
                End If
                ' Only the association name is reported as changed, even though the key field
                ' changed too.
                Me.SendPropertyChanged("prTipoInconveniente")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stOrdenGomeria_stReparacion", Storage:="_stOrdenGomeria", ThisKey:="idOrden", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stOrdenGomeria() As stOrdenGomeria
        Get
            Return Me._stOrdenGomeria.Entity
        End Get
        Set
            ' Same pattern for the order: assigning an order whose id is 12 removes this repair
            ' from the previous order's collection, adds it to the new one and sets _idOrden to
            ' 12.
            Dim previousValue As stOrdenGomeria = Me._stOrdenGomeria.Entity
            If (Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stOrdenGomeria.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stOrdenGomeria.Entity = Nothing
                    previousValue.stReparacion.Remove(Me)
                End If
                Me._stOrdenGomeria.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stReparacion.Add(Me)
                    ' Bypasses the idOrden setter for the same reason as the inconvenience key
                    ' above.
                    Me._idOrden = value.id
                Else
                    Me._idOrden = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stOrdenGomeria")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stReparacion", Storage:="_stPartidas", ThisKey:="idPartida", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property stPartidas() As stPartidas
        Get
            Return Me._stPartidas.Entity
        End Get
        Set
            ' Same pattern for stPartidas, keeping _idPartida equal to the assigned entity's id,
            ' or Nothing when the reference is cleared.
            Dim previousValue As stPartidas = Me._stPartidas.Entity
            If (Object.Equals(previousValue, value) = false) _
                        OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._stPartidas.Entity = Nothing
                    previousValue.stReparacion.Remove(Me)
                End If
                Me._stPartidas.Entity = value
                If (Not (value) Is Nothing) Then
                    value.stReparacion.Add(Me)
                    ' Bypasses the idPartida setter, whose guard would throw once the reference is
                    ' assigned.
                    Me._idPartida = value.id
                Else
                    Me._idPartida = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("stPartidas")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the backing field Visual Basic creates for the event; the event is
    ''' raised only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new argument object carries the property name each time, unlike the shared empty one used
    ''' for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps dbo.stReposicion using only scalar columns; with no associations, no setter here has a
''' foreign-key guard.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stReposicion")>  _
Public Class stReposicion
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _idArticulo As System.Nullable(Of Short)
    
    Private _idDeposito As System.Nullable(Of Integer)
    
    Private _minimo As System.Nullable(Of Integer)
    
    Private _maximo As System.Nullable(Of Integer)
    
    Private _reposicion As System.Nullable(Of Integer)
    
    Private _ciclo As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No EntityRef fields exist, so the constructor only calls the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Identity primary key, read back after insert just like stReparacion.id.
    ''' </summary>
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
    
    ''' <summary>
    ''' SmallInt maps to Short, so values outside the Short range cannot be stored here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idArticulo", DbType:="SmallInt")>  _
    Public Property idArticulo() As System.Nullable(Of Short)
        Get
            Return Me._idArticulo
        End Get
        Set
            If (Me._idArticulo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idArticulo = value
                Me.SendPropertyChanged("idArticulo")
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
                Me.SendPropertyChanging
                Me._idDeposito = value
                Me.SendPropertyChanged("idDeposito")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Setters here enforce no relation between minimo, maximo, reposicion and ciclo; any value,
    ''' Nothing included, is stored when it differs from the current one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_minimo", DbType:="Int")>  _
    Public Property minimo() As System.Nullable(Of Integer)
        Get
            Return Me._minimo
        End Get
        Set
            If (Me._minimo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._minimo = value
                Me.SendPropertyChanged("minimo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_maximo", DbType:="Int")>  _
    Public Property maximo() As System.Nullable(Of Integer)
        Get
            Return Me._maximo
        End Get
        Set
            If (Me._maximo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._maximo = value
                Me.SendPropertyChanged("maximo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_reposicion", DbType:="Int")>  _
    Public Property reposicion() As System.Nullable(Of Integer)
        Get
            Return Me._reposicion
        End Get
        Set
            If (Me._reposicion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._reposicion = value
                Me.SendPropertyChanged("reposicion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ciclo", DbType:="Int")>  _
    Public Property ciclo() As System.Nullable(Of Integer)
        Get
            Return Me._ciclo
        End Get
        Set
            If (Me._ciclo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ciclo = value
                Me.SendPropertyChanged("ciclo")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanging with the shared empty-name arguments, only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raises PropertyChanged with the changed property's name, only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
