''' <summary>
''' Maps each row of dbo.pPropiedad to one object whose columns live in private fields, with four
''' foreign keys each paired to an EntityRef for the related pHeader, tDanio, tNivelGravedad or
''' tResponsabilidad object. Every setter acts only on a real change, raising PropertyChanging
''' before it writes the field and PropertyChanged after. Assigning a reference copies the related
''' key into the matching field and updates the related object's pPropiedad collection. Once a
''' reference is loaded or assigned, setting its raw key property throws instead.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.pPropiedad")>  _
Public Class pPropiedad
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared argument with an empty name is reused for every PropertyChanging event,
	''' because that event never names the property, so no allocation happens per setter call.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _idRegistro As Integer
	
	Private _idHeader As Global.System.Nullable(Of Integer)
	
	Private _NombrePropietario As String
	
	Private _DomicilionPropietario As String
	
	Private _Telefono As String
	
	Private _DetalleDanios As String
	
	Private _idTipoDeDanio As Global.System.Nullable(Of Integer)
	
	Private _ImprimeParte As Global.System.Nullable(Of Boolean)
	
	Private _idResponsabilidad As Global.System.Nullable(Of Integer)
	
	Private _idNivelGravedad As Global.System.Nullable(Of Integer)
	
	Private _ExcluyeDamnificado As Global.System.Nullable(Of Boolean)
	
	''' <summary>
	''' Each EntityRef holds the related object for one foreign key, and its
	''' HasLoadedOrAssignedValue flag decides whether the matching key setter may still change the
	''' raw id.
	''' </summary>
	Private _pHeader As Global.System.Data.Linq.EntityRef(Of pHeader)
	
	Private _tDanio As Global.System.Data.Linq.EntityRef(Of tDanio)
	
	Private _tNivelGravedad As Global.System.Data.Linq.EntityRef(Of tNivelGravedad)
	
	Private _tResponsabilidad As Global.System.Data.Linq.EntityRef(Of tResponsabilidad)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The four references start empty, so their flags are false and all four key properties can be
	''' set directly until a reference is assigned or loaded.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._pHeader = New Global.System.Data.Linq.EntityRef(Of pHeader)()
		Me._tDanio = New Global.System.Data.Linq.EntityRef(Of tDanio)()
		Me._tNivelGravedad = New Global.System.Data.Linq.EntityRef(Of tNivelGravedad)()
		Me._tResponsabilidad = New Global.System.Data.Linq.EntityRef(Of tResponsabilidad)()
	End Sub
	
	''' <summary>
	''' Because Storage names the field, LINQ to SQL reads and fills _idRegistro directly, bypassing
	''' this setter and its events; AutoSync.OnInsert copies the database-generated value back after
	''' an insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRegistro", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idRegistro() As Integer
		Get
			Return Me._idRegistro
		End Get
		Set
			' Assigning the number it already holds is a no-op and raises no notifications.
			If ((Me._idRegistro = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idRegistro = value
				Me.SendPropertyChanged("idRegistro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idHeader", DbType:="Int")>  _
	Public Property idHeader() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set
			' Nullable Equals counts two Nothing values as equal but Nothing and 0 as different,
			' so clearing a key that held 0 still raises both events.
			If (Me._idHeader.Equals(value) = false) Then
				' Once pHeader is loaded or assigned, changing the raw id would let the key and
				' the referenced object disagree, so an exception is thrown; change the link
				' through the pHeader property, which rewrites this field itself.
				If Me._pHeader.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idHeader = value
				Me.SendPropertyChanged("idHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombrePropietario", DbType:="VarChar(50)")>  _
	Public Property NombrePropietario() As String
		Get
			Return Me._NombrePropietario
		End Get
		Set
			' Shared String.Equals treats two Nothing values as equal but Nothing and an empty
			' string as different, so switching between those two raises change events.
			If (String.Equals(Me._NombrePropietario, value) = false) Then
				Me.SendPropertyChanging
				Me._NombrePropietario = value
				Me.SendPropertyChanged("NombrePropietario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DomicilionPropietario", DbType:="VarChar(50)")>  _
	Public Property DomicilionPropietario() As String
		Get
			Return Me._DomicilionPropietario
		End Get
		Set
			If (String.Equals(Me._DomicilionPropietario, value) = false) Then
				Me.SendPropertyChanging
				Me._DomicilionPropietario = value
				Me.SendPropertyChanged("DomicilionPropietario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefono", DbType:="VarChar(30)")>  _
	Public Property Telefono() As String
		Get
			Return Me._Telefono
		End Get
		Set
			If (String.Equals(Me._Telefono, value) = false) Then
				Me.SendPropertyChanging
				Me._Telefono = value
				Me.SendPropertyChanged("Telefono")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetalleDanios", DbType:="VarChar(150)")>  _
	Public Property DetalleDanios() As String
		Get
			Return Me._DetalleDanios
		End Get
		Set
			If (String.Equals(Me._DetalleDanios, value) = false) Then
				Me.SendPropertyChanging
				Me._DetalleDanios = value
				Me.SendPropertyChanged("DetalleDanios")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeDanio", DbType:="Int")>  _
	Public Property idTipoDeDanio() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idTipoDeDanio
		End Get
		Set
			If (Me._idTipoDeDanio.Equals(value) = false) Then
				If Me._tDanio.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idTipoDeDanio = value
				Me.SendPropertyChanged("idTipoDeDanio")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImprimeParte", DbType:="Bit")>  _
	Public Property ImprimeParte() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._ImprimeParte
		End Get
		Set
			If (Me._ImprimeParte.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ImprimeParte = value
				Me.SendPropertyChanged("ImprimeParte")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idResponsabilidad", DbType:="Int")>  _
	Public Property idResponsabilidad() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idResponsabilidad
		End Get
		Set
			If (Me._idResponsabilidad.Equals(value) = false) Then
				If Me._tResponsabilidad.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idResponsabilidad = value
				Me.SendPropertyChanged("idResponsabilidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNivelGravedad", DbType:="Int")>  _
	Public Property idNivelGravedad() As Global.System.Nullable(Of Integer)
		Get
			Return Me._idNivelGravedad
		End Get
		Set
			If (Me._idNivelGravedad.Equals(value) = false) Then
				If Me._tNivelGravedad.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._idNivelGravedad = value
				Me.SendPropertyChanged("idNivelGravedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExcluyeDamnificado", DbType:="Bit")>  _
	Public Property ExcluyeDamnificado() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._ExcluyeDamnificado
		End Get
		Set
			If (Me._ExcluyeDamnificado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ExcluyeDamnificado = value
				Me.SendPropertyChanged("ExcluyeDamnificado")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting this property is how the row is relinked, since it updates both idHeader and the
	''' pPropiedad collections on each side. CASCADE is mapping metadata for the database constraint
	''' and does not change what this setter does.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="pHeader_pPropiedad", Storage:="_pHeader", ThisKey:="idHeader", OtherKey:="Idheader", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property pHeader() As pHeader
		Get
			Return Me._pHeader.Entity
		End Get
		Set
			' Reading Entity may trigger a deferred load of the current pHeader; the old object is
			' kept so it can be detached below.
			Dim previousValue As pHeader = Me._pHeader.Entity
			' This also runs when the value is unchanged but the reference is untouched: on a new
			' object with idHeader 5, assigning Nothing marks the reference assigned and clears
			' idHeader, after which setting idHeader throws.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._pHeader.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the old pHeader's collection is changed, so
				' anything reacting to that Remove finds this object no longer pointing at it.
				If (Not (previousValue) Is Nothing) Then
					Me._pHeader.Entity = Nothing
					previousValue.pPropiedad.Remove(Me)
				End If
				Me._pHeader.Entity = value
				If (Not (value) Is Nothing) Then
					value.pPropiedad.Add(Me)
					' The key is written to the field rather than through idHeader, because that
					' property would now throw; no idHeader event is raised. With value.Idheader
					' 12 the field becomes 12, and with Nothing it becomes Nothing.
					Me._idHeader = value.Idheader
				Else
					Me._idHeader = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("pHeader")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This follows the same relink pattern as pHeader, with tDanio's idTipoDeDanio copied into
	''' idTipoDeDanio, and no delete rule is declared for this link.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="tDanio_pPropiedad", Storage:="_tDanio", ThisKey:="idTipoDeDanio", OtherKey:="idTipoDeDanio", IsForeignKey:=true)>  _
	Public Property tDanio() As tDanio
		Get
			Return Me._tDanio.Entity
		End Get
		Set
			Dim previousValue As tDanio = Me._tDanio.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tDanio.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tDanio.Entity = Nothing
					previousValue.pPropiedad.Remove(Me)
				End If
				Me._tDanio.Entity = value
				If (Not (value) Is Nothing) Then
					value.pPropiedad.Add(Me)
					Me._idTipoDeDanio = value.idTipoDeDanio
				Else
					Me._idTipoDeDanio = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tDanio")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The related key here is tNivelGravedad's idRegistro rather than a same-named column, so a
	''' related object with idRegistro 3 sets idNivelGravedad to 3.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="tNivelGravedad_pPropiedad", Storage:="_tNivelGravedad", ThisKey:="idNivelGravedad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tNivelGravedad() As tNivelGravedad
		Get
			Return Me._tNivelGravedad.Entity
		End Get
		Set
			Dim previousValue As tNivelGravedad = Me._tNivelGravedad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tNivelGravedad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tNivelGravedad.Entity = Nothing
					previousValue.pPropiedad.Remove(Me)
				End If
				Me._tNivelGravedad.Entity = value
				If (Not (value) Is Nothing) Then
					value.pPropiedad.Add(Me)
					Me._idNivelGravedad = value.idRegistro
				Else
					Me._idNivelGravedad = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tNivelGravedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute([Name]:="tResponsabilidad_pPropiedad", Storage:="_tResponsabilidad", ThisKey:="idResponsabilidad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tResponsabilidad() As tResponsabilidad
		Get
			Return Me._tResponsabilidad.Entity
		End Get
		Set
			Dim previousValue As tResponsabilidad = Me._tResponsabilidad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tResponsabilidad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tResponsabilidad.Entity = Nothing
					previousValue.pPropiedad.Remove(Me)
				End If
				Me._tResponsabilidad.Entity = value
				If (Not (value) Is Nothing) Then
					value.pPropiedad.Add(Me)
					Me._idResponsabilidad = value.idRegistro
				Else
					Me._idResponsabilidad = CType(Nothing,Global.System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tResponsabilidad")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Every setter calls this before the field changes, so handlers still see the old value when
	''' it fires.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with the property's name, so listeners can read the new
	''' value; a new argument object is built per call because the name varies.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
