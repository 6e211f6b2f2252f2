' Maps a row of dbo.stEstado for LINQ to SQL. A row has a smallint key, a text column and four
' child collections whose rows point back to this id. Each collection is an EntitySet built in the
' constructor with attach and detach callbacks. Adding an item sets that item's back-reference to
' this object, and removing it clears that reference, so both sides stay in step. Setters raise
' PropertyChanging before writing and PropertyChanged after, which is how the change tracker sees
' edits.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Table(Name:="dbo.stEstado")>  _
Public Class stEstado
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty name is reused for every PropertyChanging raise, so no
	''' allocation happens per write.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _id As Short
	
	Private _Estado As String
	
	Private _stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
	
	''' <summary>
	''' This is a second set of the same child type, joined through the children's idEstadoVuelta
	''' instead of idEstadoIda. Its callbacks set the child's stEstado1, not stEstado.
	''' </summary>
	Private _stEnvioCubiertas1 As EntitySet(Of stEnvioCubiertas)
	
	Private _stHistoricoCubiertas As EntitySet(Of stHistoricoCubiertas)
	
	Private _stPartidas As EntitySet(Of stPartidas)
	
	Public Sub New()
		MyBase.New
		' The set calls these attach and detach methods for each item added or removed, including
		' items placed by Assign.
		Me._stEnvioCubiertas = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
		Me._stEnvioCubiertas1 = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas1, AddressOf Me.detach_stEnvioCubiertas1)
		Me._stHistoricoCubiertas = New EntitySet(Of stHistoricoCubiertas)(AddressOf Me.attach_stHistoricoCubiertas, AddressOf Me.detach_stHistoricoCubiertas)
		Me._stPartidas = New EntitySet(Of stPartidas)(AddressOf Me.attach_stPartidas, AddressOf Me.detach_stPartidas)
	End Sub
	
	''' <summary>
	''' The database does not generate this key, so the caller must set it before insert.
	''' </summary>
	<Column(Storage:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property id As Short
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
	
	<Column(Storage:="_Estado", DbType:="VarChar(50)")>  _
	Public Property Estado As String
		Get
			Return Me._Estado
		End Get
		Set
			' Shared String.Equals compares ordinally and accepts Nothing on either side, so a
			' change of case alone counts as a change.
			If (String.Equals(Me._Estado, value) = false) Then
				Me.SendPropertyChanging
				Me._Estado = value
				Me.SendPropertyChanged("Estado")
			End If
		End Set
	End Property
	
	<Association(Name:="stEstado_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="id", OtherKey:="idEstadoIda")>  _
	Public Property stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
		Get
			Return Me._stEnvioCubiertas
		End Get
		Set
			' Assign refills the existing set from value instead of replacing the set object, so
			' the attach and detach callbacks still run for each item.
			Me._stEnvioCubiertas.Assign(value)
		End Set
	End Property
	
	<Association(Name:="stEstado_stEnvioCubiertas1", Storage:="_stEnvioCubiertas1", ThisKey:="id", OtherKey:="idEstadoVuelta")>  _
	Public Property stEnvioCubiertas1 As EntitySet(Of stEnvioCubiertas)
		Get
			Return Me._stEnvioCubiertas1
		End Get
		Set
			Me._stEnvioCubiertas1.Assign(value)
		End Set
	End Property
	
	<Association(Name:="stEstado_stHistoricoCubiertas", Storage:="_stHistoricoCubiertas", ThisKey:="id", OtherKey:="idEstado")>  _
	Public Property stHistoricoCubiertas As EntitySet(Of stHistoricoCubiertas)
		Get
			Return Me._stHistoricoCubiertas
		End Get
		Set
			Me._stHistoricoCubiertas.Assign(value)
		End Set
	End Property
	
	<Association(Name:="stEstado_stPartidas", Storage:="_stPartidas", ThisKey:="id", OtherKey:="idEstado")>  _
	Public Property stPartidas As EntitySet(Of stPartidas)
		Get
			Return Me._stPartidas
		End Get
		Set
			Me._stPartidas.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' PropertyChanging is raised on this parent first. Then the child's reference is pointed here,
	''' and the child's setter copies this id into its key.
	''' </summary>
	Private Sub attach_stEnvioCubiertas(entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stEstado = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference lets the child's setter reset its own key field, as the
	''' reference setters in stHistoricoCubiertas do.
	''' </summary>
	Private Sub detach_stEnvioCubiertas(entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stEstado = Nothing
	End Sub
	
	Private Sub attach_stEnvioCubiertas1(entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stEstado1 = Me
	End Sub
	
	Private Sub detach_stEnvioCubiertas1(entity As stEnvioCubiertas)
		Me.SendPropertyChanging
		entity.stEstado1 = Nothing
	End Sub
	
	Private Sub attach_stHistoricoCubiertas(entity As stHistoricoCubiertas)
		Me.SendPropertyChanging
		entity.stEstado = Me
	End Sub
	
	Private Sub detach_stHistoricoCubiertas(entity As stHistoricoCubiertas)
		Me.SendPropertyChanging
		entity.stEstado = Nothing
	End Sub
	
	Private Sub attach_stPartidas(entity As stPartidas)
		Me.SendPropertyChanging
		entity.stEstado = Me
	End Sub
	
	Private Sub detach_stPartidas(entity As stPartidas)
		Me.SendPropertyChanging
		entity.stEstado = Nothing
	End Sub
End Class
