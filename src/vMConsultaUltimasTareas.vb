' Maps each row of the database view dbo.vMConsultaUltimasTareas onto an object that LINQ to SQL
' builds when a query over this class runs. The Table attribute names the view, and each Column
' attribute ties one property to a column. Storage names the private field, so loading a row
' writes the field directly and skips the setter. Every column except Origen is nullable, so value
' types are wrapped in Nullable and a database NULL arrives as Nothing. No member is marked as a
' primary key, so a DataContext treats these rows as read-only results rather than tracked
' entities.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.vMConsultaUltimasTareas")> _
Public Class vMConsultaUltimasTareas
	
	''' <summary>
	''' Field names must match the Storage strings in the Column attributes exactly, and renaming
	''' one without the other breaks the mapping at run time.
	''' </summary>
	Private _idOrden As System.Nullable(Of Integer)
	
	Private _nroCoche As System.Nullable(Of Short)
	
	Private _idCoche As System.Nullable(Of Short)
	
	Private _idEmpresa As System.Nullable(Of Short)
	
	Private _controlDias As System.Nullable(Of Boolean)
	
	Private _idtarea As System.Nullable(Of Short)
	
	Private _idRubro As System.Nullable(Of Short)
	
	Private _idLinea As System.Nullable(Of Short)
	
	Private _idCabecera As System.Nullable(Of Short)
	
	Private _fecha As System.Nullable(Of Date)
	
	Private _descripcion As String
	
	Private _fechaCierre As System.Nullable(Of Date)
	
	Private _kmsCierre As System.Nullable(Of Integer)
	
	Private _frecuencia As System.Nullable(Of Integer)
	
	Private _kmsactuales As System.Nullable(Of Integer)
	
	Private _kmspasados As System.Nullable(Of Integer)
	
	Private _fueraTolerancia As System.Nullable(Of Boolean)
	
	Private _Origen As String
	
	''' <summary>
	''' LINQ to SQL calls this public parameterless constructor to create an instance before it
	''' fills the fields from a row.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idOrden", DbType:="Int")>  _
	Public Property idOrden() As System.Nullable(Of Integer)
		Get
			Return Me._idOrden
		End Get
		Set
			' Nullable(Of T).Equals treats two empty values as equal and treats an empty value as
			' unequal to any number. Setting 5 over 5, or Nothing over Nothing, skips the
			' assignment, while Nothing over 5 stores it.
			If (Me._idOrden.Equals(value) = false) Then
				Me._idOrden = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_nroCoche", DbType:="SmallInt")>  _
	Public Property nroCoche() As System.Nullable(Of Short)
		Get
			Return Me._nroCoche
		End Get
		Set
			If (Me._nroCoche.Equals(value) = false) Then
				Me._nroCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCoche", DbType:="SmallInt")>  _
	Public Property idCoche() As System.Nullable(Of Short)
		Get
			Return Me._idCoche
		End Get
		Set
			If (Me._idCoche.Equals(value) = false) Then
				Me._idCoche = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEmpresa", DbType:="SmallInt")>  _
	Public Property idEmpresa() As System.Nullable(Of Short)
		Get
			Return Me._idEmpresa
		End Get
		Set
			If (Me._idEmpresa.Equals(value) = false) Then
				Me._idEmpresa = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_controlDias", DbType:="Bit")>  _
	Public Property controlDias() As System.Nullable(Of Boolean)
		Get
			Return Me._controlDias
		End Get
		Set
			If (Me._controlDias.Equals(value) = false) Then
				Me._controlDias = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idtarea", DbType:="SmallInt")>  _
	Public Property idtarea() As System.Nullable(Of Short)
		Get
			Return Me._idtarea
		End Get
		Set
			If (Me._idtarea.Equals(value) = false) Then
				Me._idtarea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idRubro", DbType:="SmallInt")>  _
	Public Property idRubro() As System.Nullable(Of Short)
		Get
			Return Me._idRubro
		End Get
		Set
			If (Me._idRubro.Equals(value) = false) Then
				Me._idRubro = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idLinea", DbType:="SmallInt")>  _
	Public Property idLinea() As System.Nullable(Of Short)
		Get
			Return Me._idLinea
		End Get
		Set
			If (Me._idLinea.Equals(value) = false) Then
				Me._idLinea = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCabecera", DbType:="SmallInt")>  _
	Public Property idCabecera() As System.Nullable(Of Short)
		Get
			Return Me._idCabecera
		End Get
		Set
			If (Me._idCabecera.Equals(value) = false) Then
				Me._idCabecera = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallDateTime keeps only whole minutes and has a narrower range than DateTime, so a Date
	''' with seconds or outside that range will not pass through the column unchanged.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_descripcion", DbType:="VarChar(100)")>  _
	Public Property descripcion() As String
		Get
			Return Me._descripcion
		End Get
		Set
			' The shared String.Equals compares ordinally and accepts Nothing on either side, so
			' changing "abc" to "ABC" stores the new text. The setter does not check the
			' 100-character column width.
			If (String.Equals(Me._descripcion, value) = false) Then
				Me._descripcion = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fechaCierre", DbType:="SmallDateTime")>  _
	Public Property fechaCierre() As System.Nullable(Of Date)
		Get
			Return Me._fechaCierre
		End Get
		Set
			If (Me._fechaCierre.Equals(value) = false) Then
				Me._fechaCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsCierre", DbType:="Int")>  _
	Public Property kmsCierre() As System.Nullable(Of Integer)
		Get
			Return Me._kmsCierre
		End Get
		Set
			If (Me._kmsCierre.Equals(value) = false) Then
				Me._kmsCierre = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_frecuencia", DbType:="Int")>  _
	Public Property frecuencia() As System.Nullable(Of Integer)
		Get
			Return Me._frecuencia
		End Get
		Set
			If (Me._frecuencia.Equals(value) = false) Then
				Me._frecuencia = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmsactuales", DbType:="Int")>  _
	Public Property kmsactuales() As System.Nullable(Of Integer)
		Get
			Return Me._kmsactuales
		End Get
		Set
			If (Me._kmsactuales.Equals(value) = false) Then
				Me._kmsactuales = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_kmspasados", DbType:="Int")>  _
	Public Property kmspasados() As System.Nullable(Of Integer)
		Get
			Return Me._kmspasados
		End Get
		Set
			If (Me._kmspasados.Equals(value) = false) Then
				Me._kmspasados = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' fueraTolerancia is a nullable Bit here but an Int NOT NULL in vMEstadoServicios, so code
	''' moving values between the two classes must convert them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fueraTolerancia", DbType:="Bit")>  _
	Public Property fueraTolerancia() As System.Nullable(Of Boolean)
		Get
			Return Me._fueraTolerancia
		End Get
		Set
			If (Me._fueraTolerancia.Equals(value) = false) Then
				Me._fueraTolerancia = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Origen is the only column declared NOT NULL with CanBeNull false, yet a newly constructed
	''' object still holds Nothing in _Origen until it is set or loaded from a row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Origen", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property Origen() As String
		Get
			Return Me._Origen
		End Get
		Set
			If (String.Equals(Me._Origen, value) = false) Then
				Me._Origen = value
			End If
		End Set
	End Property
End Class
