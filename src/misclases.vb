' Supplies short-date display formats for several groups of fields, and LINQ to SQL mappings for
' two database views of victims with vehicle or property damage. Each metadata class holds untyped
' fields that carry a DisplayFormat attribute, and the fields have no other content. The two view
' classes bind their auto-properties to view columns through Table and Column attributes. A query
' over them yields one object per row.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq.Mapping

Public Class pHeaderMetadata
    ''' <summary>
    ''' {0:d} is the current culture's short date pattern. ApplyFormatInEditMode makes edit controls
    ''' use that pattern as well, so the time part is not shown there either.
    ''' </summary>
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public FechaSiniestro
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public FechaParte
End Class
Public Class rRequisitosMetadata

End Class

Public Class pNotasMetadata
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public fecha
End Class
Public Class pNotasPreliminaresMetadata
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public fecha
End Class
Public Class novedadesMetadata
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public fecha
End Class
Public Class pTestigosMetadata

End Class
Public Class rDeclaracionMetadata
    <DisplayFormat(DataFormatString:="{0:d}", ApplyFormatInEditMode:=True)>
    Public fecha
End Class
''' <summary>
''' Column attributes give no Name, so LINQ to SQL matches each property to the view column of the
''' same name. Renaming a property breaks that match.
''' </summary>
<Table(Name:="dbo.vVictimsDamageVehicle")>
Public Class vVictimsDamageVehicle
    ''' <summary>
    ''' Storage names the auto-property's implicit backing field, which is the property name with an
    ''' underscore in front. Rows are written straight into that field, so Storage must change
    ''' whenever the property name does.
    ''' </summary>
    <Column(Storage:="_Name", DbType:="VarChar(50)")>
    Public Property Name As String

    <Column(Storage:="_LastName", DbType:="VarChar(50)")>
    Public Property LastName As String

    <Column(Storage:="_Address", DbType:="VarChar(50)")>
    Public Property Address As String

    <Column(Storage:="_Phone", DbType:="VarChar(30)")>
    Public Property Phone As String

    ''' <summary>
    ''' Only this column is Int NOT NULL, so it maps to a plain Integer. Every other value type here
    ''' is Nullable, so a NULL cell arrives as HasValue = False.
    ''' </summary>
    <Column(Storage:="_DocumentTypeId", DbType:="Int NOT NULL")>
    Public Property DocumentTypeId As Integer

    <Column(Storage:="_DocumentNumber", DbType:="BigInt")>
    Public Property DocumentNumber As Nullable(Of Long)

    <Column(Storage:="_BornDate", DbType:="Int")>
    Public Property BornDate As Nullable(Of Integer)

    <Column(Storage:="_Brand", DbType:="VarChar(30)")>
    Public Property Brand As String

    <Column(Storage:="_Domain", DbType:="VarChar(10)")>
    Public Property Domain As String

    <Column(Storage:="_Year", DbType:="Int")>
    Public Property Year As Nullable(Of Integer)

    <Column(Storage:="_VehicleTypeId", DbType:="Int")>
    Public Property VehicleTypeId As Nullable(Of Integer)

    <Column(Storage:="_InsurranceCompany", DbType:="VarChar(50)")>
    Public Property InsurranceCompany As String

    <Column(Storage:="_HasInsurance", DbType:="Bit")>
    Public Property HasInsurance As Nullable(Of Boolean)

    <Column(Storage:="_Policy", DbType:="VarChar(20)")>
    Public Property Policy As String

    <Column(Storage:="_License", DbType:="BigInt")>
    Public Property License As Nullable(Of Long)

    <Column(Storage:="_LicenseExpiration", DbType:="Int")>
    Public Property LicenseExpiration As Nullable(Of Integer)

    <Column(Storage:="_description", DbType:="VarChar(150)")>
    Public Property description As String

    ''' <summary>
    ''' SmallDateTime stores values to the minute, so seconds always read back as zero.
    ''' </summary>
    <Column(Storage:="_FechaParte", DbType:="SmallDateTime")>
    Public Property FechaParte As Nullable(Of Date)

    <Column(Storage:="_NroParteInterno", DbType:="Int")>
    Public Property NroParteInterno As Nullable(Of Integer)

    <Column(Storage:="_ImprimeParte", DbType:="Bit")>
    Public Property ImprimeParte As Nullable(Of Boolean)

End Class
<Table(Name:="dbo.vVictimsDamageProperty")>
Public Class vVictimsDamageProperty

    <Column(Storage:="_Name", DbType:="VarChar(50)")>
    Public Property Name As String

    <Column(Storage:="_LastName", DbType:="VarChar(50)")>
    Public Property LastName As String

    <Column(Storage:="_Address", DbType:="VarChar(50)")>
    Public Property Address As String

    <Column(Storage:="_Phone", DbType:="VarChar(30)")>
    Public Property Phone As String

    ''' <summary>
    ''' Unlike the vehicle view, DocumentTypeId is nullable here. DocumentNumber is an Int mapped to
    ''' Integer, so it holds at most 2147483647, against the Long of the vehicle view.
    ''' </summary>
    <Column(Storage:="_DocumentTypeId", DbType:="Int")>
    Public Property DocumentTypeId As Nullable(Of Integer)

    <Column(Storage:="_DocumentNumber", DbType:="Int")>
    Public Property DocumentNumber As Nullable(Of Integer)

    <Column(Storage:="_BornDate", DbType:="Int")>
    Public Property BornDate As Nullable(Of Integer)

    <Column(Storage:="_StolenLuggage", DbType:="Int")>
    Public Property StolenLuggage As Nullable(Of Integer)

    <Column(Storage:="_PropertyDescription", DbType:="VarChar(150)")>
    Public Property PropertyDescription As String

    ''' <summary>
    ''' Here description is an Int column, so it maps to Integer? rather than String. The free text
    ''' is held in PropertyDescription.
    ''' </summary>
    <Column(Storage:="_description", DbType:="Int")>
    Public Property description As Nullable(Of Integer)

    <Column(Storage:="_FechaParte", DbType:="SmallDateTime")>
    Public Property FechaParte As Nullable(Of Date)

    <Column(Storage:="_NroParteInterno", DbType:="Int")>
    Public Property NroParteInterno As Nullable(Of Integer)

End Class
