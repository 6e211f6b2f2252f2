Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tResponsabilidad")>  _
Public Class tResponsabilidad
	Implements INotifyPropertyChanging
    Implements INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idRegistro As Integer
	
	Private _Responsabilidad As String
	
	Private _pLesionados As EntitySet(Of pLesionados)
	
	Private _pPropiedad As EntitySet(Of pPropiedad)
	
	Private _pVehiculo As EntitySet(Of pVehiculo)
	
	Public Sub New()
		MyBase.New
		Me._pLesionados = New EntitySet(Of pLesionados)(AddressOf Me.attach_pLesionados, AddressOf Me.detach_pLesionados)
		Me._pPropiedad = New EntitySet(Of pPropiedad)(AddressOf Me.attach_pPropiedad, AddressOf Me.detach_pPropiedad)
		Me._pVehiculo = New EntitySet(Of pVehiculo)(AddressOf Me.attach_pVehiculo, AddressOf Me.detach_pVehiculo)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Responsabilidad", DbType:="VarChar(50)")>  _
	Public Property Responsabilidad() As String
		Get
			Return Me._Responsabilidad
		End Get
		Set
			If (String.Equals(Me._Responsabilidad, value) = false) Then
				Me.SendPropertyChanging
				Me._Responsabilidad = value
				Me.SendPropertyChanged("Responsabilidad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tResponsabilidad_pLesionados", Storage:="_pLesionados", ThisKey:="idRegistro", OtherKey:="idResponsabilidad")>  _
	Public Property pLesionados() As EntitySet(Of pLesionados)
		Get
			Return Me._pLesionados
		End Get
		Set
			Me._pLesionados.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tResponsabilidad_pPropiedad", Storage:="_pPropiedad", ThisKey:="idRegistro", OtherKey:="idResponsabilidad")>  _
	Public Property pPropiedad() As EntitySet(Of pPropiedad)
		Get
			Return Me._pPropiedad
		End Get
		Set
			Me._pPropiedad.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tResponsabilidad_pVehiculo", Storage:="_pVehiculo", ThisKey:="idRegistro", OtherKey:="idResponsabilidad")>  _
	Public Property pVehiculo() As EntitySet(Of pVehiculo)
		Get
			Return Me._pVehiculo
		End Get
		Set
			Me._pVehiculo.Assign(value)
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Me
	End Sub
	
	Private Sub detach_pLesionados(ByVal entity As pLesionados)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Nothing
	End Sub
	
	Private Sub attach_pPropiedad(ByVal entity As pPropiedad)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Me
	End Sub
	
	Private Sub detach_pPropiedad(ByVal entity As pPropiedad)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Nothing
	End Sub
	
	Private Sub attach_pVehiculo(ByVal entity As pVehiculo)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Me
	End Sub
	
	Private Sub detach_pVehiculo(ByVal entity As pVehiculo)
		Me.SendPropertyChanging
		entity.tResponsabilidad = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tsql")>  _
Public Class tsql
	Implements INotifyPropertyChanging
    Implements INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _IDTSQL As Integer
	
	Private _C1 As String
	
	Private _C2 As String
	
	Private _C3 As String
	
	Private _C4 As String
	
	Private _C5 As String
	
	Private _C6 As String
	
	Private _C7 As String
	
	Private _C8 As String
	
	Private _C9 As String
	
	Private _C10 As String
	
	Private _C11 As String
	
	Private _C12 As String
	
	Private _C13 As String
	
	Private _C14 As String
	
	Private _C15 As String
	
	Private _C16 As String
	
	Private _C17 As String
	
	Private _C18 As String
	
	Private _C19 As String
	
	Private _C20 As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDTSQL", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property IDTSQL() As Integer
		Get
			Return Me._IDTSQL
		End Get
		Set
			If ((Me._IDTSQL = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._IDTSQL = value
				Me.SendPropertyChanged("IDTSQL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C1", DbType:="VarChar(81)")>  _
	Public Property C1() As String
		Get
			Return Me._C1
		End Get
		Set
			If (String.Equals(Me._C1, value) = false) Then
				Me.SendPropertyChanging
				Me._C1 = value
				Me.SendPropertyChanged("C1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C2", DbType:="VarChar(25)")>  _
	Public Property C2() As String
		Get
			Return Me._C2
		End Get
		Set
			If (String.Equals(Me._C2, value) = false) Then
				Me.SendPropertyChanging
				Me._C2 = value
				Me.SendPropertyChanged("C2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C3", DbType:="VarChar(25)")>  _
	Public Property C3() As String
		Get
			Return Me._C3
		End Get
		Set
			If (String.Equals(Me._C3, value) = false) Then
				Me.SendPropertyChanging
				Me._C3 = value
				Me.SendPropertyChanged("C3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C4", DbType:="VarChar(25)")>  _
	Public Property C4() As String
		Get
			Return Me._C4
		End Get
		Set
			If (String.Equals(Me._C4, value) = false) Then
				Me.SendPropertyChanging
				Me._C4 = value
				Me.SendPropertyChanged("C4")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C5", DbType:="VarChar(25)")>  _
	Public Property C5() As String
		Get
			Return Me._C5
		End Get
		Set
			If (String.Equals(Me._C5, value) = false) Then
				Me.SendPropertyChanging
				Me._C5 = value
				Me.SendPropertyChanged("C5")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C6", DbType:="VarChar(25)")>  _
	Public Property C6() As String
		Get
			Return Me._C6
		End Get
		Set
			If (String.Equals(Me._C6, value) = false) Then
				Me.SendPropertyChanging
				Me._C6 = value
				Me.SendPropertyChanged("C6")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C7", DbType:="VarChar(25)")>  _
	Public Property C7() As String
		Get
			Return Me._C7
		End Get
		Set
			If (String.Equals(Me._C7, value) = false) Then
				Me.SendPropertyChanging
				Me._C7 = value
				Me.SendPropertyChanged("C7")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C8", DbType:="VarChar(25)")>  _
	Public Property C8() As String
		Get
			Return Me._C8
		End Get
		Set
			If (String.Equals(Me._C8, value) = false) Then
				Me.SendPropertyChanging
				Me._C8 = value
				Me.SendPropertyChanged("C8")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C9", DbType:="VarChar(25)")>  _
	Public Property C9() As String
		Get
			Return Me._C9
		End Get
		Set
			If (String.Equals(Me._C9, value) = false) Then
				Me.SendPropertyChanging
				Me._C9 = value
				Me.SendPropertyChanged("C9")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C10", DbType:="VarChar(25)")>  _
	Public Property C10() As String
		Get
			Return Me._C10
		End Get
		Set
			If (String.Equals(Me._C10, value) = false) Then
				Me.SendPropertyChanging
				Me._C10 = value
				Me.SendPropertyChanged("C10")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C11", DbType:="VarChar(25)")>  _
	Public Property C11() As String
		Get
			Return Me._C11
		End Get
		Set
			If (String.Equals(Me._C11, value) = false) Then
				Me.SendPropertyChanging
				Me._C11 = value
				Me.SendPropertyChanged("C11")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C12", DbType:="VarChar(25)")>  _
	Public Property C12() As String
		Get
			Return Me._C12
		End Get
		Set
			If (String.Equals(Me._C12, value) = false) Then
				Me.SendPropertyChanging
				Me._C12 = value
				Me.SendPropertyChanged("C12")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C13", DbType:="VarChar(25)")>  _
	Public Property C13() As String
		Get
			Return Me._C13
		End Get
		Set
			If (String.Equals(Me._C13, value) = false) Then
				Me.SendPropertyChanging
				Me._C13 = value
				Me.SendPropertyChanged("C13")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C14", DbType:="VarChar(25)")>  _
	Public Property C14() As String
		Get
			Return Me._C14
		End Get
		Set
			If (String.Equals(Me._C14, value) = false) Then
				Me.SendPropertyChanging
				Me._C14 = value
				Me.SendPropertyChanged("C14")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C15", DbType:="VarChar(25)")>  _
	Public Property C15() As String
		Get
			Return Me._C15
		End Get
		Set
			If (String.Equals(Me._C15, value) = false) Then
				Me.SendPropertyChanging
				Me._C15 = value
				Me.SendPropertyChanged("C15")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C16", DbType:="VarChar(25)")>  _
	Public Property C16() As String
		Get
			Return Me._C16
		End Get
		Set
			If (String.Equals(Me._C16, value) = false) Then
				Me.SendPropertyChanging
				Me._C16 = value
				Me.SendPropertyChanged("C16")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C17", DbType:="VarChar(25)")>  _
	Public Property C17() As String
		Get
			Return Me._C17
		End Get
		Set
			If (String.Equals(Me._C17, value) = false) Then
				Me.SendPropertyChanging
				Me._C17 = value
				Me.SendPropertyChanged("C17")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C18", DbType:="VarChar(25)")>  _
	Public Property C18() As String
		Get
			Return Me._C18
		End Get
		Set
			If (String.Equals(Me._C18, value) = false) Then
				Me.SendPropertyChanging
				Me._C18 = value
				Me.SendPropertyChanged("C18")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C19", DbType:="VarChar(25)")>  _
	Public Property C19() As String
		Get
			Return Me._C19
		End Get
		Set
			If (String.Equals(Me._C19, value) = false) Then
				Me.SendPropertyChanging
				Me._C19 = value
				Me.SendPropertyChanged("C19")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_C20", DbType:="VarChar(25)")>  _
	Public Property C20() As String
		Get
			Return Me._C20
		End Get
		Set
			If (String.Equals(Me._C20, value) = false) Then
				Me.SendPropertyChanging
				Me._C20 = value
				Me.SendPropertyChanged("C20")
			End If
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tTipoNovedad")>  _
Public Class tTipoNovedad
	Implements INotifyPropertyChanging
    Implements INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _idTipoNovedad As Integer
	
	Private _Novedad As String
	
	Private _Reclamo As Global.System.Nullable(Of Boolean)
	
	Private _Rubro As String
	
	Private _EtapaAnterior As String
	
	Private _rNovedades As EntitySet(Of rNovedades)
	
	Private _rReclamos As EntitySet(Of rReclamos)
	
	Public Sub New()
		MyBase.New
		Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
		Me._rReclamos = New EntitySet(Of rReclamos)(AddressOf Me.attach_rReclamos, AddressOf Me.detach_rReclamos)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoNovedad", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property idTipoNovedad() As Integer
		Get
			Return Me._idTipoNovedad
		End Get
		Set
			If ((Me._idTipoNovedad = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._idTipoNovedad = value
				Me.SendPropertyChanged("idTipoNovedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Novedad", DbType:="VarChar(500)")>  _
	Public Property Novedad() As String
		Get
			Return Me._Novedad
		End Get
		Set
			If (String.Equals(Me._Novedad, value) = false) Then
				Me.SendPropertyChanging
				Me._Novedad = value
				Me.SendPropertyChanged("Novedad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reclamo", DbType:="Bit")>  _
	Public Property Reclamo() As Global.System.Nullable(Of Boolean)
		Get
			Return Me._Reclamo
		End Get
		Set
			If (Me._Reclamo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Reclamo = value
				Me.SendPropertyChanged("Reclamo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rubro", DbType:="VarChar(20)")>  _
	Public Property Rubro() As String
		Get
			Return Me._Rubro
		End Get
		Set
			If (String.Equals(Me._Rubro, value) = false) Then
				Me.SendPropertyChanging
				Me._Rubro = value
				Me.SendPropertyChanged("Rubro")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EtapaAnterior", DbType:="VarChar(50)")>  _
	Public Property EtapaAnterior() As String
		Get
			Return Me._EtapaAnterior
		End Get
		Set
			If (String.Equals(Me._EtapaAnterior, value) = false) Then
				Me.SendPropertyChanging
				Me._EtapaAnterior = value
				Me.SendPropertyChanged("EtapaAnterior")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tTipoNovedad_rNovedades", Storage:="_rNovedades", ThisKey:="idTipoNovedad", OtherKey:="idTipoNovedad")>  _
	Public Property rNovedades() As EntitySet(Of rNovedades)
		Get
			Return Me._rNovedades
		End Get
		Set
			Me._rNovedades.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tTipoNovedad_rReclamos", Storage:="_rReclamos", ThisKey:="idTipoNovedad", OtherKey:="idUltimaNovedad")>  _
	Public Property rReclamos() As EntitySet(Of rReclamos)
		Get
			Return Me._rReclamos
		End Get
		Set
			Me._rReclamos.Assign(value)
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_rNovedades(ByVal entity As rNovedades)
		Me.SendPropertyChanging
		entity.tTipoNovedad = Me
	End Sub
	
	Private Sub detach_rNovedades(ByVal entity As rNovedades)
		Me.SendPropertyChanging
		entity.tTipoNovedad = Nothing
	End Sub
	
	Private Sub attach_rReclamos(ByVal entity As rReclamos)
		Me.SendPropertyChanging
		entity.tTipoNovedad = Me
	End Sub
	
	Private Sub detach_rReclamos(ByVal entity As rReclamos)
		Me.SendPropertyChanging
		entity.tTipoNovedad = Nothing
	End Sub
End Class
