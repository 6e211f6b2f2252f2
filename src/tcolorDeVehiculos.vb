' Maps dbo.tcolorDeVehiculos rows to objects whose two properties notify the LINQ to SQL change
' tracker before and after each real change. They use the same compare, notify, assign, notify
' pattern as the other mapped tables.
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tcolorDeVehiculos")>
Public Class tcolorDeVehiculos
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


#Region "Campos que el programador pude fijar su valor."
    Private _idcolor As Integer

    Private _colorDeVehiculos As String

#End Region

    ''' <summary>
    ''' Unlike the identity keys elsewhere, this key is not database generated, so the caller must
    ''' set idcolor before an insert. The primary key constraint rejects a second row with the same
    ''' value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idcolor", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property idcolor As Integer
        Get
            Return Me._idcolor
        End Get
        Set(value As Integer)
            If ((Me._idcolor = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idcolor = value
                Me.SendPropertyChanged("idcolor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_colorDeVehiculos", DbType:="VarChar(20)")>
    Public Property colorDeVehiculos As String
        Get
            Return Me._colorDeVehiculos
        End Get
        Set(value As String)
            ' String.Equals treats two Nothing values as equal, so clearing an already empty name
            ' raises no events.
            If (System.String.Equals(Me._colorDeVehiculos, value) = False) Then
                Me.SendPropertyChanging()
                Me._colorDeVehiculos = value
                Me.SendPropertyChanged("colorDeVehiculos")
            End If
        End Set
    End Property

#Region "Cabeceras para las librerías IQueryable"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Skips building the argument object when no handler is subscribed to PropertyChanged.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
