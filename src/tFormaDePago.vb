' Maps the dbo.tFormaDePago table for LINQ to SQL: an identity key, one text column, and the
' rNovedades rows linked to it. Setters raise the changing and changed events around each real
' change. The EntitySet callbacks keep each child's tFormaDePago reference matching the
' collection.
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tFormaDePago")> _
Partial Public Class tFormaDePago
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name args tell listeners only that some property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idFormaPago As Integer

    Private _formaPago As String

    Private _rNovedades As System.Data.Linq.EntitySet(Of rNovedades)

    Public Sub New()
        MyBase.New
        Me._rNovedades = New System.Data.Linq.EntitySet(Of rNovedades)(AddressOf Me.attach_rNovedades, AddressOf Me.detach_rNovedades)
    End Sub

    ''' <summary>
    ''' The database assigns this key. It reads 0 on a new object until the insert is submitted,
    ''' after which AutoSync OnInsert writes the generated value back here.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idFormaPago", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property idFormaPago() As Integer
        Get
            Return Me._idFormaPago
        End Get
        Set
            ' Equal values return early, so no events fire and nothing is marked changed.
            If ((Me._idFormaPago = value) = false) Then
                Me.SendPropertyChanging
                Me._idFormaPago = value
                Me.SendPropertyChanged("idFormaPago")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_formaPago", DbType:="VarChar(100)")> _
    Public Property formaPago() As String
        Get
            Return Me._formaPago
        End Get
        Set
            If (String.Equals(Me._formaPago, value) = false) Then
                Me.SendPropertyChanging
                Me._formaPago = value
                Me.SendPropertyChanged("formaPago")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The key names differ on each side: this side's idFormaPago is matched against the
    ''' idFormaDePago column on rNovedades. Assign reuses the existing collection and runs the
    ''' callbacks for each row.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="tFormaDePago_rNovedades", Storage:="_rNovedades", ThisKey:="idFormaPago", OtherKey:="idFormaDePago")> _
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
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs on each add. The parent signals first, then the child's back-reference is set to this
    ''' row.
    ''' </summary>
    Private Sub attach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tFormaDePago = Me
    End Sub

    ''' <summary>
    ''' Runs on each removal and clears the child's back-reference, keeping both ends consistent.
    ''' </summary>
    Private Sub detach_rNovedades(ByVal entity As rNovedades)
        Me.SendPropertyChanging
        entity.tFormaDePago = Nothing
    End Sub
End Class
