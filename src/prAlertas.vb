''' <summary>
''' Maps each row of dbo.prAlertas to one object with change notification, holding four foreign keys
''' (idTipoInc, idOrdenGomeriaDetalle, idPartida, idUsuarioDescarto), each paired with an EntityRef
''' to the related object, while idCoche and idTipoAlerta are plain columns. Setters raise
''' PropertyChanging before writing and PropertyChanged after, and only when the value differs.
''' Assigning a reference copies its key into the matching field and moves this object between the
''' related objects' prAlertas collections. Once a reference is loaded or assigned, its raw key
''' setter throws instead.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.prAlertas")>  _
Public Class prAlertas
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' This is shared across all instances, and because PropertyChanging never names a property
	''' here, one empty-name argument serves every call.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _id As Integer
	
	Private _idCoche As Global.System.Nullable(Of Integer)
	
	Private _idTipoAlerta As Global.System.Nullable(Of Byte)
	
	Private _Obs As String
	
	Private _kmsAlerta As Global.System.Nullable(Of Integer)
	
	Private _idTipoInc As Global.System.Nullable(Of Byte)
	
	Private _finalizada As Global.System.Nullable(Of Boolean)
	
	Private _idPartida As Global.System.Nullable(Of Integer)
	
	Private _descartada As Global.System.Nullable(Of Boolean)
	
	Private _idUsuarioDescarto As Global.System.Nullable(Of Short)
	
	Private _idOrdenGomeriaDetalle As Global.System.Nullable(Of Integer)
	
	Private _prTipoInconveniente As Global.System.Data.Linq.EntityRef(Of prTipoInconveniente)
	
	Private _stOrdenGomeriaDetalle As Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle)
	
	Private _stPartidas As Global.System.Data.Linq.EntityRef(Of stPartidas)
	
	Private _tUsuario As Global.System.Data.Linq.EntityRef(Of tUsuario)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The EntityRefs begin with nothing loaded or assigned, which is what lets the key setters run
	''' without throwing on a fresh object.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._prTipoInconveniente = New Global.System.Data.Linq.EntityRef(Of prTipoInconveniente)()
		Me._stOrdenGomeriaDetalle = New Global.System.Data.Linq.EntityRef(Of stOrdenGomeriaDetalle)()
		Me._stPartidas = New Global.System.Data.Linq.EntityRef(Of stPartidas)()
		Me._tUsuario = New Global.System.Data.Linq.EntityRef(Of tUsuario)()
	End Sub
	
	''' <summary>
	''' The id is database-generated. LINQ to SQL writes the field directly through Storage and
	''' refreshes it from the database after an insert, while assigning it from code only raises the
	''' events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	''' idCoche has no association, so unlike the key properties below it can be changed at any time
	''' without a reference check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="Int")>  _
	Public Property idCoche() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCoche = value
				Me.SendPropertyChanged("idCoche")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to Byte, so this column holds only 0 to 255, and a larger Integer fails its
	''' conversion to Byte before this setter is reached.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoAlerta", DbType:="TinyInt")>  _
	Public Property idTipoAlerta() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idTipoAlerta
		End Get
		Set
			If (Me._idTipoAlerta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idTipoAlerta = value
				Me.SendPropertyChanged("idTipoAlerta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Obs", DbType:="VarChar(500)")>  _
	Public Property Obs() As String
		Get
			Return Me._Obs
		End Get
		Set
			' Nothing and an empty string compare as different here, so changing one to the other
			' raises both events.
			If (String.Equals(Me._Obs, value) = false) Then
				Me.SendPropertyChanging
				Me._Obs = value
				Me.SendPropertyChanged("Obs")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsAlerta", DbType:="Int")>  _
	Public Property kmsAlerta() As Global.System.Nullable(Of Integer)
		Get
			Return Me._kmsAlerta
		End Get
		Set
			If (Me._kmsAlerta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._kmsAlerta = value
				Me.SendPropertyChanged("kmsAlerta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoInc", DbType:="TinyInt")>  _
	Public Property idTipoInc() As Global.System.Nullable(Of Byte)
		Get
			Return Me._idTipoInc
		End Get
		Set
			If (Me._idTipoInc.Equals(value) = false) Then
				' A loaded or assigned prTipoInconveniente fixes idTipoInc, because changing the
				' number directly would leave the key and the object disagreeing; the exception
				' forces the change through the prTipoInconveniente property.
				If Me._prTipoInconveniente.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTipoInc = value
				Me.SendPropertyChanged("idTipoInc")
			End If
		End Set
	End Property
	
	''' <summary>
	''' finalizada and descartada are nullable bits, so Nothing, False and True are three distinct
	''' values, and Nothing to False counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_finalizada", DbType:="Bit")>  _
	Public Property finalizada() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._finalizada
		End Get
		Set
			If (Me._finalizada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._finalizada = value
				Me.SendPropertyChanged("finalizada")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idPartida", DbType:="Int")>  _
	Public Property idPartida() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idPartida
		End Get
		Set
			If (Me._idPartida.Equals(value) = false) Then
				If Me._stPartidas.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idPartida = value
				Me.SendPropertyChanged("idPartida")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_descartada", DbType:="Bit")>  _
	Public Property descartada() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._descartada
		End Get
		Set
			If (Me._descartada.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._descartada = value
				Me.SendPropertyChanged("descartada")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short. The tUsuario setter fills this key from idUser, and a loaded or
	''' assigned tUsuario makes direct changes throw.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioDescarto", DbType:="SmallInt")>  _
	Public Property idUsuarioDescarto() As Global.System.Nullable(Of Short)
		Get
			Return Me._idUsuarioDescarto
		End Get
		Set
			If (Me._idUsuarioDescarto.Equals(value) = false) Then
				If Me._tUsuario.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idUsuarioDescarto = value
				Me.SendPropertyChanged("idUsuarioDescarto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrdenGomeriaDetalle", DbType:="Int")>  _
	Public Property idOrdenGomeriaDetalle() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idOrdenGomeriaDetalle
		End Get
		Set
			If (Me._idOrdenGomeriaDetalle.Equals(value) = false) Then
				If Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idOrdenGomeriaDetalle = value
				Me.SendPropertyChanged("idOrdenGomeriaDetalle")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey idTipoInc pairs with prTipoInconveniente's id, so a new value with id 4 leaves
	''' idTipoInc at 4 and this object in that value's prAlertas collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="prTipoInconveniente_prAlertas", Storage:="_prTipoInconveniente", ThisKey:="idTipoInc", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property prTipoInconveniente() As prTipoInconveniente
		Get
			Return Me._prTipoInconveniente.Entity
		End Get
		Set
			Dim previousValue As prTipoInconveniente = Me._prTipoInconveniente.Entity
			' This runs when the object differs or the reference is still untouched; assigning the
			' same already-assigned object does nothing, so no duplicate Add into prAlertas
			' happens.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._prTipoInconveniente.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared first and this object is then removed from the old
				' prAlertas collection, so after the call the old object is neither referenced
				' here nor listing this object.
				If (Not (previousValue) Is Nothing) Then
					Me._prTipoInconveniente.Entity = Nothing
					previousValue.prAlertas.Remove(Me)
				End If
				Me._prTipoInconveniente.Entity = value
				If (Not (value) Is Nothing) Then
					value.prAlertas.Add(Me)
					' The key field is written directly, because going through idTipoInc would
					' throw now that the reference was just assigned, and no idTipoInc event is
					' raised.
					Me._idTipoInc = value.id
				Else
					' CType(Nothing, Nullable(Of Byte)) yields a Nullable with no value rather
					' than 0, so a cleared link stores NULL in the column.
					Me._idTipoInc = CType(Nothing,Global.System.Nullable(Of Byte))
				End If
				Me.SendPropertyChanged("prTipoInconveniente")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="stOrdenGomeriaDetalle_prAlertas", Storage:="_stOrdenGomeriaDetalle", ThisKey:="idOrdenGomeriaDetalle", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stOrdenGomeriaDetalle() As stOrdenGomeriaDetalle
		Get
			Return Me._stOrdenGomeriaDetalle.Entity
		End Get
		Set
			Dim previousValue As stOrdenGomeriaDetalle = Me._stOrdenGomeriaDetalle.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stOrdenGomeriaDetalle.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stOrdenGomeriaDetalle.Entity = Nothing
					previousValue.prAlertas.Remove(Me)
				End If
				Me._stOrdenGomeriaDetalle.Entity = value
				If (Not (value) Is Nothing) Then
					value.prAlertas.Add(Me)
					Me._idOrdenGomeriaDetalle = value.id
				Else
					Me._idOrdenGomeriaDetalle = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stOrdenGomeriaDetalle")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the same pattern for stPartidas, whose id becomes idPartida; a stPartidas with id 15
	''' sets idPartida to 15, and Nothing clears it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="stPartidas_prAlertas", Storage:="_stPartidas", ThisKey:="idPartida", OtherKey:="id", IsForeignKey:=true)>  _
	Public Property stPartidas() As stPartidas
		Get
			Return Me._stPartidas.Entity
		End Get
		Set
			Dim previousValue As stPartidas = Me._stPartidas.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._stPartidas.Entity = Nothing
					previousValue.prAlertas.Remove(Me)
				End If
				Me._stPartidas.Entity = value
				If (Not (value) Is Nothing) Then
					value.prAlertas.Add(Me)
					Me._idPartida = value.id
				Else
					Me._idPartida = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("stPartidas")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links the tUsuario referenced by idUsuarioDescarto and copies that object's idUser into the
	''' key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="tUsuario_prAlertas", Storage:="_tUsuario", ThisKey:="idUsuarioDescarto", OtherKey:="idUser", IsForeignKey:=true)>  _
	Public Property tUsuario() As tUsuario
		Get
			Return Me._tUsuario.Entity
		End Get
		Set
			Dim previousValue As tUsuario = Me._tUsuario.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tUsuario.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tUsuario.Entity = Nothing
					previousValue.prAlertas.Remove(Me)
				End If
				Me._tUsuario.Entity = value
				If (Not (value) Is Nothing) Then
					value.prAlertas.Add(Me)
					Me._idUsuarioDescarto = value.idUser
				Else
					Me._idUsuarioDescarto = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("tUsuario")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is raised before each field write so a subscribed change tracker can capture the
	''' original values, and subclasses may override it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' This is raised after the write with the property name. For association properties the name
	''' is the reference's, so no separate event reports the key field that changed alongside it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
