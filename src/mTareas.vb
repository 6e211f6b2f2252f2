' Maps the dbo.mTareas task table to a LINQ to SQL entity that reports every change through
' PropertyChanging and PropertyChanged. Scalar setters compare the new value, raise
' PropertyChanging, store it and raise PropertyChanged. Child collections are EntitySets whose
' attach and detach callbacks set or clear each child's back-reference, and that is what rewrites
' the child's foreign key. The two parent references, mRubros and mTareas2, work the other way.
' Their setters write idRubro or idTareaPrincipal and move this task between the parents'
' collections, and the key setters throw once a reference is loaded or assigned.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Task row. Besides its own columns, it is the parent end of eight child collections. It is also
''' the child end of two references through nullable keys: its category (mRubros) and its parent
''' task (mTareas2).
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTareas")>  _
Public Class mTareas
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every PropertyChanging event, so raising it allocates nothing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Short
	
	Private _Descripcion As String
	
	Private _idRubro As System.Nullable(Of Short)
	
	Private _revision As System.Nullable(Of Boolean)
	
	Private _idTareaCheckList As System.Nullable(Of Integer)
	
	Private _idSubTareaCheckList As System.Nullable(Of Integer)
	
	Private _idTareaPrincipal As System.Nullable(Of Short)
	
	Private _usaFechaVenc As System.Nullable(Of Boolean)
	
	Private _HoraEstimada As System.Nullable(Of Short)
	
	Private _MinutoEstimado As System.Nullable(Of Short)
	
	Private _mCorrectivoDetalle As EntitySet(Of mCorrectivoDetalle)
	
	Private _mCorrectivoDetalle1 As EntitySet(Of mCorrectivoDetalle)
	
	Private _mOrdenDetalle As EntitySet(Of mOrdenDetalle)
	
	Private _mTareaRepuesto As EntitySet(Of mTareaRepuesto)
	
	''' <summary>
	''' Children of this task through the self-association, paired with the _mTareas reference
	''' below.
	''' </summary>
	Private _mTareas1 As EntitySet(Of mTareas)
	
	Private _mTareasConjuntos As EntitySet(Of mTareasConjuntos)
	
	Private _mTareasDescarte As EntitySet(Of mTareasDescarte)
	
	Private _mUltTareas As EntitySet(Of mUltTareas)
	
	Private _mRubros As EntityRef(Of mRubros)
	
	Private _mTareas As EntityRef(Of mTareas)
	
	Public Sub New()
		MyBase.New
		' Each set gets its own pair of callbacks. The EntitySet calls the first when an item is
		' added and the second when one is removed.
		Me._mCorrectivoDetalle = New EntitySet(Of mCorrectivoDetalle)(AddressOf Me.attach_mCorrectivoDetalle, AddressOf Me.detach_mCorrectivoDetalle)
		Me._mCorrectivoDetalle1 = New EntitySet(Of mCorrectivoDetalle)(AddressOf Me.attach_mCorrectivoDetalle1, AddressOf Me.detach_mCorrectivoDetalle1)
		Me._mOrdenDetalle = New EntitySet(Of mOrdenDetalle)(AddressOf Me.attach_mOrdenDetalle, AddressOf Me.detach_mOrdenDetalle)
		Me._mTareaRepuesto = New EntitySet(Of mTareaRepuesto)(AddressOf Me.attach_mTareaRepuesto, AddressOf Me.detach_mTareaRepuesto)
		Me._mTareas1 = New EntitySet(Of mTareas)(AddressOf Me.attach_mTareas1, AddressOf Me.detach_mTareas1)
		Me._mTareasConjuntos = New EntitySet(Of mTareasConjuntos)(AddressOf Me.attach_mTareasConjuntos, AddressOf Me.detach_mTareasConjuntos)
		Me._mTareasDescarte = New EntitySet(Of mTareasDescarte)(AddressOf Me.attach_mTareasDescarte, AddressOf Me.detach_mTareasDescarte)
		Me._mUltTareas = New EntitySet(Of mUltTareas)(AddressOf Me.attach_mUltTareas, AddressOf Me.detach_mUltTareas)
		' Both references start empty with HasLoadedOrAssignedValue false, so idRubro and
		' idTareaPrincipal can be set directly until a reference is loaded or assigned.
		Me._mRubros = CType(Nothing,EntityRef(Of mRubros))
		Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property id() As Short
		Get
			Return Me._id
		End Get
		Set
			' Changing id here does not touch any child collection, so children keep the key value
			' they were given when attached.
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			' String.Equals accepts Nothing on either side, so setting Nothing over Nothing raises
			' no events.
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me.SendPropertyChanging
				Me._Descripcion = value
				Me.SendPropertyChanged("Descripcion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="SmallInt")>  _
	Public Property idRubro() As System.Nullable(Of Short)
		Get
			Return Me._idRubro
		End Get
		Set
			' Nullable Equals treats two missing values as equal and otherwise compares the
			' numbers, so setting Nothing over Nothing raises no events.
			If (Me._idRubro.Equals(value) = false) Then
				' Once the category reference is loaded or assigned, the category changes only
				' through mRubros, which keeps idRubro in step.
				If Me._mRubros.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idRubro = value
				Me.SendPropertyChanged("idRubro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_revision", DbType:="Bit")>  _
	Public Property revision() As System.Nullable(Of Boolean)
		Get
			Return Me._revision
		End Get
		Set
			If (Me._revision.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._revision = value
				Me.SendPropertyChanged("revision")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike idRubro and idTareaPrincipal, neither checklist key has an association here, so these
	''' setters have no reference guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTareaCheckList", DbType:="Int")>  _
	Public Property idTareaCheckList() As System.Nullable(Of Integer)
		Get
			Return Me._idTareaCheckList
		End Get
		Set
			If (Me._idTareaCheckList.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idTareaCheckList = value
				Me.SendPropertyChanged("idTareaCheckList")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idSubTareaCheckList", DbType:="Int")>  _
	Public Property idSubTareaCheckList() As System.Nullable(Of Integer)
		Get
			Return Me._idSubTareaCheckList
		End Get
		Set
			If (Me._idSubTareaCheckList.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idSubTareaCheckList = value
				Me.SendPropertyChanged("idSubTareaCheckList")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTareaPrincipal", DbType:="SmallInt")>  _
	Public Property idTareaPrincipal() As System.Nullable(Of Short)
		Get
			Return Me._idTareaPrincipal
		End Get
		Set
			If (Me._idTareaPrincipal.Equals(value) = false) Then
				' Same rule for the parent task: once mTareas2 is loaded or assigned, change the parent
				' through mTareas2.
				If Me._mTareas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTareaPrincipal = value
				Me.SendPropertyChanged("idTareaPrincipal")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usaFechaVenc", DbType:="Bit")>  _
	Public Property usaFechaVenc() As System.Nullable(Of Boolean)
		Get
			Return Me._usaFechaVenc
		End Get
		Set
			If (Me._usaFechaVenc.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._usaFechaVenc = value
				Me.SendPropertyChanged("usaFechaVenc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' HoraEstimada and MinutoEstimado are separate nullable columns. Nothing here range-checks or
	''' combines them, so a value such as 90 is kept as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HoraEstimada", DbType:="SmallInt")>  _
	Public Property HoraEstimada() As System.Nullable(Of Short)
		Get
			Return Me._HoraEstimada
		End Get
		Set
			If (Me._HoraEstimada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._HoraEstimada = value
				Me.SendPropertyChanged("HoraEstimada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinutoEstimado", DbType:="SmallInt")>  _
	Public Property MinutoEstimado() As System.Nullable(Of Short)
		Get
			Return Me._MinutoEstimado
		End Get
		Set
			If (Me._MinutoEstimado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinutoEstimado = value
				Me.SendPropertyChanged("MinutoEstimado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mCorrectivoDetalle", Storage:="_mCorrectivoDetalle", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mCorrectivoDetalle() As EntitySet(Of mCorrectivoDetalle)
		Get
			Return Me._mCorrectivoDetalle
		End Get
		Set
			' Assign replaces the current contents with the given items, so the detach and attach
			' callbacks run for the items removed and added.
			Me._mCorrectivoDetalle.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' A second set on the same idTarea key. Its callbacks assign the child's mTareas1 rather than
	''' mTareas, so each association keeps its own back-reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mCorrectivoDetalle1", Storage:="_mCorrectivoDetalle1", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mCorrectivoDetalle1() As EntitySet(Of mCorrectivoDetalle)
		Get
			Return Me._mCorrectivoDetalle1
		End Get
		Set
			Me._mCorrectivoDetalle1.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mOrdenDetalle", Storage:="_mOrdenDetalle", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mOrdenDetalle() As EntitySet(Of mOrdenDetalle)
		Get
			Return Me._mOrdenDetalle
		End Get
		Set
			Me._mOrdenDetalle.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareaRepuesto", Storage:="_mTareaRepuesto", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mTareaRepuesto() As EntitySet(Of mTareaRepuesto)
		Get
			Return Me._mTareaRepuesto
		End Get
		Set
			Me._mTareaRepuesto.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Self-association that holds the tasks whose idTareaPrincipal equals this id. Its other end
	''' is mTareas2.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareas", Storage:="_mTareas1", ThisKey:="id", OtherKey:="idTareaPrincipal")>  _
	Public Property mTareas1() As EntitySet(Of mTareas)
		Get
			Return Me._mTareas1
		End Get
		Set
			' Each task added here is reparented through attach_mTareas1 and its mTareas2 setter.
			Me._mTareas1.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareasConjuntos", Storage:="_mTareasConjuntos", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mTareasConjuntos() As EntitySet(Of mTareasConjuntos)
		Get
			Return Me._mTareasConjuntos
		End Get
		Set
			Me._mTareasConjuntos.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareasDescarte", Storage:="_mTareasDescarte", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mTareasDescarte() As EntitySet(Of mTareasDescarte)
		Get
			Return Me._mTareasDescarte
		End Get
		Set
			Me._mTareasDescarte.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mUltTareas", Storage:="_mUltTareas", ThisKey:="id", OtherKey:="idTarea")>  _
	Public Property mUltTareas() As EntitySet(Of mUltTareas)
		Get
			Return Me._mUltTareas
		End Get
		Set
			Me._mUltTareas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mRubros_mTareas", Storage:="_mRubros", ThisKey:="idRubro", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mRubros() As mRubros
		Get
			Return Me._mRubros.Entity
		End Get
		Set
			Dim previousValue As mRubros = Me._mRubros.Entity
			' The second test lets a first assignment of Nothing still run, which marks the
			' reference as assigned and clears idRubro.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mRubros.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Cleared before the old category's collection drops this task, the same order
					' used for mTareas2.
					Me._mRubros.Entity = Nothing
					' Keeps the old category's mTareas collection from still listing this task.
					previousValue.mTareas.Remove(Me)
				End If
				Me._mRubros.Entity = value
				If (Not (value) Is Nothing) Then
					' Lists this task in the new category's mTareas collection.
					value.mTareas.Add(Me)
					' A category with id 3 sets idRubro to 3. The field is written directly, which
					' bypasses the idRubro setter and its reference guard.
					Me._idRubro = value.id
				Else
					' With no category the nullable key has no value, so the column is written as
					' NULL.
					Me._idRubro = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("mRubros")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareas", Storage:="_mTareas", ThisKey:="idTareaPrincipal", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas2() As mTareas
		Get
			Return Me._mTareas.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas.Entity
			' Same guard as mRubros: with no reference loaded or assigned yet, assigning Nothing
			' still runs and clears idTareaPrincipal.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Cleared before Remove so detach_mTareas1, which sets mTareas2 to Nothing, finds
					' nothing to change and does not loop back.
					Me._mTareas.Entity = Nothing
					previousValue.mTareas1.Remove(Me)
				End If
				' Set before Add so attach_mTareas1, which assigns this task to mTareas2 again, ends as a
				' no-op.
				Me._mTareas.Entity = value
				If (Not (value) Is Nothing) Then
					value.mTareas1.Add(Me)
					' A parent with id 12 sets idTareaPrincipal to 12. It is written to the field
					' so the reference guard in that setter is not hit.
					Me._idTareaPrincipal = value.id
				Else
					Me._idTareaPrincipal = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("mTareas2")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before a field is written, so subscribers see the old values. The empty name does not
	''' say which property changes.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with the property's own name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Run by the EntitySet when an item is added. PropertyChanging is raised on this task because
	''' its collection changes, then the child's back-reference is pointed here.
	''' </summary>
	Private Sub attach_mCorrectivoDetalle(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	''' <summary>
	''' Run on removal. Setting the child's reference to Nothing is what clears its link to this
	''' task.
	''' </summary>
	Private Sub detach_mCorrectivoDetalle(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
	''' <summary>
	''' Sets mTareas1 on the child, the other end of the second mCorrectivoDetalle association.
	''' </summary>
	Private Sub attach_mCorrectivoDetalle1(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mTareas1 = Me
	End Sub
	
	Private Sub detach_mCorrectivoDetalle1(ByVal entity As mCorrectivoDetalle)
		Me.SendPropertyChanging
		entity.mTareas1 = Nothing
	End Sub
	
	Private Sub attach_mOrdenDetalle(ByVal entity As mOrdenDetalle)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	Private Sub detach_mOrdenDetalle(ByVal entity As mOrdenDetalle)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
	''' <summary>
	''' Traced through mTareaRepuesto: adding a row to task 7's collection runs the row's mTareas
	''' setter, which sets its idTarea to 7.
	''' </summary>
	Private Sub attach_mTareaRepuesto(ByVal entity As mTareaRepuesto)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	''' <summary>
	''' The row's mTareas setter then sets its idTarea to 0.
	''' </summary>
	Private Sub detach_mTareaRepuesto(ByVal entity As mTareaRepuesto)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
	Private Sub attach_mTareas1(ByVal entity As mTareas)
		Me.SendPropertyChanging
		' Goes through mTareas2, so the child task's idTareaPrincipal takes this id.
		entity.mTareas2 = Me
	End Sub
	
	Private Sub detach_mTareas1(ByVal entity As mTareas)
		Me.SendPropertyChanging
		' Through mTareas2, the child task's idTareaPrincipal loses its value.
		entity.mTareas2 = Nothing
	End Sub
	
	Private Sub attach_mTareasConjuntos(ByVal entity As mTareasConjuntos)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	Private Sub detach_mTareasConjuntos(ByVal entity As mTareasConjuntos)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
	Private Sub attach_mTareasDescarte(ByVal entity As mTareasDescarte)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	Private Sub detach_mTareasDescarte(ByVal entity As mTareasDescarte)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
	''' <summary>
	''' Last of the eight collections. Like the others, it only sets the child's mTareas reference
	''' and leaves key updates to that property.
	''' </summary>
	Private Sub attach_mUltTareas(ByVal entity As mUltTareas)
		Me.SendPropertyChanging
		entity.mTareas = Me
	End Sub
	
	Private Sub detach_mUltTareas(ByVal entity As mUltTareas)
		Me.SendPropertyChanging
		entity.mTareas = Nothing
	End Sub
	
End Class
