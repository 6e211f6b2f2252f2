' Maps rows of dbo.mProximosServicios for LINQ to SQL: an identity key plus nullable columns
' idCoche, idTarea, fecha, kms, finalizado and idOrdenDetalleOriginal. Each column lives in a
' private field. Its setter ignores an equal value, and otherwise raises PropertyChanging, stores
' the value and raises PropertyChanged with the property name, which is how a DataContext learns
' of edits. No associations are declared, so the id columns that refer to other rows are plain
' values that nothing here checks.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.mProximosServicios")>  _
Public Class mProximosServicios
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args object with an empty name serves every PropertyChanging event, so handlers
    ''' learn only that this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _idCoche As System.Nullable(Of Short)
    
    Private _idTarea As System.Nullable(Of Short)
    
    Private _fecha As System.Nullable(Of Date)
    
    Private _kms As System.Nullable(Of Integer)
    
    Private _finalizado As System.Nullable(Of Boolean)
    
    Private _idOrdenDetalleOriginal As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Identity column: a new object reads 0 until its row is inserted, when AutoSync.OnInsert
    ''' reads the generated value back into _id.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Plain equality suffices for the non-nullable Integer; assigning the current value
            ' raises no events.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idCoche", DbType:="SmallInt")>  _
    Public Property idCoche() As System.Nullable(Of Short)
        Get
            Return Me._idCoche
        End Get
        Set
            ' Nullable Equals counts Nothing as equal to Nothing, so only a real change, such as
            ' Nothing to 3 or 3 to 4, raises events.
            If (Me._idCoche.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idCoche = value
                Me.SendPropertyChanged("idCoche")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idTarea", DbType:="SmallInt")>  _
    Public Property idTarea() As System.Nullable(Of Short)
        Get
            Return Me._idTarea
        End Get
        Set
            ' Mapped as a plain SmallInt with no entity reference, so, unlike
            ' mOrdenDetalle.idTarea, this setter has no foreign-key guard and never throws.
            If (Me._idTarea.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idTarea = value
                Me.SendPropertyChanged("idTarea")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_fecha", DbType:="SmallDateTime")>  _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            ' SmallDateTime holds values only to the minute, so seconds set here are rounded away
            ' once the row is stored and read back.
            If (Me._fecha.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_kms", DbType:="Int")>  _
    Public Property kms() As System.Nullable(Of Integer)
        Get
            Return Me._kms
        End Get
        Set
            If (Me._kms.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._kms = value
                Me.SendPropertyChanged("kms")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_finalizado", DbType:="Bit")>  _
    Public Property finalizado() As System.Nullable(Of Boolean)
        Get
            Return Me._finalizado
        End Get
        Set
            If (Me._finalizado.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._finalizado = value
                Me.SendPropertyChanged("finalizado")
            End If
            
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute([Storage]:="_idOrdenDetalleOriginal", DbType:="Int")>  _
    Public Property idOrdenDetalleOriginal() As System.Nullable(Of Integer)
        Get
            Return Me._idOrdenDetalleOriginal
        End Get
        Set
            ' A plain Int column with no association, so nothing in this class keeps it in step
            ' with any other table.
            If (Me._idOrdenDetalleOriginal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._idOrdenDetalleOriginal = value
                Me.SendPropertyChanged("idOrdenDetalleOriginal")
            End If
            
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before each write so a tracker can keep the original values; it is skipped when no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' Called after the field is written, carrying the property name so bound views can refresh
    ''' just that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class
