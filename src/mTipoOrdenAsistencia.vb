' Maps rows of dbo.mTipoOrdenAsistencia for LINQ to SQL and exposes the mOrdenAsistencia rows
' whose Tipo column holds this row's Id. Setters follow one pattern: return on an equal value,
' else raise PropertyChanging, store the field, then raise PropertyChanged with the property's
' name. The constructor builds the child EntitySet with callbacks that set or clear each child's
' mTipoOrdenAsistencia reference as it joins or leaves.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTipoOrdenAsistencia")> _
Public Class mTipoOrdenAsistencia
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' Shared by all instances; its empty property name signals that the whole object is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _Id As Integer

	Private _Codigo As String

	Private _Descripcion As String

	Private _GeneraOR As Short

	Private _IdTarea As System.Nullable(Of Short)

	Private _mOrdenAsistencia As EntitySet(Of mOrdenAsistencia)

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Public Sub New()
		MyBase.New
		Me._mOrdenAsistencia = New EntitySet(Of mOrdenAsistencia)(AddressOf Me.attach_mOrdenAsistencia, AddressOf Me.detach_mOrdenAsistencia)
	End Sub

	''' <summary>
	''' The database generates Id on insert, and AutoSync.OnInsert reads it back into _Id
	''' afterwards. A new object therefore holds 0 until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>
	Public Property Id() As Integer
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._Id
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' An equal Integer returns early, so no events are raised.
			If ((Me._Id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Id = value
				Me.SendPropertyChanged("Id")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codigo", DbType:="VarChar(50)")>
	Public Property Codigo() As String
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._Codigo
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' String.Equals with two arguments accepts Nothing on either side, so clearing a
			' Codigo that is already Nothing raises nothing.
			If (String.Equals(Me._Codigo, value) = false) Then
				Me.SendPropertyChanging
				Me._Codigo = value
				Me.SendPropertyChanged("Codigo")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(100)")>
	Public Property Descripcion() As String
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._Descripcion
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me.SendPropertyChanging
				Me._Descripcion = value
				Me.SendPropertyChanged("Descripcion")
			End If
		End Set
	End Property

	''' <summary>
	''' Mapped as SmallInt NOT NULL onto Short, so it always has a value, starting at 0 in a new
	''' object.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GeneraOR", DbType:="SmallInt NOT NULL")>
	Public Property GeneraOR() As Short
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._GeneraOR
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			If ((Me._GeneraOR = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._GeneraOR = value
				Me.SendPropertyChanged("GeneraOR")
			End If
		End Set
	End Property

	''' <summary>
	''' This is a nullable Short where Nothing maps to SQL NULL. The Equals call below treats
	''' Nothing to Nothing as no change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdTarea", DbType:="SmallInt")>
	Public Property IdTarea() As System.Nullable(Of Short)
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._IdTarea
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			If (Me._IdTarea.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IdTarea = value
				Me.SendPropertyChanged("IdTarea")
			End If
		End Set
	End Property

	''' <summary>
	''' Tipo on each mOrdenAsistencia row is matched against this Id, which for a new row is known
	''' only after insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="mTipoOrdenAsistencia_mOrdenAsistencia", Storage:="_mOrdenAsistencia", ThisKey:="Id", OtherKey:="Tipo")>
	Public Property mOrdenAsistencia() As EntitySet(Of mOrdenAsistencia)
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._mOrdenAsistencia
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' Copies items into the existing set, so each added or removed order still passes
			' through the attach and detach callbacks.
			Me._mOrdenAsistencia.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanging()
		' Raised only when there are subscribers, using the shared empty-name args.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
			' A new args object is built per call because it carries the property name.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Notifying changing first lets a change tracker record this parent before the child's
	''' reference to it is set.
	''' </summary>
	Private Sub attach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
		Me.SendPropertyChanging
		entity.mTipoOrdenAsistencia = Me
	End Sub

	Private Sub detach_mOrdenAsistencia(ByVal entity As mOrdenAsistencia)
		Me.SendPropertyChanging
		entity.mTipoOrdenAsistencia = Nothing
	End Sub
End Class
