Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions




<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pLesionados")>  _
Public Class pLesionados
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idRegistro As Integer
	
	Private _idHeader As System.Nullable(Of Integer)
	
	Private _NombreLesionado As String
	
	Private _ApellidoLesionado As String
	
	Private _TipoDoc As String
	
	Private _Documento As System.Nullable(Of Long)
	
	Private _Domicilio As String
	
	Private _Telefono As String
	
	Private _idTipoDeLesion As System.Nullable(Of Integer)
	
	Private _idInternado As System.Nullable(Of Integer)
	
	Private _Transportado As System.Nullable(Of Boolean)
	
	Private _Muerto As System.Nullable(Of Boolean)
	
	Private _ImprimeParte As System.Nullable(Of Boolean)
	
	Private _DetalleLesion As String
	
	Private _idResponsabilidad As System.Nullable(Of Integer)
	
	Private _idNivelGravedad As System.Nullable(Of Integer)
	
	Private _ExcluyeDamnificado As System.Nullable(Of Boolean)
	
	Private _pHeader As EntityRef(Of pHeader)
	
	Private _tInternado As EntityRef(Of tInternado)
	
	Private _tLesionTipo As EntityRef(Of tLesionTipo)
	
	Private _tNivelGravedad As EntityRef(Of tNivelGravedad)
	
	Private _tResponsabilidad As EntityRef(Of tResponsabilidad)
	
	Public Sub New()
		MyBase.New
		Me._pHeader = New EntityRef(Of pHeader)
		Me._tInternado = New EntityRef(Of tInternado)
		Me._tLesionTipo = New EntityRef(Of tLesionTipo)
		Me._tNivelGravedad = New EntityRef(Of tNivelGravedad)
		Me._tResponsabilidad = New EntityRef(Of tResponsabilidad)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRegistro", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idRegistro() As Integer
		Get
			Return Me._idRegistro
		End Get
		Set
			If ((Me._idRegistro = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idRegistro = value
				Me.SendPropertyChanged("idRegistro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idHeader", DbType:="Int")>  _
	Public Property idHeader() As System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set
			If (Me._idHeader.Equals(value) = false) Then
				If Me._pHeader.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idHeader = value
				Me.SendPropertyChanged("idHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreLesionado", DbType:="VarChar(50)")>  _
	Public Property NombreLesionado() As String
		Get
			Return Me._NombreLesionado
		End Get
		Set
			If (String.Equals(Me._NombreLesionado, value) = false) Then
				Me.SendPropertyChanging
				Me._NombreLesionado = value
				Me.SendPropertyChanged("NombreLesionado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApellidoLesionado", DbType:="VarChar(50)")>  _
	Public Property ApellidoLesionado() As String
		Get
			Return Me._ApellidoLesionado
		End Get
		Set
			If (String.Equals(Me._ApellidoLesionado, value) = false) Then
				Me.SendPropertyChanging
				Me._ApellidoLesionado = value
				Me.SendPropertyChanged("ApellidoLesionado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoDoc", DbType:="VarChar(10)")>  _
	Public Property TipoDoc() As String
		Get
			Return Me._TipoDoc
		End Get
		Set
			If (String.Equals(Me._TipoDoc, value) = false) Then
				Me.SendPropertyChanging
				Me._TipoDoc = value
				Me.SendPropertyChanged("TipoDoc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="BigInt")>  _
	Public Property Documento() As System.Nullable(Of Long)
		Get
			Return Me._Documento
		End Get
		Set
			If (Me._Documento.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Documento = value
				Me.SendPropertyChanged("Documento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Domicilio", DbType:="VarChar(50)")>  _
	Public Property Domicilio() As String
		Get
			Return Me._Domicilio
		End Get
		Set
			If (String.Equals(Me._Domicilio, value) = false) Then
				Me.SendPropertyChanging
				Me._Domicilio = value
				Me.SendPropertyChanged("Domicilio")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeLesion", DbType:="Int")>  _
	Public Property idTipoDeLesion() As System.Nullable(Of Integer)
		Get
			Return Me._idTipoDeLesion
		End Get
		Set
			If (Me._idTipoDeLesion.Equals(value) = false) Then
				If Me._tLesionTipo.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idTipoDeLesion = value
				Me.SendPropertyChanged("idTipoDeLesion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idInternado", DbType:="Int")>  _
	Public Property idInternado() As System.Nullable(Of Integer)
		Get
			Return Me._idInternado
		End Get
		Set
			If (Me._idInternado.Equals(value) = false) Then
				If Me._tInternado.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idInternado = value
				Me.SendPropertyChanged("idInternado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Transportado", DbType:="Bit")>  _
	Public Property Transportado() As System.Nullable(Of Boolean)
		Get
			Return Me._Transportado
		End Get
		Set
			If (Me._Transportado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Transportado = value
				Me.SendPropertyChanged("Transportado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Muerto", DbType:="Bit")>  _
	Public Property Muerto() As System.Nullable(Of Boolean)
		Get
			Return Me._Muerto
		End Get
		Set
			If (Me._Muerto.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Muerto = value
				Me.SendPropertyChanged("Muerto")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImprimeParte", DbType:="Bit")>  _
	Public Property ImprimeParte() As System.Nullable(Of Boolean)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetalleLesion", DbType:="VarChar(50)")>  _
	Public Property DetalleLesion() As String
		Get
			Return Me._DetalleLesion
		End Get
		Set
			If (String.Equals(Me._DetalleLesion, value) = false) Then
				Me.SendPropertyChanging
				Me._DetalleLesion = value
				Me.SendPropertyChanged("DetalleLesion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idResponsabilidad", DbType:="Int")>  _
	Public Property idResponsabilidad() As System.Nullable(Of Integer)
		Get
			Return Me._idResponsabilidad
		End Get
		Set
			If (Me._idResponsabilidad.Equals(value) = false) Then
				If Me._tResponsabilidad.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idResponsabilidad = value
				Me.SendPropertyChanged("idResponsabilidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNivelGravedad", DbType:="Int")>  _
	Public Property idNivelGravedad() As System.Nullable(Of Integer)
		Get
			Return Me._idNivelGravedad
		End Get
		Set
			If (Me._idNivelGravedad.Equals(value) = false) Then
				If Me._tNivelGravedad.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idNivelGravedad = value
				Me.SendPropertyChanged("idNivelGravedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExcluyeDamnificado", DbType:="Bit")>  _
	Public Property ExcluyeDamnificado() As System.Nullable(Of Boolean)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pLesionados", Storage:="_pHeader", ThisKey:="idHeader", OtherKey:="Idheader", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property pHeader() As pHeader
		Get
			Return Me._pHeader.Entity
		End Get
		Set
			Dim previousValue As pHeader = Me._pHeader.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._pHeader.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._pHeader.Entity = Nothing
					previousValue.pLesionados.Remove(Me)
				End If
				Me._pHeader.Entity = value
				If (value Is Nothing) = false Then
					value.pLesionados.Add(Me)
					Me._idHeader = value.Idheader
				Else
					Me._idHeader = New Nullable(Of Integer)
				End If
				Me.SendPropertyChanged("pHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tInternado_pLesionados", Storage:="_tInternado", ThisKey:="idInternado", OtherKey:="idInternado", IsForeignKey:=true)>  _
	Public Property tInternado() As tInternado
		Get
			Return Me._tInternado.Entity
		End Get
		Set
			Dim previousValue As tInternado = Me._tInternado.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tInternado.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._tInternado.Entity = Nothing
					previousValue.pLesionados.Remove(Me)
				End If
				Me._tInternado.Entity = value
				If (value Is Nothing) = false Then
					value.pLesionados.Add(Me)
					Me._idInternado = value.idInternado
				Else
					Me._idInternado = New Nullable(Of Integer)
				End If
				Me.SendPropertyChanged("tInternado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tLesionTipo_pLesionados", Storage:="_tLesionTipo", ThisKey:="idTipoDeLesion", OtherKey:="idTipoDeLesion", IsForeignKey:=true)>  _
	Public Property tLesionTipo() As tLesionTipo
		Get
			Return Me._tLesionTipo.Entity
		End Get
		Set
			Dim previousValue As tLesionTipo = Me._tLesionTipo.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tLesionTipo.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._tLesionTipo.Entity = Nothing
					previousValue.pLesionados.Remove(Me)
				End If
				Me._tLesionTipo.Entity = value
				If (value Is Nothing) = false Then
					value.pLesionados.Add(Me)
					Me._idTipoDeLesion = value.idTipoDeLesion
				Else
					Me._idTipoDeLesion = New Nullable(Of Integer)
				End If
				Me.SendPropertyChanged("tLesionTipo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tNivelGravedad_pLesionados", Storage:="_tNivelGravedad", ThisKey:="idNivelGravedad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tNivelGravedad() As tNivelGravedad
		Get
			Return Me._tNivelGravedad.Entity
		End Get
		Set
			Dim previousValue As tNivelGravedad = Me._tNivelGravedad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tNivelGravedad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._tNivelGravedad.Entity = Nothing
					previousValue.pLesionados.Remove(Me)
				End If
				Me._tNivelGravedad.Entity = value
				If (value Is Nothing) = false Then
					value.pLesionados.Add(Me)
					Me._idNivelGravedad = value.idRegistro
				Else
					Me._idNivelGravedad = New Nullable(Of Integer)
				End If
				Me.SendPropertyChanged("tNivelGravedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tResponsabilidad_pLesionados", Storage:="_tResponsabilidad", ThisKey:="idResponsabilidad", OtherKey:="idRegistro", IsForeignKey:=true)>  _
	Public Property tResponsabilidad() As tResponsabilidad
		Get
			Return Me._tResponsabilidad.Entity
		End Get
		Set
			Dim previousValue As tResponsabilidad = Me._tResponsabilidad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tResponsabilidad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._tResponsabilidad.Entity = Nothing
					previousValue.pLesionados.Remove(Me)
				End If
				Me._tResponsabilidad.Entity = value
				If (value Is Nothing) = false Then
					value.pLesionados.Add(Me)
					Me._idResponsabilidad = value.idRegistro
				Else
					Me._idResponsabilidad = New Nullable(Of Integer)
				End If
				Me.SendPropertyChanged("tResponsabilidad")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Public Overrides Function ToString() As String
		Return Me.ApellidoLesionado + " " + Me.NombreLesionado
	End Function
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pLogEnvioMasivo")>  _
Public Class pLogEnvioMasivo
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idLog As Integer
	
	Private _idHeader As System.Nullable(Of Integer)
	
	Private _mensaje As String
	
	Private _fecha As System.Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLog", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idLog() As Integer
		Get
			Return Me._idLog
		End Get
		Set
			If ((Me._idLog = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idLog = value
				Me.SendPropertyChanged("idLog")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idHeader", DbType:="Int")>  _
	Public Property idHeader() As System.Nullable(Of Integer)
		Get
			Return Me._idHeader
		End Get
		Set
			If (Me._idHeader.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idHeader = value
				Me.SendPropertyChanged("idHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_mensaje", DbType:="VarChar(500)")>  _
	Public Property mensaje() As String
		Get
			Return Me._mensaje
		End Get
		Set
			If (String.Equals(Me._mensaje, value) = false) Then
				Me.SendPropertyChanging
				Me._mensaje = value
				Me.SendPropertyChanged("mensaje")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
	Public Property fecha() As System.Nullable(Of Date)
		Get
			Return Me._fecha
		End Get
		Set
			If (Me._fecha.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fecha = value
				Me.SendPropertyChanged("fecha")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
