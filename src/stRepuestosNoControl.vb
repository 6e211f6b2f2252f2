' Maps each row of dbo.stRepuestosNoControl, whose key is the pair of catalogue and depot ids, to
' an object that LINQ to SQL can track. Each key setter does nothing when the value is unchanged.
' Otherwise it raises PropertyChanging, stores the value, then raises PropertyChanged with the
' property name, so observers see the change only after the field holds it.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stRepuestosNoControl")>  _
Public Class stRepuestosNoControl
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by every row and every changing notification, and the empty name
	''' means the event does not say which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idCatalogo As Integer
	
	Private _idDeposito As Integer
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' This is one half of a two-column primary key with idDeposito, and neither column may be
	''' null.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCatalogo", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idCatalogo() As Integer
		Get
			Return Me._idCatalogo
		End Get
		Set
			If ((Me._idCatalogo = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idCatalogo = value
				Me.SendPropertyChanged("idCatalogo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDeposito", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idDeposito() As Integer
		Get
			Return Me._idDeposito
		End Get
		Set
			If ((Me._idDeposito = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idDeposito = value
				Me.SendPropertyChanged("idDeposito")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
