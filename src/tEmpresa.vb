' Maps one row of the dbo.tEmpresa table for LINQ to SQL, with the scalar columns in private
' fields and two child collections. The pHeader rows are joined through their Empresa column and
' the tLinea rows through their idEmpresa column. Each column setter follows one path: compare
' with the stored value, raise PropertyChanging, assign, then raise PropertyChanged with the
' property name, so a listener on the first event sees the object before the assignment. The
' constructor wires each EntitySet to attach and detach callbacks, and these keep the child's
' tEmpresa reference matching the collection as rows are added or removed.
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tEmpresa")> _
Partial Public Class tEmpresa
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every setter. Its empty property name tells PropertyChanging
    ''' listeners only that something on the object is about to change, and reusing one instance
    ''' avoids allocating new args on each assignment.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _idEmpresa As Integer

    Private _Nombre As String

    Private _Domicilio As String

    ''' <summary>
    ''' Nullable Short mirrors a nullable SmallInt column, so values range from -32768 to 32767, and
    ''' Nothing means no value is stored.
    ''' </summary>
    Private _CodPostal As System.Nullable(Of Short)

    Private _Localidad As String

    Private _Provincia As String

    Private _Telefonos As String

    Private _NroDeHabilitacion As System.Nullable(Of Integer)

    Private _NombreAbreviado As String

    Private _UserSeguro As String

    Private _PswSeguro As String

    Private _pHeader As System.Data.Linq.EntitySet(Of pHeader)

    Private _tLinea As System.Data.Linq.EntitySet(Of tLinea)

    Public Sub New()
        MyBase.New
        ' Both collections are built here and their setters only call Assign, so the fields are
        ' never replaced. Each Add on an EntitySet runs the attach delegate, and each Remove runs
        ' the detach delegate.
        Me._pHeader = New System.Data.Linq.EntitySet(Of pHeader)(AddressOf Me.attach_pHeader, AddressOf Me.detach_pHeader)
        Me._tLinea = New System.Data.Linq.EntitySet(Of tLinea)(AddressOf Me.attach_tLinea, AddressOf Me.detach_tLinea)
    End Sub

    ''' <summary>
    ''' This primary key has no IsDbGenerated, so the caller must assign a unique value before the
    ''' row is inserted. It is also the ThisKey of both associations below.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property idEmpresa() As Integer
        Get
            Return Me._idEmpresa
        End Get
        Set
            ' An equal value returns early, so reassigning the current key raises no events and
            ' gives a change tracker nothing to record.
            If ((Me._idEmpresa = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idEmpresa = value
                Me.SendPropertyChanged("idEmpresa")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Nombre", DbType:="VarChar(50)")> _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            ' Shared String.Equals treats two Nothing values as equal but Nothing and an empty
            ' string as different. It compares ordinally, so changing only letter case, for
            ' example from abc to ABC, still raises both events.
            If (String.Equals(Me._Nombre, value) = false) Then
                Me.SendPropertyChanging
                Me._Nombre = value
                Me.SendPropertyChanged("Nombre")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Domicilio", DbType:="VarChar(50)")> _
    Public Property Domicilio() As String
        Get
            Return Me._Domicilio
        End Get
        Set
            If (String.Equals(Me._Domicilio, value) = false) Then
                Me.SendPropertyChanging
                Me._Domicilio = value
                Me.SendPropertyChanged("Domicilio")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodPostal", DbType:="SmallInt")> _
    Public Property CodPostal() As System.Nullable(Of Short)
        Get
            Return Me._CodPostal
        End Get
        Set
            ' Nullable Equals is true when both values are Nothing or both hold the same number,
            ' so going from Nothing to 0 counts as a change.
            If (Me._CodPostal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CodPostal = value
                Me.SendPropertyChanged("CodPostal")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Localidad", DbType:="VarChar(50)")> _
    Public Property Localidad() As String
        Get
            Return Me._Localidad
        End Get
        Set
            If (String.Equals(Me._Localidad, value) = false) Then
                Me.SendPropertyChanging
                Me._Localidad = value
                Me.SendPropertyChanged("Localidad")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Provincia", DbType:="VarChar(25)")> _
    Public Property Provincia() As String
        Get
            Return Me._Provincia
        End Get
        Set
            If (String.Equals(Me._Provincia, value) = false) Then
                Me.SendPropertyChanging
                Me._Provincia = value
                Me.SendPropertyChanged("Provincia")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefonos", DbType:="VarChar(50)")> _
    Public Property Telefonos() As String
        Get
            Return Me._Telefonos
        End Get
        Set
            If (String.Equals(Me._Telefonos, value) = false) Then
                Me.SendPropertyChanging
                Me._Telefonos = value
                Me.SendPropertyChanged("Telefonos")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NroDeHabilitacion", DbType:="Int")> _
    Public Property NroDeHabilitacion() As System.Nullable(Of Integer)
        Get
            Return Me._NroDeHabilitacion
        End Get
        Set
            If (Me._NroDeHabilitacion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NroDeHabilitacion = value
                Me.SendPropertyChanged("NroDeHabilitacion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is fixed length, so SQL Server returns a two-letter value padded with a trailing
    ''' space. Assigning the unpadded text afterwards compares unequal and raises change events.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreAbreviado", DbType:="Char(3)")> _
    Public Property NombreAbreviado() As String
        Get
            Return Me._NombreAbreviado
        End Get
        Set
            If (String.Equals(Me._NombreAbreviado, value) = false) Then
                Me.SendPropertyChanging
                Me._NombreAbreviado = value
                Me.SendPropertyChanged("NombreAbreviado")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserSeguro", DbType:="VarChar(50)")> _
    Public Property UserSeguro() As String
        Get
            Return Me._UserSeguro
        End Get
        Set
            If (String.Equals(Me._UserSeguro, value) = false) Then
                Me.SendPropertyChanging
                Me._UserSeguro = value
                Me.SendPropertyChanged("UserSeguro")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PswSeguro", DbType:="VarChar(50)")> _
    Public Property PswSeguro() As String
        Get
            Return Me._PswSeguro
        End Get
        Set
            If (String.Equals(Me._PswSeguro, value) = false) Then
                Me.SendPropertyChanging
                Me._PswSeguro = value
                Me.SendPropertyChanged("PswSeguro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A pHeader child matches when its Empresa column equals this idEmpresa. Assign replaces the
    ''' contents of the existing collection instead of swapping the object, so the detach and attach
    ''' callbacks run for rows leaving and entering.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="tEmpresa_pHeader", Storage:="_pHeader", ThisKey:="idEmpresa", OtherKey:="Empresa")> _
    Public Property pHeader() As System.Data.Linq.EntitySet(Of pHeader)
        Get
            Return Me._pHeader
        End Get
        Set
            Me._pHeader.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Follows the pHeader pattern, but here the child's key column is also named idEmpresa.
    ''' </summary>
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="tEmpresa_tLinea", Storage:="_tLinea", ThisKey:="idEmpresa", OtherKey:="idEmpresa")> _
    Public Property tLinea() As System.Data.Linq.EntitySet(Of tLinea)
        Get
            Return Me._tLinea
        End Get
        Set
            Me._tLinea.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field VB creates for the event, and it stays
        ' Nothing until a handler subscribes.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Checking for subscribers first means no PropertyChangedEventArgs is allocated when
        ' nobody is listening.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a pHeader is added to the collection. The parent signals a change first, then the
    ''' child's back-reference is pointed here so both sides of the link agree.
    ''' </summary>
    Private Sub attach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging
        entity.tEmpresa = Me
    End Sub

    ''' <summary>
    ''' Runs on removal and clears the child's back-reference, so that child no longer points at
    ''' this row.
    ''' </summary>
    Private Sub detach_pHeader(ByVal entity As pHeader)
        Me.SendPropertyChanging
        entity.tEmpresa = Nothing
    End Sub

    ''' <summary>
    ''' These are the tLinea counterparts of the pHeader callbacks and keep the same order: signal
    ''' on this object first, then update the child.
    ''' </summary>
    Private Sub attach_tLinea(ByVal entity As tLinea)
        Me.SendPropertyChanging
        entity.tEmpresa = Me
    End Sub

    Private Sub detach_tLinea(ByVal entity As tLinea)
        Me.SendPropertyChanging
        entity.tEmpresa = Nothing
    End Sub
End Class
