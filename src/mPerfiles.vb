' Maps rows of dbo.mPerfiles for LINQ to SQL: a SmallInt primary key, a Descripcion of up to 100
' characters and an optional idTipoMant. Each setter ignores an unchanged value and otherwise
' raises PropertyChanging, writes the field, then raises PropertyChanged. No associations are
' declared, so no setter checks related entities.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.mPerfiles")>  _
Public Class mPerfiles
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args object with no property name is reused for every PropertyChanging
    ''' event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Short
    
    Private _Descripcion As String
    
    Private _idTipoMant As System.Nullable(Of Short)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Unlike an identity key, id is not generated by the database, so the caller must give each
    ''' new row a unique id before it is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_id", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property id() As Short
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_Descripcion", DbType:="VarChar(100)")>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' The shared String.Equals copes with Nothing on either side; Nothing and an empty
            ' string count as different values.
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me.SendPropertyChanging
                Me._Descripcion = value
                Me.SendPropertyChanged("Descripcion")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idTipoMant", DbType:="SmallInt")>  _
    Public Property idTipoMant() As System.Nullable(Of Short)
        Get
            Return Me._idTipoMant
        End Get
        Set
            ' A plain key column with no association here, so changing it never throws.
            If (Me._idTipoMant.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idTipoMant = value
                Me.SendPropertyChanged("idTipoMant")
            End If
            
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before each write so a change tracker can copy original values; nothing is raised
    ''' when no handler is attached.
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
