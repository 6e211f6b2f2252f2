' Maps one row of dbo.rDeclaracion for LINQ to SQL, keyed by idTestigo alone, with a declaration
' text, an optional date and a doc string. It links to two parents: a pHeader through the nullable
' idParte and a pTestigos through idTestigo. Setters follow the same order of compare,
' PropertyChanging, write and PropertyChanged, and each foreign-key setter refuses changes once
' its reference holds a value. The pHeader link joins a collection on the parent, whereas the
' pTestigos link sets a single back-reference, so each pTestigos points back to one declaration. A
' read-only idHeader text exposes the parent key for display.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.rDeclaracion")>
<MetadataType(GetType(rDeclaracionMetadata))>
Public Class rDeclaracion
    Implements INotifyPropertyChanged, INotifyPropertyChanging

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _idTestigo As Integer

    ''' <summary>
    ''' Nullable so a declaration may have no pHeader; it mirrors that parent's Idheader.
    ''' </summary>
    Private _idParte As System.Nullable(Of Integer)

    Private _declaracion As String

    Private _fecha As System.Nullable(Of Date)

    Private _doc As String

    Private _pHeader As EntityRef(Of pHeader)

    Private _pTestigos As EntityRef(Of pTestigos)

    Public Sub New()
        _pHeader = New EntityRef(Of pHeader)
        _pTestigos = New EntityRef(Of pTestigos)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTestigo", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property idTestigo() As Integer
        Get
            Return Me._idTestigo
        End Get
        Set(ByVal value As Integer)
            If ((Me._idTestigo = value) = False) Then
                ' A loaded or assigned pTestigos fixes the key, so this throws; change the key
                ' through the pTestigos property instead.
                If Me._pTestigos.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idTestigo = value
                Me.SendPropertyChanged("idTestigo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idParte", DbType:="Int")>
    Public Property idParte() As System.Nullable(Of Integer)
        Get
            Return Me._idParte
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number, so changing Nothing to 5 raises events but Nothing to Nothing does
            ' not.
            If (Me._idParte.Equals(value) = False) Then
                If Me._pHeader.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._idParte = value
                Me.SendPropertyChanged("idParte")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_declaracion", DbType:="VarChar(8000)")>
    Public Property declaracion() As String
        Get
            Return Me._declaracion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._declaracion, value) = False) Then
                Me.SendPropertyChanging()
                Me._declaracion = value
                Me.SendPropertyChanged("declaracion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fecha.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fecha = value
                Me.SendPropertyChanged("fecha")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_doc", DbType:="VarChar(100)")>
    Public Property doc() As String
        Get
            Return Me._doc
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._doc, value) = False) Then
                Me.SendPropertyChanging()
                Me._doc = value
                Me.SendPropertyChanged("doc")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_rDeclaracion", Storage:="_pHeader", ThisKey:="idParte", OtherKey:="Idheader", IsForeignKey:=True)>
    Public Property pHeader() As pHeader
        Get
            Return Me._pHeader.Entity
        End Get
        Set(ByVal value As pHeader)
            Dim previousValue As pHeader = Me._pHeader.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._pHeader.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Leave the old header first: clear this side, then drop the row from that
                    ' header's rDeclaracion collection.
                    Me._pHeader.Entity = Nothing
                    previousValue.rDeclaracion.Remove(Me)
                End If
                Me._pHeader.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rDeclaracion.Add(Me)
                    ' Set through the field because the idParte guard would throw now that the
                    ' reference holds a value.
                    Me._idParte = value.Idheader
                Else
                    ' Here Nothing makes idParte an empty Nullable, so no header key remains.
                    Me._idParte = Nothing
                End If
                Me.SendPropertyChanged("pHeader")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pTestigos_rDeclaracion", Storage:="_pTestigos", ThisKey:="idTestigo", OtherKey:="idregistro", IsForeignKey:=True)>
    Public Property pTestigos() As pTestigos
        Get
            Return Me._pTestigos.Entity
        End Get
        Set(ByVal value As pTestigos)
            Dim previousValue As pTestigos = Me._pTestigos.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._pTestigos.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' A pTestigos keeps one rDeclaracion rather than a list, so after this side is
                ' cleared the old one is released by setting its reference to Nothing.
                If (Not (previousValue) Is Nothing) Then
                    Me._pTestigos.Entity = Nothing
                    previousValue.rDeclaracion = Nothing
                End If
                Me._pTestigos.Entity = value
                If (Not (value) Is Nothing) Then
                    value.rDeclaracion = Me
                    ' Copies idregistro into the primary key, so reassigning pTestigos also
                    ' changes this row's identity; for example, idregistro 12 makes idTestigo 12.
                    Me._idTestigo = value.idregistro
                Else
                    ' For this Integer key Nothing means 0, unlike idParte above.
                    Me._idTestigo = Nothing
                End If
                Me.SendPropertyChanged("pTestigos")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub


    ''' <summary>
    ''' Not a mapped column, so it is not stored, and scaffolding shows it as text. Reading it goes
    ''' through pHeader and needs a header to be set, since Idheader is read from it; a header with
    ''' Idheader 42 yields "42".
    ''' </summary>
    <ScaffoldColumn(True), UIHint("Text")>
    Public ReadOnly Property idHeader As String
        Get
            Return CStr(Me.pHeader.Idheader)
        End Get

    End Property
End Class
