' Maps rows of dbo.tMarcaDeVehiculos to objects for LINQ to SQL, with an identity key idMarca and
' a text column MarcaDeVehiculos. Each setter acts only when the value differs: it raises
' PropertyChanging, writes the field, then raises PropertyChanged, so a tracking DataContext can
' keep the original values and mark the row as changed.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tMarcaDeVehiculos")> _
Public Class tMarcaDeVehiculos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _idMarca As Integer
    
    Private _MarcaDeVehiculos As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns idMarca on insert, and AutoSync.OnInsert copies it back, so a new
    ''' unsaved object holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMarca", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property idMarca() As Integer
        Get
            Return Me._idMarca
        End Get
        Set
            If ((Me._idMarca = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idMarca = value
                Me.SendPropertyChanged("idMarca")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MarcaDeVehiculos", DbType:="VarChar(30)")> _
    Public Property MarcaDeVehiculos() As String
        Get
            Return Me._MarcaDeVehiculos
        End Get
        Set
            ' Comparison is null-safe and case-sensitive, so "abc" to "ABC" counts as a change;
            ' the VarChar(30) length is not checked here.
            If (String.Equals(Me._MarcaDeVehiculos, value) = false) Then
                Me.SendPropertyChanging
                Me._MarcaDeVehiculos = value
                Me.SendPropertyChanged("MarcaDeVehiculos")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses the shared args with an empty name, so listeners cannot tell which property is
    ''' changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class
