' Maps each row of dbo.stRepuestosRecibidos to a LINQ to SQL entity and links it to a sent-parts
' row, to a user, and one-to-one to another row of the same table that shares its id. Scalar
' setters raise PropertyChanging before a real change and PropertyChanged after it. Each foreign
' key column refuses a new value once its association reference is loaded or assigned, because the
' association setters own that column and write its field themselves. Association setters update
' both ends and keep the key field in step, in an order that lets their mutual calls stop.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stRepuestosRecibidos")>  _
Public Class stRepuestosRecibidos
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance serves every changing notification of every row, and the empty name means the
	''' event does not say which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idEnvio As System.Nullable(Of Integer)
	
	Private _fechaDevolucion As System.Nullable(Of Date)
	
	Private _idUsuarioRecibio As System.Nullable(Of Short)
	
	Private _obsRecepcion As String
	
	Private _cantDesechada As System.Nullable(Of Integer)
	
	Private _cantReingresada As System.Nullable(Of Integer)
	
	Private _idRemitoRecepcion As System.Nullable(Of Integer)
	
	Private _precio As System.Nullable(Of Decimal)
	
	Private _nroComprobante As String
	
	Private _idCatalogoRecibido As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backs stRepuestosRecibidos1, the side of the same-table link that does not hold the key.
	''' </summary>
	Private _stRepuestosRecibidos1 As EntityRef(Of stRepuestosRecibidos)
	
	Private _stRepuestosEnviados As EntityRef(Of stRepuestosEnviados)
	
	''' <summary>
	''' Backs stRepuestosRecibidos2, the side whose target's id is copied into _id.
	''' </summary>
	Private _stRepuestosRecibidos As EntityRef(Of stRepuestosRecibidos)
	
	Private _tUsuario As EntityRef(Of tUsuario)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		' Each reference starts empty and unassigned, so the first assignment to an association
		' passes its setter's check even when the value is Nothing.
		Me._stRepuestosRecibidos1 = New EntityRef(Of stRepuestosRecibidos)()
		Me._stRepuestosEnviados = New EntityRef(Of stRepuestosEnviados)()
		Me._stRepuestosRecibidos = New EntityRef(Of stRepuestosRecibidos)()
		Me._tUsuario = New EntityRef(Of tUsuario)()
	End Sub
	
	''' <summary>
	''' The database generates this value on insert, and AutoSync reads it back into _id after the
	''' insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property id() As Integer
		Get
			Return Me._id
		End Get
		Set
			If ((Me._id = value)  _
						= false) Then
				' Once stRepuestosRecibidos2 holds a row, _id is taken from that row, so changing
				' it here would split key and reference, and the setter throws instead.
				If Me._stRepuestosRecibidos.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._id = value
				Me.SendPropertyChanged("id")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEnvio", DbType:="Int")>  _
	Public Property idEnvio() As System.Nullable(Of Integer)
		Get
			Return Me._idEnvio
		End Get
		Set
			' Nullable Equals treats two Nothings as equal, so assigning Nothing over Nothing
			' raises no events, but Nothing over 5 does.
			If (Me._idEnvio.Equals(value) = false) Then
				' Once the stRepuestosEnviados reference is loaded or assigned it drives this
				' column, so change the reference rather than idEnvio.
				If Me._stRepuestosEnviados.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idEnvio = value
				Me.SendPropertyChanged("idEnvio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaDevolucion", DbType:="SmallDateTime")>  _
	Public Property fechaDevolucion() As System.Nullable(Of Date)
		Get
			Return Me._fechaDevolucion
		End Get
		Set
			If (Me._fechaDevolucion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaDevolucion = value
				Me.SendPropertyChanged("fechaDevolucion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioRecibio", DbType:="SmallInt")>  _
	Public Property idUsuarioRecibio() As System.Nullable(Of Short)
		Get
			Return Me._idUsuarioRecibio
		End Get
		Set
			If (Me._idUsuarioRecibio.Equals(value) = false) Then
				' The same rule applies to the user link: set tUsuario instead once it is loaded
				' or assigned.
				If Me._tUsuario.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUsuarioRecibio = value
				Me.SendPropertyChanged("idUsuarioRecibio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_obsRecepcion", DbType:="VarChar(500)")>  _
	Public Property obsRecepcion() As String
		Get
			Return Me._obsRecepcion
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' Nothing and an empty string count as different, and a change of case counts as a
			' change.
			If (String.Equals(Me._obsRecepcion, value) = false) Then
				Me.SendPropertyChanging
				Me._obsRecepcion = value
				Me.SendPropertyChanged("obsRecepcion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantDesechada", DbType:="Int")>  _
	Public Property cantDesechada() As System.Nullable(Of Integer)
		Get
			Return Me._cantDesechada
		End Get
		Set
			If (Me._cantDesechada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cantDesechada = value
				Me.SendPropertyChanged("cantDesechada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cantReingresada", DbType:="Int")>  _
	Public Property cantReingresada() As System.Nullable(Of Integer)
		Get
			Return Me._cantReingresada
		End Get
		Set
			If (Me._cantReingresada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cantReingresada = value
				Me.SendPropertyChanged("cantReingresada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRemitoRecepcion", DbType:="Int")>  _
	Public Property idRemitoRecepcion() As System.Nullable(Of Integer)
		Get
			Return Me._idRemitoRecepcion
		End Get
		Set
			If (Me._idRemitoRecepcion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idRemitoRecepcion = value
				Me.SendPropertyChanged("idRemitoRecepcion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_precio", DbType:="Decimal(18,2)")>  _
	Public Property precio() As System.Nullable(Of Decimal)
		Get
			Return Me._precio
		End Get
		Set
			If (Me._precio.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._precio = value
				Me.SendPropertyChanged("precio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroComprobante", DbType:="VarChar(50)")>  _
	Public Property nroComprobante() As String
		Get
			Return Me._nroComprobante
		End Get
		Set
			If (String.Equals(Me._nroComprobante, value) = false) Then
				Me.SendPropertyChanging
				Me._nroComprobante = value
				Me.SendPropertyChanged("nroComprobante")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCatalogoRecibido", DbType:="Int")>  _
	Public Property idCatalogoRecibido() As System.Nullable(Of Integer)
		Get
			Return Me._idCatalogoRecibido
		End Get
		Set
			If (Me._idCatalogoRecibido.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCatalogoRecibido = value
				Me.SendPropertyChanged("idCatalogoRecibido")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosRecibidos_stRepuestosRecibidos", Storage:="_stRepuestosRecibidos1", ThisKey:="id", OtherKey:="id", IsUnique:=true, IsForeignKey:=false)>  _
	Public Property stRepuestosRecibidos1() As stRepuestosRecibidos
		Get
			Return Me._stRepuestosRecibidos1.Entity
		End Get
		Set
			Dim previousValue As stRepuestosRecibidos = Me._stRepuestosRecibidos1.Entity
			' The second test lets the first assignment run even when the value equals the current
			' Nothing, so the reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stRepuestosRecibidos1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					' Clearing this side first stops the recursion: previousValue then clears its
					' stRepuestosRecibidos2 and calls back here with Nothing, and since old and
					' new are both Nothing and the reference is already assigned, that call
					' returns at once.
					Me._stRepuestosRecibidos1.Entity = Nothing
					previousValue.stRepuestosRecibidos2 = Nothing
				End If
				Me._stRepuestosRecibidos1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					' Linking the other row sets its stRepuestosRecibidos2, which copies this
					' row's id into that row's _id, and its call back here finds the value already
					' stored and does nothing.
					value.stRepuestosRecibidos2 = Me
				End If
				Me.SendPropertyChanged("stRepuestosRecibidos1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosEnviados_stRepuestosRecibidos", Storage:="_stRepuestosEnviados", ThisKey:="idEnvio", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stRepuestosEnviados() As stRepuestosEnviados
		Get
			Return Me._stRepuestosEnviados.Entity
		End Get
		Set
			Dim previousValue As stRepuestosEnviados = Me._stRepuestosEnviados.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stRepuestosEnviados.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					' The field is cleared before leaving the old row's collection, so if that
					' removal sets this property back to Nothing, the call finds nothing to
					' change.
					Me._stRepuestosEnviados.Entity = Nothing
					previousValue.stRepuestosRecibidos.Remove(Me)
				End If
				Me._stRepuestosEnviados.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stRepuestosRecibidos.Add(Me)
					' The key field is written directly rather than through idEnvio, whose setter
					' would throw now that the reference is assigned, and Nothing clears the key
					' to a null column.
					Me._idEnvio = value.id
				Else
					Me._idEnvio = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("stRepuestosEnviados")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stRepuestosRecibidos_stRepuestosRecibidos", Storage:="_stRepuestosRecibidos", ThisKey:="id", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stRepuestosRecibidos2() As stRepuestosRecibidos
		Get
			Return Me._stRepuestosRecibidos.Entity
		End Get
		Set
			Dim previousValue As stRepuestosRecibidos = Me._stRepuestosRecibidos.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stRepuestosRecibidos.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					' Trace: A holds B here and is given C. B.stRepuestosRecibidos1 is cleared,
					' which calls back here only as a no-op. Then C.stRepuestosRecibidos1 becomes
					' A, and A._id takes C.id.
					Me._stRepuestosRecibidos.Entity = Nothing
					previousValue.stRepuestosRecibidos1 = Nothing
				End If
				Me._stRepuestosRecibidos.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stRepuestosRecibidos1 = Me
					Me._id = value.id
				Else
					' With no partner the key falls back to 0, the Integer default, because the id
					' column cannot be null.
					Me._id = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("stRepuestosRecibidos2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_stRepuestosRecibidos", Storage:="_tUsuario", ThisKey:="idUsuarioRecibio", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
		Get
			Return Me._tUsuario.Entity
		End Get
		Set
			Dim previousValue As tUsuario = Me._tUsuario.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' This follows the stRepuestosEnviados pattern: the row moves between the users'
				' stRepuestosRecibidos collections and takes the user's idUser as its key.
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._tUsuario.Entity = Nothing
					previousValue.stRepuestosRecibidos.Remove(Me)
				End If
				Me._tUsuario.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.stRepuestosRecibidos.Add(Me)
					Me._idUsuarioRecibio = value.idUser
				Else
					' A cleared user link leaves idUsuarioRecibio as Nothing, which maps to a null
					' column.
					Me._idUsuarioRecibio = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("tUsuario")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before every field change so LINQ to SQL change tracking can record original values,
	''' and subclasses may override it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call creates new event arguments because each one carries the property name, unlike the
	''' shared changing arguments.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
