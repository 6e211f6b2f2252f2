''' <summary>
''' Maps rows of dbo.mTipoResultado, an integer key and a description, for LINQ to SQL. Each setter
''' returns early on an equal value. Otherwise it raises PropertyChanging with shared empty-name
''' args, stores the field and raises PropertyChanged naming the property.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mTipoResultado")> _
Public Class mTipoResultado
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' A single instance is reused by every object, since it carries no property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _id As Integer

	Private _Descripcion As String

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' The key is not marked as database generated, so the value set here is the one inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
	Public Property id() As Integer
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Get
			Return Me._id
		End Get
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
		Set
			' An equal id returns early. For example, 2 over 2 raises no events.
			If ((Me._id = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property

	''' <summary>
	''' CanBeNull false marks the column as required to LINQ to SQL. The setter compares with
	''' String.Equals, so Nothing over Nothing raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(20) NOT NULL", CanBeNull:=false)>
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

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanging()
		' Fires only when a handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
						= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Carries the property name so listeners can refresh just that member.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
						= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
