Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pAccidente")>  _
Public Class pAccidente
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idRegistro As Integer
	
	Private _idHeader As System.Nullable(Of Integer)
	
	Private _FechaAccidente As System.Nullable(Of Date)
	
	Private _Lugar As String
	
	Private _idLocalidad As System.Nullable(Of Short)
	
	Private _idComisaria As System.Nullable(Of Short)
	
	Private _Velocidad As System.Nullable(Of Short)
	
	Private _Visibilidad As String
	
	Private _TocoBocina As System.Nullable(Of Short)
	
	Private _Lloviendo As System.Nullable(Of Short)
	
	Private _Luces As System.Nullable(Of Short)
	
	Private _ManoUnica As System.Nullable(Of Short)
	
	Private _idCalle As System.Nullable(Of Short)
	
	Private _idCalleInterseccion As System.Nullable(Of Short)
	
	Private _idCalleEntreDesde As System.Nullable(Of Short)
	
	Private _idCalleEntreHasta As System.Nullable(Of Short)
	
	Private _POS As String
	
	Private _pHeader As EntityRef(Of pHeader)
	
	Private _tComisaria As EntityRef(Of tComisaria)
	
	Private _tLocalidad As EntityRef(Of tLocalidad)
	
	Public Sub New()
		MyBase.New
		Me._pHeader = CType(Nothing,EntityRef(Of pHeader))
		Me._tComisaria = CType(Nothing,EntityRef(Of tComisaria))
		Me._tLocalidad = CType(Nothing,EntityRef(Of tLocalidad))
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaAccidente", DbType:="SmallDateTime")>  _
	Public Property FechaAccidente() As System.Nullable(Of Date)
		Get
			Return Me._FechaAccidente
		End Get
		Set
			If (Me._FechaAccidente.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FechaAccidente = value
				Me.SendPropertyChanged("FechaAccidente")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Lugar", DbType:="VarChar(150)")>  _
	Public Property Lugar() As String
		Get
			Return Me._Lugar
		End Get
		Set
			If (String.Equals(Me._Lugar, value) = false) Then
				Me.SendPropertyChanging
				Me._Lugar = value
				Me.SendPropertyChanged("Lugar")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLocalidad", DbType:="SmallInt")>  _
	Public Property idLocalidad() As System.Nullable(Of Short)
		Get
			Return Me._idLocalidad
		End Get
		Set
			If (Me._idLocalidad.Equals(value) = false) Then
				If Me._tLocalidad.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idLocalidad = value
				Me.SendPropertyChanged("idLocalidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idComisaria", DbType:="SmallInt")>  _
	Public Property idComisaria() As System.Nullable(Of Short)
		Get
			Return Me._idComisaria
		End Get
		Set
			If (Me._idComisaria.Equals(value) = false) Then
				If Me._tComisaria.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idComisaria = value
				Me.SendPropertyChanged("idComisaria")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Velocidad", DbType:="SmallInt")>  _
	Public Property Velocidad() As System.Nullable(Of Short)
		Get
			Return Me._Velocidad
		End Get
		Set
			If (Me._Velocidad.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Velocidad = value
				Me.SendPropertyChanged("Velocidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Visibilidad", DbType:="VarChar(20)")>  _
	Public Property Visibilidad() As String
		Get
			Return Me._Visibilidad
		End Get
		Set
			If (String.Equals(Me._Visibilidad, value) = false) Then
				Me.SendPropertyChanging
				Me._Visibilidad = value
				Me.SendPropertyChanged("Visibilidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TocoBocina", DbType:="SmallInt")>  _
	Public Property TocoBocina() As System.Nullable(Of Short)
		Get
			Return Me._TocoBocina
		End Get
		Set
			If (Me._TocoBocina.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TocoBocina = value
				Me.SendPropertyChanged("TocoBocina")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Lloviendo", DbType:="SmallInt")>  _
	Public Property Lloviendo() As System.Nullable(Of Short)
		Get
			Return Me._Lloviendo
		End Get
		Set
			If (Me._Lloviendo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Lloviendo = value
				Me.SendPropertyChanged("Lloviendo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Luces", DbType:="SmallInt")>  _
	Public Property Luces() As System.Nullable(Of Short)
		Get
			Return Me._Luces
		End Get
		Set
			If (Me._Luces.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Luces = value
				Me.SendPropertyChanged("Luces")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ManoUnica", DbType:="SmallInt")>  _
	Public Property ManoUnica() As System.Nullable(Of Short)
		Get
			Return Me._ManoUnica
		End Get
		Set
			If (Me._ManoUnica.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ManoUnica = value
				Me.SendPropertyChanged("ManoUnica")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCalle", DbType:="SmallInt")>  _
	Public Property idCalle() As System.Nullable(Of Short)
		Get
			Return Me._idCalle
		End Get
		Set
			If (Me._idCalle.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCalle = value
				Me.SendPropertyChanged("idCalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCalleInterseccion", DbType:="SmallInt")>  _
	Public Property idCalleInterseccion() As System.Nullable(Of Short)
		Get
			Return Me._idCalleInterseccion
		End Get
		Set
			If (Me._idCalleInterseccion.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCalleInterseccion = value
				Me.SendPropertyChanged("idCalleInterseccion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCalleEntreDesde", DbType:="SmallInt")>  _
	Public Property idCalleEntreDesde() As System.Nullable(Of Short)
		Get
			Return Me._idCalleEntreDesde
		End Get
		Set
			If (Me._idCalleEntreDesde.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCalleEntreDesde = value
				Me.SendPropertyChanged("idCalleEntreDesde")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCalleEntreHasta", DbType:="SmallInt")>  _
	Public Property idCalleEntreHasta() As System.Nullable(Of Short)
		Get
			Return Me._idCalleEntreHasta
		End Get
		Set
			If (Me._idCalleEntreHasta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idCalleEntreHasta = value
				Me.SendPropertyChanged("idCalleEntreHasta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_POS", DbType:="VarChar(22)")>  _
	Public Property POS() As String
		Get
			Return Me._POS
		End Get
		Set
			If (String.Equals(Me._POS, value) = false) Then
				Me.SendPropertyChanging
				Me._POS = value
				Me.SendPropertyChanged("POS")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pAccidente", Storage:="_pHeader", ThisKey:="idHeader", OtherKey:="Idheader", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property pHeader() As pHeader
		Get
			Return Me._pHeader.Entity
		End Get
		Set
			Dim previousValue As pHeader = Me._pHeader.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._pHeader.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._pHeader.Entity = Nothing
					previousValue.pAccidente.Remove(Me)
				End If
				Me._pHeader.Entity = value
				If (Not (value) Is Nothing) Then
					value.pAccidente.Add(Me)
					Me._idHeader = value.Idheader
				Else
					Me._idHeader = Nothing
				End If
				Me.SendPropertyChanged("pHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tComisaria_pAccidente", Storage:="_tComisaria", ThisKey:="idComisaria", OtherKey:="idComisaria", IsForeignKey:=true)>  _
	Public Property tComisaria() As tComisaria
		Get
			Return Me._tComisaria.Entity
		End Get
		Set
			Dim previousValue As tComisaria = Me._tComisaria.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tComisaria.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tComisaria.Entity = Nothing
					previousValue.pAccidente.Remove(Me)
				End If
				Me._tComisaria.Entity = value
				If (Not (value) Is Nothing) Then
					value.pAccidente.Add(Me)
					Me._idComisaria = value.idComisaria
				Else
					Me._idComisaria = Nothing
				End If
				Me.SendPropertyChanged("tComisaria")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tLocalidad_pAccidente", Storage:="_tLocalidad", ThisKey:="idLocalidad", OtherKey:="idLocalidad", IsForeignKey:=true)>  _
	Public Property tLocalidad() As tLocalidad
		Get
			Return Me._tLocalidad.Entity
		End Get
		Set
			Dim previousValue As tLocalidad = Me._tLocalidad.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tLocalidad.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._tLocalidad.Entity = Nothing
					previousValue.pAccidente.Remove(Me)
				End If
				Me._tLocalidad.Entity = value
				If (Not (value) Is Nothing) Then
					value.pAccidente.Add(Me)
					Me._idLocalidad = value.idLocalidad
				Else
					Me._idLocalidad = Nothing
				End If
				Me.SendPropertyChanged("tLocalidad")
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
