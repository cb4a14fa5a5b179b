' Client-side facade classes, one per catalog or record type, each inheriting BaseCliente and
' creating its own rules object from the CysaBex.Reglas namespace in its constructor. Every public
' method forwards its arguments unchanged to the matching rules method and returns that result, so
' queries, checks and persistence all happen in the rules layer. No state is shared between
' classes: each instance holds only its private _reglas field, assigned once in New, so an
' instance is ready as soon as construction returns. Members marked Overrides replace BaseCliente
' members, while the others add type-specific lookups. Methods returning List copy the rules
' result into a new list.
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Beds facade; it differs from its siblings in that GetAll maps to a differently named rules
''' member and GetCodigoMaximo needs a field name.
''' </summary>
Public Class Camas
	Inherits BaseCliente

	''' <summary>
	''' Assigned only in the constructor and never replaced, so every call on one instance reaches
	''' the same rules object.
	''' </summary>
	Private _reglas As CysaBex.Reglas.Camas

	Public Sub New()
		_reglas = New CysaBex.Reglas.Camas
	End Sub

#Region " GENERADO "

	''' <summary>
	''' The entity arrives as the base Entidad type and is passed on without any cast or check in
	''' this class; the rules object receives it exactly as given.
	''' </summary>
	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		' GetAll is served by the rules member Camas_GA, not by one named GetAll, so renaming that
		' rules member means changing this line too.
		Return _reglas.Camas_GA
	End Function

	Public Function GetTodas() As List(Of Cama)
		' The List constructor copies the elements into a new list, so callers can add or remove
		' items without altering the rules result; a Nothing result throws ArgumentNullException
		' here.
		Return New List(Of Cama)(_reglas.GetTodas)
	End Function

	Public Function GetUno(ByVal idCama As Integer) As Cama
		Return _reglas.GetUno(idCama)
	End Function

	''' <summary>
	''' Unlike the parameterless GetCodigoMaximo in the other classes, this one takes the name of
	''' the field to measure and passes it through untouched.
	''' </summary>
	Public Function GetCodigoMaximo(ByVal campo As String) As Integer
		Return _reglas.GetCodigoMaximo(campo)
	End Function

#End Region

	''' <summary>
	''' Situacion is forwarded as a raw string, with no trimming or case change in this class.
	''' </summary>
	Public Function GetPorEstados(ByVal Situacion As String) As System.Data.DataTable
		Return _reglas.GetPorEstados(Situacion)

	End Function

	''' <summary>
	''' ExistePorCodigoCama gives a yes/no answer, while GetPorCodigoCama below returns the matching
	''' rows; both take the same code string.
	''' </summary>
	Public Function ExistePorCodigoCama(ByVal codigoCama As String) As Boolean
		Return _reglas.ExistePorCodigoCama(codigoCama)
	End Function

	Public Function GetPorCodigoCama(ByVal codigoCama As String) As System.Data.DataTable
		Return _reglas.GetPorCodigoCama(codigoCama)
	End Function

End Class

''' <summary>
''' Exposes a single branch lookup and overrides none of the BaseCliente members.
''' </summary>
Public Class Alertas
	Inherits BaseCliente

	Private _reglas As Reglas.Alertas

	Public Sub New()
		_reglas = New CysaBex.Reglas.Alertas
	End Sub

	''' <summary>
	''' Parameters arrive branch first and user second, but the rules method receives user first;
	''' keep that order when editing either signature.
	''' </summary>
	Public Function GetPorSucursal(ByVal idSucursal As Integer, ByVal idUsuario As String) As List(Of Brivitia.Entidades.Alerta)
		Return New List(Of Brivitia.Entidades.Alerta)(_reglas.GetPorSucursal(idUsuario, idSucursal))
	End Function
End Class

''' <summary>
''' Bed categories, following the same delegation pattern as Camas.
''' </summary>
Public Class CategoriasCamas
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.CategoriasCamas

	Public Sub New()
		_reglas = New CysaBex.Reglas.CategoriasCamas
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodas() As List(Of CategoriaCama)
		Return New List(Of CategoriaCama)(_reglas.GetTodas)
	End Function

	Public Function GetUno(ByVal idCategoriaCama As Integer) As CategoriaCama
		Return _reglas.GetUno(idCategoriaCama)
	End Function

	''' <summary>
	''' Takes no field name, unlike Camas.GetCodigoMaximo, so the rules layer alone decides what
	''' maximum is returned.
	''' </summary>
	Public Function GetCodigoMaximo() As Integer
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

End Class

''' <summary>
''' Charges facade keyed mainly by an integer period; Insertar, Borrar and GetAll here are declared
''' without Overrides, so a call made through a BaseCliente reference reaches the inherited members,
''' not these.
''' </summary>
Public Class Cargos
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Cargos

	Public Sub New()
		_reglas = New CysaBex.Reglas.Cargos
	End Sub

	Public Function GetAll(ByVal Periodo As Integer) As System.Data.DataTable
		Return _reglas.GetCargosPorPeriodo(Periodo, "TODOS", String.Empty)
	End Function

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)
	End Function

	''' <summary>
	''' Takes a period instead of an entity; what is inserted for that period is determined in the
	''' rules layer.
	''' </summary>
	Public Sub Insertar(ByVal Periodo As Integer)
		_reglas.Insertar(Periodo)
	End Sub

	''' <summary>
	''' Same period-only form as Insertar above.
	''' </summary>
	Public Sub Borrar(ByVal Periodo As Integer)
		_reglas.Borrar(Periodo)
	End Sub

	''' <summary>
	''' The range is given as two integer periods, not dates; the category name, client code and
	''' settlement type pass through unchanged.
	''' </summary>
	Public Function GetPorRangoFechas(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal NombreCategoria As String, ByVal CodigoCliente As Long, ByVal TipoLiquidacion As String) As System.Data.DataTable
		Return _reglas.GetPorRangoFechas(PeriodoDesde, PeriodoHasta, NombreCategoria, CodigoCliente, TipoLiquidacion)

	End Function


	''' <summary>
	''' Actualiza la tabla de cargos con los datos de un comprobante.
	''' </summary>
	''' <param name="IdCargo"></param>
	''' <param name="Periodo"></param>
	''' <param name="IdCliente"></param>
	''' <param name="IdEmbarcacion"></param>
	''' <param name="TipoCargo"></param>
	''' <param name="idTipoComprobante"></param>
	''' <param name="letra"></param>
	''' <param name="centroEmisor"></param>
	''' <param name="numeroComprobante"></param>
	''' <remarks></remarks>
	Public Sub ActualizarComprobante(ByVal IdCargo As Integer, ByVal Periodo As Integer, ByVal IdCliente As Long, ByVal IdEmbarcacion As Long, ByVal TipoCargo As String, ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long)
		' All ten values, including idSucursal, go to the rules method of the same name in
		' declaration order; nothing is combined or validated here.
		_reglas.ActualizarComprobante(IdCargo, Periodo, IdCliente, IdEmbarcacion, TipoCargo, idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante)

	End Sub


	''' <summary>
	'''     Obtiene la lista de cargos pendeintes para mandarle al banco para que nos realice el debito.
	''' </summary>
	''' <param name="idCobrador"></param>
	''' <returns></returns>
	''' <remarks>
	''' '29/04/2016 - se agrega el parametro tomaFoto
	''' </remarks>
	Public Function GetCargosParaBanco(ByVal idCobrador As Integer, ByVal tomaFoto As Boolean) As DataTable
		' Both arguments pass through unchanged; the effect of tomaFoto is decided inside the
		' rules layer.
		Return _reglas.GetCargosParaBanco(idCobrador, tomaFoto)
	End Function

	''' <summary>
	''' The branch, the category array and the flag are forwarded together; a Nothing or empty array
	''' reaches the rules layer as is.
	''' </summary>
	Public Function GetCargosParaPMC(ByVal IdSucursal As Integer, ByVal categorias As Categoria(), ByVal tomaFoto As Boolean) As DataTable
		Return _reglas.GetCargosParaPMC(IdSucursal, categorias, tomaFoto)
	End Function
	''' <summary>
	''' Selects by a card string rather than by collector or branch, with the same tomaFoto flag as
	''' the two methods above.
	''' </summary>
	Public Function GetCargosDebitosTarjetas(ByVal tarjeta As String, ByVal tomaFoto As Boolean) As DataTable
		Return _reglas.GetCargosDebitosTarjetas(tarjeta, tomaFoto)
	End Function

End Class

''' <summary>
''' Documents facade; besides the usual overrides it adds a method that takes the document as a
''' string and one that exports by id to a path.
''' </summary>
Public Class Documentos
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Documentos

	Public Sub New()
		_reglas = New CysaBex.Reglas.Documentos
	End Sub

	Public Sub GrabarDocumento(ByVal doc As String)
		_reglas.GrabarDocumento(doc)
	End Sub
	''' <summary>
	''' path is handed over as given, with no existence or format check in this class.
	''' </summary>
	Public Sub ExportarDocumento(ByVal idDocumento As Long, ByVal path As String)
		_reglas.ExportarDocumento(idDocumento, path)
	End Sub

	''' <summary>
	''' Takes an Integer id while ExportarDocumento takes a Long; a Long passed here is narrowed,
	''' and values outside the Integer range overflow at that conversion.
	''' </summary>
	Public Function GetUno(ByVal idDocumento As Integer) As CysaBex.Entidades.Documento
		Return _reglas.GetUno(idDocumento)
	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)
	End Function

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

End Class

''' <summary>
''' Same generated delegation pattern, keyed by an Integer id.
''' </summary>
Public Class RubrosServiciosEmbarcaciones
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.RubrosServiciosEmbarcaciones

	Public Sub New()
		_reglas = New CysaBex.Reglas.RubrosServiciosEmbarcaciones
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetUno(ByVal idRSE As Integer) As RubroServicioEmbarcacion
		Return _reglas.GetUno(idRSE)
	End Function

	''' <summary>
	''' Returns Long, unlike the Integer versions in Camas or Nacionalidades, so the result should
	''' not be stored in an Integer.
	''' </summary>
	Public Function GetCodigoMaximo() As Long
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

End Class

''' <summary>
''' Vessel services; adds code, name and date-range lookups to the generated members.
''' </summary>
Public Class ServiciosEmbarcaciones
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.ServiciosEmbarcaciones

	Public Sub New()
		_reglas = New CysaBex.Reglas.ServiciosEmbarcaciones
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)
	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)
	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetUno(ByVal idServicio As Integer) As ServicioEmbarcacion
		Return _reglas.GetUno(idServicio)
	End Function

	Public Function GetCodigoMaximo() As Long
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

#Region " SOBREESCRITOS "
#End Region

#Region " NUEVOS "

	''' <summary>
	''' The id is a String here although GetUno takes an Integer, and the result is a DataTable of
	''' rows rather than an entity.
	''' </summary>
	Public Function GetPorCodigo(ByVal IdServicioEmbarcacion As String) As DataTable
		Return _reglas.GetPorCodigo(IdServicioEmbarcacion)
	End Function

	Public Function GetPorNombre(ByVal nombre As String) As DataTable
		Return _reglas.GetPorNombre(nombre)
	End Function

	''' <summary>
	''' Combines a date range with a period and a vessel code; all four values keep their order on
	''' the way to the rules call.
	''' </summary>
	Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal CodigoEmbarcacion As Long) As DataTable
		Return _reglas.GetPorRangoFechas(Desde, Hasta, Periodo, CodigoEmbarcacion)
	End Function

#End Region

End Class

''' <summary>
''' Withdrawal reasons, using the same generated pattern and Integer ids as Nacionalidades.
''' </summary>
Public Class MotivosRetiros
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.MotivosRetiros

	Public Sub New()
		_reglas = New CysaBex.Reglas.MotivosRetiros
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodas() As List(Of MotivoRetiro)
		Return New List(Of MotivoRetiro)(_reglas.GetTodas)
	End Function

	Public Function GetUno(ByVal idMotivoRetiro As Integer) As MotivoRetiro
		Return _reglas.GetUno(idMotivoRetiro)
	End Function

	''' <summary>
	''' Returns an Integer, matching the Integer id taken by GetUno.
	''' </summary>
	Public Function GetCodigoMaximo() As Integer
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

End Class

''' <summary>
''' Receptions offer the standard overrides plus one date-range query, but no single-record or
''' maximum-code lookup.
''' </summary>
Public Class Recepciones
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Recepciones

	Public Sub New()
		_reglas = New CysaBex.Reglas.Recepciones
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)
	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)
	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll()
	End Function

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	''' <summary>
	''' Filters by date range plus client and vessel codes, forwarded in this order.
	''' </summary>
	Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal codigoCliente As Long, ByVal codigoEmbarcacion As Long) As DataTable
		Return _reglas.GetPorRangoFechas(Desde, Hasta, codigoCliente, codigoEmbarcacion)
	End Function

End Class

''' <summary>
''' Withdrawals, built like Recepciones.
''' </summary>
Public Class Retiros
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Retiros

	Public Sub New()
		_reglas = New CysaBex.Reglas.Retiros
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)
	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)
	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll()
	End Function

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	''' <summary>
	''' Extends the Recepciones-style date query with a withdrawal type string and a reason id; all
	''' six arguments keep their order.
	''' </summary>
	Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal codigoCliente As Long, ByVal codigoEmbarcacion As Long, ByVal idTipoRetiro As String, ByVal idMotivoRetiro As Integer) As DataTable
		Return _reglas.GetPorRangoFechas(Desde, Hasta, codigoCliente, codigoEmbarcacion, idTipoRetiro, idMotivoRetiro)
	End Function

End Class

''' <summary>
''' State catalog whose ids are strings, unlike the Integer ids in most other classes here.
''' </summary>
Public Class NovedadesEstados
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.NovedadesEstados

	Public Sub New()
		_reglas = New CysaBex.Reglas.NovedadesEstados
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodos() As List(Of NovedadEstado)
		Return New List(Of NovedadEstado)(_reglas.GetTodos)
	End Function

	''' <summary>
	''' GetUno returns the entity, while Get1 below takes the same kind of String id and returns a
	''' DataTable.
	''' </summary>
	Public Function GetUno(ByVal IdEstadoNovedad As String) As NovedadEstado
		Return _reglas.GetUno(IdEstadoNovedad)
	End Function

#End Region

	Public Function GetPorNombre(ByVal nombreNovedadEstado As String) As DataTable
		Return _reglas.GetPorNombre(nombreNovedadEstado)
	End Function

	Public Function Get1(ByVal idNovedadEstado As String) As DataTable
		Return _reglas.Get1(idNovedadEstado)
	End Function

End Class

''' <summary>
''' Novedades use Integer ids and offer both entity and DataTable lookups.
''' </summary>
Public Class Novedades
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Novedades

	Public Sub New()
		_reglas = New CysaBex.Reglas.Novedades
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodos() As List(Of Novedad)
		Return New List(Of Novedad)(_reglas.GetTodos)
	End Function

	''' <summary>
	''' Named GetUna rather than GetUno; Get1 below accepts the same Integer id but returns a
	''' DataTable.
	''' </summary>
	Public Function GetUna(ByVal IdNovedad As Integer) As Novedad
		Return _reglas.GetUna(IdNovedad)
	End Function

#End Region

	Public Function Get1(ByVal IdNovedad As Integer) As DataTable
		Return _reglas.Get1(IdNovedad)
	End Function

	''' <summary>
	''' Returns the rules layer's maximum Integer id unchanged.
	''' </summary>
	Public Function GetIdMaximo() As Integer
		Return _reglas.GetIdMaximo()
	End Function

End Class

''' <summary>
''' Vessel-client links; this class overrides neither Buscar nor GetAll, so those calls use the
''' BaseCliente members.
''' </summary>
Public Class EmbarcacionesClientes
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.EmbarcacionesClientes

	Public Sub New()
		_reglas = New CysaBex.Reglas.EmbarcacionesClientes
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	''' <summary>
	''' Declared Overloads, not Overrides: it takes two entities, and a one-argument Actualizar call
	''' resolves to the inherited member instead of this one; entidadU and entidadD keep their
	''' order.
	''' </summary>
	Public Overloads Sub Actualizar(ByVal entidadU As CysaBex.Entidades.Entidad, ByVal entidadD As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidadU, entidadD)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Function GetPorEmbarcacion(ByVal idEmbarcacion As Long) As System.Data.DataTable
		Return _reglas.GetPorEmbarcacion(idEmbarcacion)
	End Function

	Public Function GetPorCliente(ByVal idCliente As Long) As System.Data.DataTable
		Return _reglas.GetPorCliente(idCliente)
	End Function

	Public Function GetTitular(ByVal idEmbarcacion As Long, ByVal idCliente As Long) As System.Data.DataTable
		Return _reglas.GetTitular(idEmbarcacion, idCliente)
	End Function

	''' <summary>
	''' Returns rows for the vessel, while GetResponsableDeCargos below returns a single Long for
	''' the same vessel id.
	''' </summary>
	Public Function GetResponsablesDeCargos(ByVal idEmbarcacion As Long) As System.Data.DataTable
		Return _reglas.GetResponsablesDeCargos(idEmbarcacion)
	End Function

	Public Function GetResponsableDeCargos(ByVal idEmbarcacion As Long) As Long
		Return _reglas.GetResponsableDeCargos(idEmbarcacion)
	End Function

	''' <summary>
	''' Keyed by a client id and passed unchanged to the rules GetUno.
	''' </summary>
	Public Function GetUno(ByVal idCliente As Long) As EmbarcacionCliente
		Return _reglas.GetUno(idCliente)
	End Function

#End Region

End Class

''' <summary>
''' Nationalities, using the standard generated members with Integer ids.
''' </summary>
Public Class Nacionalidades
	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.Nacionalidades

	Public Sub New()
		_reglas = New CysaBex.Reglas.Nacionalidades
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodas() As List(Of Nacionalidad)
		Return New List(Of Nacionalidad)(_reglas.GetTodas)
	End Function

	Public Function GetUno(ByVal idNacionalidad As Integer) As Nacionalidad
		Return _reglas.GetUno(idNacionalidad)
	End Function

	Public Function GetCodigoMaximo() As Integer
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

End Class

''' <summary>
''' Blank lines before Inherits are allowed, but Inherits must remain the first statement in the
''' class body.
''' </summary>
Public Class EstadosCiviles


	Inherits BaseCliente

	Private _reglas As CysaBex.Reglas.EstadosCiviles

	Public Sub New()
		_reglas = New CysaBex.Reglas.EstadosCiviles
	End Sub

#Region " GENERADO "

	Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Insertar(entidad)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Actualizar(entidad)

	End Sub

	Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
		_reglas.Borrar(entidad)

	End Sub

	Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Return _reglas.Buscar(args)

	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Return _reglas.GetAll
	End Function

	Public Function GetTodas() As List(Of EstadoCivil)
		Return New List(Of EstadoCivil)(_reglas.GetTodas)
	End Function

	Public Function GetUno(ByVal idEstadoCivil As Integer) As EstadoCivil
		Return _reglas.GetUno(idEstadoCivil)
	End Function

	''' <summary>
	''' Integer maximum code, as in Nacionalidades.
	''' </summary>
	Public Function GetCodigoMaximo() As Integer
		Return _reglas.GetCodigoMaximo
	End Function

#End Region

End Class
