''' <summary>
''' Maps rows of dbo.mTipoServicio, a byte key and a description, for LINQ to SQL. Each setter skips
''' equal values. Otherwise it raises PropertyChanging, stores the field and raises PropertyChanged
''' with the property's name, so listeners see the old state first.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTipoServicio")> _
Public Class mTipoServicio
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' Byte storage matches TinyInt, limiting keys to 0 through 255.
	''' </summary>
	Private _id As Byte

	Private _Descripcion As String

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' The key is set by the caller and inserted as given, since it is not marked as database
	''' generated.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="TinyInt NOT NULL", IsPrimaryKey:=true)>
	Public Property id() As Byte
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._id
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' An equal Byte returns early. For example, 3 over 3 raises nothing.
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(50)")>
	Public Property Descripcion() As String
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._Descripcion
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' Two Nothing values compare equal here, so resetting an unset description is a no-op.
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me.SendPropertyChanging
				Me._Descripcion = value
				Me.SendPropertyChanged("Descripcion")
			End If
		End Set
	End Property

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanging()
		' Fires only with subscribers, using one shared empty-name args object.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Builds fresh args for each call because they carry the property name.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
