Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pNotas"),  _
 Global.System.ComponentModel.DataAnnotations.MetadataType(GetType(pNotasMetadata))>  _
Public Class pNotas
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idNota As Integer
	
	Private _idParte As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _Nota As String
	
	Private _detalle As String
	
	Private _documento As String
	
	Private _usuario As String
	
	Private _tipoNota As System.Nullable(Of Byte)
	
	Private _idUsuarioBaja As System.Nullable(Of Integer)
	
	Private _fechaBaja As System.Nullable(Of Date)
	
	Private _idUsuarioAlta As System.Nullable(Of Short)
	
	Private _fechaAlta As System.Nullable(Of Date)
	
	Private _pHeader As EntityRef(Of pHeader)
	
	Private _tUsuario As EntityRef(Of tUsuario)
	
	Public Sub New()
		MyBase.New
		Me._pHeader = CType(Nothing,EntityRef(Of pHeader))
		Me._tUsuario = CType(Nothing,EntityRef(Of tUsuario))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNota", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idNota() As Integer
		Get
			Return Me._idNota
		End Get
		Set
			If ((Me._idNota = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idNota = value
				Me.SendPropertyChanged("idNota")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idParte", DbType:="Int")>  _
	Public Property idParte() As System.Nullable(Of Integer)
		Get
			Return Me._idParte
		End Get
		Set
			If (Me._idParte.Equals(value) = false) Then
				If Me._pHeader.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idParte = value
				Me.SendPropertyChanged("idParte")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nota", DbType:="VarChar(100)")>  _
	Public Property Nota() As String
		Get
			Return Me._Nota
		End Get
		Set
			If (String.Equals(Me._Nota, value) = false) Then
				Me.SendPropertyChanging
				Me._Nota = value
				Me.SendPropertyChanged("Nota")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalle", DbType:="VarChar(5000)")>  _
	Public Property detalle() As String
		Get
			Return Me._detalle
		End Get
		Set
			If (String.Equals(Me._detalle, value) = false) Then
				Me.SendPropertyChanging
				Me._detalle = value
				Me.SendPropertyChanged("detalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_documento", DbType:="VarChar(1000)")>  _
	Public Property documento() As String
		Get
			Return Me._documento
		End Get
		Set
			If (String.Equals(Me._documento, value) = false) Then
				Me.SendPropertyChanging
				Me._documento = value
				Me.SendPropertyChanged("documento")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_usuario", DbType:="VarChar(100)")>  _
	Public Property usuario() As String
		Get
			Return Me._usuario
		End Get
		Set
			If (String.Equals(Me._usuario, value) = false) Then
				Me.SendPropertyChanging
				Me._usuario = value
				Me.SendPropertyChanged("usuario")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoNota", DbType:="TinyInt")>  _
	Public Property tipoNota() As System.Nullable(Of Byte)
		Get
			Return Me._tipoNota
		End Get
		Set
			If (Me._tipoNota.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._tipoNota = value
				Me.SendPropertyChanged("tipoNota")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioBaja", DbType:="Int")>  _
	Public Property idUsuarioBaja() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioBaja
		End Get
		Set
			If (Me._idUsuarioBaja.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioBaja = value
				Me.SendPropertyChanged("idUsuarioBaja")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaBaja", DbType:="SmallDateTime")>  _
	Public Property fechaBaja() As System.Nullable(Of Date)
		Get
			Return Me._fechaBaja
		End Get
		Set
			If (Me._fechaBaja.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaBaja = value
				Me.SendPropertyChanged("fechaBaja")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAlta", DbType:="SmallInt")>  _
	Public Property idUsuarioAlta() As System.Nullable(Of Short)
		Get
			Return Me._idUsuarioAlta
		End Get
		Set
			If (Me._idUsuarioAlta.Equals(value) = false) Then
				If Me._tUsuario.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idUsuarioAlta = value
				Me.SendPropertyChanged("idUsuarioAlta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAlta", DbType:="SmallDateTime")>  _
	Public Property fechaAlta() As System.Nullable(Of Date)
		Get
			Return Me._fechaAlta
		End Get
		Set
			If (Me._fechaAlta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaAlta = value
				Me.SendPropertyChanged("fechaAlta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pNotas", Storage:="_pHeader", ThisKey:="idParte", OtherKey:="Idheader", IsForeignKey:=true)>  _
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
					previousValue.pNotas.Remove(Me)
				End If
				Me._pHeader.Entity = value
				If (Not (value) Is Nothing) Then
					value.pNotas.Add(Me)
					Me._idParte = CType(value.Idheader,Integer)
				Else
					Me._idParte = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("pHeader")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tUsuario_pNotas", Storage:="_tUsuario", ThisKey:="idUsuarioAlta", OtherKey:="idUser", IsForeignKey:=true)>  _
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
					previousValue.pNotas.Remove(Me)
				End If
				Me._tUsuario.Entity = value
				If (Not (value) Is Nothing) Then
					value.pNotas.Add(Me)
					Me._idUsuarioAlta = CType(value.idUser,Short)
				Else
					Me._idUsuarioAlta = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("tUsuario")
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
	
	<Global.System.ComponentModel.DataAnnotations.ScaffoldColumn(true),  _
	 Global.System.ComponentModel.DataAnnotations.UIHint("Text")>  _
	Public ReadOnly Property cantDocs() As Integer
		Get
			Dim cdocs As Integer
			If documento <> "" Then
				cdocs = documento.Split(New String() {"//"}, StringSplitOptions.RemoveEmptyEntries).Count
			Else
				cdocs = 0
			End If
			Return cdocs
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pNotasPreliminares"),  _
 Global.System.ComponentModel.DataAnnotations.MetadataType(GetType(pNotasPreliminaresMetadata))>  _
Public Class pNotasPreliminares
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idNotaPreliminar As Integer
	
	Private _idDamnificado As System.Nullable(Of Integer)
	
	Private _tipoDamnificado As System.Nullable(Of Char)
	
	Private _idParte As System.Nullable(Of Integer)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _detalle As String
	
	Private _idUsuarioBaja As System.Nullable(Of Integer)
	
	Private _fechaBaja As System.Nullable(Of Date)
	
	Private _idUsuarioAlta As System.Nullable(Of Integer)
	
	Private _fechaAlta As System.Nullable(Of Date)
	
	Private _pHeader As EntityRef(Of pHeader)
	
	Public Sub New()
		MyBase.New
		Me._pHeader = CType(Nothing,EntityRef(Of pHeader))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idNotaPreliminar", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idNotaPreliminar() As Integer
		Get
			Return Me._idNotaPreliminar
		End Get
		Set
			If ((Me._idNotaPreliminar = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idNotaPreliminar = value
				Me.SendPropertyChanged("idNotaPreliminar")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idDamnificado", DbType:="Int")>  _
	Public Property idDamnificado() As System.Nullable(Of Integer)
		Get
			Return Me._idDamnificado
		End Get
		Set
			If (Me._idDamnificado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idDamnificado = value
				Me.SendPropertyChanged("idDamnificado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tipoDamnificado", DbType:="Char(1)")>  _
	Public Property tipoDamnificado() As System.Nullable(Of Char)
		Get
			Return Me._tipoDamnificado
		End Get
		Set
			If (Me._tipoDamnificado.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._tipoDamnificado = value
				Me.SendPropertyChanged("tipoDamnificado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idParte", DbType:="Int")>  _
	Public Property idParte() As System.Nullable(Of Integer)
		Get
			Return Me._idParte
		End Get
		Set
			If (Me._idParte.Equals(value) = false) Then
				If Me._pHeader.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idParte = value
				Me.SendPropertyChanged("idParte")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_detalle", DbType:="VarChar(8000)")>  _
	Public Property detalle() As String
		Get
			Return Me._detalle
		End Get
		Set
			If (String.Equals(Me._detalle, value) = false) Then
				Me.SendPropertyChanging
				Me._detalle = value
				Me.SendPropertyChanged("detalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioBaja", DbType:="Int")>  _
	Public Property idUsuarioBaja() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioBaja
		End Get
		Set
			If (Me._idUsuarioBaja.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioBaja = value
				Me.SendPropertyChanged("idUsuarioBaja")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaBaja", DbType:="SmallDateTime")>  _
	Public Property fechaBaja() As System.Nullable(Of Date)
		Get
			Return Me._fechaBaja
		End Get
		Set
			If (Me._fechaBaja.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaBaja = value
				Me.SendPropertyChanged("fechaBaja")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idUsuarioAlta", DbType:="Int")>  _
	Public Property idUsuarioAlta() As System.Nullable(Of Integer)
		Get
			Return Me._idUsuarioAlta
		End Get
		Set
			If (Me._idUsuarioAlta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._idUsuarioAlta = value
				Me.SendPropertyChanged("idUsuarioAlta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaAlta", DbType:="SmallDateTime")>  _
	Public Property fechaAlta() As System.Nullable(Of Date)
		Get
			Return Me._fechaAlta
		End Get
		Set
			If (Me._fechaAlta.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fechaAlta = value
				Me.SendPropertyChanged("fechaAlta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pNotasPreliminares", Storage:="_pHeader", ThisKey:="idParte", OtherKey:="Idheader", IsForeignKey:=true)>  _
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
					previousValue.pNotasPreliminares.Remove(Me)
				End If
				Me._pHeader.Entity = value
				If (Not (value) Is Nothing) Then
					value.pNotasPreliminares.Add(Me)
					Me._idParte = CType(value.Idheader,Integer)
				Else
					Me._idParte = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("pHeader")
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
	
	Public ReadOnly Property Damnificado() As String
		Get
			Dim db As New LegalesDataContext
			Dim result As String
			Select Case tipoDamnificado
				Case "L"
					Dim Dam As pLesionados = db.pLesionados.FirstOrDefault(Function(l) l.idRegistro = idDamnificado)
					If (Not (Dam) Is Nothing) Then result = Dam.ApellidoLesionado + " " + Dam.NombreLesionado
				Case "V"
					Dim Dam As pVehiculo = db.pVehiculo.FirstOrDefault(Function(l) l.idRegistro = idDamnificado)
					If (Not (Dam) Is Nothing) Then result = Dam.NombreConductor
				Case "P"
					Dim Dam As pPropiedad = db.pPropiedad.FirstOrDefault(Function(l) l.idRegistro = idDamnificado)
					If (Not (Dam) Is Nothing) Then result = Dam.NombrePropietario
			End Select
			Return result
		End Get
	End Property
End Class
