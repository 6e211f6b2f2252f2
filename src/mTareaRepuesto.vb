' Maps the dbo.mTareaRepuesto table, whose key is the pair idTarea and idRepuesto, to a LINQ to
' SQL entity that reports its changes. Each setter skips equal values. Otherwise it raises
' PropertyChanging, stores the field and raises PropertyChanged. The mTareas reference setter
' writes idTarea and moves this row between tasks' mTareaRepuesto collections, and idTarea refuses
' direct changes once the reference is set.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTareaRepuesto")>  _
Public Class mTareaRepuesto
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance, so raising PropertyChanging allocates nothing; the empty name does
	''' not tell subscribers which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTarea As Short
	
	Private _idRepuesto As Short
	
	Private _mTareas As EntityRef(Of mTareas)
	
	Public Sub New()
		MyBase.New
		Me._mTareas = CType(Nothing,EntityRef(Of mTareas))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTarea", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idTarea() As Short
		Get
			Return Me._idTarea
		End Get
		Set
			If ((Me._idTarea = value)  _
						= false) Then
				' Once the task is loaded or assigned, the key changes only through mTareas, so
				' the column and the reference cannot disagree.
				If Me._mTareas.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTarea = value
				Me.SendPropertyChanged("idTarea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRepuesto", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idRepuesto() As Short
		Get
			Return Me._idRepuesto
		End Get
		Set
			If ((Me._idRepuesto = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idRepuesto = value
				Me.SendPropertyChanged("idRepuesto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTareas_mTareaRepuesto", Storage:="_mTareas", ThisKey:="idTarea", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property mTareas() As mTareas
		Get
			Return Me._mTareas.Entity
		End Get
		Set
			Dim previousValue As mTareas = Me._mTareas.Entity
			' The second test lets a first assignment of Nothing still run, which marks the
			' reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._mTareas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._mTareas.Entity = Nothing
					' Cleared first so the old task's detach callback, which assigns Nothing here,
					' finds nothing to change.
					previousValue.mTareaRepuesto.Remove(Me)
				End If
				Me._mTareas.Entity = value
				If (Not (value) Is Nothing) Then
					' This runs the task's attach_mTareaRepuesto, which assigns the same task back
					' and so does nothing. A task with id 5 then leaves idTarea at 5.
					value.mTareaRepuesto.Add(Me)
					Me._idTarea = value.id
				Else
					' With no task, the non-nullable key falls back to 0.
					Me._idTarea = CType(Nothing,Short)
				End If
				Me.SendPropertyChanged("mTareas")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
