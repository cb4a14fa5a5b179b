' Applies create, update and delete rules to coparticipation records, each identified by a
' municipality and a period, and runs lookup reports on them. All SQL work goes to the SqlServer
' DAO classes, which receive this instance's da field. Writes go through EjecutaSP, which opens
' the connection, begins a transaction, and writes the header and its per-rubro detail rows before
' committing or rolling back. Reads create a DAO for each call and return its DataTable. GetUno is
' the exception: it maps the first header row into an entity and attaches that record's rubro
' table.
Imports Brivitia.Entidades
Imports System.Data.SqlClient
Imports Brivitia.Dominios

Public Class Coparticipacion
	Inherits Brivitia.Reglas.Base

#Region " Constructor "

	Public Sub New()
		NombreEntidad = "Coparticipacion"
		da = New Brivitia.Datos.DataAccess
	End Sub

	''' <summary>
	''' Calls the parameterless constructor first so NombreEntidad is set, then replaces the
	''' DataAccess it created with the one supplied, so every DAO built here works through the
	''' caller's instance.
	''' </summary>
	Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
		Me.New()
		da = accesoDatos
	End Sub

#End Region

#Region " Metodos Generador "

	Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
		EjecutaSP(entidad, TipoSP.Insert)
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
		EjecutaSP(entidad, TipoSP.Update)
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
		EjecutaSP(entidad, TipoSP.Delete)
	End Sub

	''' <summary>
	''' Valor must not be Nothing, because ToString is called on it before the DAO runs.
	''' </summary>
	Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
		Dim dao As New Dominios.SqlServer.Coparticipacion(da)
		Return dao.Buscar(entidad.Columna, entidad.Valor.ToString)
	End Function

	Public Overrides Function GetAll() As System.Data.DataTable
		Dim dao As New Dominios.SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GA()
	End Function

#End Region

#Region " Metodos Particular "

	''' <summary>
	''' DirectCast runs outside the Try block, so an entity that is not an Entidades.Coparticipacion
	''' throws before any connection is opened or transaction started.
	''' </summary>
	Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
		Dim obj As Entidades.Coparticipacion = DirectCast(entidad, Entidades.Coparticipacion)
		Try
			da.OpenConection()
			da.BeginTransaction()
			Dim daoCoparticipacion As New Dominios.SqlServer.Coparticipacion(da)
			Dim daoCoparticipacionRubros As New Dominios.SqlServer.CoparticipacionRubros(da)
			Select Case tipo
				Case TipoSP.Insert
					daoCoparticipacion.Coparticipacion_I(obj.IdMunicipio, obj.Periodo, obj.MontoFacturacion, obj.PromedioFacturacion, obj.BaseFacturacion, obj.PorcentajeFacturacion, obj.NetoFacturacion, obj.IVA, obj.ImporteIVA, obj.ImporteTotal, obj.FechaFactura, obj.Factura, obj.Usuario)
					' Each rubro row becomes one detail insert. A blank Coparticipacion cell
					' inserts 0 for both boletas and amount, even if CantidadBoletas has a value.
					' A filled Coparticipacion with a blank CantidadBoletas inserts 0 boletas. For
					' example, Coparticipacion "150" with CantidadBoletas "" inserts
					' (municipality, rubro, period, 0, "150"). A DBNull cell turns into an empty
					' string through ToString, so it counts as blank.
					For Each registro As DataRow In obj.CoparticipacionRubros.Rows
						If Not String.IsNullOrEmpty(registro.Item("Coparticipacion").ToString) Then
							If Not String.IsNullOrEmpty(registro.Item("CantidadBoletas").ToString) Then
								daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, registro.Item("CantidadBoletas").ToString, registro.Item("Coparticipacion").ToString)
							Else
								daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, 0, registro.Item("Coparticipacion").ToString)
							End If
						Else
							daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, 0, 0)
						End If
					Next
				Case TipoSP.Update
					' Update passes TotalAbonado, which the insert path does not.
					daoCoparticipacion.Coparticipacion_U(obj.IdMunicipio, obj.Periodo, obj.MontoFacturacion, obj.PromedioFacturacion, obj.BaseFacturacion, obj.PorcentajeFacturacion, obj.NetoFacturacion, obj.IVA, obj.ImporteIVA, obj.ImporteTotal, obj.FechaFactura, obj.Factura, obj.Usuario, obj.TotalAbonado)
					' Every detail row for this municipality and period is deleted before the
					' table is inserted again. Rubros missing from CoparticipacionRubros therefore
					' disappear from storage.
					daoCoparticipacionRubros.CoparticipacionRubros_D(obj.IdMunicipio, obj.Periodo)
					For Each registro As DataRow In obj.CoparticipacionRubros.Rows
						If Not String.IsNullOrEmpty(registro.Item("Coparticipacion").ToString) Then
							If Not String.IsNullOrEmpty(registro.Item("CantidadBoletas").ToString) Then
								daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, registro.Item("CantidadBoletas").ToString, registro.Item("Coparticipacion").ToString)
							Else
								daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, 0, registro.Item("Coparticipacion").ToString)
							End If
						Else
							daoCoparticipacionRubros.CoparticipacionRubros_I(obj.IdMunicipio, registro.Item("IdRubro").ToString, obj.Periodo, 0, 0)
						End If
					Next
				Case TipoSP.Delete
					' Detail rows are removed before the header, so no rubro rows are left for a
					' header that no longer exists.
					daoCoparticipacionRubros.CoparticipacionRubros_D(obj.IdMunicipio, obj.Periodo)
					daoCoparticipacion.Coparticipacion_D(obj.IdMunicipio, obj.Periodo)
			End Select
			da.CommitTransaction()
		Catch ex As Exception
			' A failure in any step undoes the header and the detail writes together. The
			' exception is then thrown again to the caller.
			da.RollbakTransaction()
			Throw ex
		Finally
			' Runs after both commit and rollback, so the connection is closed either way.
			da.CloseConection()
		End Try
	End Sub

	''' <summary>
	''' Returns a new, empty entity rather than Nothing when no row matches, so callers must check a
	''' field such as Periodo to tell whether anything was found.
	''' </summary>
	Public Function GetUno(ByVal IdMunicipio As Integer, ByVal Periodo As String) As Entidades.Coparticipacion
		Dim dao As New SqlServer.Coparticipacion(da)
		Dim dt As DataTable = dao.Coparticipacion_G1(IdMunicipio, Periodo)
		Dim obj As New Entidades.Coparticipacion
		If dt.Rows.Count > 0 Then
			Dim row As DataRow = dt.Rows(0)
			With obj
				.IdMunicipio = row.Item("IdMunicipio").ToString
				.Periodo = row.Item("Periodo").ToString
				.MontoFacturacion = row.Item("MontoFacturacion").ToString
				.PromedioFacturacion = row.Item("PromedioFacturacion").ToString
				.BaseFacturacion = row.Item("BaseFacturacion").ToString
				.NetoFacturacion = row.Item("NetoFacturacion").ToString
				.PorcentajeFacturacion = row.Item("PorcentajeFacturacion").ToString
				.NetoFacturacion = row.Item("NetoFacturacion").ToString
				.IVA = row.Item("IVA").ToString
				.ImporteIVA = row.Item("ImporteIVA").ToString
				.ImporteTotal = row.Item("ImporteTotal").ToString
				' The rubros are read through a new Reglas.Coparticipacion, which builds its own
				' DataAccess, not through this instance's da.
				.CoparticipacionRubros = New Reglas.Coparticipacion().GetCoparticipacionRubros(Integer.Parse(row.Item("IdMunicipio").ToString), row.Item("Periodo").ToString)
				' Factura and TotalAbonado are read only when FechaFactura is not blank, and
				' TotalAbonado only when it is also non-blank. Otherwise these properties keep the
				' values the entity gives them at creation.
				If Not String.IsNullOrEmpty(row.Item("FechaFactura").ToString) Then
					.FechaFactura = row.Item("FechaFactura").ToString
					.Factura = row.Item("Factura").ToString
					If Not String.IsNullOrEmpty(row.Item("TotalAbonado").ToString) Then
						.TotalAbonado = row.Item("TotalAbonado").ToString
					End If
				End If
				.Usuario = row.Item("Usuario").ToString
			End With
		End If
		Return obj
	End Function

	Public Function GetCoparticipacionRubros(ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
		Dim dao As New SqlServer.CoparticipacionRubros(da)
		Return dao.CoparticipacionRubros_GetUno(IdMunicipio, Periodo)
	End Function

	''' <summary>
	''' Each report method passes its arguments straight to a DAO and returns the resulting table.
	''' This class opens no connection or transaction for them, unlike EjecutaSP. This method and
	''' GetRecaudacionGestiones take the same filters but query the rubro DAO and the header DAO
	''' respectively.
	''' </summary>
	Public Function GetGestionesResumen(ByVal Usuario As String, ByVal Realizado As Date, ByVal idLocalidad As Integer, ByVal FechaHasta As Date) As DataTable
		Dim dao As New SqlServer.CoparticipacionRubros(da)
		Return dao.CoparticipacionRubros_GetGestionesResumen(Usuario, Realizado, idLocalidad, FechaHasta)
	End Function

	Public Function GetRecaudacionGestiones(ByVal Usuario As String, ByVal Realizado As Date, ByVal idLocalidad As Integer, ByVal FechaHasta As Date) As DataTable
		Dim dao As New SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GetReacudacionGestiones(Usuario, Realizado, idLocalidad, FechaHasta)
	End Function

	''' <summary>
	''' Takes the same filters as GetDetalle. This method reads from the header DAO, while
	''' GetDetalle reads the rubro detail, so the two together give one report's header and lines.
	''' </summary>
	Public Function GetCabecera(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As String, ByVal PeriodoHasta As String, ByVal FechaFactura As Date, ByVal Factura As String, ByVal Facturado As String) As DataTable
		Dim dao As New SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GetCabecera(IdMunicipio, PeriodoDesde, PeriodoHasta, FechaFactura, Factura, Facturado)
	End Function

	''' <summary>
	''' This method and the next two differ from GetCabecera in that they bound the period with Date
	''' values, not strings.
	''' </summary>
	Public Function GetInformeFaltantesCoparticipacion(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable
		Dim dao As New SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GetInformeFaltantesCoparticipacion(IdMunicipio, PeriodoDesde, PeriodoHasta)
	End Function

	Public Function GetSeguimientoRecupero(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable
		Dim dao As New SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GetSeguimientoRecupero(IdMunicipio, PeriodoDesde, PeriodoHasta)
	End Function

	Public Function GetRelacionPromedios(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable
		Dim dao As New SqlServer.Coparticipacion(da)
		Return dao.Coparticipacion_GetRelacionPromedios(IdMunicipio, PeriodoDesde, PeriodoHasta)
	End Function

	Public Function GetDetalle(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As String, ByVal PeriodoHasta As String, ByVal FechaFactura As Date, ByVal Factura As String, ByVal Facturado As String) As DataTable
		Dim dao As New SqlServer.CoparticipacionRubros(da)
		Return dao.CoparticipacionRubros_GetDetalle(IdMunicipio, PeriodoDesde, PeriodoHasta, FechaFactura, Factura, Facturado)
	End Function

#End Region

End Class
