Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tInternado")>  _
Public Class tInternado
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idInternado As Integer
	
	Private _Internado As String
	
	Private _Domicilio As String
	
	Private _pLesionados As EntitySet(Of pLesionados)
	
    Public Sub New()
        MyBase.New
        Me._pLesionados = New EntitySet(Of pLesionados)(AddressOf Me.attach_pLesionados, AddressOf Me.detach_pLesionados)
    End Sub
    
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idInternado", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idInternado() As Integer
		Get
			Return Me._idInternado
		End Get
		Set
			If ((Me._idInternado = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idInternado = value
				Me.SendPropertyChanged("idInternado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Internado", DbType:="VarChar(50)")>  _
	Public Property Internado() As String
		Get
			Return Me._Internado
		End Get
		Set
			If (String.Equals(Me._Internado, value) = false) Then
				Me.SendPropertyChanging
				Me._Internado = value
				Me.SendPropertyChanged("Internado")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tInternado_pLesionados", Storage:="_pLesionados", ThisKey:="idInternado", OtherKey:="idInternado")>  _
	Public Property pLesionados() As EntitySet(Of pLesionados)
		Get
			Return Me._pLesionados
		End Get
		Set
			Me._pLesionados.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tInternado = Me
	End Sub
	
	Private Sub detach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tInternado = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tJuzgado")>  _
Public Class tJuzgado
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idJuzgado As Integer
	
	Private _Juzgado As String
	
	Private _Direccion As String
	
	Private _Telefono As String
	
	Private _rNovedades As EntitySet(Of rNovedades)
	
    Public Sub New()
        MyBase.New
        Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
    End Sub
    
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idJuzgado", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idJuzgado() As Integer
		Get
			Return Me._idJuzgado
		End Get
		Set
			If ((Me._idJuzgado = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idJuzgado = value
				Me.SendPropertyChanged("idJuzgado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Juzgado", DbType:="VarChar(100)")>  _
	Public Property Juzgado() As String
		Get
			Return Me._Juzgado
		End Get
		Set
			If (String.Equals(Me._Juzgado, value) = false) Then
				Me.SendPropertyChanging
				Me._Juzgado = value
				Me.SendPropertyChanged("Juzgado")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Direccion", DbType:="VarChar(100)")>  _
	Public Property Direccion() As String
		Get
			Return Me._Direccion
		End Get
		Set
			If (String.Equals(Me._Direccion, value) = false) Then
				Me.SendPropertyChanging
				Me._Direccion = value
				Me.SendPropertyChanged("Direccion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefono", DbType:="VarChar(100)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tJuzgado_rNovedades", Storage:="_rNovedades", ThisKey:="idJuzgado", OtherKey:="idJuzgado")>  _
	Public Property rNovedades() As EntitySet(Of rNovedades)
		Get
			Return Me._rNovedades
		End Get
		Set
			Me._rNovedades.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_rNovedades(ByVal entity As rNovedades)
		Me.SendPropertyChanging
		entity.tJuzgado = Me
	End Sub
	
	Private Sub detach_rNovedades(ByVal entity As rNovedades)
		Me.SendPropertyChanging
		entity.tJuzgado = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tLesionTipo")>  _
Public Class tLesionTipo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTipoDeLesion As Integer
	
	Private _TipoDeLesion As String
	
	Private _Detalle As String
	
	Private _Codigo As System.Nullable(Of Integer)
	
	Private _pLesionados As EntitySet(Of pLesionados)
	
    Public Sub New()
        MyBase.New
        Me._pLesionados = New EntitySet(Of pLesionados)(AddressOf Me.attach_pLesionados, AddressOf Me.detach_pLesionados)
    End Sub
    
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoDeLesion", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property idTipoDeLesion() As Integer
		Get
			Return Me._idTipoDeLesion
		End Get
		Set
			If ((Me._idTipoDeLesion = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idTipoDeLesion = value
				Me.SendPropertyChanged("idTipoDeLesion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoDeLesion", DbType:="VarChar(50)")>  _
	Public Property TipoDeLesion() As String
		Get
			Return Me._TipoDeLesion
		End Get
		Set
			If (String.Equals(Me._TipoDeLesion, value) = false) Then
				Me.SendPropertyChanging
				Me._TipoDeLesion = value
				Me.SendPropertyChanged("TipoDeLesion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Detalle", DbType:="VarChar(50)")>  _
	Public Property Detalle() As String
		Get
			Return Me._Detalle
		End Get
		Set
			If (String.Equals(Me._Detalle, value) = false) Then
				Me.SendPropertyChanging
				Me._Detalle = value
				Me.SendPropertyChanged("Detalle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Codigo", DbType:="Int")>  _
	Public Property Codigo() As System.Nullable(Of Integer)
		Get
			Return Me._Codigo
		End Get
		Set
			If (Me._Codigo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Codigo = value
				Me.SendPropertyChanged("Codigo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tLesionTipo_pLesionados", Storage:="_pLesionados", ThisKey:="idTipoDeLesion", OtherKey:="idTipoDeLesion")>  _
	Public Property pLesionados() As EntitySet(Of pLesionados)
		Get
			Return Me._pLesionados
		End Get
		Set
			Me._pLesionados.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tLesionTipo = Me
	End Sub
	
	Private Sub detach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tLesionTipo = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tLinea")>  _
Public Class tLinea
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idLinea As Integer
	
	Private _Descripcion As String
	
	Private _idEmpresa As System.Nullable(Of Integer)
	
	Private _NroPolizaActual As String
	
	Private _tEmpresa As EntityRef(Of tEmpresa)
	
    Public Sub New()
        MyBase.New
        Me._tEmpresa = CType(Nothing,EntityRef(Of tEmpresa))
    End Sub
    
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idLinea() As Integer
		Get
			Return Me._idLinea
		End Get
		Set
			If ((Me._idLinea = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idLinea = value
				Me.SendPropertyChanged("idLinea")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Descripcion", DbType:="VarChar(50)")>  _
	Public Property Descripcion() As String
		Get
			Return Me._Descripcion
		End Get
		Set
			If (String.Equals(Me._Descripcion, value) = false) Then
				Me.SendPropertyChanging
				Me._Descripcion = value
				Me.SendPropertyChanged("Descripcion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="Int")>  _
	Public Property idEmpresa() As System.Nullable(Of Integer)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				If Me._tEmpresa.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._idEmpresa = value
				Me.SendPropertyChanged("idEmpresa")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NroPolizaActual", DbType:="VarChar(20)")>  _
	Public Property NroPolizaActual() As String
		Get
			Return Me._NroPolizaActual
		End Get
		Set
			If (String.Equals(Me._NroPolizaActual, value) = false) Then
				Me.SendPropertyChanging
				Me._NroPolizaActual = value
				Me.SendPropertyChanged("NroPolizaActual")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tEmpresa_tLinea", Storage:="_tEmpresa", ThisKey:="idEmpresa", OtherKey:="idEmpresa", IsForeignKey:=true)>  _
	Public Property tEmpresa() As tEmpresa
		Get
			Return Me._tEmpresa.Entity
		End Get
		Set
			Dim previousValue As tEmpresa = Me._tEmpresa.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tEmpresa.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._tEmpresa.Entity = Nothing
					previousValue.tLinea.Remove(Me)
				End If
				Me._tEmpresa.Entity = value
				If (value IsNot Nothing) Then
					value.tLinea.Add(Me)
					Me._idEmpresa = value.idEmpresa
				Else
					Me._idEmpresa = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("tEmpresa")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) IsNot Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
