' Maps each row of dbo.vPrUltimasTareas to an object with six column fields, which LINQ to SQL
' fills by writing the Storage fields directly. With no member marked as a key, the type can be
' queried but not changed through a DataContext. Only idTipoTarea is non-nullable; the rest turn
' NULL into Nothing.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vPrUltimasTareas")> _
Public Class vPrUltimasTareas
    
    Private _interno As System.Nullable(Of Short)
    
    Private _id As System.Nullable(Of Integer)
    
    Private _fecha As System.Nullable(Of Date)
    
    Private _kmsCoche As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' BigInt maps to Long; Rank is read as supplied by the row and not computed in this class.
    ''' </summary>
    Private _Rank As System.Nullable(Of Long)
    
    ''' <summary>
    ''' Non-nullable because the column is declared Int NOT NULL; a NULL in that column cannot be
    ''' stored in this Integer when the row is materialized.
    ''' </summary>
    Private _idTipoTarea As Integer
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_interno", DbType:="SmallInt")>  _
    Public Property interno() As System.Nullable(Of Short)
        Get
            Return Me._interno
        End Get
        Set
            If (Me._interno.Equals(value) = false) Then
                Me._interno = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int")>  _
    Public Property id() As System.Nullable(Of Integer)
        Get
            Return Me._id
        End Get
        Set
            If (Me._id.Equals(value) = false) Then
                Me._id = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallDateTime values arrive with whole minutes only.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
    Public Property fecha() As System.Nullable(Of Date)
        Get
            Return Me._fecha
        End Get
        Set
            If (Me._fecha.Equals(value) = false) Then
                Me._fecha = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCoche", DbType:="Int")>  _
    Public Property kmsCoche() As System.Nullable(Of Integer)
        Get
            Return Me._kmsCoche
        End Get
        Set
            If (Me._kmsCoche.Equals(value) = false) Then
                Me._kmsCoche = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rank", DbType:="BigInt")>  _
    Public Property Rank() As System.Nullable(Of Long)
        Get
            Return Me._Rank
        End Get
        Set
            If (Me._Rank.Equals(value) = false) Then
                Me._Rank = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idTipoTarea", DbType:="Int NOT NULL")>  _
    Public Property idTipoTarea() As Integer
        Get
            Return Me._idTipoTarea
        End Get
        Set
            ' Plain = is enough because an Integer is never Nothing, unlike the Nullable fields
            ' above, which use Equals.
            If ((Me._idTipoTarea = value)  _
                        = false) Then
                Me._idTipoTarea = value
            End If
        End Set
    End Property
End Class
