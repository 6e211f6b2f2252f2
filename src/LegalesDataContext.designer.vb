Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="Legales")>  _
Public Class LegalesDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.LegalesConnectionString1, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property mChasis() As System.Data.Linq.Table(Of mChasis)
		Get
			Return Me.GetTable(Of mChasis)
		End Get
	End Property
	
	Public ReadOnly Property tVehiculoTipo() As System.Data.Linq.Table(Of tVehiculoTipo)
		Get
			Return Me.GetTable(Of tVehiculoTipo)
		End Get
	End Property
	
	Public ReadOnly Property mCheckList() As System.Data.Linq.Table(Of mCheckList)
		Get
			Return Me.GetTable(Of mCheckList)
		End Get
	End Property
	
	Public ReadOnly Property mCoches() As System.Data.Linq.Table(Of mCoches)
		Get
			Return Me.GetTable(Of mCoches)
		End Get
	End Property
	
	Public ReadOnly Property mComponentes() As System.Data.Linq.Table(Of mComponentes)
		Get
			Return Me.GetTable(Of mComponentes)
		End Get
	End Property
	
	Public ReadOnly Property mConjuntos() As System.Data.Linq.Table(Of mConjuntos)
		Get
			Return Me.GetTable(Of mConjuntos)
		End Get
	End Property
	
	Public ReadOnly Property mCorrectivo() As System.Data.Linq.Table(Of mCorrectivo)
		Get
			Return Me.GetTable(Of mCorrectivo)
		End Get
	End Property
	
	Public ReadOnly Property mCorrectivoDetalle() As System.Data.Linq.Table(Of mCorrectivoDetalle)
		Get
			Return Me.GetTable(Of mCorrectivoDetalle)
		End Get
	End Property
	
	Public ReadOnly Property mDetalleTecnico() As System.Data.Linq.Table(Of mDetalleTecnico)
		Get
			Return Me.GetTable(Of mDetalleTecnico)
		End Get
	End Property
	
	Public ReadOnly Property mEstadoOrdenAsistencia() As System.Data.Linq.Table(Of mEstadoOrdenAsistencia)
		Get
			Return Me.GetTable(Of mEstadoOrdenAsistencia)
		End Get
	End Property
	
	Public ReadOnly Property mInterrupciones() As System.Data.Linq.Table(Of mInterrupciones)
		Get
			Return Me.GetTable(Of mInterrupciones)
		End Get
	End Property
	
	Public ReadOnly Property mMotivosInterrupcionDescarte() As System.Data.Linq.Table(Of mMotivosInterrupcionDescarte)
		Get
			Return Me.GetTable(Of mMotivosInterrupcionDescarte)
		End Get
	End Property
	
	Public ReadOnly Property mOrden() As System.Data.Linq.Table(Of mOrden)
		Get
			Return Me.GetTable(Of mOrden)
		End Get
	End Property
	
	Public ReadOnly Property mOrdenAsistencia() As System.Data.Linq.Table(Of mOrdenAsistencia)
		Get
			Return Me.GetTable(Of mOrdenAsistencia)
		End Get
	End Property
	
	Public ReadOnly Property mOrdenDetalle() As System.Data.Linq.Table(Of mOrdenDetalle)
		Get
			Return Me.GetTable(Of mOrdenDetalle)
		End Get
	End Property
	
	Public ReadOnly Property mPerfiles() As System.Data.Linq.Table(Of mPerfiles)
		Get
			Return Me.GetTable(Of mPerfiles)
		End Get
	End Property
	
	Public ReadOnly Property mProximosServicios() As System.Data.Linq.Table(Of mProximosServicios)
		Get
			Return Me.GetTable(Of mProximosServicios)
		End Get
	End Property
	
	Public ReadOnly Property mQuedos() As System.Data.Linq.Table(Of mQuedos)
		Get
			Return Me.GetTable(Of mQuedos)
		End Get
	End Property
	
	Public ReadOnly Property mRubros() As System.Data.Linq.Table(Of mRubros)
		Get
			Return Me.GetTable(Of mRubros)
		End Get
	End Property
	
	Public ReadOnly Property mSistemas() As System.Data.Linq.Table(Of mSistemas)
		Get
			Return Me.GetTable(Of mSistemas)
		End Get
	End Property
	
	Public ReadOnly Property mSubsistemas() As System.Data.Linq.Table(Of mSubsistemas)
		Get
			Return Me.GetTable(Of mSubsistemas)
		End Get
	End Property
	
	Public ReadOnly Property mTareaRepuesto() As System.Data.Linq.Table(Of mTareaRepuesto)
		Get
			Return Me.GetTable(Of mTareaRepuesto)
		End Get
	End Property
	
	Public ReadOnly Property mTareas() As System.Data.Linq.Table(Of mTareas)
		Get
			Return Me.GetTable(Of mTareas)
		End Get
	End Property
	
	Public ReadOnly Property mTareasConjuntos() As System.Data.Linq.Table(Of mTareasConjuntos)
		Get
			Return Me.GetTable(Of mTareasConjuntos)
		End Get
	End Property
	
	Public ReadOnly Property mTareasDescarte() As System.Data.Linq.Table(Of mTareasDescarte)
		Get
			Return Me.GetTable(Of mTareasDescarte)
		End Get
	End Property
	
	Public ReadOnly Property mTareasTopes() As System.Data.Linq.Table(Of mTareasTopes)
		Get
			Return Me.GetTable(Of mTareasTopes)
		End Get
	End Property
	
	Public ReadOnly Property mTipoMantenimiento() As System.Data.Linq.Table(Of mTipoMantenimiento)
		Get
			Return Me.GetTable(Of mTipoMantenimiento)
		End Get
	End Property
	
	Public ReadOnly Property mTipoOrdenAsistencia() As System.Data.Linq.Table(Of mTipoOrdenAsistencia)
		Get
			Return Me.GetTable(Of mTipoOrdenAsistencia)
		End Get
	End Property
	
	Public ReadOnly Property mTipoResultado() As System.Data.Linq.Table(Of mTipoResultado)
		Get
			Return Me.GetTable(Of mTipoResultado)
		End Get
	End Property
	
	Public ReadOnly Property mTipoServicio() As System.Data.Linq.Table(Of mTipoServicio)
		Get
			Return Me.GetTable(Of mTipoServicio)
		End Get
	End Property
	
	Public ReadOnly Property mUltTareas() As System.Data.Linq.Table(Of mUltTareas)
		Get
			Return Me.GetTable(Of mUltTareas)
		End Get
	End Property
	
	Public ReadOnly Property mVtv() As System.Data.Linq.Table(Of mVtv)
		Get
			Return Me.GetTable(Of mVtv)
		End Get
	End Property
	
	Public ReadOnly Property mVTVMotivosRechazos() As System.Data.Linq.Table(Of mVTVMotivosRechazos)
		Get
			Return Me.GetTable(Of mVTVMotivosRechazos)
		End Get
	End Property
	
	Public ReadOnly Property pAccidente() As System.Data.Linq.Table(Of pAccidente)
		Get
			Return Me.GetTable(Of pAccidente)
		End Get
	End Property
	
	Public ReadOnly Property pControl() As System.Data.Linq.Table(Of pControl)
		Get
			Return Me.GetTable(Of pControl)
		End Get
	End Property
	
	Public ReadOnly Property pHeader() As System.Data.Linq.Table(Of pHeader)
		Get
			Return Me.GetTable(Of pHeader)
		End Get
	End Property
	
	Public ReadOnly Property pLesionados() As System.Data.Linq.Table(Of pLesionados)
		Get
			Return Me.GetTable(Of pLesionados)
		End Get
	End Property
	
	Public ReadOnly Property pLogEnvioMasivo() As System.Data.Linq.Table(Of pLogEnvioMasivo)
		Get
			Return Me.GetTable(Of pLogEnvioMasivo)
		End Get
	End Property
	
	Public ReadOnly Property pNotas() As System.Data.Linq.Table(Of pNotas)
		Get
			Return Me.GetTable(Of pNotas)
		End Get
	End Property
	
	Public ReadOnly Property pNotasPreliminares() As System.Data.Linq.Table(Of pNotasPreliminares)
		Get
			Return Me.GetTable(Of pNotasPreliminares)
		End Get
	End Property
	
	Public ReadOnly Property pPropiedad() As System.Data.Linq.Table(Of pPropiedad)
		Get
			Return Me.GetTable(Of pPropiedad)
		End Get
	End Property
	
	Public ReadOnly Property prAlertas() As System.Data.Linq.Table(Of prAlertas)
		Get
			Return Me.GetTable(Of prAlertas)
		End Get
	End Property
	
	Public ReadOnly Property prCocheTipoMant() As System.Data.Linq.Table(Of prCocheTipoMant)
		Get
			Return Me.GetTable(Of prCocheTipoMant)
		End Get
	End Property
	
	Public ReadOnly Property prPeriodicidad() As System.Data.Linq.Table(Of prPeriodicidad)
		Get
			Return Me.GetTable(Of prPeriodicidad)
		End Get
	End Property
	
	Public ReadOnly Property prTipoAlerta() As System.Data.Linq.Table(Of prTipoAlerta)
		Get
			Return Me.GetTable(Of prTipoAlerta)
		End Get
	End Property
	
	Public ReadOnly Property prTipoInconveniente() As System.Data.Linq.Table(Of prTipoInconveniente)
		Get
			Return Me.GetTable(Of prTipoInconveniente)
		End Get
	End Property
	
	Public ReadOnly Property prTipoMant() As System.Data.Linq.Table(Of prTipoMant)
		Get
			Return Me.GetTable(Of prTipoMant)
		End Get
	End Property
	
	Public ReadOnly Property prTipoTarea() As System.Data.Linq.Table(Of prTipoTarea)
		Get
			Return Me.GetTable(Of prTipoTarea)
		End Get
	End Property
	
	Public ReadOnly Property pTestigos() As System.Data.Linq.Table(Of pTestigos)
		Get
			Return Me.GetTable(Of pTestigos)
		End Get
	End Property
	
	Public ReadOnly Property pVehiculo() As System.Data.Linq.Table(Of pVehiculo)
		Get
			Return Me.GetTable(Of pVehiculo)
		End Get
	End Property
	
	Public ReadOnly Property rAlertas() As System.Data.Linq.Table(Of rAlertas)
		Get
			Return Me.GetTable(Of rAlertas)
		End Get
	End Property
	
	Public ReadOnly Property rAlertasUsuarios() As System.Data.Linq.Table(Of rAlertasUsuarios)
		Get
			Return Me.GetTable(Of rAlertasUsuarios)
		End Get
	End Property
	
	Public ReadOnly Property rCiaDeSeguro() As System.Data.Linq.Table(Of rCiaDeSeguro)
		Get
			Return Me.GetTable(Of rCiaDeSeguro)
		End Get
	End Property
	
	Public ReadOnly Property rDamnificados() As System.Data.Linq.Table(Of rDamnificados)
		Get
			Return Me.GetTable(Of rDamnificados)
		End Get
	End Property
	
	Public ReadOnly Property rDeclaracion() As System.Data.Linq.Table(Of rDeclaracion)
		Get
			Return Me.GetTable(Of rDeclaracion)
		End Get
	End Property
	
	Public ReadOnly Property rNovedades() As System.Data.Linq.Table(Of rNovedades)
		Get
			Return Me.GetTable(Of rNovedades)
		End Get
	End Property
	
	Public ReadOnly Property rReclamos() As System.Data.Linq.Table(Of rReclamos)
		Get
			Return Me.GetTable(Of rReclamos)
		End Get
	End Property
	
	Public ReadOnly Property rRequisitos() As System.Data.Linq.Table(Of rRequisitos)
		Get
			Return Me.GetTable(Of rRequisitos)
		End Get
	End Property
	
	Public ReadOnly Property stAuditoria() As System.Data.Linq.Table(Of stAuditoria)
		Get
			Return Me.GetTable(Of stAuditoria)
		End Get
	End Property
	
	Public ReadOnly Property stBajas() As System.Data.Linq.Table(Of stBajas)
		Get
			Return Me.GetTable(Of stBajas)
		End Get
	End Property
	
	Public ReadOnly Property stCalibracion() As System.Data.Linq.Table(Of stCalibracion)
		Get
			Return Me.GetTable(Of stCalibracion)
		End Get
	End Property
	
	Public ReadOnly Property stCambioCubiertas() As System.Data.Linq.Table(Of stCambioCubiertas)
		Get
			Return Me.GetTable(Of stCambioCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property stDepositos() As System.Data.Linq.Table(Of stDepositos)
		Get
			Return Me.GetTable(Of stDepositos)
		End Get
	End Property
	
	Public ReadOnly Property stDetalleOrdenEntrega() As System.Data.Linq.Table(Of stDetalleOrdenEntrega)
		Get
			Return Me.GetTable(Of stDetalleOrdenEntrega)
		End Get
	End Property
	
	Public ReadOnly Property stEnvioCubiertas() As System.Data.Linq.Table(Of stEnvioCubiertas)
		Get
			Return Me.GetTable(Of stEnvioCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property stEstado() As System.Data.Linq.Table(Of stEstado)
		Get
			Return Me.GetTable(Of stEstado)
		End Get
	End Property
	
	Public ReadOnly Property stHistoricoCubiertas() As System.Data.Linq.Table(Of stHistoricoCubiertas)
		Get
			Return Me.GetTable(Of stHistoricoCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property stMedicionProfundidad() As System.Data.Linq.Table(Of stMedicionProfundidad)
		Get
			Return Me.GetTable(Of stMedicionProfundidad)
		End Get
	End Property
	
	Public ReadOnly Property stMedicionProfundidadTipo() As System.Data.Linq.Table(Of stMedicionProfundidadTipo)
		Get
			Return Me.GetTable(Of stMedicionProfundidadTipo)
		End Get
	End Property
	
	Public ReadOnly Property stMotivos() As System.Data.Linq.Table(Of stMotivos)
		Get
			Return Me.GetTable(Of stMotivos)
		End Get
	End Property
	
	Public ReadOnly Property stMotivosBaja() As System.Data.Linq.Table(Of stMotivosBaja)
		Get
			Return Me.GetTable(Of stMotivosBaja)
		End Get
	End Property
	
	Public ReadOnly Property stMovimientosStock() As System.Data.Linq.Table(Of stMovimientosStock)
		Get
			Return Me.GetTable(Of stMovimientosStock)
		End Get
	End Property
	
	Public ReadOnly Property stNecedidadCompraTipoCasosEspeciales() As System.Data.Linq.Table(Of stNecedidadCompraTipoCasosEspeciales)
		Get
			Return Me.GetTable(Of stNecedidadCompraTipoCasosEspeciales)
		End Get
	End Property
	
	Public ReadOnly Property stNecesidadCompra() As System.Data.Linq.Table(Of stNecesidadCompra)
		Get
			Return Me.GetTable(Of stNecesidadCompra)
		End Get
	End Property
	
	Public ReadOnly Property stNecesidadCompraDetalle() As System.Data.Linq.Table(Of stNecesidadCompraDetalle)
		Get
			Return Me.GetTable(Of stNecesidadCompraDetalle)
		End Get
	End Property
	
	Public ReadOnly Property stOrdenEntrega() As System.Data.Linq.Table(Of stOrdenEntrega)
		Get
			Return Me.GetTable(Of stOrdenEntrega)
		End Get
	End Property
	
	Public ReadOnly Property stOrdenGomeria() As System.Data.Linq.Table(Of stOrdenGomeria)
		Get
			Return Me.GetTable(Of stOrdenGomeria)
		End Get
	End Property
	
	Public ReadOnly Property stOrdenGomeriaDetalle() As System.Data.Linq.Table(Of stOrdenGomeriaDetalle)
		Get
			Return Me.GetTable(Of stOrdenGomeriaDetalle)
		End Get
	End Property
	
	Public ReadOnly Property stPartidas() As System.Data.Linq.Table(Of stPartidas)
		Get
			Return Me.GetTable(Of stPartidas)
		End Get
	End Property
	
	Public ReadOnly Property stPartidasParaEnviar() As System.Data.Linq.Table(Of stPartidasParaEnviar)
		Get
			Return Me.GetTable(Of stPartidasParaEnviar)
		End Get
	End Property
	
	Public ReadOnly Property stReajuste() As System.Data.Linq.Table(Of stReajuste)
		Get
			Return Me.GetTable(Of stReajuste)
		End Get
	End Property
	
	Public ReadOnly Property stReparacion() As System.Data.Linq.Table(Of stReparacion)
		Get
			Return Me.GetTable(Of stReparacion)
		End Get
	End Property
	
	Public ReadOnly Property stReposicion() As System.Data.Linq.Table(Of stReposicion)
		Get
			Return Me.GetTable(Of stReposicion)
		End Get
	End Property
	
	Public ReadOnly Property stRepuestosConfirmados() As System.Data.Linq.Table(Of stRepuestosConfirmados)
		Get
			Return Me.GetTable(Of stRepuestosConfirmados)
		End Get
	End Property
	
	Public ReadOnly Property stRepuestosEnviados() As System.Data.Linq.Table(Of stRepuestosEnviados)
		Get
			Return Me.GetTable(Of stRepuestosEnviados)
		End Get
	End Property
	
	Public ReadOnly Property stRepuestosNoControl() As System.Data.Linq.Table(Of stRepuestosNoControl)
		Get
			Return Me.GetTable(Of stRepuestosNoControl)
		End Get
	End Property
	
	Public ReadOnly Property stRepuestosRecibidos() As System.Data.Linq.Table(Of stRepuestosRecibidos)
		Get
			Return Me.GetTable(Of stRepuestosRecibidos)
		End Get
	End Property
	
	Public ReadOnly Property stRotacion() As System.Data.Linq.Table(Of stRotacion)
		Get
			Return Me.GetTable(Of stRotacion)
		End Get
	End Property
	
	Public ReadOnly Property stTipoAccionRevision() As System.Data.Linq.Table(Of stTipoAccionRevision)
		Get
			Return Me.GetTable(Of stTipoAccionRevision)
		End Get
	End Property
	
	Public ReadOnly Property stTipoMov() As System.Data.Linq.Table(Of stTipoMov)
		Get
			Return Me.GetTable(Of stTipoMov)
		End Get
	End Property
	
	Public ReadOnly Property stTiposCubiertas() As System.Data.Linq.Table(Of stTiposCubiertas)
		Get
			Return Me.GetTable(Of stTiposCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property stTipoTareaGomeria() As System.Data.Linq.Table(Of stTipoTareaGomeria)
		Get
			Return Me.GetTable(Of stTipoTareaGomeria)
		End Get
	End Property
	
	Public ReadOnly Property stUbicaciones() As System.Data.Linq.Table(Of stUbicaciones)
		Get
			Return Me.GetTable(Of stUbicaciones)
		End Get
	End Property
	
	Public ReadOnly Property tAbogados() As System.Data.Linq.Table(Of tAbogados)
		Get
			Return Me.GetTable(Of tAbogados)
		End Get
	End Property
	
	Public ReadOnly Property tAcciones() As System.Data.Linq.Table(Of tAcciones)
		Get
			Return Me.GetTable(Of tAcciones)
		End Get
	End Property
	
	Public ReadOnly Property tCabecera() As System.Data.Linq.Table(Of tCabecera)
		Get
			Return Me.GetTable(Of tCabecera)
		End Get
	End Property
	
	Public ReadOnly Property tCalles() As System.Data.Linq.Table(Of tCalles)
		Get
			Return Me.GetTable(Of tCalles)
		End Get
	End Property
	
	Public ReadOnly Property tCiaDeSeguro() As System.Data.Linq.Table(Of tCiaDeSeguro)
		Get
			Return Me.GetTable(Of tCiaDeSeguro)
		End Get
	End Property
	
	Public ReadOnly Property tCodigos() As System.Data.Linq.Table(Of tCodigos)
		Get
			Return Me.GetTable(Of tCodigos)
		End Get
	End Property
	
	Public ReadOnly Property tcolorDeVehiculos() As System.Data.Linq.Table(Of tcolorDeVehiculos)
		Get
			Return Me.GetTable(Of tcolorDeVehiculos)
		End Get
	End Property
	
	Public ReadOnly Property tComisaria() As System.Data.Linq.Table(Of tComisaria)
		Get
			Return Me.GetTable(Of tComisaria)
		End Get
	End Property
	
	Public ReadOnly Property tCulpabilidad() As System.Data.Linq.Table(Of tCulpabilidad)
		Get
			Return Me.GetTable(Of tCulpabilidad)
		End Get
	End Property
	
	Public ReadOnly Property tDanio() As System.Data.Linq.Table(Of tDanio)
		Get
			Return Me.GetTable(Of tDanio)
		End Get
	End Property
	
	Public ReadOnly Property tDepositoCabecera() As System.Data.Linq.Table(Of tDepositoCabecera)
		Get
			Return Me.GetTable(Of tDepositoCabecera)
		End Get
	End Property
	
	Public ReadOnly Property tEmpresa() As System.Data.Linq.Table(Of tEmpresa)
		Get
			Return Me.GetTable(Of tEmpresa)
		End Get
	End Property
	
	Public ReadOnly Property tEstadoReclamo() As System.Data.Linq.Table(Of tEstadoReclamo)
		Get
			Return Me.GetTable(Of tEstadoReclamo)
		End Get
	End Property
	
	Public ReadOnly Property tFormaDeCobro() As System.Data.Linq.Table(Of tFormaDeCobro)
		Get
			Return Me.GetTable(Of tFormaDeCobro)
		End Get
	End Property
	
	Public ReadOnly Property tFormaDePago() As System.Data.Linq.Table(Of tFormaDePago)
		Get
			Return Me.GetTable(Of tFormaDePago)
		End Get
	End Property
	
	Public ReadOnly Property tInternado() As System.Data.Linq.Table(Of tInternado)
		Get
			Return Me.GetTable(Of tInternado)
		End Get
	End Property
	
	Public ReadOnly Property tJuzgado() As System.Data.Linq.Table(Of tJuzgado)
		Get
			Return Me.GetTable(Of tJuzgado)
		End Get
	End Property
	
	Public ReadOnly Property tLesionTipo() As System.Data.Linq.Table(Of tLesionTipo)
		Get
			Return Me.GetTable(Of tLesionTipo)
		End Get
	End Property
	
	Public ReadOnly Property tLinea() As System.Data.Linq.Table(Of tLinea)
		Get
			Return Me.GetTable(Of tLinea)
		End Get
	End Property
	
	Public ReadOnly Property tLineaRamal() As System.Data.Linq.Table(Of tLineaRamal)
		Get
			Return Me.GetTable(Of tLineaRamal)
		End Get
	End Property
	
	Public ReadOnly Property tLocalidad() As System.Data.Linq.Table(Of tLocalidad)
		Get
			Return Me.GetTable(Of tLocalidad)
		End Get
	End Property
	
	Public ReadOnly Property tMarcaDeVehiculos() As System.Data.Linq.Table(Of tMarcaDeVehiculos)
		Get
			Return Me.GetTable(Of tMarcaDeVehiculos)
		End Get
	End Property
	
	Public ReadOnly Property tMediador() As System.Data.Linq.Table(Of tMediador)
		Get
			Return Me.GetTable(Of tMediador)
		End Get
	End Property
	
	Public ReadOnly Property tModeloDeVehiculos() As System.Data.Linq.Table(Of tModeloDeVehiculos)
		Get
			Return Me.GetTable(Of tModeloDeVehiculos)
		End Get
	End Property
	
	Public ReadOnly Property tMotivoBaja() As System.Data.Linq.Table(Of tMotivoBaja)
		Get
			Return Me.GetTable(Of tMotivoBaja)
		End Get
	End Property
	
	Public ReadOnly Property tNivelGravedad() As System.Data.Linq.Table(Of tNivelGravedad)
		Get
			Return Me.GetTable(Of tNivelGravedad)
		End Get
	End Property
	
	Public ReadOnly Property tNormas() As System.Data.Linq.Table(Of tNormas)
		Get
			Return Me.GetTable(Of tNormas)
		End Get
	End Property
	
	Public ReadOnly Property tParametros() As System.Data.Linq.Table(Of tParametros)
		Get
			Return Me.GetTable(Of tParametros)
		End Get
	End Property
	
	Public ReadOnly Property tPermisos() As System.Data.Linq.Table(Of tPermisos)
		Get
			Return Me.GetTable(Of tPermisos)
		End Get
	End Property
	
	Public ReadOnly Property tPoliza() As System.Data.Linq.Table(Of tPoliza)
		Get
			Return Me.GetTable(Of tPoliza)
		End Get
	End Property
	
	Public ReadOnly Property tRequisitos() As System.Data.Linq.Table(Of tRequisitos)
		Get
			Return Me.GetTable(Of tRequisitos)
		End Get
	End Property
	
	Public ReadOnly Property tResponsabilidad() As System.Data.Linq.Table(Of tResponsabilidad)
		Get
			Return Me.GetTable(Of tResponsabilidad)
		End Get
	End Property
	
	Public ReadOnly Property tsql() As System.Data.Linq.Table(Of tsql)
		Get
			Return Me.GetTable(Of tsql)
		End Get
	End Property
	
	Public ReadOnly Property tTipoNovedad() As System.Data.Linq.Table(Of tTipoNovedad)
		Get
			Return Me.GetTable(Of tTipoNovedad)
		End Get
	End Property
	
	Public ReadOnly Property tTipoReclamo() As System.Data.Linq.Table(Of tTipoReclamo)
		Get
			Return Me.GetTable(Of tTipoReclamo)
		End Get
	End Property
	
	Public ReadOnly Property tUsuario() As System.Data.Linq.Table(Of tUsuario)
		Get
			Return Me.GetTable(Of tUsuario)
		End Get
	End Property
	
	Public ReadOnly Property lya_ingresos_stock() As System.Data.Linq.Table(Of lya_ingresos_stock)
		Get
			Return Me.GetTable(Of lya_ingresos_stock)
		End Get
	End Property
	
	Public ReadOnly Property vWitnesses() As System.Data.Linq.Table(Of vWitnesses)
		Get
			Return Me.GetTable(Of vWitnesses)
		End Get
	End Property
	
	Public ReadOnly Property vCoche() As System.Data.Linq.Table(Of vCoche)
		Get
			Return Me.GetTable(Of vCoche)
		End Get
	End Property
	
	Public ReadOnly Property vCocheBaja() As System.Data.Linq.Table(Of vCocheBaja)
		Get
			Return Me.GetTable(Of vCocheBaja)
		End Get
	End Property
	
	Public ReadOnly Property vCocheRed() As System.Data.Linq.Table(Of vCocheRed)
		Get
			Return Me.GetTable(Of vCocheRed)
		End Get
	End Property
	
	Public ReadOnly Property vCtrlSubeCoche() As System.Data.Linq.Table(Of vCtrlSubeCoche)
		Get
			Return Me.GetTable(Of vCtrlSubeCoche)
		End Get
	End Property
	
	Public ReadOnly Property vCtrlSubeHeader() As System.Data.Linq.Table(Of vCtrlSubeHeader)
		Get
			Return Me.GetTable(Of vCtrlSubeHeader)
		End Get
	End Property
	
	Public ReadOnly Property vDamnificados() As System.Data.Linq.Table(Of vDamnificados)
		Get
			Return Me.GetTable(Of vDamnificados)
		End Get
	End Property
	
	Public ReadOnly Property vDamnificadosSinReclamos() As System.Data.Linq.Table(Of vDamnificadosSinReclamos)
		Get
			Return Me.GetTable(Of vDamnificadosSinReclamos)
		End Get
	End Property
	
	Public ReadOnly Property vDenuncias() As System.Data.Linq.Table(Of vDenuncias)
		Get
			Return Me.GetTable(Of vDenuncias)
		End Get
	End Property
	
	Public ReadOnly Property vDenunciasHistorial() As System.Data.Linq.Table(Of vDenunciasHistorial)
		Get
			Return Me.GetTable(Of vDenunciasHistorial)
		End Get
	End Property
	
	Public ReadOnly Property vHistorico() As System.Data.Linq.Table(Of vHistorico)
		Get
			Return Me.GetTable(Of vHistorico)
		End Get
	End Property
	
	Public ReadOnly Property vLegajo() As System.Data.Linq.Table(Of vLegajo)
		Get
			Return Me.GetTable(Of vLegajo)
		End Get
	End Property
	
	Public ReadOnly Property vLegajoRed() As System.Data.Linq.Table(Of vLegajoRed)
		Get
			Return Me.GetTable(Of vLegajoRed)
		End Get
	End Property
	
	Public ReadOnly Property vMCabeceraEmpresa() As System.Data.Linq.Table(Of vMCabeceraEmpresa)
		Get
			Return Me.GetTable(Of vMCabeceraEmpresa)
		End Get
	End Property
	
	Public ReadOnly Property vMCocheTareaPendiente() As System.Data.Linq.Table(Of vMCocheTareaPendiente)
		Get
			Return Me.GetTable(Of vMCocheTareaPendiente)
		End Get
	End Property
	
	Public ReadOnly Property vMConsultaUltimasTareas() As System.Data.Linq.Table(Of vMConsultaUltimasTareas)
		Get
			Return Me.GetTable(Of vMConsultaUltimasTareas)
		End Get
	End Property
	
	Public ReadOnly Property vMEstadoServicios() As System.Data.Linq.Table(Of vMEstadoServicios)
		Get
			Return Me.GetTable(Of vMEstadoServicios)
		End Get
	End Property
	
	Public ReadOnly Property vMOrdenAsistenciaConDetalle() As System.Data.Linq.Table(Of vMOrdenAsistenciaConDetalle)
		Get
			Return Me.GetTable(Of vMOrdenAsistenciaConDetalle)
		End Get
	End Property
	
	Public ReadOnly Property vMOrdenesTrabajoCurso() As System.Data.Linq.Table(Of vMOrdenesTrabajoCurso)
		Get
			Return Me.GetTable(Of vMOrdenesTrabajoCurso)
		End Get
	End Property
	
	Public ReadOnly Property vMPreventivo() As System.Data.Linq.Table(Of vMPreventivo)
		Get
			Return Me.GetTable(Of vMPreventivo)
		End Get
	End Property
	
	Public ReadOnly Property vMQuedos() As System.Data.Linq.Table(Of vMQuedos)
		Get
			Return Me.GetTable(Of vMQuedos)
		End Get
	End Property
	
	Public ReadOnly Property vMUltimasTareas() As System.Data.Linq.Table(Of vMUltimasTareas)
		Get
			Return Me.GetTable(Of vMUltimasTareas)
		End Get
	End Property
	
	Public ReadOnly Property vOrdenesTrabajo() As System.Data.Linq.Table(Of vOrdenesTrabajo)
		Get
			Return Me.GetTable(Of vOrdenesTrabajo)
		End Get
	End Property
	
	Public ReadOnly Property vOrdenesTrabajoAbiertasDetalle() As System.Data.Linq.Table(Of vOrdenesTrabajoAbiertasDetalle)
		Get
			Return Me.GetTable(Of vOrdenesTrabajoAbiertasDetalle)
		End Get
	End Property
	
	Public ReadOnly Property vOrdenesTrabajoDetalle() As System.Data.Linq.Table(Of vOrdenesTrabajoDetalle)
		Get
			Return Me.GetTable(Of vOrdenesTrabajoDetalle)
		End Get
	End Property
	
	Public ReadOnly Property vOrdenesTrabajoHeader() As System.Data.Linq.Table(Of vOrdenesTrabajoHeader)
		Get
			Return Me.GetTable(Of vOrdenesTrabajoHeader)
		End Get
	End Property
	
	Public ReadOnly Property vPartes() As System.Data.Linq.Table(Of vPartes)
		Get
			Return Me.GetTable(Of vPartes)
		End Get
	End Property
	
	Public ReadOnly Property vPrAlertas() As System.Data.Linq.Table(Of vPrAlertas)
		Get
			Return Me.GetTable(Of vPrAlertas)
		End Get
	End Property
	
	Public ReadOnly Property vPrConsulta() As System.Data.Linq.Table(Of vPrConsulta)
		Get
			Return Me.GetTable(Of vPrConsulta)
		End Get
	End Property
	
	Public ReadOnly Property vPrOrdenesGeneradas() As System.Data.Linq.Table(Of vPrOrdenesGeneradas)
		Get
			Return Me.GetTable(Of vPrOrdenesGeneradas)
		End Get
	End Property
	
	Public ReadOnly Property vPrUltimasTareas() As System.Data.Linq.Table(Of vPrUltimasTareas)
		Get
			Return Me.GetTable(Of vPrUltimasTareas)
		End Get
	End Property
	
	Public ReadOnly Property vRecuperos() As System.Data.Linq.Table(Of vRecuperos)
		Get
			Return Me.GetTable(Of vRecuperos)
		End Get
	End Property
	
	Public ReadOnly Property vRequisitos() As System.Data.Linq.Table(Of vRequisitos)
		Get
			Return Me.GetTable(Of vRequisitos)
		End Get
	End Property
	
	Public ReadOnly Property vStAjusteInicial() As System.Data.Linq.Table(Of vStAjusteInicial)
		Get
			Return Me.GetTable(Of vStAjusteInicial)
		End Get
	End Property
	
	Public ReadOnly Property vStArticulos() As System.Data.Linq.Table(Of vStArticulos)
		Get
			Return Me.GetTable(Of vStArticulos)
		End Get
	End Property
	
	Public ReadOnly Property vStBajas() As System.Data.Linq.Table(Of vStBajas)
		Get
			Return Me.GetTable(Of vStBajas)
		End Get
	End Property
	
	Public ReadOnly Property vStCalibracion() As System.Data.Linq.Table(Of vStCalibracion)
		Get
			Return Me.GetTable(Of vStCalibracion)
		End Get
	End Property
	
	Public ReadOnly Property vStCambioCubiertas() As System.Data.Linq.Table(Of vStCambioCubiertas)
		Get
			Return Me.GetTable(Of vStCambioCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property vStCochesConCubiertas() As System.Data.Linq.Table(Of vStCochesConCubiertas)
		Get
			Return Me.GetTable(Of vStCochesConCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property vstDepositos() As System.Data.Linq.Table(Of vstDepositos)
		Get
			Return Me.GetTable(Of vstDepositos)
		End Get
	End Property
	
	Public ReadOnly Property vStDetalleMovimientosStock() As System.Data.Linq.Table(Of vStDetalleMovimientosStock)
		Get
			Return Me.GetTable(Of vStDetalleMovimientosStock)
		End Get
	End Property
	
	Public ReadOnly Property vStDetalleMovimientosStockMinimizado() As System.Data.Linq.Table(Of vStDetalleMovimientosStockMinimizado)
		Get
			Return Me.GetTable(Of vStDetalleMovimientosStockMinimizado)
		End Get
	End Property
	
	Public ReadOnly Property vStDetalleOrdenEntrega() As System.Data.Linq.Table(Of vStDetalleOrdenEntrega)
		Get
			Return Me.GetTable(Of vStDetalleOrdenEntrega)
		End Get
	End Property
	
	Public ReadOnly Property vStEntregasPendientes() As System.Data.Linq.Table(Of vStEntregasPendientes)
		Get
			Return Me.GetTable(Of vStEntregasPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStHistoricoCubiertas() As System.Data.Linq.Table(Of vStHistoricoCubiertas)
		Get
			Return Me.GetTable(Of vStHistoricoCubiertas)
		End Get
	End Property
	
	Public ReadOnly Property vStHistoricoMediciones() As System.Data.Linq.Table(Of vStHistoricoMediciones)
		Get
			Return Me.GetTable(Of vStHistoricoMediciones)
		End Get
	End Property
	
	Public ReadOnly Property vStIngresosStock() As System.Data.Linq.Table(Of vStIngresosStock)
		Get
			Return Me.GetTable(Of vStIngresosStock)
		End Get
	End Property
	
	Public ReadOnly Property vStIngresosStockNueva() As System.Data.Linq.Table(Of vStIngresosStockNueva)
		Get
			Return Me.GetTable(Of vStIngresosStockNueva)
		End Get
	End Property
	
	Public ReadOnly Property vStKms() As System.Data.Linq.Table(Of vStKms)
		Get
			Return Me.GetTable(Of vStKms)
		End Get
	End Property
	
	Public ReadOnly Property vStKmsAlUltimoCambio() As System.Data.Linq.Table(Of vStKmsAlUltimoCambio)
		Get
			Return Me.GetTable(Of vStKmsAlUltimoCambio)
		End Get
	End Property
	
	Public ReadOnly Property vStKmsBaja() As System.Data.Linq.Table(Of vStKmsBaja)
		Get
			Return Me.GetTable(Of vStKmsBaja)
		End Get
	End Property
	
	Public ReadOnly Property vStKmsPorPartida() As System.Data.Linq.Table(Of vStKmsPorPartida)
		Get
			Return Me.GetTable(Of vStKmsPorPartida)
		End Get
	End Property
	
	Public ReadOnly Property vStMantOrden() As System.Data.Linq.Table(Of vStMantOrden)
		Get
			Return Me.GetTable(Of vStMantOrden)
		End Get
	End Property
	
	Public ReadOnly Property vStMantOrdenesPendientes() As System.Data.Linq.Table(Of vStMantOrdenesPendientes)
		Get
			Return Me.GetTable(Of vStMantOrdenesPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStMedicionProfundidad() As System.Data.Linq.Table(Of vStMedicionProfundidad)
		Get
			Return Me.GetTable(Of vStMedicionProfundidad)
		End Get
	End Property
	
	Public ReadOnly Property vStMovimientosStock() As System.Data.Linq.Table(Of vStMovimientosStock)
		Get
			Return Me.GetTable(Of vStMovimientosStock)
		End Get
	End Property
	
	Public ReadOnly Property vStNecesidadCompra() As System.Data.Linq.Table(Of vStNecesidadCompra)
		Get
			Return Me.GetTable(Of vStNecesidadCompra)
		End Get
	End Property
	
	Public ReadOnly Property vStNecesidadCompraCalculo() As System.Data.Linq.Table(Of vStNecesidadCompraCalculo)
		Get
			Return Me.GetTable(Of vStNecesidadCompraCalculo)
		End Get
	End Property
	
	Public ReadOnly Property vStNecesidadCompraCasosEspeciales() As System.Data.Linq.Table(Of vStNecesidadCompraCasosEspeciales)
		Get
			Return Me.GetTable(Of vStNecesidadCompraCasosEspeciales)
		End Get
	End Property
	
	Public ReadOnly Property vStNecesidadCompraFinalizada() As System.Data.Linq.Table(Of vStNecesidadCompraFinalizada)
		Get
			Return Me.GetTable(Of vStNecesidadCompraFinalizada)
		End Get
	End Property
	
	Public ReadOnly Property vStNecesidadCompraPendientes() As System.Data.Linq.Table(Of vStNecesidadCompraPendientes)
		Get
			Return Me.GetTable(Of vStNecesidadCompraPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStOrdenesCerradas() As System.Data.Linq.Table(Of vStOrdenesCerradas)
		Get
			Return Me.GetTable(Of vStOrdenesCerradas)
		End Get
	End Property
	
	Public ReadOnly Property vStOrdenesCompraPendientes() As System.Data.Linq.Table(Of vStOrdenesCompraPendientes)
		Get
			Return Me.GetTable(Of vStOrdenesCompraPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStOrdenesGomeria() As System.Data.Linq.Table(Of vStOrdenesGomeria)
		Get
			Return Me.GetTable(Of vStOrdenesGomeria)
		End Get
	End Property
	
	Public ReadOnly Property vStOrdenesGomeriaConsulta() As System.Data.Linq.Table(Of vStOrdenesGomeriaConsulta)
		Get
			Return Me.GetTable(Of vStOrdenesGomeriaConsulta)
		End Get
	End Property
	
	Public ReadOnly Property vStOrdenesGomeriaPendientes() As System.Data.Linq.Table(Of vStOrdenesGomeriaPendientes)
		Get
			Return Me.GetTable(Of vStOrdenesGomeriaPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStPartidas() As System.Data.Linq.Table(Of vStPartidas)
		Get
			Return Me.GetTable(Of vStPartidas)
		End Get
	End Property
	
	Public ReadOnly Property vStPartidasConKms() As System.Data.Linq.Table(Of vStPartidasConKms)
		Get
			Return Me.GetTable(Of vStPartidasConKms)
		End Get
	End Property
	
	Public ReadOnly Property vStPartidasParaEnviar() As System.Data.Linq.Table(Of vStPartidasParaEnviar)
		Get
			Return Me.GetTable(Of vStPartidasParaEnviar)
		End Get
	End Property
	
	Public ReadOnly Property vStPartidasPendientes() As System.Data.Linq.Table(Of vStPartidasPendientes)
		Get
			Return Me.GetTable(Of vStPartidasPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStPrecioUltCompra() As System.Data.Linq.Table(Of vStPrecioUltCompra)
		Get
			Return Me.GetTable(Of vStPrecioUltCompra)
		End Get
	End Property
	
	Public ReadOnly Property vStProveedor() As System.Data.Linq.Table(Of vStProveedor)
		Get
			Return Me.GetTable(Of vStProveedor)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestos() As System.Data.Linq.Table(Of vStRepuestos)
		Get
			Return Me.GetTable(Of vStRepuestos)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosConfirmados() As System.Data.Linq.Table(Of vStRepuestosConfirmados)
		Get
			Return Me.GetTable(Of vStRepuestosConfirmados)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosEnviados() As System.Data.Linq.Table(Of vStRepuestosEnviados)
		Get
			Return Me.GetTable(Of vStRepuestosEnviados)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosEnviadosConsulta() As System.Data.Linq.Table(Of vStRepuestosEnviadosConsulta)
		Get
			Return Me.GetTable(Of vStRepuestosEnviadosConsulta)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosEnviadosImpresion() As System.Data.Linq.Table(Of vStRepuestosEnviadosImpresion)
		Get
			Return Me.GetTable(Of vStRepuestosEnviadosImpresion)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosParaEnviar() As System.Data.Linq.Table(Of vStRepuestosParaEnviar)
		Get
			Return Me.GetTable(Of vStRepuestosParaEnviar)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosPendientes() As System.Data.Linq.Table(Of vStRepuestosPendientes)
		Get
			Return Me.GetTable(Of vStRepuestosPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStRepuestosUtilizados() As System.Data.Linq.Table(Of vStRepuestosUtilizados)
		Get
			Return Me.GetTable(Of vStRepuestosUtilizados)
		End Get
	End Property
	
	Public ReadOnly Property vStResumenGomero() As System.Data.Linq.Table(Of vStResumenGomero)
		Get
			Return Me.GetTable(Of vStResumenGomero)
		End Get
	End Property
	
	Public ReadOnly Property vStRotacionesXorden() As System.Data.Linq.Table(Of vStRotacionesXorden)
		Get
			Return Me.GetTable(Of vStRotacionesXorden)
		End Get
	End Property
	
	Public ReadOnly Property vStRubros() As System.Data.Linq.Table(Of vStRubros)
		Get
			Return Me.GetTable(Of vStRubros)
		End Get
	End Property
	
	Public ReadOnly Property vStRubrosN() As System.Data.Linq.Table(Of vStRubrosN)
		Get
			Return Me.GetTable(Of vStRubrosN)
		End Get
	End Property
	
	Public ReadOnly Property vStStockActual() As System.Data.Linq.Table(Of vStStockActual)
		Get
			Return Me.GetTable(Of vStStockActual)
		End Get
	End Property
	
	Public ReadOnly Property vStStockPorArticuloActual() As System.Data.Linq.Table(Of vStStockPorArticuloActual)
		Get
			Return Me.GetTable(Of vStStockPorArticuloActual)
		End Get
	End Property
	
	Public ReadOnly Property vStStockPorArticuloPorDeposito() As System.Data.Linq.Table(Of vStStockPorArticuloPorDeposito)
		Get
			Return Me.GetTable(Of vStStockPorArticuloPorDeposito)
		End Get
	End Property
	
	Public ReadOnly Property vStStockPorDeposito() As System.Data.Linq.Table(Of vStStockPorDeposito)
		Get
			Return Me.GetTable(Of vStStockPorDeposito)
		End Get
	End Property
	
	Public ReadOnly Property vStSubRubrosN() As System.Data.Linq.Table(Of vStSubRubrosN)
		Get
			Return Me.GetTable(Of vStSubRubrosN)
		End Get
	End Property
	
	Public ReadOnly Property vStTransferenciasPendientes() As System.Data.Linq.Table(Of vStTransferenciasPendientes)
		Get
			Return Me.GetTable(Of vStTransferenciasPendientes)
		End Get
	End Property
	
	Public ReadOnly Property vStUltimoAjuste() As System.Data.Linq.Table(Of vStUltimoAjuste)
		Get
			Return Me.GetTable(Of vStUltimoAjuste)
		End Get
	End Property
	
	Public ReadOnly Property vTipoNovedadAgrupada() As System.Data.Linq.Table(Of vTipoNovedadAgrupada)
		Get
			Return Me.GetTable(Of vTipoNovedadAgrupada)
		End Get
	End Property
	
	Public ReadOnly Property vVictimsDamagePerson() As System.Data.Linq.Table(Of vVictimsDamagePerson)
		Get
			Return Me.GetTable(Of vVictimsDamagePerson)
		End Get
	End Property
	
	Public ReadOnly Property vVictimsDamageProperty() As System.Data.Linq.Table(Of vVictimsDamageProperty)
		Get
			Return Me.GetTable(Of vVictimsDamageProperty)
		End Get
	End Property
	
	Public ReadOnly Property vVictimsDamageVehicle() As System.Data.Linq.Table(Of vVictimsDamageVehicle)
		Get
			Return Me.GetTable(Of vVictimsDamageVehicle)
		End Get
	End Property
End Class
