' Maps the dbo.tEstadoReclamo table for LINQ to SQL as a lookup row with an integer key and one
' text column, with no associations or constructor. Each setter skips equal values and otherwise
' raises PropertyChanging, stores the value, then raises PropertyChanged.
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tEstadoReclamo")> _
Partial Public Class tEstadoReclamo
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single empty-name args object serves every pending change on every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idEstado As Integer

    Private _Estado As String

    ''' <summary>
    ''' This key is not database-generated, so it must be set before the row is inserted.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEstado", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property idEstado() As Integer
        Get
            Return Me._idEstado
        End Get
        Set
            If ((Me._idEstado = value) = false) Then
                Me.SendPropertyChanging()
                Me._idEstado = value
                Me.SendPropertyChanged("idEstado")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Estado", DbType:="VarChar(100)")>
    Public Property Estado() As String
        Get
            Return Me._Estado
        End Get
        Set
            ' The comparison is ordinal, so a case-only edit still counts as a change, and Nothing
            ' differs from an empty string.
            If (String.Equals(Me._Estado, value) = false) Then
                Me.SendPropertyChanging()
                Me._Estado = value
                Me.SendPropertyChanged("Estado")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Raising before the field changes lets a tracker snapshot the old value first.
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
