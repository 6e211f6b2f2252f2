' Maps one row of the dbo.pTestigos table for LINQ to SQL: a person's first name, surname,
' document type and number, address, phone and four nullable yes/no flags, plus links to one
' pHeader and at most one rDeclaracion. Every setter compares the new value with the stored one
' and, only on a real change, raises PropertyChanging before the write and PropertyChanged after
' it, which is how the data context tracks edits. The pHeader association owns the idheader
' foreign key: assigning a header copies its Idheader, and once a header is loaded or assigned,
' writing idheader directly throws.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.pTestigos")>
<MetadataType(GetType(pTestigosMetadata))>
Public Class pTestigos : Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging
    ''' notification, so no allocation is made per change; the changing event never reports which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    Private _idregistro As Integer
    Private _idheader As System.Nullable(Of Integer)
    Private _NombreTestigo As String
    Private _ApellidoTestigo As String
    Private _TipoDoc As String
    Private _Documento As System.Nullable(Of Long)
    Private _Domicilio As String
    Private _Telefono As String
    Private _VerdaderoFalso As System.Nullable(Of Boolean)
    Private _Ubicable As System.Nullable(Of Boolean)
    Private _Creible As System.Nullable(Of Boolean)
    Private _ImprimeParte As System.Nullable(Of Boolean)
    ''' <summary>
    ''' EntityRef holds the related object and remembers whether it has ever been loaded or
    ''' assigned, which the association setters and the idheader guard rely on.
    ''' </summary>
    Private _rDeclaracion As EntityRef(Of rDeclaracion)
    Private _pHeader As EntityRef(Of pHeader)
    ''' <summary>
    ''' Surname first, then first name, joined by one space; for "Gomez" and "Ana" this gives "Gomez
    ''' Ana", and with both Nothing, VB concatenation yields a single space.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.ApellidoTestigo & " " & Me.NombreTestigo

    End Function
    Public Sub New()
        MyBase.New
        ' EntityRef is a structure, so this is its default value: no entity, and
        ' HasLoadedOrAssignedValue is False until a load or assignment happens.
        Me._rDeclaracion = CType(Nothing,EntityRef(Of rDeclaracion))
        Me._pHeader = CType(Nothing,EntityRef(Of pHeader))
    End Sub
    ''' <summary>
    ''' The database generates this identity key; AutoSync.OnInsert copies the generated value back
    ''' into _idregistro after insert, and the rDeclaracion association matches on it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idregistro", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property idregistro() As Integer
        Get
            Return Me._idregistro
        End Get
        Set
            If ((Me._idregistro = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._idregistro = value
                Me.SendPropertyChanged("idregistro")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idheader", DbType:="Int")>  _
    Public Property idheader() As System.Nullable(Of Integer)
        Get
            Return Me._idheader
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
            ' Nothing raises no events.
            If (Me._idheader.Equals(value) = false) Then
                ' Once a header object is loaded or assigned, the key may only change through the
                ' pHeader property, which keeps both values in step.
                If Me._pHeader.HasLoadedOrAssignedValue Then
                    Throw New  _
                        ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._idheader = value
                Me.SendPropertyChanged("idheader")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NombreTestigo", DbType:="VarChar(50)")>  _
    Public Property NombreTestigo() As String
        Get
            Return Me._NombreTestigo
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, but Nothing and "" count as
            ' different, so replacing Nothing with "" raises both events.
            If (String.Equals(Me._NombreTestigo, value) = false) Then
                Me.SendPropertyChanging
                Me._NombreTestigo = value
                Me.SendPropertyChanged("NombreTestigo")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApellidoTestigo", DbType:="VarChar(50)")>  _
    Public Property ApellidoTestigo() As String
        Get
            Return Me._ApellidoTestigo
        End Get
        Set
            If (String.Equals(Me._ApellidoTestigo, value) = false) Then
                Me.SendPropertyChanging
                Me._ApellidoTestigo = value
                Me.SendPropertyChanged("ApellidoTestigo")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TipoDoc", DbType:="VarChar(10)")>  _
    Public Property TipoDoc() As String
        Get
            Return Me._TipoDoc
        End Get
        Set
            If (String.Equals(Me._TipoDoc, value) = false) Then
                Me.SendPropertyChanging
                Me._TipoDoc = value
                Me.SendPropertyChanged("TipoDoc")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Documento", DbType:="BigInt")>  _
    Public Property Documento() As System.Nullable(Of Long)
        Get
            Return Me._Documento
        End Get
        Set
            If (Me._Documento.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Documento = value
                Me.SendPropertyChanged("Documento")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Domicilio", DbType:="VarChar(50)")>  _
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
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Telefono", DbType:="VarChar(30)")>  _
    Public Property Telefono() As String
        Get
            Return Me._Telefono
        End Get
        Set
            If (String.Equals(Me._Telefono, value) = false) Then
                Me.SendPropertyChanging
                Me._Telefono = value
                Me.SendPropertyChanged("Telefono")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This and the next three flags are Bit columns held as nullable Booleans, so each may be
    ''' True, False or unset.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VerdaderoFalso", DbType:="Bit")>  _
    Public Property VerdaderoFalso() As System.Nullable(Of Boolean)
        Get
            Return Me._VerdaderoFalso
        End Get
        Set
            If (Me._VerdaderoFalso.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._VerdaderoFalso = value
                Me.SendPropertyChanged("VerdaderoFalso")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ubicable", DbType:="Bit")>  _
    Public Property Ubicable() As System.Nullable(Of Boolean)
        Get
            Return Me._Ubicable
        End Get
        Set
            If (Me._Ubicable.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Ubicable = value
                Me.SendPropertyChanged("Ubicable")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creible", DbType:="Bit")>  _
    Public Property Creible() As System.Nullable(Of Boolean)
        Get
            Return Me._Creible
        End Get
        Set
            If (Me._Creible.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creible = value
                Me.SendPropertyChanged("Creible")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImprimeParte", DbType:="Bit")>  _
    Public Property ImprimeParte() As System.Nullable(Of Boolean)
        Get
            Return Me._ImprimeParte
        End Get
        Set
            If (Me._ImprimeParte.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ImprimeParte = value
                Me.SendPropertyChanged("ImprimeParte")
            End If
        End Set
    End Property
    ''' <summary>
    ''' One-to-one link with the key on the declaration side: its idTestigo refers to this row's
    ''' idregistro, so this entity holds no foreign key for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pTestigos_rDeclaracion", Storage:="_rDeclaracion", ThisKey:="idregistro", OtherKey:="idTestigo", IsUnique:=true, IsForeignKey:=false)>  _
    Public Property rDeclaracion() As rDeclaracion
        Get
            Return Me._rDeclaracion.Entity
        End Get
        Set
            Dim previousValue As rDeclaracion = Me._rDeclaracion.Entity
            ' The second test lets the first assignment go through even when it equals the current
            ' empty value, so assigning Nothing still marks the reference as assigned.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._rDeclaracion.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old declaration is detached first: this end is emptied, then its back
                ' reference to this witness is cleared, so neither side still points at the other.
                If (Not (previousValue) Is Nothing) Then
                    Me._rDeclaracion.Entity = Nothing
                    previousValue.pTestigos = Nothing
                End If
                Me._rDeclaracion.Entity = value
                ' Sets the back reference only for a real declaration; assigning Nothing leaves
                ' just the detach above.
                If (Object.Equals(value, Nothing) = false) Then
                    value.pTestigos = Me
                End If
                Me.SendPropertyChanged("rDeclaracion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Many witnesses per header; the foreign key is this row's idheader, and the database cascade
    ''' removes witnesses when their header is deleted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="pHeader_pTestigos", Storage:="_pHeader", ThisKey:="idheader", OtherKey:="Idheader", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
    Public Property pHeader() As pHeader
        Get
            Return Me._pHeader.Entity
        End Get
        Set
            Dim previousValue As pHeader = Me._pHeader.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._pHeader.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._pHeader.Entity = Nothing
                    ' Takes this witness out of the old header's pTestigos collection, so the
                    ' witness is never listed under two headers.
                    previousValue.pTestigos.Remove(Me)
                End If
                Me._pHeader.Entity = value
                If (Not (value) Is Nothing) Then
                    value.pTestigos.Add(Me)
                    ' The backing field is written rather than the idheader property, because the
                    ' property would now throw since _pHeader has an assigned value; a header with
                    ' Idheader 7 leaves _idheader at 7, and Nothing clears it.
                    Me._idheader = value.Idheader
                Else
                    Me._idheader = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("pHeader")
            End If
        End Set
    End Property
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' PropertyChangingEvent is the delegate VB generates behind the PropertyChanging event; it is
    ''' Nothing while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the changing event, this one names the property, for example "Telefono".
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
   ''' <summary>
   ''' True when a declaration is linked; the read goes through the rDeclaracion getter and its
   ''' EntityRef, so it can fetch the related row from the database on first access.
   ''' </summary>
   public ReadOnly Property tieneDeclaracion() As Boolean
   Get
      Return Not me.rDeclaracion Is Nothing
   End Get
End Property
End Class
