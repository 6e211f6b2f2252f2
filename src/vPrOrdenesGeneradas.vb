' Maps each row of dbo.vPrOrdenesGeneradas to an object with three column fields that LINQ to SQL
' fills directly through Storage. No key is declared, so the type serves queries only, and the
' setters merely skip assigning an unchanged value.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.vPrOrdenesGeneradas")> _
Public Class vPrOrdenesGeneradas
    
    Private _id As Integer
    
    Private _interno As System.Nullable(Of Short)
    
    Private _idAccion As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", DbType:="Int NOT NULL")>  _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' Plain = works for the non-nullable Integer. The nullable properties below use Equals
            ' so that Nothing compares as a value.
            If ((Me._id = value)  _
                        = false) Then
                Me._id = value
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idAccion", DbType:="SmallInt")>  _
    Public Property idAccion() As System.Nullable(Of Short)
        Get
            Return Me._idAccion
        End Get
        Set
            If (Me._idAccion.Equals(value) = false) Then
                Me._idAccion = value
            End If
        End Set
    End Property
End Class
