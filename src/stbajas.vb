' Maps one row of dbo.stBajas to a LINQ to SQL entity, with scalar column properties and four
' EntityRef associations whose setters keep the foreign-key field and the related entity's stBajas
' collection in step. Each setter acts only on a real change, raising PropertyChanging before the
' write and PropertyChanged after it. Once an association has been loaded or assigned, its
' foreign-key column can no longer be set directly, so the association property must be used
' instead. Deposito and idDeposito resolve a stDepositos entry by checking the links in a fixed
' order: idCambioCubiertas, then idEnvioCubiertas, then the stPartidas row, which is queried
' through a new LegalesDataContext.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.stBajas")>  _
Public Class stBajas
	    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name serves every changing notification, so
	''' PropertyChanging listeners are never told which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
		Private _id As Integer
		
		Private _fecha As System.Nullable(Of Date)
		
		Private _idCubierta As System.Nullable(Of Integer)
		
		Private _idMotivo As System.Nullable(Of Byte)
		
		Private _confirmada As System.Nullable(Of Boolean)
		
		Private _idCambioCubiertas As System.Nullable(Of Integer)
		
		Private _idEnvioCubiertas As System.Nullable(Of Integer)
		
		Private _bajaXerror As System.Nullable(Of Boolean)
		
		''' <summary>
		''' Each EntityRef holds one related row. Its HasLoadedOrAssignedValue flag decides whether
		''' the matching foreign-key setter is allowed to run.
		''' </summary>
		Private _stCambioCubiertas As System.Data.Linq.EntityRef(Of stCambioCubiertas)
		
		Private _stEnvioCubiertas As System.Data.Linq.EntityRef(Of stEnvioCubiertas)
		
		Private _stMotivosBaja As System.Data.Linq.EntityRef(Of stMotivosBaja)
		
		Private _stPartidas As System.Data.Linq.EntityRef(Of stPartidas)
		
		''' <summary>
		''' Every EntityRef is created empty here, so each getter works from the start and returns
		''' Nothing until a value is loaded or assigned.
		''' </summary>
		Public Sub New()
			MyBase.New
			Me._stCambioCubiertas = New System.Data.Linq.EntityRef(Of stCambioCubiertas)
			Me._stEnvioCubiertas = New System.Data.Linq.EntityRef(Of stEnvioCubiertas)
			Me._stMotivosBaja = New System.Data.Linq.EntityRef(Of stMotivosBaja)
			Me._stPartidas = New System.Data.Linq.EntityRef(Of stPartidas)
		End Sub
		
		''' <summary>
		''' The key is generated by the database (IDENTITY), and AutoSync.OnInsert copies the
		''' generated value back into _id after an insert.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
		Public Property id() As Integer
			Get
				Return Me._id
			End Get
			Set
				If ((Me._id = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._id = value
					Me.SendPropertyChanged("id")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fecha", DbType:="SmallDateTime")>  _
		Public Property fecha() As System.Nullable(Of Date)
			Get
				Return Me._fecha
			End Get
			Set
				' Nullable Equals treats two Nothing values as equal, so setting Nothing twice
				' raises no events.
				If (Me._fecha.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._fecha = value
					Me.SendPropertyChanged("fecha")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCubierta", DbType:="Int")>  _
		Public Property idCubierta() As System.Nullable(Of Integer)
			Get
				Return Me._idCubierta
			End Get
			Set
				If (Me._idCubierta.Equals(value) = false) Then
					' Changing idCubierta after stPartidas is loaded or assigned would leave the
					' key and the entity out of step, so the setter throws before touching any
					' state.
					If Me._stPartidas.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
					End If
					Me.SendPropertyChanging
					Me._idCubierta = value
					Me.SendPropertyChanged("idCubierta")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idMotivo", DbType:="TinyInt")>  _
		Public Property idMotivo() As System.Nullable(Of Byte)
			Get
				Return Me._idMotivo
			End Get
			Set
				If (Me._idMotivo.Equals(value) = false) Then
					' The same guard as idCubierta, tied to the stMotivosBaja reference.
					If Me._stMotivosBaja.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
					End If
					Me.SendPropertyChanging
					Me._idMotivo = value
					Me.SendPropertyChanged("idMotivo")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_confirmada", DbType:="Bit")>  _
		Public Property confirmada() As System.Nullable(Of Boolean)
			Get
				Return Me._confirmada
			End Get
			Set
				If (Me._confirmada.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._confirmada = value
					Me.SendPropertyChanged("confirmada")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idCambioCubiertas", DbType:="Int")>  _
		Public Property idCambioCubiertas() As System.Nullable(Of Integer)
			Get
				Return Me._idCambioCubiertas
			End Get
			Set
				If (Me._idCambioCubiertas.Equals(value) = false) Then
					' The same guard, tied to the stCambioCubiertas reference.
					If Me._stCambioCubiertas.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
					End If
					Me.SendPropertyChanging
					Me._idCambioCubiertas = value
					Me.SendPropertyChanged("idCambioCubiertas")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_idEnvioCubiertas", DbType:="Int")>  _
		Public Property idEnvioCubiertas() As System.Nullable(Of Integer)
			Get
				Return Me._idEnvioCubiertas
			End Get
			Set
				If (Me._idEnvioCubiertas.Equals(value) = false) Then
					' The same guard, tied to the stEnvioCubiertas reference.
					If Me._stEnvioCubiertas.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
					End If
					Me.SendPropertyChanging
					Me._idEnvioCubiertas = value
					Me.SendPropertyChanged("idEnvioCubiertas")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bajaXerror", DbType:="Bit")>  _
		Public Property bajaXerror() As System.Nullable(Of Boolean)
			Get
				Return Me._bajaXerror
			End Get
			Set
				If (Me._bajaXerror.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._bajaXerror = value
					Me.SendPropertyChanged("bajaXerror")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stCambioCubiertas_stBajas", Storage:="_stCambioCubiertas", ThisKey:="idCambioCubiertas", OtherKey:="id", IsForeignKey:=true)>  _
		Public Property stCambioCubiertas() As stCambioCubiertas
			Get
				Return Me._stCambioCubiertas.Entity
			End Get
			Set
				Dim previousValue As stCambioCubiertas = Me._stCambioCubiertas.Entity
				' The setter also runs when the reference has never been loaded or assigned, even
				' if value equals the current Entity. That marks the reference as assigned, so
				' assigning Nothing at that point also clears the key.
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._stCambioCubiertas.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					' The old parent is cleared and removed from its stBajas collection before the
					' new one is set and added, so this row is listed under only one
					' stCambioCubiertas.
					If (Not (previousValue) Is Nothing) Then
						Me._stCambioCubiertas.Entity = Nothing
						previousValue.stBajas.Remove(Me)
					End If
					Me._stCambioCubiertas.Entity = value
					If (Not (value) Is Nothing) Then
						value.stBajas.Add(Me)
						' The backing field is written directly because the idCambioCubiertas
						' setter would now throw, since the reference has just been assigned.
						Me._idCambioCubiertas = value.id
					Else
						Me._idCambioCubiertas = CType(Nothing,Integer?)
					End If
					Me.SendPropertyChanged("stCambioCubiertas")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stEnvioCubiertas_stBajas", Storage:="_stEnvioCubiertas", ThisKey:="idEnvioCubiertas", OtherKey:="id", IsForeignKey:=true)>  _
		Public Property stEnvioCubiertas() As stEnvioCubiertas
			Get
				Return Me._stEnvioCubiertas.Entity
			End Get
			Set
				Dim previousValue As stEnvioCubiertas = Me._stEnvioCubiertas.Entity
				' The same two-way sync as stCambioCubiertas, here keeping idEnvioCubiertas in
				' step.
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._stEnvioCubiertas.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If (Not (previousValue) Is Nothing) Then
						Me._stEnvioCubiertas.Entity = Nothing
						previousValue.stBajas.Remove(Me)
					End If
					Me._stEnvioCubiertas.Entity = value
					If (Not (value) Is Nothing) Then
						value.stBajas.Add(Me)
						Me._idEnvioCubiertas = value.id
					Else
						Me._idEnvioCubiertas = CType(Nothing,Integer?)
					End If
					Me.SendPropertyChanged("stEnvioCubiertas")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stMotivosBaja_stBajas", Storage:="_stMotivosBaja", ThisKey:="idMotivo", OtherKey:="id", IsForeignKey:=true)>  _
		Public Property stMotivosBaja() As stMotivosBaja
			Get
				Return Me._stMotivosBaja.Entity
			End Get
			Set
				Dim previousValue As stMotivosBaja = Me._stMotivosBaja.Entity
				' The same pattern for stMotivosBaja, whose key idMotivo is a nullable Byte
				' matching the TinyInt column.
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._stMotivosBaja.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If (Not (previousValue) Is Nothing) Then
						Me._stMotivosBaja.Entity = Nothing
						previousValue.stBajas.Remove(Me)
					End If
					Me._stMotivosBaja.Entity = value
					If (Not (value) Is Nothing) Then
						value.stBajas.Add(Me)
						Me._idMotivo = value.id
					Else
						Me._idMotivo = CType(Nothing,Byte?)
					End If
					Me.SendPropertyChanged("stMotivosBaja")
				End If
				
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="stPartidas_stBajas", Storage:="_stPartidas", ThisKey:="idCubierta", OtherKey:="id", IsForeignKey:=true)>  _
		Public Property stPartidas() As stPartidas
			Get
				Return Me._stPartidas.Entity
			End Get
			Set
				Dim previousValue As stPartidas = Me._stPartidas.Entity
				' The same pattern for stPartidas, which is linked through idCubierta.
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._stPartidas.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If (Not (previousValue) Is Nothing) Then
						Me._stPartidas.Entity = Nothing
						previousValue.stBajas.Remove(Me)
					End If
					Me._stPartidas.Entity = value
					If (Not (value) Is Nothing) Then
						value.stBajas.Add(Me)
						Me._idCubierta = value.id
					Else
						Me._idCubierta = CType(Nothing,Integer?)
					End If
					Me.SendPropertyChanged("stPartidas")
				End If
				
			End Set
		End Property
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' The event is raised only when there are subscribers, always with the shared empty-name
		''' args.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			If ((Me.PropertyChangingEvent Is Nothing)  _
						= false) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
			
		End Sub
		
		''' <summary>
		''' A new PropertyChangedEventArgs is created on each call, carrying the name passed in.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If ((Me.PropertyChangedEvent Is Nothing)  _
						= false) Then
				RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
			End If
			
		End Sub

    Public ReadOnly Property Deposito As String
        Get
            ' Any exception from the navigation chains or queries below, such as a Nothing link or
            ' a FirstOrDefault that finds no row, is caught and turned into an empty string.
            Try
                ' A Nothing key makes the comparison Nothing, which If treats as False. For
                ' example, with idCambioCubiertas = 5 this branch runs, and with 0 or Nothing the
                ' code falls through.
                If (Me.idCambioCubiertas > 0) Then
                    Return Me.stCambioCubiertas.stOrdenGomeriaDetalle.stOrdenGomeria.stDepositos.Deposito
                ElseIf Me.idEnvioCubiertas.HasValue Then
                    Return Me.stEnvioCubiertas.stCambioCubiertas.stOrdenGomeriaDetalle.stOrdenGomeria.stDepositos.Deposito
                Else
                    ' A new context is created on every call, so each read of Deposito in this
                    ' branch runs fresh database queries.
                    Dim LQ As New tellaZo.LegalesDataContext
                    ' stPartidas.where selects how idWhere is read: "d" takes it as an idDeposito
                    ' directly, and "b" takes it as an mCoches id.
                    If Me.stPartidas.where = "d" Then

                        Return (From r In LQ.stDepositos Where r.idDeposito = Me.stPartidas.idWhere).FirstOrDefault.Deposito
                    ElseIf Me.stPartidas.where = "b" Then
                        ' For "b", two lookups reach the depot: the mCoches row gives idCabecera,
                        ' and the tDepositoCabecera row with that idCabecera gives idDeposito.
                        Dim oCoche = (From r In LQ.mCoches Where r.id = Me.stPartidas.idWhere).FirstOrDefault
                        Dim cabe = (From r In LQ.tDepositoCabecera Where r.idCabecera = oCoche.idCabecera).FirstOrDefault

                        Return (From r In LQ.stDepositos Where r.idDeposito = cabe.idDeposito).FirstOrDefault.Deposito

                    Else
                        ' Any where value other than "d" or "b" yields an empty string.
                        Return ""
                    End If

                End If
            Catch ex As Exception
                Return ""
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Follows the same branch order as Deposito but returns the id, with -1 when nothing matches
    ''' or any step throws.
    ''' </summary>
    Public ReadOnly Property idDeposito As Integer
		Get
            Try
                If (Me.idCambioCubiertas > 0) Then
                    Return Me.stCambioCubiertas.stOrdenGomeriaDetalle.stOrdenGomeria.idDeposito
                ElseIf Me.idEnvioCubiertas.HasValue Then
                    Return Me.stEnvioCubiertas.stCambioCubiertas.stOrdenGomeriaDetalle.stOrdenGomeria.idDeposito
                Else
                    Dim LQ As New tellaZo.LegalesDataContext
                    If Me.stPartidas.where = "d" Then

                        ' Here idWhere is returned as-is, with no check that an stDepositos row
                        ' exists.
                        Return Me.stPartidas.idWhere
                    ElseIf Me.stPartidas.where = "b" Then
                        ' The same two-step lookup through mCoches and tDepositoCabecera as in
                        ' Deposito.
                        Dim oCoche = (From r In LQ.mCoches Where r.id = Me.stPartidas.idWhere).FirstOrDefault
                        Dim cabe = (From r In LQ.tDepositoCabecera Where r.idCabecera = oCoche.idCabecera).FirstOrDefault

                        Return cabe.idDeposito
                    Else
                        ' Any where value other than "d" or "b" yields -1.
                        Return -1
                    End If
                End If
            Catch ex As Exception
                Return -1
            End Try
        End Get
	End Property

End Class
