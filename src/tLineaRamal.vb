' Maps each row of the dbo.tLineaRamal table to an object for LINQ to SQL, with one property per
' column backed by a private field. Every setter follows the same order: it compares the new value
' with the stored one, and only on a real change raises PropertyChanging, writes the field, then
' raises PropertyChanged with the property name. That order lets a DataContext that tracks the
' object record the old state before the field moves, and then mark the row for update. When LINQ
' to SQL reads rows it fills the fields through the Storage names, so it bypasses the setters and
' raises no events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tLineaRamal")> _
Public Class tLineaRamal
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging raise on
    ''' all instances, so a listener learns that the object is about to change but not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _id As Integer
    
    Private _idRamal As Integer
    
    Private _idLinea As Integer
    
    Private _Ramal As String
    
    Private _Kms As System.Nullable(Of Decimal)
    
    Private _Direccion As System.Nullable(Of Short)
    
    Private _Orden As System.Nullable(Of Short)
    
    Private _Categoria As System.Nullable(Of Short)
    
    Private _Recorrido As String
    
    Private _Sentido As System.Nullable(Of Short)
    
    Private _Juridiccion As System.Nullable(Of Short)
    
    Private _SeccionCambio As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' id is the identity key: the database assigns it on insert, and AutoSync.OnInsert copies the
    ''' new value back into _id after SubmitChanges, so a new object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Plain integer comparison; assigning the current value, for example 7 over 7, raises
            ' no events and leaves the row unmodified.
            If ((Me._id = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' idRamal and idLinea are NOT NULL integer columns with no association declared in this class,
    ''' so they are plain values that nothing here checks against other tables.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRamal", DbType:="Int NOT NULL")> _
    Public Property idRamal() As Integer
        Get
            Return Me._idRamal
        End Get
        Set
            If ((Me._idRamal = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idRamal = value
                Me.SendPropertyChanged("idRamal")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="Int NOT NULL")> _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ramal", DbType:="VarChar(100)")> _
    Public Property Ramal() As String
        Get
            Return Me._Ramal
        End Get
        Set
            ' Shared String.Equals treats two Nothing values as equal and compares ordinally with
            ' case, so changing "a" to "A" counts as a change; the 100-character column length is
            ' not checked in this setter.
            If (String.Equals(Me._Ramal, value) = false) Then
                Me.SendPropertyChanging
                Me._Ramal = value
                Me.SendPropertyChanged("Ramal")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is Decimal(5,2), so it holds at most three integer digits and two decimals; the
    ''' setter accepts any Decimal without rounding or range checks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kms", DbType:="Decimal(5,2)")> _
    Public Property Kms() As System.Nullable(Of Decimal)
        Get
            Return Me._Kms
        End Get
        Set
            ' Nullable Equals compares by value, so Nothing over Nothing is no change, and 1.50
            ' over 1.5 is no change either because Decimal equality ignores scale; 1.5 over
            ' Nothing does raise both events.
            If (Me._Kms.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Kms = value
                Me.SendPropertyChanged("Kms")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Direccion, Orden, Categoria, Sentido, Juridiccion and SeccionCambio are nullable SmallInt
    ''' columns; Short covers the same -32768 to 32767 range, so any value assigned fits the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Direccion", DbType:="SmallInt")> _
    Public Property Direccion() As System.Nullable(Of Short)
        Get
            Return Me._Direccion
        End Get
        Set
            ' The same Nullable value comparison as Kms: 3 over 3 or Nothing over Nothing raises
            ' nothing, while Nothing over 3 counts as a change.
            If (Me._Direccion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Direccion = value
                Me.SendPropertyChanged("Direccion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Orden", DbType:="SmallInt")> _
    Public Property Orden() As System.Nullable(Of Short)
        Get
            Return Me._Orden
        End Get
        Set
            If (Me._Orden.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Orden = value
                Me.SendPropertyChanged("Orden")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Categoria", DbType:="SmallInt")> _
    Public Property Categoria() As System.Nullable(Of Short)
        Get
            Return Me._Categoria
        End Get
        Set
            If (Me._Categoria.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Categoria = value
                Me.SendPropertyChanged("Categoria")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Recorrido", DbType:="VarChar(15)")> _
    Public Property Recorrido() As String
        Get
            Return Me._Recorrido
        End Get
        Set
            If (String.Equals(Me._Recorrido, value) = false) Then
                Me.SendPropertyChanging
                Me._Recorrido = value
                Me.SendPropertyChanged("Recorrido")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sentido", DbType:="SmallInt")> _
    Public Property Sentido() As System.Nullable(Of Short)
        Get
            Return Me._Sentido
        End Get
        Set
            If (Me._Sentido.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sentido = value
                Me.SendPropertyChanged("Sentido")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Juridiccion", DbType:="SmallInt")> _
    Public Property Juridiccion() As System.Nullable(Of Short)
        Get
            Return Me._Juridiccion
        End Get
        Set
            If (Me._Juridiccion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Juridiccion = value
                Me.SendPropertyChanged("Juridiccion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SeccionCambio", DbType:="SmallInt")> _
    Public Property SeccionCambio() As System.Nullable(Of Short)
        Get
            Return Me._SeccionCambio
        End Get
        Set
            If (Me._SeccionCambio.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SeccionCambio = value
                Me.SendPropertyChanged("SeccionCambio")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises only when something has subscribed; a tracking DataContext is a typical listener, and
    ''' it needs this call before the field changes so it can keep the original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' Builds a new args object on each call that carries the property name, so bound listeners can
    ''' refresh just that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class
