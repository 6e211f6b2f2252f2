' Maps each row of the dbo.tCalles table to an object that LINQ to SQL can load, track and save.
' Every settable property compares the new value with its backing field, and only when they differ
' does it call SendPropertyChanging, write the field, then call SendPropertyChanged. LINQ to SQL
' fills the private fields named by Storage directly when it reads rows, so loading raises no
' events. Later edits through the properties tell the change tracker that the entity is dirty.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tCalles")>
Public Class tCalles
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty name is reused for every PropertyChanging event.
    ''' The tracker only needs to know that some change is about to happen, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#Region "Propiedades asignables de la consulta."
    Private _idRegistro As Integer

    Private _CalleNro As System.Nullable(Of Integer)

    Private _CalleTipo As System.Nullable(Of Short)

    Private _CalleNombre As String

    Private _CalleGeoLatitud As System.Nullable(Of Decimal)

    Private _CalleGeoLongitud As System.Nullable(Of Decimal)

    Private _idLocalidad As System.Nullable(Of Short)
#End Region


    ''' <summary>
    ''' The database assigns this identity key. IsDbGenerated keeps it out of INSERT statements, and
    ''' AutoSync.OnInsert reads the new value back into _idRegistro once the insert succeeds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRegistro", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property idRegistro As Integer
        Get
            Return Me._idRegistro
        End Get
        Set(value As Integer)
            ' Setting the current value again raises no events, so the entity is not flagged as
            ' modified: assigning 7 when _idRegistro is already 7 does nothing.
            If ((Me._idRegistro = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._idRegistro = value
                Me.SendPropertyChanged("idRegistro")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalleNro", DbType:="Int")>
    Public Property CalleNro As System.Nullable(Of Integer)
        Get
            Return Me._CalleNro
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number, so going from Nothing to 0 still counts as a change.
            If (Me._CalleNro.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CalleNro = value
                Me.SendPropertyChanged("CalleNro")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalleTipo", DbType:="SmallInt")>
    Public Property CalleTipo As System.Nullable(Of Short)
        Get
            Return Me._CalleTipo
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._CalleTipo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CalleTipo = value
                Me.SendPropertyChanged("CalleTipo")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalleNombre", DbType:="VarChar(50)")>
    Public Property CalleNombre As String
        Get
            Return Me._CalleNombre
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally with case. Replacing "abc" with "Abc" raises both events, while
            ' replacing Nothing with Nothing raises none.
            If (System.String.Equals(Me._CalleNombre, value) = False) Then
                Me.SendPropertyChanging()
                Me._CalleNombre = value
                Me.SendPropertyChanged("CalleNombre")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalleGeoLatitud", DbType:="Decimal(18,0)")>
    Public Property CalleGeoLatitud As System.Nullable(Of Decimal)
        Get
            Return Me._CalleGeoLatitud
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._CalleGeoLatitud.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CalleGeoLatitud = value
                Me.SendPropertyChanged("CalleGeoLatitud")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CalleGeoLongitud", DbType:="Decimal(18,0)")>
    Public Property CalleGeoLongitud As System.Nullable(Of Decimal)
        Get
            Return Me._CalleGeoLongitud
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._CalleGeoLongitud.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CalleGeoLongitud = value
                Me.SendPropertyChanged("CalleGeoLongitud")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLocalidad", DbType:="SmallInt")>
    Public Property idLocalidad As System.Nullable(Of Short)
        Get
            Return Me._idLocalidad
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._idLocalidad.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._idLocalidad = value
                Me.SendPropertyChanged("idLocalidad")
            End If
        End Set
    End Property

#Region "Cabeceras que requieren las librerías IQueryable"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The tracker listens to PropertyChanging to snapshot the entity's original values before the
    ''' first edit, which is why each setter calls this before assigning the field. RaiseEvent does
    ''' nothing when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' The property name arrives as a string literal from each setter, so renaming a property
    ''' without updating its literal leaves listeners watching the old name. The check skips
    ''' allocating the argument object when nobody is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
