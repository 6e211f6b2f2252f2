Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Table(Name:="dbo.tUsuario")>  _
Partial Public Class tUsuario
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _idUser As Short
    
    Private _Detalle As String
    
    Private _Usuario As String
    
    Private _Clave As String
    
    Private _Menu1 As Nullable(Of Short)
    
    Private _Menu2 As Nullable(Of Short)
    
    Private _Menu3 As Nullable(Of Short)
    
    Private _Menu4 As Nullable(Of Short)
    
    Private _Menu5 As Nullable(Of Short)
    
    Private _Menu6 As Nullable(Of Short)
    
    Private _Menu7 As Nullable(Of Short)
    
    Private _Menu8 As Nullable(Of Short)
    
    Private _Menu9 As Nullable(Of Short)
    
    Private _Menu10 As Nullable(Of Short)
    
    Private _Linea1 As Nullable(Of Short)
    
    Private _Linea2 As Nullable(Of Short)
    
    Private _Linea3 As Nullable(Of Short)
    
    Private _Linea4 As Nullable(Of Short)
    
    Private _Linea5 As Nullable(Of Short)
    
    Private _Linea6 As Nullable(Of Short)
    
    Private _Linea7 As Nullable(Of Short)
    
    Private _Linea8 As Nullable(Of Short)
    
    Private _Linea9 As Nullable(Of Short)
    
    Private _Linea10 As Nullable(Of Short)
    
    Private _Linea11 As Nullable(Of Short)
    
    Private _Linea12 As Nullable(Of Short)
    
    Private _Boton1 As Nullable(Of Short)
    
    Private _Boton2 As Nullable(Of Short)
    
    Private _Boton3 As Nullable(Of Short)
    
    Private _Boton4 As Nullable(Of Short)
    
    Private _Boton5 As Nullable(Of Short)
    
    Private _Boton6 As Nullable(Of Short)
    
    Private _Boton7 As Nullable(Of Short)
    
    Private _Boton8 As Nullable(Of Short)
    
    Private _Boton9 As Nullable(Of Short)
    
    Private _Boton10 As Nullable(Of Short)
    
    Private _Solapa1 As Nullable(Of Short)
    
    Private _Solapa2 As Nullable(Of Short)
    
    Private _Solapa3 As Nullable(Of Short)
    
    Private _Solapa4 As Nullable(Of Short)
    
    Private _Solapa5 As Nullable(Of Short)
    
    Private _Solapa6 As Nullable(Of Short)
    
    Private _Solapa7 As Nullable(Of Short)
    
    Private _Solapa8 As Nullable(Of Short)
    
    Private _Solapa9 As Nullable(Of Short)
    
    Private _Solapa10 As Nullable(Of Short)
    
    Private _Impresora As String
    
    Private _idLegajo As Nullable(Of Integer)
    
    Private _mCheckList As EntitySet(Of mCheckList)
    
    Private _pNotas As EntitySet(Of pNotas)
    
    Private _prAlertas As EntitySet(Of prAlertas)
    
    Private _rAlertasUsuarios As EntitySet(Of rAlertasUsuarios)
    
    Private _rNovedades As EntitySet(Of rNovedades)
    
    Private _stAuditoria As EntitySet(Of stAuditoria)
    
    Private _stEnvioCubiertas As EntitySet(Of stEnvioCubiertas)
    
    Private _stMovimientosStock As EntitySet(Of stMovimientosStock)
    
    Private _stMovimientosStock1 As EntitySet(Of stMovimientosStock)
    
    Private _stOrdenGomeria As EntitySet(Of stOrdenGomeria)
    
    Private _stOrdenGomeria1 As EntitySet(Of stOrdenGomeria)
    
    Private _stRepuestosConfirmados As EntitySet(Of stRepuestosConfirmados)
    
    Private _stRepuestosRecibidos As EntitySet(Of stRepuestosRecibidos)
    
    Private _tPermisos As EntitySet(Of tPermisos)
    
#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnidUserChanging(value As Short)
    End Sub
    Partial Private Sub OnidUserChanged()
    End Sub
    Partial Private Sub OnDetalleChanging(value As String)
    End Sub
    Partial Private Sub OnDetalleChanged()
    End Sub
    Partial Private Sub OnUsuarioChanging(value As String)
    End Sub
    Partial Private Sub OnUsuarioChanged()
    End Sub
    Partial Private Sub OnClaveChanging(value As String)
    End Sub
    Partial Private Sub OnClaveChanged()
    End Sub
    Partial Private Sub OnMenu1Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu1Changed()
    End Sub
    Partial Private Sub OnMenu2Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu2Changed()
    End Sub
    Partial Private Sub OnMenu3Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu3Changed()
    End Sub
    Partial Private Sub OnMenu4Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu4Changed()
    End Sub
    Partial Private Sub OnMenu5Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu5Changed()
    End Sub
    Partial Private Sub OnMenu6Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu6Changed()
    End Sub
    Partial Private Sub OnMenu7Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu7Changed()
    End Sub
    Partial Private Sub OnMenu8Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu8Changed()
    End Sub
    Partial Private Sub OnMenu9Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu9Changed()
    End Sub
    Partial Private Sub OnMenu10Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnMenu10Changed()
    End Sub
    Partial Private Sub OnLinea1Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea1Changed()
    End Sub
    Partial Private Sub OnLinea2Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea2Changed()
    End Sub
    Partial Private Sub OnLinea3Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea3Changed()
    End Sub
    Partial Private Sub OnLinea4Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea4Changed()
    End Sub
    Partial Private Sub OnLinea5Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea5Changed()
    End Sub
    Partial Private Sub OnLinea6Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea6Changed()
    End Sub
    Partial Private Sub OnLinea7Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea7Changed()
    End Sub
    Partial Private Sub OnLinea8Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea8Changed()
    End Sub
    Partial Private Sub OnLinea9Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea9Changed()
    End Sub
    Partial Private Sub OnLinea10Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea10Changed()
    End Sub
    Partial Private Sub OnLinea11Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea11Changed()
    End Sub
    Partial Private Sub OnLinea12Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnLinea12Changed()
    End Sub
    Partial Private Sub OnBoton1Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton1Changed()
    End Sub
    Partial Private Sub OnBoton2Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton2Changed()
    End Sub
    Partial Private Sub OnBoton3Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton3Changed()
    End Sub
    Partial Private Sub OnBoton4Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton4Changed()
    End Sub
    Partial Private Sub OnBoton5Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton5Changed()
    End Sub
    Partial Private Sub OnBoton6Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton6Changed()
    End Sub
    Partial Private Sub OnBoton7Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton7Changed()
    End Sub
    Partial Private Sub OnBoton8Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton8Changed()
    End Sub
    Partial Private Sub OnBoton9Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton9Changed()
    End Sub
    Partial Private Sub OnBoton10Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnBoton10Changed()
    End Sub
    Partial Private Sub OnSolapa1Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa1Changed()
    End Sub
    Partial Private Sub OnSolapa2Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa2Changed()
    End Sub
    Partial Private Sub OnSolapa3Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa3Changed()
    End Sub
    Partial Private Sub OnSolapa4Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa4Changed()
    End Sub
    Partial Private Sub OnSolapa5Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa5Changed()
    End Sub
    Partial Private Sub OnSolapa6Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa6Changed()
    End Sub
    Partial Private Sub OnSolapa7Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa7Changed()
    End Sub
    Partial Private Sub OnSolapa8Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa8Changed()
    End Sub
    Partial Private Sub OnSolapa9Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa9Changed()
    End Sub
    Partial Private Sub OnSolapa10Changing(value As Nullable(Of Short))
    End Sub
    Partial Private Sub OnSolapa10Changed()
    End Sub
    Partial Private Sub OnImpresoraChanging(value As String)
    End Sub
    Partial Private Sub OnImpresoraChanged()
    End Sub
    Partial Private Sub OnidLegajoChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidLegajoChanged()
    End Sub
#End Region
    
    Public Sub New()
        MyBase.New
        Me._mCheckList = New EntitySet(Of mCheckList)(AddressOf Me.attach_mCheckList, AddressOf Me.detach_mCheckList)
        Me._pNotas = New EntitySet(Of pNotas)(AddressOf Me.attach_pNotas, AddressOf Me.detach_pNotas)
        Me._prAlertas = New EntitySet(Of prAlertas)(AddressOf Me.attach_prAlertas, AddressOf Me.detach_prAlertas)
        Me._rAlertasUsuarios = New EntitySet(Of rAlertasUsuarios)(AddressOf Me.attach_rAlertasUsuarios, AddressOf Me.detach_rAlertasUsuarios)
        Me._rNovedades = New EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
        Me._stAuditoria = New EntitySet(Of stAuditoria)(AddressOf Me.attach_stAuditoria, AddressOf Me.detach_stAuditoria)
        Me._stEnvioCubiertas = New EntitySet(Of stEnvioCubiertas)(AddressOf Me.attach_stEnvioCubiertas, AddressOf Me.detach_stEnvioCubiertas)
        Me._stMovimientosStock = New EntitySet(Of stMovimientosStock)(AddressOf Me.attach_stMovimientosStock, AddressOf Me.detach_stMovimientosStock)
        Me._stMovimientosStock1 = New EntitySet(Of stMovimientosStock)(AddressOf Me.attach_stMovimientosStock1, AddressOf Me.detach_stMovimientosStock1)
        Me._stOrdenGomeria = New EntitySet(Of stOrdenGomeria)(AddressOf Me.attach_stOrdenGomeria, AddressOf Me.detach_stOrdenGomeria)
        Me._stOrdenGomeria1 = New EntitySet(Of stOrdenGomeria)(AddressOf Me.attach_stOrdenGomeria1, AddressOf Me.detach_stOrdenGomeria1)
        Me._stRepuestosConfirmados = New EntitySet(Of stRepuestosConfirmados)(AddressOf Me.attach_stRepuestosConfirmados, AddressOf Me.detach_stRepuestosConfirmados)
        Me._stRepuestosRecibidos = New EntitySet(Of stRepuestosRecibidos)(AddressOf Me.attach_stRepuestosRecibidos, AddressOf Me.detach_stRepuestosRecibidos)
        Me._tPermisos = New EntitySet(Of tPermisos)(AddressOf Me.attach_tPermisos, AddressOf Me.detach_tPermisos)
        OnCreated
    End Sub
    
    <Column(Storage:="_idUser", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property idUser() As Short
        Get
            Return Me._idUser
        End Get
        Set
            If ((Me._idUser = value)  _
                        = false) Then
                Me.OnidUserChanging(value)
                Me.SendPropertyChanging
                Me._idUser = value
                Me.SendPropertyChanged("idUser")
                Me.OnidUserChanged
            End If
        End Set
    End Property
    
    <Column(Storage:="_Detalle", DbType:="VarChar(50)")>  _
    Public Property Detalle() As String
        Get
            Return Me._Detalle
        End Get
        Set
            If (String.Equals(Me._Detalle, value) = false) Then
                Me.OnDetalleChanging(value)
                Me.SendPropertyChanging
                Me._Detalle = value
                Me.SendPropertyChanged("Detalle")
                Me.OnDetalleChanged
            End If
        End Set
    End Property
    
    <Column(Storage:="_Usuario", DbType:="VarChar(20)")>  _
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set
            If (String.Equals(Me._Usuario, value) = false) Then
                Me.OnUsuarioChanging(value)
                Me.SendPropertyChanging
                Me._Usuario = value
                Me.SendPropertyChanged("Usuario")
                Me.OnUsuarioChanged
            End If
        End Set
    End Property
    
    <Column(Storage:="_Clave", DbType:="VarChar(20)")>  _
    Public Property Clave() As String
        Get
            Return Me._Clave
        End Get
        Set
            If (String.Equals(Me._Clave, value) = false) Then
                Me.OnClaveChanging(value)
                Me.SendPropertyChanging
                Me._Clave = value
                Me.SendPropertyChanged("Clave")
                Me.OnClaveChanged
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu1", DbType:="SmallInt")>  _
    Public Property Menu1() As Nullable(Of Short)
        Get
            Return Me._Menu1
        End Get
        Set
            If (Me._Menu1.Equals(value) = false) Then
                Me.OnMenu1Changing(value)
                Me.SendPropertyChanging
                Me._Menu1 = value
                Me.SendPropertyChanged("Menu1")
                Me.OnMenu1Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu2", DbType:="SmallInt")>  _
    Public Property Menu2() As Nullable(Of Short)
        Get
            Return Me._Menu2
        End Get
        Set
            If (Me._Menu2.Equals(value) = false) Then
                Me.OnMenu2Changing(value)
                Me.SendPropertyChanging
                Me._Menu2 = value
                Me.SendPropertyChanged("Menu2")
                Me.OnMenu2Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu3", DbType:="SmallInt")>  _
    Public Property Menu3() As Nullable(Of Short)
        Get
            Return Me._Menu3
        End Get
        Set
            If (Me._Menu3.Equals(value) = false) Then
                Me.OnMenu3Changing(value)
                Me.SendPropertyChanging
                Me._Menu3 = value
                Me.SendPropertyChanged("Menu3")
                Me.OnMenu3Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu4", DbType:="SmallInt")>  _
    Public Property Menu4() As Nullable(Of Short)
        Get
            Return Me._Menu4
        End Get
        Set
            If (Me._Menu4.Equals(value) = false) Then
                Me.OnMenu4Changing(value)
                Me.SendPropertyChanging
                Me._Menu4 = value
                Me.SendPropertyChanged("Menu4")
                Me.OnMenu4Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu5", DbType:="SmallInt")>  _
    Public Property Menu5() As Nullable(Of Short)
        Get
            Return Me._Menu5
        End Get
        Set
            If (Me._Menu5.Equals(value) = false) Then
                Me.OnMenu5Changing(value)
                Me.SendPropertyChanging
                Me._Menu5 = value
                Me.SendPropertyChanged("Menu5")
                Me.OnMenu5Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu6", DbType:="SmallInt")>  _
    Public Property Menu6() As Nullable(Of Short)
        Get
            Return Me._Menu6
        End Get
        Set
            If (Me._Menu6.Equals(value) = false) Then
                Me.OnMenu6Changing(value)
                Me.SendPropertyChanging
                Me._Menu6 = value
                Me.SendPropertyChanged("Menu6")
                Me.OnMenu6Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu7", DbType:="SmallInt")>  _
    Public Property Menu7() As Nullable(Of Short)
        Get
            Return Me._Menu7
        End Get
        Set
            If (Me._Menu7.Equals(value) = false) Then
                Me.OnMenu7Changing(value)
                Me.SendPropertyChanging
                Me._Menu7 = value
                Me.SendPropertyChanged("Menu7")
                Me.OnMenu7Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu8", DbType:="SmallInt")>  _
    Public Property Menu8() As Nullable(Of Short)
        Get
            Return Me._Menu8
        End Get
        Set
            If (Me._Menu8.Equals(value) = false) Then
                Me.OnMenu8Changing(value)
                Me.SendPropertyChanging
                Me._Menu8 = value
                Me.SendPropertyChanged("Menu8")
                Me.OnMenu8Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu9", DbType:="SmallInt")>  _
    Public Property Menu9() As Nullable(Of Short)
        Get
            Return Me._Menu9
        End Get
        Set
            If (Me._Menu9.Equals(value) = false) Then
                Me.OnMenu9Changing(value)
                Me.SendPropertyChanging
                Me._Menu9 = value
                Me.SendPropertyChanged("Menu9")
                Me.OnMenu9Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Menu10", DbType:="SmallInt")>  _
    Public Property Menu10() As Nullable(Of Short)
        Get
            Return Me._Menu10
        End Get
        Set
            If (Me._Menu10.Equals(value) = false) Then
                Me.OnMenu10Changing(value)
                Me.SendPropertyChanging
                Me._Menu10 = value
                Me.SendPropertyChanged("Menu10")
                Me.OnMenu10Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea1", DbType:="SmallInt")>  _
    Public Property Linea1() As Nullable(Of Short)
        Get
            Return Me._Linea1
        End Get
        Set
            If (Me._Linea1.Equals(value) = false) Then
                Me.OnLinea1Changing(value)
                Me.SendPropertyChanging
                Me._Linea1 = value
                Me.SendPropertyChanged("Linea1")
                Me.OnLinea1Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea2", DbType:="SmallInt")>  _
    Public Property Linea2() As Nullable(Of Short)
        Get
            Return Me._Linea2
        End Get
        Set
            If (Me._Linea2.Equals(value) = false) Then
                Me.OnLinea2Changing(value)
                Me.SendPropertyChanging
                Me._Linea2 = value
                Me.SendPropertyChanged("Linea2")
                Me.OnLinea2Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea3", DbType:="SmallInt")>  _
    Public Property Linea3() As Nullable(Of Short)
        Get
            Return Me._Linea3
        End Get
        Set
            If (Me._Linea3.Equals(value) = false) Then
                Me.OnLinea3Changing(value)
                Me.SendPropertyChanging
                Me._Linea3 = value
                Me.SendPropertyChanged("Linea3")
                Me.OnLinea3Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea4", DbType:="SmallInt")>  _
    Public Property Linea4() As Nullable(Of Short)
        Get
            Return Me._Linea4
        End Get
        Set
            If (Me._Linea4.Equals(value) = false) Then
                Me.OnLinea4Changing(value)
                Me.SendPropertyChanging
                Me._Linea4 = value
                Me.SendPropertyChanged("Linea4")
                Me.OnLinea4Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea5", DbType:="SmallInt")>  _
    Public Property Linea5() As Nullable(Of Short)
        Get
            Return Me._Linea5
        End Get
        Set
            If (Me._Linea5.Equals(value) = false) Then
                Me.OnLinea5Changing(value)
                Me.SendPropertyChanging
                Me._Linea5 = value
                Me.SendPropertyChanged("Linea5")
                Me.OnLinea5Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea6", DbType:="SmallInt")>  _
    Public Property Linea6() As Nullable(Of Short)
        Get
            Return Me._Linea6
        End Get
        Set
            If (Me._Linea6.Equals(value) = false) Then
                Me.OnLinea6Changing(value)
                Me.SendPropertyChanging
                Me._Linea6 = value
                Me.SendPropertyChanged("Linea6")
                Me.OnLinea6Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea7", DbType:="SmallInt")>  _
    Public Property Linea7() As Nullable(Of Short)
        Get
            Return Me._Linea7
        End Get
        Set
            If (Me._Linea7.Equals(value) = false) Then
                Me.OnLinea7Changing(value)
                Me.SendPropertyChanging
                Me._Linea7 = value
                Me.SendPropertyChanged("Linea7")
                Me.OnLinea7Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea8", DbType:="SmallInt")>  _
    Public Property Linea8() As Nullable(Of Short)
        Get
            Return Me._Linea8
        End Get
        Set
            If (Me._Linea8.Equals(value) = false) Then
                Me.OnLinea8Changing(value)
                Me.SendPropertyChanging
                Me._Linea8 = value
                Me.SendPropertyChanged("Linea8")
                Me.OnLinea8Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea9", DbType:="SmallInt")>  _
    Public Property Linea9() As Nullable(Of Short)
        Get
            Return Me._Linea9
        End Get
        Set
            If (Me._Linea9.Equals(value) = false) Then
                Me.OnLinea9Changing(value)
                Me.SendPropertyChanging
                Me._Linea9 = value
                Me.SendPropertyChanged("Linea9")
                Me.OnLinea9Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea10", DbType:="SmallInt")>  _
    Public Property Linea10() As Nullable(Of Short)
        Get
            Return Me._Linea10
        End Get
        Set
            If (Me._Linea10.Equals(value) = false) Then
                Me.OnLinea10Changing(value)
                Me.SendPropertyChanging
                Me._Linea10 = value
                Me.SendPropertyChanged("Linea10")
                Me.OnLinea10Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea11", DbType:="SmallInt")>  _
    Public Property Linea11() As Nullable(Of Short)
        Get
            Return Me._Linea11
        End Get
        Set
            If (Me._Linea11.Equals(value) = false) Then
                Me.OnLinea11Changing(value)
                Me.SendPropertyChanging
                Me._Linea11 = value
                Me.SendPropertyChanged("Linea11")
                Me.OnLinea11Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Linea12", DbType:="SmallInt")>  _
    Public Property Linea12() As Nullable(Of Short)
        Get
            Return Me._Linea12
        End Get
        Set
            If (Me._Linea12.Equals(value) = false) Then
                Me.OnLinea12Changing(value)
                Me.SendPropertyChanging
                Me._Linea12 = value
                Me.SendPropertyChanged("Linea12")
                Me.OnLinea12Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton1", DbType:="SmallInt")>  _
    Public Property Boton1() As Nullable(Of Short)
        Get
            Return Me._Boton1
        End Get
        Set
            If (Me._Boton1.Equals(value) = false) Then
                Me.OnBoton1Changing(value)
                Me.SendPropertyChanging
                Me._Boton1 = value
                Me.SendPropertyChanged("Boton1")
                Me.OnBoton1Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton2", DbType:="SmallInt")>  _
    Public Property Boton2() As Nullable(Of Short)
        Get
            Return Me._Boton2
        End Get
        Set
            If (Me._Boton2.Equals(value) = false) Then
                Me.OnBoton2Changing(value)
                Me.SendPropertyChanging
                Me._Boton2 = value
                Me.SendPropertyChanged("Boton2")
                Me.OnBoton2Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton3", DbType:="SmallInt")>  _
    Public Property Boton3() As Nullable(Of Short)
        Get
            Return Me._Boton3
        End Get
        Set
            If (Me._Boton3.Equals(value) = false) Then
                Me.OnBoton3Changing(value)
                Me.SendPropertyChanging
                Me._Boton3 = value
                Me.SendPropertyChanged("Boton3")
                Me.OnBoton3Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton4", DbType:="SmallInt")>  _
    Public Property Boton4() As Nullable(Of Short)
        Get
            Return Me._Boton4
        End Get
        Set
            If (Me._Boton4.Equals(value) = false) Then
                Me.OnBoton4Changing(value)
                Me.SendPropertyChanging
                Me._Boton4 = value
                Me.SendPropertyChanged("Boton4")
                Me.OnBoton4Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton5", DbType:="SmallInt")>  _
    Public Property Boton5() As Nullable(Of Short)
        Get
            Return Me._Boton5
        End Get
        Set
            If (Me._Boton5.Equals(value) = false) Then
                Me.OnBoton5Changing(value)
                Me.SendPropertyChanging
                Me._Boton5 = value
                Me.SendPropertyChanged("Boton5")
                Me.OnBoton5Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton6", DbType:="SmallInt")>  _
    Public Property Boton6() As Nullable(Of Short)
        Get
            Return Me._Boton6
        End Get
        Set
            If (Me._Boton6.Equals(value) = false) Then
                Me.OnBoton6Changing(value)
                Me.SendPropertyChanging
                Me._Boton6 = value
                Me.SendPropertyChanged("Boton6")
                Me.OnBoton6Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton7", DbType:="SmallInt")>  _
    Public Property Boton7() As Nullable(Of Short)
        Get
            Return Me._Boton7
        End Get
        Set
            If (Me._Boton7.Equals(value) = false) Then
                Me.OnBoton7Changing(value)
                Me.SendPropertyChanging
                Me._Boton7 = value
                Me.SendPropertyChanged("Boton7")
                Me.OnBoton7Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton8", DbType:="SmallInt")>  _
    Public Property Boton8() As Nullable(Of Short)
        Get
            Return Me._Boton8
        End Get
        Set
            If (Me._Boton8.Equals(value) = false) Then
                Me.OnBoton8Changing(value)
                Me.SendPropertyChanging
                Me._Boton8 = value
                Me.SendPropertyChanged("Boton8")
                Me.OnBoton8Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton9", DbType:="SmallInt")>  _
    Public Property Boton9() As Nullable(Of Short)
        Get
            Return Me._Boton9
        End Get
        Set
            If (Me._Boton9.Equals(value) = false) Then
                Me.OnBoton9Changing(value)
                Me.SendPropertyChanging
                Me._Boton9 = value
                Me.SendPropertyChanged("Boton9")
                Me.OnBoton9Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Boton10", DbType:="SmallInt")>  _
    Public Property Boton10() As Nullable(Of Short)
        Get
            Return Me._Boton10
        End Get
        Set
            If (Me._Boton10.Equals(value) = false) Then
                Me.OnBoton10Changing(value)
                Me.SendPropertyChanging
                Me._Boton10 = value
                Me.SendPropertyChanged("Boton10")
                Me.OnBoton10Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa1", DbType:="SmallInt")>  _
    Public Property Solapa1() As Nullable(Of Short)
        Get
            Return Me._Solapa1
        End Get
        Set
            If (Me._Solapa1.Equals(value) = false) Then
                Me.OnSolapa1Changing(value)
                Me.SendPropertyChanging
                Me._Solapa1 = value
                Me.SendPropertyChanged("Solapa1")
                Me.OnSolapa1Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa2", DbType:="SmallInt")>  _
    Public Property Solapa2() As Nullable(Of Short)
        Get
            Return Me._Solapa2
        End Get
        Set
            If (Me._Solapa2.Equals(value) = false) Then
                Me.OnSolapa2Changing(value)
                Me.SendPropertyChanging
                Me._Solapa2 = value
                Me.SendPropertyChanged("Solapa2")
                Me.OnSolapa2Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa3", DbType:="SmallInt")>  _
    Public Property Solapa3() As Nullable(Of Short)
        Get
            Return Me._Solapa3
        End Get
        Set
            If (Me._Solapa3.Equals(value) = false) Then
                Me.OnSolapa3Changing(value)
                Me.SendPropertyChanging
                Me._Solapa3 = value
                Me.SendPropertyChanged("Solapa3")
                Me.OnSolapa3Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa4", DbType:="SmallInt")>  _
    Public Property Solapa4() As Nullable(Of Short)
        Get
            Return Me._Solapa4
        End Get
        Set
            If (Me._Solapa4.Equals(value) = false) Then
                Me.OnSolapa4Changing(value)
                Me.SendPropertyChanging
                Me._Solapa4 = value
                Me.SendPropertyChanged("Solapa4")
                Me.OnSolapa4Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa5", DbType:="SmallInt")>  _
    Public Property Solapa5() As Nullable(Of Short)
        Get
            Return Me._Solapa5
        End Get
        Set
            If (Me._Solapa5.Equals(value) = false) Then
                Me.OnSolapa5Changing(value)
                Me.SendPropertyChanging
                Me._Solapa5 = value
                Me.SendPropertyChanged("Solapa5")
                Me.OnSolapa5Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa6", DbType:="SmallInt")>  _
    Public Property Solapa6() As Nullable(Of Short)
        Get
            Return Me._Solapa6
        End Get
        Set
            If (Me._Solapa6.Equals(value) = false) Then
                Me.OnSolapa6Changing(value)
                Me.SendPropertyChanging
                Me._Solapa6 = value
                Me.SendPropertyChanged("Solapa6")
                Me.OnSolapa6Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa7", DbType:="SmallInt")>  _
    Public Property Solapa7() As Nullable(Of Short)
        Get
            Return Me._Solapa7
        End Get
        Set
            If (Me._Solapa7.Equals(value) = false) Then
                Me.OnSolapa7Changing(value)
                Me.SendPropertyChanging
                Me._Solapa7 = value
                Me.SendPropertyChanged("Solapa7")
                Me.OnSolapa7Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa8", DbType:="SmallInt")>  _
    Public Property Solapa8() As Nullable(Of Short)
        Get
            Return Me._Solapa8
        End Get
        Set
            If (Me._Solapa8.Equals(value) = false) Then
                Me.OnSolapa8Changing(value)
                Me.SendPropertyChanging
                Me._Solapa8 = value
                Me.SendPropertyChanged("Solapa8")
                Me.OnSolapa8Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa9", DbType:="SmallInt")>  _
    Public Property Solapa9() As Nullable(Of Short)
        Get
            Return Me._Solapa9
        End Get
        Set
            If (Me._Solapa9.Equals(value) = false) Then
                Me.OnSolapa9Changing(value)
                Me.SendPropertyChanging
                Me._Solapa9 = value
                Me.SendPropertyChanged("Solapa9")
                Me.OnSolapa9Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Solapa10", DbType:="SmallInt")>  _
    Public Property Solapa10() As Nullable(Of Short)
        Get
            Return Me._Solapa10
        End Get
        Set
            If (Me._Solapa10.Equals(value) = false) Then
                Me.OnSolapa10Changing(value)
                Me.SendPropertyChanging
                Me._Solapa10 = value
                Me.SendPropertyChanged("Solapa10")
                Me.OnSolapa10Changed
            End If
        End Set
    End Property
    
    <Column(Storage:="_Impresora", DbType:="VarChar(50)")>  _
    Public Property Impresora() As String
        Get
            Return Me._Impresora
        End Get
        Set
            If (String.Equals(Me._Impresora, value) = false) Then
                Me.OnImpresoraChanging(value)
                Me.SendPropertyChanging
                Me._Impresora = value
                Me.SendPropertyChanged("Impresora")
                Me.OnImpresoraChanged
            End If
        End Set
    End Property
    
    <Column(Storage:="_idLegajo", DbType:="Int")>  _
    Public Property idLegajo() As Nullable(Of Integer)
        Get
            Return Me._idLegajo
        End Get
        Set
            If (Me._idLegajo.Equals(value) = false) Then
                Me.OnidLegajoChanging(value)
                Me.SendPropertyChanging
                Me._idLegajo = value
                Me.SendPropertyChanged("idLegajo")
                Me.OnidLegajoChanged
            End If
        End Set
    End Property
    
    <Association(Name:="tUsuario_mCheckList", Storage:="_mCheckList", ThisKey:="idUser", OtherKey:="idUsuarioFinalizo")>  _
    Public Property mCheckList() As EntitySet(Of mCheckList)
        Get
            Return Me._mCheckList
        End Get
        Set
            Me._mCheckList.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_pNotas", Storage:="_pNotas", ThisKey:="idUser", OtherKey:="idUsuarioAlta")>  _
    Public Property pNotas() As EntitySet(Of pNotas)
        Get
            Return Me._pNotas
        End Get
        Set
            Me._pNotas.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_prAlertas", Storage:="_prAlertas", ThisKey:="idUser", OtherKey:="idUsuarioDescarto")>  _
    Public Property prAlertas() As EntitySet(Of prAlertas)
        Get
            Return Me._prAlertas
        End Get
        Set
            Me._prAlertas.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_rAlertasUsuarios", Storage:="_rAlertasUsuarios", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property rAlertasUsuarios() As EntitySet(Of rAlertasUsuarios)
        Get
            Return Me._rAlertasUsuarios
        End Get
        Set
            Me._rAlertasUsuarios.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_rNovedades", Storage:="_rNovedades", ThisKey:="idUser", OtherKey:="idUsuarioAlta")>  _
    Public Property rNovedades() As EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades
        End Get
        Set
            Me._rNovedades.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stAuditoria", Storage:="_stAuditoria", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property stAuditoria() As EntitySet(Of stAuditoria)
        Get
            Return Me._stAuditoria
        End Get
        Set
            Me._stAuditoria.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stEnvioCubiertas", Storage:="_stEnvioCubiertas", ThisKey:="idUser", OtherKey:="idUsuarioEnvio")>  _
    Public Property stEnvioCubiertas() As EntitySet(Of stEnvioCubiertas)
        Get
            Return Me._stEnvioCubiertas
        End Get
        Set
            Me._stEnvioCubiertas.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stMovimientosStock", Storage:="_stMovimientosStock", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property stMovimientosStock() As EntitySet(Of stMovimientosStock)
        Get
            Return Me._stMovimientosStock
        End Get
        Set
            Me._stMovimientosStock.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stMovimientosStock1", Storage:="_stMovimientosStock1", ThisKey:="idUser", OtherKey:="idUsuarioAceptado")>  _
    Public Property stMovimientosStock1() As EntitySet(Of stMovimientosStock)
        Get
            Return Me._stMovimientosStock1
        End Get
        Set
            Me._stMovimientosStock1.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stOrdenGomeria", Storage:="_stOrdenGomeria", ThisKey:="idUser", OtherKey:="idUsuarioGenero")>  _
    Public Property stOrdenGomeria() As EntitySet(Of stOrdenGomeria)
        Get
            Return Me._stOrdenGomeria
        End Get
        Set
            Me._stOrdenGomeria.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stOrdenGomeria1", Storage:="_stOrdenGomeria1", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property stOrdenGomeria1() As EntitySet(Of stOrdenGomeria)
        Get
            Return Me._stOrdenGomeria1
        End Get
        Set
            Me._stOrdenGomeria1.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stRepuestosConfirmados", Storage:="_stRepuestosConfirmados", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property stRepuestosConfirmados() As EntitySet(Of stRepuestosConfirmados)
        Get
            Return Me._stRepuestosConfirmados
        End Get
        Set
            Me._stRepuestosConfirmados.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_stRepuestosRecibidos", Storage:="_stRepuestosRecibidos", ThisKey:="idUser", OtherKey:="idUsuarioRecibio")>  _
    Public Property stRepuestosRecibidos() As EntitySet(Of stRepuestosRecibidos)
        Get
            Return Me._stRepuestosRecibidos
        End Get
        Set
            Me._stRepuestosRecibidos.Assign(value)
        End Set
    End Property
    
    <Association(Name:="tUsuario_tPermisos", Storage:="_tPermisos", ThisKey:="idUser", OtherKey:="idUsuario")>  _
    Public Property tPermisos() As EntitySet(Of tPermisos)
        Get
            Return Me._tPermisos
        End Get
        Set
            Me._tPermisos.Assign(value)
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
    
    Private Sub attach_mCheckList(entity As mCheckList)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_mCheckList(entity As mCheckList)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_pNotas(entity As pNotas)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_pNotas(entity As pNotas)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_prAlertas(entity As prAlertas)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_prAlertas(entity As prAlertas)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_rAlertasUsuarios(entity As rAlertasUsuarios)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_rAlertasUsuarios(entity As rAlertasUsuarios)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_rNovedades(entity As rNovedades)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_rNovedades(entity As rNovedades)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stAuditoria(entity As stAuditoria)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stAuditoria(entity As stAuditoria)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stEnvioCubiertas(entity As stEnvioCubiertas)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stEnvioCubiertas(entity As stEnvioCubiertas)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stMovimientosStock(entity As stMovimientosStock)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stMovimientosStock(entity As stMovimientosStock)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stMovimientosStock1(entity As stMovimientosStock)
        Me.SendPropertyChanging
        entity.tUsuario1 = Me
    End Sub
    
    Private Sub detach_stMovimientosStock1(entity As stMovimientosStock)
        Me.SendPropertyChanging
        entity.tUsuario1 = Nothing
    End Sub
    
    Private Sub attach_stOrdenGomeria(entity As stOrdenGomeria)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stOrdenGomeria(entity As stOrdenGomeria)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stOrdenGomeria1(entity As stOrdenGomeria)
        Me.SendPropertyChanging
        entity.tUsuario1 = Me
    End Sub
    
    Private Sub detach_stOrdenGomeria1(entity As stOrdenGomeria)
        Me.SendPropertyChanging
        entity.tUsuario1 = Nothing
    End Sub
    
    Private Sub attach_stRepuestosConfirmados(entity As stRepuestosConfirmados)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stRepuestosConfirmados(entity As stRepuestosConfirmados)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_stRepuestosRecibidos(entity As stRepuestosRecibidos)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_stRepuestosRecibidos(entity As stRepuestosRecibidos)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
    
    Private Sub attach_tPermisos(entity As tPermisos)
        Me.SendPropertyChanging
        entity.tUsuario = Me
    End Sub
    
    Private Sub detach_tPermisos(entity As tPermisos)
        Me.SendPropertyChanging
        entity.tUsuario = Nothing
    End Sub
End Class
