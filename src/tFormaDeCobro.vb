' Maps the dbo.tFormaDeCobro table for LINQ to SQL: an identity key, one text column, and the
' rNovedades rows that reference it through their idFormaDeCobro column. Setters raise
' PropertyChanging before storing and PropertyChanged after, and only when the value actually
' differs. The EntitySet callbacks keep each child's tFormaDeCobro reference matching the
' collection.
Imports System.ComponentModel
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tFormaDeCobro")> _
Partial Public Class tFormaDeCobro
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name, reused for every pending change on every
    ''' instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idFormaDeCobro As Integer

    Private _FormaDeCobro As String

    Private _rNovedades As System.Data.Linq.EntitySet(Of rNovedades)

    Public Sub New()
        MyBase.New
        ' Created up front so the collection can be used on a new object. Adds and removes go
        ' through the two callbacks below.
        Me._rNovedades = New System.Data.Linq.EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
    End Sub

    ''' <summary>
    ''' IDENTITY with IsDbGenerated means the database picks the key. A new object keeps 0 until the
    ''' insert is submitted, and AutoSync OnInsert then copies the generated value back into this
    ''' field.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idFormaDeCobro", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property idFormaDeCobro() As Integer
        Get
            Return Me._idFormaDeCobro
        End Get
        Set
            If ((Me._idFormaDeCobro = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._idFormaDeCobro = value
                Me.SendPropertyChanged("idFormaDeCobro")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormaDeCobro", DbType:="VarChar(100)")> _
    Public Property FormaDeCobro() As String
        Get
            Return Me._FormaDeCobro
        End Get
        Set
            If (String.Equals(Me._FormaDeCobro, value) = false) Then
                Me.SendPropertyChanging
                Me._FormaDeCobro = value
                Me.SendPropertyChanged("FormaDeCobro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Child rows match on their own idFormaDeCobro. Assign replaces the contents rather than the
    ''' collection object.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="tFormaDeCobro_rNovedades", Storage:="_rNovedades", ThisKey:="idFormaDeCobro", OtherKey:="idFormaDeCobro")> _
    Public Property rNovedades() As System.Data.Linq.EntitySet(Of rNovedades)
        Get
            Return Me._rNovedades
        End Get
        Set
            Me._rNovedades.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Signals on the parent first, then points the added child at this row.
    ''' </summary>
    Private Sub attach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tFormaDeCobro = Me
    End Sub

    ''' <summary>
    ''' Mirrors attach by clearing the removed child's reference, again after signalling.
    ''' </summary>
    Private Sub detach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tFormaDeCobro = Nothing
    End Sub
End Class
