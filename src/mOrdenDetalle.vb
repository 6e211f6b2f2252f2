' Maps each row of table dbo.mOrdenDetalle for LINQ to SQL. Every column is a property over a
' private field, and each setter raises PropertyChanging before writing and PropertyChanged after,
' so a DataContext can keep originals and track edits. The foreign keys idOrden and idTarea are
' paired with the entity references mOrden and mTareas. The reference setters keep those key
' fields and the parent's mOrdenDetalle collection in step, and once a reference is loaded or
' assigned the raw key setters refuse changes. Child mUltTareas rows joined on idOrdenDet sit in
' an EntitySet whose attach and detach callbacks set each child's back-reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' The two interfaces let a LINQ to SQL change tracker learn of edits through events instead of
''' comparing stored copies of every entity.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.mOrdenDetalle")>  _
Public Class mOrdenDetalle
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so raising it allocates nothing, but listeners cannot tell from it which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _idOrden As System.Nullable(Of Integer)
    
    Private _idTarea As System.Nullable(Of Short)
    
    Private _obs As String
    
    Private _resultado As System.Nullable(Of Byte)
    
    Private _origen As System.Nullable(Of Byte)
    
    Private _idOrigen As System.Nullable(Of Integer)
    
    Private _kmsPasados As System.Nullable(Of Integer)
    
    Private _fueraDeTolerancia As System.Nullable(Of Boolean)
    
    Private _idUsuarioInicio As System.Nullable(Of Short)
    
    Private _fechaInicio As System.Nullable(Of Date)
    
    Private _fechaCierre As System.Nullable(Of Date)
    
    Private _idUsuarioCierre As System.Nullable(Of Short)
    
    Private _idMotivo As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Holds the mUltTareas rows whose idOrdenDet equals this row's id; it is built once in the
    ''' constructor together with the attach and detach callbacks below.
    ''' </summary>
    Private _mUltTareas As EntitySet(Of mUltTareas)
    
    ''' <summary>
    ''' These references back the foreign keys idOrden and idTarea; while a reference has no loaded
    ''' or assigned entity, its key can still be set directly.
    ''' </summary>
    Private _mOrden As EntityRef(Of mOrden)
    
    Private _mTareas As EntityRef(Of mTareas)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        ' The callbacks run when an item is added to or removed from the set, which keeps each
        ' child's back-reference pointing at the set that holds it.
        Me._mUltTareas = New EntitySet(Of mUltTareas)(AddressOf Me.attach_mUltTareas, AddressOf Me.detach_mUltTareas)
        ' A default EntityRef holds no entity and reports HasLoadedOrAssignedValue as False until
        ' it is loaded or assigned, which is what the key setters below test.
        Me._mOrden = CType(Nothing,EntityRef(Of mOrden))
        Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
    End Sub
    
    ''' <summary>
    ''' The database fills id as an identity on insert, and AutoSync.OnInsert copies the generated
    ''' value back into _id, so a new object reads 0 until its row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Plain equality suffices for the non-nullable Integer; assigning the current value
            ' raises no events.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idOrden", DbType:="Int")>  _
    Public Property idOrden() As System.Nullable(Of Integer)
        Get
            Return Me._idOrden
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing,
            ' or 5 over 5, changes nothing and raises nothing.
            If (Me._idOrden.Equals(value) = false) Then
                ' Once mOrden has been loaded or assigned, the key can only change through the
                ' mOrden property, so entity and key cannot disagree; a direct change throws here
                ' before anything is written.
                If Me._mOrden.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' PropertyChanging has to come before the write so a tracker can still record the
                ' original value.
                Me.SendPropertyChanging
                Me._idOrden = value
                Me.SendPropertyChanged("idOrden")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idTarea", DbType:="SmallInt")>  _
    Public Property idTarea() As System.Nullable(Of Short)
        Get
            Return Me._idTarea
        End Get
        Set
            If (Me._idTarea.Equals(value) = false) Then
                ' Same guard as idOrden, tied to the mTareas reference.
                If Me._mTareas.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idTarea = value
                Me.SendPropertyChanged("idTarea")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_obs", DbType:="VarChar(500)")>  _
    Public Property obs() As String
        Get
            Return Me._obs
        End Get
        Set
            ' The shared String.Equals compares safely when either side is Nothing; Nothing and an
            ' empty string count as different, so switching between them raises events.
            If (String.Equals(Me._obs, value) = false) Then
                Me.SendPropertyChanging
                Me._obs = value
                Me.SendPropertyChanged("obs")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_resultado", DbType:="TinyInt")>  _
    Public Property resultado() As System.Nullable(Of Byte)
        Get
            Return Me._resultado
        End Get
        Set
            If (Me._resultado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._resultado = value
                Me.SendPropertyChanged("resultado")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_origen", DbType:="TinyInt")>  _
    Public Property origen() As System.Nullable(Of Byte)
        Get
            Return Me._origen
        End Get
        Set
            If (Me._origen.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._origen = value
                Me.SendPropertyChanged("origen")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idOrigen", DbType:="Int")>  _
    Public Property idOrigen() As System.Nullable(Of Integer)
        Get
            Return Me._idOrigen
        End Get
        Set
            If (Me._idOrigen.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idOrigen = value
                Me.SendPropertyChanged("idOrigen")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_kmsPasados", DbType:="Int")>  _
    Public Property kmsPasados() As System.Nullable(Of Integer)
        Get
            Return Me._kmsPasados
        End Get
        Set
            If (Me._kmsPasados.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kmsPasados = value
                Me.SendPropertyChanged("kmsPasados")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_fueraDeTolerancia", DbType:="Bit")>  _
    Public Property fueraDeTolerancia() As System.Nullable(Of Boolean)
        Get
            Return Me._fueraDeTolerancia
        End Get
        Set
            If (Me._fueraDeTolerancia.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fueraDeTolerancia = value
                Me.SendPropertyChanged("fueraDeTolerancia")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idUsuarioInicio", DbType:="SmallInt")>  _
    Public Property idUsuarioInicio() As System.Nullable(Of Short)
        Get
            Return Me._idUsuarioInicio
        End Get
        Set
            If (Me._idUsuarioInicio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idUsuarioInicio = value
                Me.SendPropertyChanged("idUsuarioInicio")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_fechaInicio", DbType:="SmallDateTime")>  _
    Public Property fechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._fechaInicio
        End Get
        Set
            If (Me._fechaInicio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fechaInicio = value
                Me.SendPropertyChanged("fechaInicio")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_fechaCierre", DbType:="SmallDateTime")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idUsuarioCierre", DbType:="SmallInt")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idMotivo", DbType:="SmallInt")>  _
    Public Property idMotivo() As System.Nullable(Of Short)
        Get
            Return Me._idMotivo
        End Get
        Set
            If (Me._idMotivo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idMotivo = value
                Me.SendPropertyChanged("idMotivo")
            End If
            
        End Set
    End Property
    
    ''' <summary>
    ''' The setter copies the given items into the existing set through Assign instead of replacing
    ''' the field, so the set built in the constructor, with its callbacks, stays in place.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="mOrdenDetalle_mUltTareas", Storage:="_mUltTareas", ThisKey:="id", OtherKey:="idOrdenDet")>  _
    Public Property mUltTareas() As EntitySet(Of mUltTareas)
        Get
            Return Me._mUltTareas
        End Get
        Set
            Me._mUltTareas.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="mOrden_mOrdenDetalle", Storage:="_mOrden", ThisKey:="idOrden", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mOrden() As mOrden
        Get
            Return Me._mOrden.Entity
        End Get
        Set
            ' The old entity is captured first because the steps below clear the reference before
            ' detaching this row from it.
            Dim previousValue As mOrden = Me._mOrden.Entity
            ' Proceeds when the entity differs, or when nothing was ever loaded or assigned, so
            ' even assigning Nothing to an untouched reference marks it assigned and clears
            ' _idOrden.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mOrden.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clearing the reference before removing this row from the old parent's
                    ' collection means that, if that collection's callback sets this property back
                    ' to Nothing, the nested call finds Nothing already stored and does nothing.
                    Me._mOrden.Entity = Nothing
                    previousValue.mOrdenDetalle.Remove(Me)
                End If
                ' Storing the new entity before adding this row to its collection likewise turns a
                ' nested assignment of the same parent into a no-op.
                Me._mOrden.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.mOrdenDetalle.Add(Me)
                    ' The key field is written directly, bypassing the idOrden guard and its
                    ' events; assigning an mOrden whose id is 42 sets _idOrden to 42, assigning
                    ' Nothing sets it to Nothing, and only "mOrden" is announced.
                    Me._idOrden = value.id
                Else
                    Me._idOrden = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("mOrden")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="mTareas_mOrdenDetalle", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
    Public Property mTareas() As mTareas
        Get
            Return Me._mTareas.Entity
        End Get
        Set
            ' Follows the same steps as the mOrden setter for the task reference, leaving _idTarea
            ' equal to the assigned task's id, or Nothing when the task is cleared.
            Dim previousValue As mTareas = Me._mTareas.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._mTareas.Entity = Nothing
                    previousValue.mOrdenDetalle.Remove(Me)
                End If
                Me._mTareas.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.mOrdenDetalle.Add(Me)
                    Me._idTarea = value.id
                Else
                    Me._idTarea = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("mTareas")
            End If
            
        End Set
    End Property
    
    ''' <summary>
    ''' PropertyChangingEvent is the delegate VB keeps behind the PropertyChanging event and is
    ''' Nothing while no handler is attached; the method is Overridable so derived classes can
    ''' extend notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' Raised after each write; a new args object is built each time because it carries the changed
    ''' property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    ''' <summary>
    ''' Runs when a child joins the set: it announces a coming change on this row, then points the
    ''' child's mOrdenDetalle at this row so both sides agree.
    ''' </summary>
    Private Sub attach_mUltTareas(ByVal entity As mUltTareas)
        Me.SendPropertyChanging
        entity.mOrdenDetalle = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a child leaves the set: after announcing the change on this row it clears the
    ''' child's mOrdenDetalle.
    ''' </summary>
    Private Sub detach_mUltTareas(ByVal entity As mUltTareas)
        Me.SendPropertyChanging
        entity.mOrdenDetalle = Nothing
    End Sub
End Class
