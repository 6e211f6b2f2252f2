' Maps each row of dbo.mQuedos to an instance for LINQ to SQL and reports changes through the
' PropertyChanging and PropertyChanged events. Each column lives in a private field that the
' ColumnAttribute names as Storage, so the data context reads and writes the field directly while
' callers go through the setters. A setter compares the new value with the field and, only when
' they differ, raises PropertyChanging, stores the value and raises PropertyChanged with the
' column's name. The class has no associations, so no setter touches another entity.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.mQuedos")>  _
Public Class mQuedos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _id As Integer
    
    Private _FechaLlamada As System.Nullable(Of Date)
    
    Private _Interno As System.Nullable(Of Integer)
    
    Private _LegajoChofer As System.Nullable(Of Integer)
    
    Private _TelefonoChofer As String
    
    Private _LegajoAuxiliador As System.Nullable(Of Integer)
    
    Private _OrdenAsistenciaGenerada As Byte
    
    Private _Motivo As String
    
    Private _IdCabecera As System.Nullable(Of Short)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity on insert, and AutoSync.OnInsert copies the generated
    ''' number back into _id, so a new instance holds 0 until it is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Assigning the value the field already holds raises neither event.
            If ((Me._id = value)  _
                        = false) Then
                ' PropertyChanging has to come before the field write so that a listener such as
                ' the change tracker sees the entity while the old value is still in place.
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FechaLlamada", DbType:="DateTime")>  _
    Public Property FechaLlamada() As System.Nullable(Of Date)
        Get
            Return Me._FechaLlamada
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, so assigning Nothing to an empty
            ' FechaLlamada raises nothing.
            If (Me._FechaLlamada.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._FechaLlamada = value
                Me.SendPropertyChanged("FechaLlamada")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Interno", DbType:="Int")>  _
    Public Property Interno() As System.Nullable(Of Integer)
        Get
            Return Me._Interno
        End Get
        Set
            ' Going from Nothing to 0 fails Equals, so both events fire even though 0 is the
            ' numeric default.
            If (Me._Interno.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Interno = value
                Me.SendPropertyChanged("Interno")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoChofer", DbType:="Int")>  _
    Public Property LegajoChofer() As System.Nullable(Of Integer)
        Get
            Return Me._LegajoChofer
        End Get
        Set
            If (Me._LegajoChofer.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._LegajoChofer = value
                Me.SendPropertyChanged("LegajoChofer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelefonoChofer", DbType:="VarChar(50)")>  _
    Public Property TelefonoChofer() As String
        Get
            Return Me._TelefonoChofer
        End Get
        Set
            ' Shared String.Equals is ordinal, case-sensitive and accepts Nothing, so "abc" to
            ' "ABC", or Nothing to an empty string, both count as changes and raise both events.
            If (String.Equals(Me._TelefonoChofer, value) = false) Then
                Me.SendPropertyChanging()
                Me._TelefonoChofer = value
                Me.SendPropertyChanged("TelefonoChofer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LegajoAuxiliador", DbType:="Int")>  _
    Public Property LegajoAuxiliador() As System.Nullable(Of Integer)
        Get
            Return Me._LegajoAuxiliador
        End Get
        Set
            If (Me._LegajoAuxiliador.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._LegajoAuxiliador = value
                Me.SendPropertyChanged("LegajoAuxiliador")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A non-nullable Byte matches TinyInt NOT NULL, so a new instance carries 0 and values range
    ''' from 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrdenAsistenciaGenerada", DbType:="TinyInt NOT NULL")>  _
    Public Property OrdenAsistenciaGenerada() As Byte
        Get
            Return Me._OrdenAsistenciaGenerada
        End Get
        Set
            If ((Me._OrdenAsistenciaGenerada = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._OrdenAsistenciaGenerada = value
                Me.SendPropertyChanged("OrdenAsistenciaGenerada")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not enforce the VarChar(25) length from DbType, and a longer string is
    ''' stored in the field as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Motivo", DbType:="VarChar(25)")>  _
    Public Property Motivo() As String
        Get
            Return Me._Motivo
        End Get
        Set
            If (String.Equals(Me._Motivo, value) = false) Then
                Me.SendPropertyChanging()
                Me._Motivo = value
                Me.SendPropertyChanged("Motivo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdCabecera", DbType:="SmallInt")>  _
    Public Property IdCabecera() As System.Nullable(Of Short)
        Get
            Return Me._IdCabecera
        End Get
        Set
            If (Me._IdCabecera.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._IdCabecera = value
                Me.SendPropertyChanged("IdCabecera")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate VB generates for the event and is Nothing
    ''' while no handler is attached; the method is Overridable so a subclass can change how
    ''' notification happens.
    ''' </summary>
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
    
    ''' <summary>
    ''' A single shared args object with an empty name serves every PropertyChanging call from every
    ''' instance, so listeners learn that the sender is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)
End Class
