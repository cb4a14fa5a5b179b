Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports System.Text
Imports System.IO
Imports System.Windows.Forms
Imports Brivitia.Reglas

''' <summary>
''' Methods with a leading underscore run on whatever connection da already has. Most counterparts
''' without it open da before the call and close it afterwards. EjecutaSP and NormalizaSaldoAcciones
''' check the connection state instead, so they start and finish a transaction only when they opened
''' the connection themselves. Every rule object built here with da therefore works inside the
''' caller's connection and transaction.
''' </summary>
Public Class Clientes
    Inherits Brivitia.Reglas.Base
#Region "Eventos"

    ''' <summary>
    ''' Raised once at the start of each of the two stages of _ImportarDesdeOdoo: first saving
    ''' (etapa "Grabando..."), then inactivating.
    ''' </summary>
    Public Event ComienzaEtapaImportarDesdeOdoo As EventHandler(Of Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
    ''' <summary>
    ''' Raised when each stage ends. It carries the processed count of that stage, and the success
    ''' and error totals accumulated so far.
    ''' </summary>
    Public Event FinalizaEtapaImportarDesdeOdoo As EventHandler(Of Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
    ''' <summary>
    ''' Raised once per record before it is processed. In the inactivation stage it is raised only
    ''' for clients that are about to be inactivated.
    ''' </summary>
    Public Event AvanceImportarDesdeOdoo As EventHandler(Of Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
    ''' <summary>
    ''' Raised for every record whose transaction failed. The exception reaches handlers through
    ''' this event instead of being thrown, so the import keeps going with the next record.
    ''' </summary>
    Public Event ErrorImportarDesdeOdoo As EventHandler(Of Entidades.JSonEntidades.Odoo.ErrorImportarDesdeOdooEventArgs)

    ''' <summary>
    ''' Overridable, so a subclass can act on the stage start before or instead of raising the
    ''' event.
    ''' </summary>
    Protected Overridable Sub OnComienzaEtapaImportarDesdeOdoo(e As Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
        RaiseEvent ComienzaEtapaImportarDesdeOdoo(Me, e)
    End Sub

    ''' <summary>
    ''' Overridable in the same way as OnComienzaEtapaImportarDesdeOdoo, for the end of a stage.
    ''' </summary>
    Protected Overridable Sub OnFinalizaEtapaImportarDesdeOdoo(e As Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
        RaiseEvent FinalizaEtapaImportarDesdeOdoo(Me, e)
    End Sub

    ''' <summary>
    ''' Overridable in the same way, for the per-record progress notification.
    ''' </summary>
    Protected Overridable Sub OnAvanceImportarDesdeOdoo(e As Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs)
        RaiseEvent AvanceImportarDesdeOdoo(Me, e)
    End Sub

    ''' <summary>
    ''' Builds the error arguments for both stages of _ImportarDesdeOdoo. The caller's error counter
    ''' comes in ByRef and is incremented here, so the caller's variable and the event both show the
    ''' new total. The event arguments take registroActual before totalRegistrosExitosos, which is
    ''' not the order of this method's parameters, so keep that order if either signature changes.
    ''' </summary>
    Private Sub OnErrorImportarDesdeOdoo(endpoint As Entidades.JSonEntidades.Odoo.OdooEndpoints,
                                        metodo As Entidades.JSonEntidades.Odoo.OdooMetodos,
                                        etapa As String,
                                        totalRegistrosSubidos As Long,
                                        totalRegistrosExitosos As Long,
                                        ByRef totalRegistrosConError As Long,
                                        registroActual As Long,
                                        datosRegistrosActual As String,
                                        innerException As Exception, identificacionRegistro As String)
        ' The increment happens before the event is built. For example, a third failure turns 2
        ' into 3, and handlers already see 3.
        totalRegistrosConError += 1
        OnErrorImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.ErrorImportarDesdeOdooEventArgs(endpoint, metodo, etapa, totalRegistrosSubidos, registroActual, totalRegistrosExitosos, totalRegistrosConError, datosRegistrosActual, innerException, identificacionRegistro))

    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can intercept each import error before the event is raised.
    ''' </summary>
    Protected Overridable Sub OnErrorImportarDesdeOdoo(e As Entidades.JSonEntidades.Odoo.ErrorImportarDesdeOdooEventArgs)
        RaiseEvent ErrorImportarDesdeOdoo(Me, e)
    End Sub
#End Region


    ''' <summary>
    ''' Runs _ImportarDesdeOdoo through EjecutaConConexion from the base class. The inner method
    ''' begins and commits one transaction per record but never opens or closes the connection
    ''' itself.
    ''' </summary>
    Public Sub ImportarDesdeOdoo(clientesOdoo As IEnumerable(Of Entidades.JSonEntidades.Odoo.ClientesOdoo))
        EjecutaConConexion(Sub() _ImportarDesdeOdoo(clientesOdoo))


    End Sub

    ''' <summary>
    ''' Works in two stages. First, each clientesOdoo item is inserted or updated by matching
    ''' CodigoCliente to its id, each in its own transaction. Then every active client whose code is
    ''' absent from clientesOdoo is set inactive. A failing record is rolled back and reported
    ''' through ErrorImportarDesdeOdoo while the loop goes on, so one bad record never undoes the
    ''' others. clientesOdoo is enumerated several times (Count, both loops, and one Any per active
    ''' client), so it must yield the same items each time.
    ''' </summary>
    Public Sub _ImportarDesdeOdoo(clientesOdoo As IEnumerable(Of Entidades.JSonEntidades.Odoo.ClientesOdoo))
        ' A result of 0 aborts the whole import before any record is touched. Otherwise every
        ' imported client gets this IdCobrador.
        Dim cobrador = New Brivitia.Reglas.Empleados(da).GetTop1Cobrador()
        If cobrador = 0 Then
            Throw New Exception("No existe cobrador configurado en la empresa.")
        End If
        ' Lookup lists are loaded once, before the loop. Each record is then matched in memory by
        ' name instead of running one query per record.
        Dim categorias = New Categorias(da).GetTodas()
        Dim tipoDocumentos = New Brivitia.Reglas.TiposDocumento(da).GetTodos()
        Dim condFiscales = New Brivitia.Reglas.CategoriasFiscales(da).GetTodos()
        Dim estadosCiviles = New EstadosCiviles(da).GetTodas()
        ' tdCliente is Nothing when no document type equals Publicos.TipoDocumentoCliente. It is
        ' assigned to each client as it stands.
        Dim tdCliente = tipoDocumentos.FirstOrDefault(Function(td) td.TipoDocumento = Brivitia.Reglas.Publicos.TipoDocumentoCliente)
        Dim localidades = New Brivitia.Reglas.Localidades(da)._GetTodas()
        ' endpoint and metodo are never assigned in this method, so every event it raises carries
        ' each enum's default value.
        Dim endpoint As Entidades.JSonEntidades.Odoo.OdooEndpoints
        Dim metodo As Entidades.JSonEntidades.Odoo.OdooMetodos
        Dim registrosExitosos As Long = 0
        Dim registrosConError As Long = 0
        ' totalregistros is reused later for the number of active clients in the second stage.
        Dim totalregistros As Integer = clientesOdoo.Count
        ' Used as the fallback locality for records whose postal code gives 0. Its province is
        ' also given to every locality this method creates.
        Dim miLocalidadEmpresa = localidades.FirstOrDefault(Function(l) l.IdLocalidad = Publicos.LocalidadEmpresa)
        ' One Localidades object on da, reused for every locality inserted inside the per-record
        ' transactions.
        Dim loc = New Brivitia.Reglas.Localidades(da)

        OnComienzaEtapaImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Grabando...", totalregistros, 0, registrosExitosos, registrosConError, "Agregar/Modificar"))
        ' Counts every record reached, whether it succeeds or fails. It is reset for the second
        ' stage.
        Dim totalRegistrosProcesados As Long = 0

        For Each cOdoo In clientesOdoo
            totalRegistrosProcesados += 1
            OnAvanceImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Grabando...", totalregistros, totalRegistrosProcesados, registrosExitosos, registrosConError, $"Cliente Odoo {cOdoo.id} - {cOdoo.nombre}"))
            Try
                Dim idLocalidad As Integer
                ' Each BeginTransaction here is matched by the CommitTransaction at the end of the
                ' Try or by the RollbakTransaction in the Catch.
                da.BeginTransaction()
                ' With Devolver_EntidadVacia, an unknown code yields an empty Cliente with
                ' IdCliente 0. That 0 marks the record as new below and decides between Inserta
                ' and Actualiza.
                Dim clte = _GetUnoPorCodigoCompleto(cOdoo.id, AccionesSiNoExisteRegistro.Devolver_EntidadVacia)
                If clte.IdCliente = 0 Then
                    clte.CodigoCliente = cOdoo.id
                    clte.FechaAlta = Date.Now
                End If
                ' Name and address go through Truncar(100), then single quotes are replaced by ´.
                ' The same treatment is applied to Observacion.
                clte.NombreCliente = cOdoo.nombre.Truncar(100).Replace("'", "´")
                clte.Direccion = cOdoo.direccion.Truncar(100).Replace("'", "´")
                ' The postal code serves directly as IdLocalidad. When ValorNumericoPorDefecto(0)
                ' gives 0, the company locality is used instead.
                idLocalidad = cOdoo.codigoPostal.ValorNumericoPorDefecto(0)
                If idLocalidad = 0 Then
                    idLocalidad = miLocalidadEmpresa.IdLocalidad
                End If
                clte.Localidad = localidades.FirstOrDefault(Function(l) l.IdLocalidad = idLocalidad)
                ' For an id missing from the cached list, a Localidad is created and inserted. Its
                ' IdLocalidad and NombreLocalidad both come from the postal number, and its
                ' province is the company's. For example, code 1234 becomes locality 1234 named
                ' "1234". It is added to localidades, so later records with the same code reuse it
                ' instead of inserting it again.
                If clte.Localidad Is Nothing OrElse clte.Localidad.IdLocalidad = 0 Then
                    Dim localidad = New Brivitia.Entidades.Localidad With {.IdLocalidad = cOdoo.codigoPostal.ValorNumericoPorDefecto(0)}
                    localidad.NombreLocalidad = cOdoo.codigoPostal.ValorNumericoPorDefecto(0).ToString
                    localidad.IdProvincia = miLocalidadEmpresa.IdProvincia
                    loc._Insertar(localidad)
                    clte.Localidad = localidad
                    localidades.Add(localidad)
                End If
                ' The e-mail is overwritten only when the record has some. The addresses are
                ' joined with ";" and the whole string is cut to 100 characters.
                If cOdoo.email IsNot Nothing Then
                    clte.CorreoElectronico = String.Join(";", cOdoo.email).Truncar(100)
                End If

                ' tipoSocio must equal a NombreCategoria exactly. Otherwise the exception rolls
                ' this record back and it is counted as an error.
                clte.Categoria = categorias.FirstOrDefault(Function(c) c.NombreCategoria = cOdoo.tipoSocio)
                If clte.Categoria Is Nothing OrElse clte.Categoria.IdCategoria = 0 Then
                    Throw New Exception($"No exite Categoría {cOdoo.tipoSocio}")
                End If
                ' A blank cuit means a natural person ("F"). Any cuit, even a non-numeric one that
                ' becomes 0 in CUIT, means "J".
                clte.IdTipoPersona = If(String.IsNullOrWhiteSpace(cOdoo.cuit), "F", "J")
                clte.CUIT = cOdoo.cuit.ValorNumericoPorDefecto(0L)
                clte.TipoDocCliente = tdCliente
                clte.NroDocCliente = cOdoo.dni.ValorNumericoPorDefecto(0L)
                ' A blank responsabilidad first looks for "Consumidor Final", then for the first
                ' category with IvaDiscriminado False. A given responsabilidad must equal a
                ' category name exactly, with no fallback.
                If String.IsNullOrWhiteSpace(cOdoo.responsabilidad) Then
                    clte.CategoriaFiscal = condFiscales.FirstOrDefault(Function(cf) cf.NombreCategoriaFiscal = "Consumidor Final")
                    If clte.CategoriaFiscal Is Nothing OrElse clte.CategoriaFiscal.IdCategoriaFiscal = 0 Then
                        clte.CategoriaFiscal = condFiscales.FirstOrDefault(Function(cf) cf.IvaDiscriminado = False)
                    End If
                Else
                    clte.CategoriaFiscal = condFiscales.FirstOrDefault(Function(cf) cf.NombreCategoriaFiscal = cOdoo.responsabilidad)
                End If
                ' Any of the lookups above can end with no fiscal category, and that fails the
                ' record.
                If clte.CategoriaFiscal Is Nothing OrElse clte.CategoriaFiscal.IdCategoriaFiscal = 0 Then
                    Throw New Exception($"No exite Categoría Fiscal {cOdoo.responsabilidad}")
                End If
                clte.IdCobrador = cobrador
                ' A blank estadoCivil looks for "A Definir" and, failing that, takes the first
                ' estado civil in the list. A given value must match a name exactly.
                If String.IsNullOrWhiteSpace(cOdoo.estadoCivil) Then
                    clte.EstadoCivil = estadosCiviles.FirstOrDefault(Function(ec) ec.NombreEstadoCivil = "A Definir")
                    If clte.EstadoCivil Is Nothing OrElse clte.EstadoCivil.IdEstadoCivil = 0 Then
                        clte.EstadoCivil = estadosCiviles.FirstOrDefault
                    End If
                Else
                    clte.EstadoCivil = estadosCiviles.FirstOrDefault(Function(ec) ec.NombreEstadoCivil = cOdoo.estadoCivil)
                End If
                If clte.EstadoCivil Is Nothing OrElse clte.EstadoCivil.IdEstadoCivil = 0 Then
                    Throw New Exception($"No exite Estado Civil '{cOdoo.estadoCivil}'")
                End If
                ' Nacionalidad id 1 is set on every import, replacing what an existing client had.
                clte.Nacionalidad.IdNacionalidad = 1
                ' Observacion is rebuilt on every import. For example, embarcacion "Alfa" and
                ' titularidad "X" give "Alfa - X".
                clte.Observacion = $"{cOdoo.embarcacion} - {cOdoo.titularidad}".Truncar(100).Replace("'", "´")
                clte.Activo = True
                ' EjecutaSP recomputes Estado through AdecuarEstado, so an active client with an
                ' empty Embarcaciones list is saved as PENDIENTE despite this value.
                clte.Estado = "ACTIVO"
                ' These defaults apply only to new clients. Existing clients keep their values for
                ' all of these fields.
                If clte.IdCliente = 0 Then
                    clte.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                    clte.IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                    clte.LimiteDeCredito = 0
                    clte.NombreDeFantasia = ""
                    clte.DescuentoRecargoPorc = 0
                    clte.ZonaGeografica.IdZonaGeografica = "1"
                    clte.IdListaPrecios = 0
                    clte.SaldoAcciones = 0
                    clte.AccionesAdquiridas = 0
                    ' Each new client gets a fresh random web key from NuevaClaveWeb.
                    clte.ClaveWeb = NuevaClaveWeb()
                    clte.CamasAsignadas = 0
                    clte.InscriptoIBStaFe = False
                    clte.LocalIB = False
                    clte.ConvMultilateralIB = False
                    clte.NivelAutorizacion = 0
                    clte.EsClienteGenerico = False
                    clte.FechaNacimiento = #1/1/1900#
                    ' Inserta and Actualiza reach EjecutaSP with the connection already open.
                    ' EjecutaSP therefore joins the transaction begun above instead of committing
                    ' on its own.
                    Inserta(clte)
                Else
                    Actualiza(clte)
                End If
                ' The success count goes up before CommitTransaction is called.
                registrosExitosos += 1
                da.CommitTransaction()
            Catch ex As Exception
                ' registrosConError is passed ByRef, so the helper increments it. The empty string
                ' fills the record-data field of the event.
                OnErrorImportarDesdeOdoo(endpoint, metodo, "Grabando...", totalregistros, registrosExitosos, registrosConError, totalRegistrosProcesados, "", ex, $"Clte: {cOdoo.nombre} ({cOdoo.id})")
                ' Handlers run before this rollback, so the record's transaction is still open
                ' while the event is raised.
                da.RollbakTransaction()
            End Try
        Next

        ' Stage two starts with the success and error totals carried over. Only the processed
        ' counter and totalregistros are reset.
        OnFinalizaEtapaImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Grabo", clientesOdoo.Count, totalRegistrosProcesados, registrosExitosos, registrosConError, "Agregar/Modificar"))
        OnComienzaEtapaImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Inactiando...", totalregistros, totalRegistrosProcesados, registrosExitosos, registrosConError, "Inactivar"))
        ' Reads every client code and keeps the rows whose Activo is true. Field(Of Boolean)
        ' throws if Activo is null.
        Dim tablaCtes = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_GA_Codigos()
        Dim cteActivos = tablaCtes.Where(Function(dr) dr.Field(Of Boolean)("Activo"))
        totalregistros = cteActivos.Count
        totalRegistrosProcesados = 0

        ' Every active client counts as processed, but only those missing from clientesOdoo are
        ' written.
        For Each drCte In cteActivos
            totalRegistrosProcesados += 1
            Dim codigoCte = drCte.Field(Of Long)("CodigoCliente")
            Dim cteDesc = drCte.Field(Of String)("NombreCliente")
            ' Matches cOdoo.id against CodigoCliente with a linear scan of clientesOdoo for each
            ' active client.
            If Not clientesOdoo.Any(Function(cOdoo) cOdoo.id = codigoCte) Then
                Try
                    da.BeginTransaction()
                    OnAvanceImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Inactiando...", totalregistros, totalRegistrosProcesados, registrosExitosos, registrosConError, $"Inactivando Cliente {codigoCte} - {cteDesc}"))
                    ' The full load lets Actualiza save every field unchanged except Activo and
                    ' Estado. AdecuarEstado also yields INACTIVO for Activo False.
                    Dim clte = _GetUnoPorCodigoCompleto(codigoCte, AccionesSiNoExisteRegistro.Devolver_EntidadVacia)
                    clte.Activo = False
                    clte.Estado = "INACTIVO"
                    Actualiza(clte)
                    registrosExitosos += 1
                    da.CommitTransaction()
                Catch ex As Exception
                    ' Same error path as the first stage, with the client's code and name as the
                    ' record data.
                    OnErrorImportarDesdeOdoo(endpoint, metodo, "Inactiando...", totalregistros, registrosExitosos, registrosConError, totalRegistrosProcesados, $"Inactivando Cliente {codigoCte} - {cteDesc}", ex, $"Clte: {cteDesc} ({codigoCte})")
                    da.RollbakTransaction()
                End Try
            End If
        Next
        OnFinalizaEtapaImportarDesdeOdoo(New Entidades.JSonEntidades.Odoo.AvanceDesdeOdooEventArgs(endpoint, metodo, "Fin Grabación", totalregistros, totalRegistrosProcesados, registrosExitosos, registrosConError, "Inactivar"))

    End Sub

    ''' <summary>
    ''' Creates its own DataAccess. Rule objects built with this constructor own their connection.
    ''' </summary>
    Sub New()
        Me.New(New Datos.DataAccess)
    End Sub
    ''' <summary>
    ''' Uses the caller's DataAccess, which lets EjecutaSP and the underscore methods share the
    ''' caller's connection and transaction.
    ''' </summary>
    Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "Clientes"
        da = accesoDatos
    End Sub

#Region "Metodos Generador"
    ''' <summary>
    ''' Override of the base entry point. It runs EjecutaSP exactly like Inserta.
    ''' </summary>
    Public Overloads Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    ''' <summary>
    ''' Twin of Insertar, with the same EjecutaSP path. The import methods of this class call this
    ''' name.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    ''' <summary>
    ''' Override of the base entry point, the same as Actualiza.
    ''' </summary>
    Public Overloads Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' Runs the Borrar branch of EjecutaSP, which removes the client's dependent rows before the
    ''' client row.
    ''' </summary>
    Public Overloads Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub
    ''' <summary>
    ''' Valor is turned into a string before it reaches the SQL layer.
    ''' </summary>
    Public Overloads Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Overload for Buscarlos, whose Valor is passed on unchanged.
    ''' </summary>
    Public Overloads Function Buscar(entidad As Entidades.Buscarlos) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).Buscar(entidad.Columna, entidad.Valor)
    End Function

    ''' <summary>
    ''' Passes Nothing for activos to Clientes_GA.
    ''' </summary>
    Public Overloads Overrides Function GetAll() As System.Data.DataTable
        Return GetAll(Nothing)
    End Function
#End Region

#Region "Metodos Propios"
    ''' <summary>
    ''' Shared SELECT and joins for the GetFiltrado* queries, which append their own WHERE and ORDER
    ''' BY. The INNER JOINs on Localidades, CategoriasFiscales and Categorias drop clients with no
    ''' matching row. The LEFT JOINs keep clients that lack an estado civil, nacionalidad, timonel
    ''' type, sociedad type or spouse. The second Clientes alias C2 is the spouse row and supplies
    ''' CodigoClienteConyuge and NombreClienteConyuge.
    ''' </summary>
    Private Sub SelectFiltrado(ByVal stb As StringBuilder, ByVal Imagen As Boolean)
        With stb
            .AppendLine("SELECT C.CodigoCliente")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.IdCategoria")
            .AppendLine("      ,CT.NombreCategoria")
            .AppendLine("      ,C.IdTipoPersona")
            .AppendLine("      ,C.AccionesAdquiridas")
            .AppendLine("      ,C.SaldoAcciones")
            .AppendLine("      ,C.CamasAsignadas")
            .AppendLine("      ,C.FechaFirmaMandato")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.IdCategoriaFiscal")
            .AppendLine("		 ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,C.IdTipoSociedad")
            .AppendLine("      ,TS.NombreTipoSociedad")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,C.Direccion")
            .AppendLine("		 ,C.IdLocalidad")
            .AppendLine("		 ,L.NombreLocalidad")
            .AppendLine("      ,C.Telefono")
            .AppendLine("      ,C.Celular")
            .AppendLine("      ,C.CorreoElectronico")
            .AppendLine("      ,C.FechaNacimiento")
            .AppendLine("      ,C.TipoDocCliente")
            .AppendLine("      ,C.NroDocCliente")
            .AppendLine("      ,C.CUIT")
            .AppendLine("		 ,C.IdEstadoCivil")
            .AppendLine("		 ,EC.NombreEstadoCivil")
            .AppendLine("		 ,C.IdNacionalidad")
            .AppendLine("		 ,N.NombreNacionalidad")
            .AppendLine("      ,C.IdClienteConyuge")
            .AppendLine("		 ,C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine("		 ,C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine("		 ,C.IdTipoTimonel")
            .AppendLine("		 ,TT.NombreTipoTimonel")
            .AppendLine("		 ,C.NumeroCarnetTimonel")
            .AppendLine("		 ,C.FechaEstatuto")
            .AppendLine("		 ,C.FechaActaDistribucionCargos")
            .AppendLine("		 ,C.FechaPoder")
            .AppendLine("		 ,C.FechaContratoSocial")
            .AppendLine("		 ,C.FechaDesignacionGerente")
            ' The Foto column is added only when Imagen is True. _CargarUno notices its presence
            ' by column name.
            If Imagen Then .AppendLine("      ,C.Foto")
            .AppendLine("      ,C.Observacion")
            .AppendLine("      ,C.Notificacion")
            .AppendLine("      ,C.ClaveWeb")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdBanco")
            .AppendLine("      ,C.IdCuentaBancariaClase")
            .AppendLine("      ,C.NumeroCuentaBancaria")
            .AppendLine("      ,C.FechaAlta")
            .AppendLine("      ,C.Estado")
            .AppendLine("      ,C.Activo")
            .AppendLine("      ,C.IdCobrador")
            .AppendLine("      ,C.IngresosBrutos")
            .AppendLine("      ,C.IdCondicionIngresosBrutos")
            .AppendLine("      ,C.IdCondicionGanancias")
            .AppendLine("      ,C.InscriptoIBStaFe")
            .AppendLine("      ,C.LocalIB")
            .AppendLine("      ,C.ConvMultilateralIB")
            .AppendLine("      ,C.IdTarjeta")
            .AppendLine("      ,C.NroTarjeta")
            .AppendLine("      ,C.IdTipoComprobante")
            .AppendLine("      ,C.IdTipoDeExension")
            .AppendLine("      ,C.AnioExension")
            .AppendLine("      ,C.NroCertExension")
            .AppendLine("      ,C.NroCertPropio")
            .AppendLine("           ,C.IdVendedor")
            .AppendLine("           ,C.IdListaPrecios")
            .AppendLine("           ,C.IdZonaGeografica")
            .AppendLine("           ,C.LimiteDeCredito")
            .AppendLine("           ,C.DescuentoRecargoPorc")
            .AppendLine("           ,C.DescuentoRecargoPorc2")
            .AppendLine("           ,C.IdClienteCtaCte")
            .AppendLine("           ,C.CuitCtaBancaria")
            .AppendLine("           ,C.FechaVtoCarnet")
            .AppendLine("           ,C.IdentificacionCred")
            .AppendLine("           ,C.FechaVtoCredencial")
            .AppendLine("           ,C.EsClienteGenerico")
            .AppendLine("           ,C.RecibeNotificaciones")
            .AppendLine("           ,C.SiMovilIdUsuario")
            .AppendLine("           ,C.SiMovilClave")
            .AppendLine("           ,C.PublicarEnWeb")

            ' FROM must directly follow the column list, because the callers' WHERE is appended
            ' after the joins.
            .AppendLine("  FROM Clientes C")
            .AppendLine("	INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine("	INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            .AppendLine("	INNER JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine("	LEFT OUTER JOIN EstadosCiviles EC ON EC.IdEstadoCivil = C.IdEstadoCivil")
            .AppendLine("	LEFT OUTER JOIN Nacionalidades N ON N.IdNacionalidad = C.IdNacionalidad")
            .AppendLine("	LEFT OUTER JOIN TiposTimoneles TT ON TT.IdTipoTimonel = C.IdTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN TiposSociedades TS ON TS.IdTipoSociedad = C.IdTipoSociedad")
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = C.IdClienteConyuge")

        End With
    End Sub

    ''' <summary>
    ''' Throws when the stored category forbids acciones or embarcaciones that the client still has.
    ''' For example, AdquiereAcciones "N" with 2 acciones fails the save. And evaluates both sides,
    ''' so cliente.Acciones must be loaded even when the category allows acciones.
    ''' </summary>
    Private Sub ValidaCategoriaConAccionesEmbarcaciones(cliente As Entidades.Cliente)
        Dim cat = New Categorias(da).GetUno(cliente.Categoria.IdCategoria)
        If cat.AdquiereAcciones = "N" And cliente.Acciones.Count > 0 Then
            Throw New Exception(String.Format("El cliente {0} - {1} tiene cargada la categoría {2} que no adminte acciones y tiene {3} acciones asignadas.", cliente.CodigoCliente, cliente.NombreCliente, cat.NombreCategoria, cliente.Acciones.Count))
        End If
        ' Only embarcaciones in situation ALTA are counted for the check, and "N" in
        ' PideEmbarcacion forbids any of them.
        If cat.PideEmbarcacion = "N" And cliente.GetEmbarcacionesPorSituacion(Entidades.Embarcacion.Situaciones.ALTA).Count > 0 Then
            Throw New Exception(String.Format("El cliente {0} - {1} tiene cargada la categoría {2} que no pide embarcaciones y tiene {3} embarcaciones asignadas.", cliente.CodigoCliente, cliente.NombreCliente, cat.NombreCategoria, cliente.Embarcaciones.Count))
        End If

    End Sub

    ''' <summary>
    ''' Single write path for insert, update and delete. Whether this method owns the transaction
    ''' depends on the connection state at entry. Every child table, audit row and saldo
    ''' normalization goes through the same da, so they all commit or roll back together with the
    ''' client row.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        ' If the connection is already open, the caller owns the transaction. This method then
        ' never begins, commits, rolls back or closes it.
        Dim DaAbierto As Boolean = da.Connection.State = ConnectionState.Open

        Try
            Dim en As Brivitia.CysaBex.Entidades.Cliente = CType(entidad, Brivitia.CysaBex.Entidades.Cliente)
            ' Estado is always derived from Activo and Embarcaciones before saving, and this
            ' overrides any Estado the caller set.
            en.Estado = AdecuarEstado(en)
            If Not DaAbierto Then
                da.OpenConection()
                da.BeginTransaction()
            End If
            Dim sq As New Brivitia.CysaBex.SqlServer.Clientes(da)
            Dim objEstados As New Brivitia.CysaBex.SqlServer.ClientesEstados(da)
            Dim sqActividades = New Brivitia.SqlServer.ClientesActividades(da)
            Dim saq As New Brivitia.SqlServer.Auditorias(da)
            Dim aq As New Brivitia.Reglas.Auditorias(da)

            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insertar
                    ' Validation runs before any write. After it, IdCliente becomes MAX(IdCliente)
                    ' plus one, for example 41 becomes 42, or 1 on an empty table.
                    ValidaCategoriaConAccionesEmbarcaciones(en)
                    '---Obtengo el máximo de IdCliente de Clientes
                    en.IdCliente = GetCodigoMaximo(Entidades.Cliente.Columnas.IdCliente.ToString()) + 1

                    ' A new client always gets employee 1 as Vendedor, zona "1", list 0, and zero
                    ' credit and discounts, whatever the caller set.
                    en.Vendedor = New Brivitia.Reglas.Empleados(da).GetUno(1)
                    en.IdListaPrecios = 0
                    en.ZonaGeografica = New Brivitia.Reglas.ZonasGeograficas().GetUno("1")
                    en.LimiteDeCredito = 0
                    en.DescuentoRecargoPorc = 0
                    en.DescuentoRecargoPorc2 = 0

                    '---Agrego cliente Estado = Pendiente Ingreso
                    en.EstadoCliente.IdEstadoCliente = 1

                    'Inserta el Cliente
                    sq.Clientes_I(en)

                    'Agregar Embarcaciones a EmbarcacionesClientes
                    GrabarEmbarcacionClientes(en)
                    ' Acciones and camas are written after the client row, so they can reference
                    ' the IdCliente just assigned.
                    GrabarAccionesClientes(en)

                    ' CamasClientes_I points each cama at en before inserting it.
                    CamasClientes_I(en)

                    ' The photo is stored as a separate step after the row exists, on both insert
                    ' and update.
                    sq.GrabarFoto(Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(en.Foto), en.IdCliente)

                    'Inserto estado inicial
                    objEstados.ClientesEstados_I(GenerarClienteEstado(en))

                    'Actualiza la relación a sí mismo
                    If en.IdClienteConyuge > 0 Then sq.Clientes_UConyuge(en.IdCliente, en.IdClienteConyuge)

                    ' Direcciones are replaced, delete and then insert, only when the list is set.
                    If en.Direcciones IsNot Nothing Then
                        Dim dir = New ClientesDirecciones(da)
                        dir.Borrar(en.IdCliente)
                        dir.Insertar(en.IdCliente, en.Direcciones)
                    End If

                    ' The audit key is the text "IdCliente = n", which is the same form
                    ' Auditorias_G1 is queried with on update.
                    aq.Insertar("Clientes", Brivitia.Entidades.OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & en.IdCliente.ToString(), True)

                    ' Rows in Deleted state are skipped. Every other row must hold IdProvincia and
                    ' a numeric IdActividad.
                    If en.Actividades IsNot Nothing Then
                        For Each r As System.Data.DataRow In en.Actividades.Rows
                            If Not r.RowState = DataRowState.Deleted Then
                                sqActividades.ClientesActividades_I(en.IdCliente, r("IdProvincia").ToString(), Integer.Parse(r("IdActividad").ToString()))
                            End If
                        Next
                    End If

                    ' Runs inside this transaction because the connection is open at this point. A
                    ' negative saldo throws here and undoes the insert when EjecutaSP owns the
                    ' transaction.
                    NormalizaSaldoAcciones(en.IdCliente, True)

                Case Brivitia.Reglas.Base.TipoSP.Actualizar
                    ValidaCategoriaConAccionesEmbarcaciones(en)
                    ' The previous Estado is read before Clientes_U overwrites it. Rows(0)
                    ' requires the client row to exist.
                    Dim vAntesEstado As String = sq.Clientes_G1(en.IdCliente).Rows(0)("Estado").ToString
                    'Modifica el Cliente
                    sq.Clientes_U(en)

                    'Agregar Embarcaciones a EmbarcacionesClientes
                    GrabarEmbarcacionClientes(en)
                    ' Acciones are saved by GrabarPorCliente. GrabarEmbarcacionClientes above also
                    ' writes audit rows for each changed embarcacion.
                    GrabarAccionesClientes(en)
                    ' Camas are replaced wholesale: every row of the client is deleted and the
                    ' current list is inserted again.
                    CamasClientes_U(en)
                    sq.GrabarFoto(Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(en.Foto), en.IdCliente)

                    ' A state history row is written only when the recomputed Estado differs from
                    ' the stored one.
                    If en.Estado <> vAntesEstado Then
                        objEstados.ClientesEstados_I(GenerarClienteEstado(en))
                    End If

                    'Actualiza la relación a sí mismo
                    If en.IdClienteConyuge > 0 Then sq.Clientes_UConyuge(en.IdCliente, en.IdClienteConyuge)

                    ' Activo is compared with the Activo column of the first row Auditorias_G1
                    ' returns for this client. Going from active to inactive gives Baja, from
                    ' inactive to active gives Alta, anything else gives Modificacion, and no rows
                    ' at all give Alta. vInactivado is always True, so each test reduces to the
                    ' expression on its right.
                    Dim vDtAuditorias = saq.Auditorias_G1("Clientes", "IdCliente = " & en.IdCliente.ToString())
                    Dim vAccion As Brivitia.Entidades.OperacionesAuditorias
                    If vDtAuditorias.Rows.Count > 0 Then
                        Dim vInactivado As Boolean = True
                        If vInactivado = ((Not en.Activo) And Boolean.Parse(vDtAuditorias.Rows(0)("Activo").ToString())) Then
                            vAccion = Brivitia.Entidades.OperacionesAuditorias.Baja
                        Else
                            If vInactivado = (en.Activo And Not Boolean.Parse(vDtAuditorias.Rows(0)("Activo").ToString())) Then
                                vAccion = Brivitia.Entidades.OperacionesAuditorias.Alta
                            Else
                                vAccion = Brivitia.Entidades.OperacionesAuditorias.Modificacion
                            End If
                        End If
                    Else
                        vAccion = Brivitia.Entidades.OperacionesAuditorias.Alta
                    End If

                    ' Unlike the insert branch, Direcciones are deleted and reinserted with no
                    ' check for Nothing.
                    Dim tabDir As New ClientesDirecciones(da)
                    tabDir.Borrar(en.IdCliente)
                    tabDir.Insertar(en.IdCliente, en.Direcciones)

                    ' The audit row uses the operation chosen above, with the same "IdCliente = n"
                    ' key.
                    aq.Insertar("Clientes", vAccion, en.Usuario, "IdCliente = " & en.IdCliente.ToString(), True)
                    'Borrar Actividades
                    sqActividades.ClientesActividades_D(en.IdCliente, "", 0)
                    '---Grabar actividades
                    If en.Actividades IsNot Nothing Then
                        ' All activities were deleted just before, so only the non-Deleted rows of
                        ' en.Actividades remain afterwards.
                        For Each r As System.Data.DataRow In en.Actividades.Rows
                            If Not r.RowState = DataRowState.Deleted Then
                                sqActividades.ClientesActividades_I(en.IdCliente, r("IdProvincia").ToString(), Integer.Parse(r("IdActividad").ToString()))
                            End If
                        Next
                    End If

                    ' Recomputes acciones, camas and saldo inside this transaction. A negative
                    ' saldo rolls back the whole update.
                    NormalizaSaldoAcciones(en.IdCliente, True)

                Case Brivitia.Reglas.Base.TipoSP.Borrar
                    '---Elimino las dependencias con otras tablas
                    sqActividades.ClientesActividades_D(en.IdCliente, "", 0)
                    ' Dependent rows go first and the client row last (Clientes_D). The deletion
                    ' audit is written while the row still exists.
                    BorrarAccionesClientes(en)
                    BorrarEmbarcacionClientes(en)
                    CamasClientes_D(en)
                    'Auditar
                    aq.Insertar("Clientes", Brivitia.Entidades.OperacionesAuditorias.Eliminacion, en.Usuario, "IdCliente = " & en.IdCliente.ToString(), True)
                    '---Elimino los estados del cliente
                    objEstados.ClientesEstados_D(en.IdCliente)
                    'Elimina el Cliente
                    sq.Clientes_D(en.IdCliente)

            End Select

            ' Commits only a transaction this call began. A caller-owned transaction stays open.
            If Not DaAbierto Then
                da.CommitTransaction()
            End If

        Catch ex As Exception
            ' Rolls back only its own transaction. A caller's transaction is left for the caller
            ' to end after the rethrow.
            If Not DaAbierto Then
                da.RollbakTransaction()
            End If
            Throw ex
        Finally
            If Not DaAbierto Then
                da.CloseConection()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new Clientes with its own DataAccess. The lookups in _CargarUno that pass da
    ''' therefore run on that fresh instance, not on the caller's connection.
    ''' </summary>
    Public Shared Sub CargarUno(ByVal o As Entidades.Cliente, ByVal dr As System.Data.DataRow)
        Dim clientes As New Clientes
        clientes._CargarUno(o, dr)
    End Sub

    ''' <summary>
    ''' Light mapping of id, code and name only. Field(Of Long) throws when IdCliente or
    ''' CodigoCliente is null.
    ''' </summary>
    Private Sub _CargarUno(ByVal o As Entidades.ClienteLiviano, ByVal dr As System.Data.DataRow)
        With o
            'Campos de la tabla Clientes
            o.IdCliente = dr.Field(Of Long)(Entidades.Cliente.Columnas.IdCliente.ToString())
            .CodigoCliente = dr.Field(Of Long)(Entidades.Cliente.Columnas.CodigoCliente.ToString())
            .NombreCliente = dr.Field(Of String)(Entidades.Cliente.Columnas.NombreCliente.ToString())
        End With

    End Sub

    ''' <summary>
    ''' Required columns are parsed directly, and Parse throws on null because DBNull.ToString is
    ''' empty. Optional ones are guarded by IsNullOrEmpty. Each referenced entity costs another
    ''' query: Categorias and ContabilidadCuentas get da, while the other rule objects here are
    ''' built without it.
    ''' </summary>
    Private Sub _CargarUno(ByVal o As Entidades.Cliente, ByVal dr As System.Data.DataRow)

        With o
            'Campos de la tabla Clientes
            .IdCliente = Long.Parse(dr(Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
            .CodigoCliente = Long.Parse(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
            .NombreCliente = (dr(Entidades.Cliente.Columnas.NombreCliente.ToString())).ToString()
            .IdTipoPersona = dr(Entidades.Cliente.Columnas.IdTipoPersona.ToString()).ToString()
            ' Categorias.GetUno returns an empty Categoria rather than Nothing for an unknown id.
            .Categoria = New Categorias(da).GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdCategoria.ToString()).ToString()))
            .AccionesAdquiridas = Integer.Parse(dr(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString()).ToString())
            .SaldoAcciones = Integer.Parse(dr(Entidades.Cliente.Columnas.SaldoAcciones.ToString()).ToString())
            .CamasAsignadas = Integer.Parse(dr(Entidades.Cliente.Columnas.CamasAsignadas.ToString()).ToString())
            ' The IsNullOrEmpty guard skips DBNull, because DBNull.ToString is empty. A null date
            ' leaves the property at its default.
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString()).ToString()) Then .FechaFirmaMandato = Date.Parse(dr(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString()).ToString())
            .ApellidoMaterno = (dr(Entidades.Cliente.Columnas.ApellidoMaterno.ToString())).ToString()
            .CategoriaFiscal = New Brivitia.Reglas.CategoriasFiscales().GetUno(Short.Parse(dr(Entidades.Cliente.Columnas.IdCategoriaFiscal.ToString()).ToString()))
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdTipoSociedad.ToString()).ToString()) Then .TipoSociedad = New Brivitia.Reglas.TiposSociedades().GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdTipoSociedad.ToString()).ToString()))
            .NombreDeFantasia = dr(Entidades.Cliente.Columnas.NombreDeFantasia.ToString()).ToString()
            .Direccion = (dr(Entidades.Cliente.Columnas.Direccion.ToString())).ToString()
            .Localidad = New Brivitia.Reglas.Localidades().GetUna(Integer.Parse(dr(Entidades.Cliente.Columnas.IdLocalidad.ToString()).ToString()))
            .Telefono = (dr(Entidades.Cliente.Columnas.Telefono.ToString())).ToString()
            .Celular = (dr(Entidades.Cliente.Columnas.Celular.ToString())).ToString()
            .CorreoElectronico = (dr(Entidades.Cliente.Columnas.CorreoElectronico.ToString())).ToString()
            ' FechaNacimiento is parsed without a guard, so the column must never be null.
            .FechaNacimiento = Date.Parse(dr(Entidades.Cliente.Columnas.FechaNacimiento.ToString()).ToString())
            ' NroDocCliente is read only when TipoDocCliente is present, and then it must be
            ' numeric.
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString()) Then
                .TipoDocCliente = New Brivitia.Reglas.TiposDocumento().GetUno(dr(Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString())
                .NroDocCliente = Long.Parse(dr(Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.CUIT.ToString()).ToString()) Then
                .CUIT = Long.Parse(dr(Entidades.Cliente.Columnas.CUIT.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdEstadoCivil.ToString()).ToString()) Then .EstadoCivil = New EstadosCiviles().GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdEstadoCivil.ToString()).ToString()))
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdNacionalidad.ToString()).ToString()) Then .Nacionalidad = New Nacionalidades().GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdNacionalidad.ToString()).ToString()))
            ' The spouse columns are read only when IdClienteConyuge has a value.
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdClienteConyuge.ToString()).ToString()) Then

                .IdClienteConyuge = Long.Parse(dr(Entidades.Cliente.Columnas.IdClienteConyuge.ToString()).ToString())

                ' Columns.Contains is needed because not every source row has the spouse columns.
                ' SelectFiltrado supplies them through its C2 join.
                If dr.Table.Columns.Contains(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString()) Then
                    If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString()).ToString()) Then
                        .CodigoClienteConyuge = Long.Parse(dr(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString()).ToString())
                    End If
                End If

                If dr.Table.Columns.Contains(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString()) Then
                    If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString()).ToString()) Then
                        .NombreClienteConyuge = dr(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString()).ToString()
                    End If
                End If
            End If
            ' Timonel data is loaded only when both the type and the carnet are present. And
            ' evaluates both sides.
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdTipoTimonel.ToString()).ToString()) And Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString()).ToString()) Then
                .TipoTimonel = New Brivitia.Reglas.TiposTimoneles().GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdTipoTimonel.ToString()).ToString()))
                .NumeroCarnetTimonel = (dr(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString())).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaEstatuto.ToString()).ToString()) Then .FechaEstatuto = Date.Parse(dr(Entidades.Cliente.Columnas.FechaEstatuto.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString()).ToString()) Then .FechaActaDistribucionCargos = Date.Parse(dr(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaPoder.ToString()).ToString()) Then .FechaPoder = Date.Parse(dr(Entidades.Cliente.Columnas.FechaPoder.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaContratoSocial.ToString()).ToString()) Then .FechaContratoSocial = Date.Parse(dr(Entidades.Cliente.Columnas.FechaContratoSocial.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString()).ToString()) Then .FechaDesignacionGerente = Date.Parse(dr(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString()).ToString())
            ' These exemption columns are read by literal name rather than through Columnas.
            If Not String.IsNullOrEmpty(dr("IdTipoComprobante").ToString()) Then .IdTipoComprobante = dr("IdTipoComprobante").ToString()
            If Not String.IsNullOrEmpty(dr("IdTipoDeExension").ToString()) Then .IdTipoDeExension = Short.Parse(dr("IdTipoDeExension").ToString())
            If Not String.IsNullOrEmpty(dr("AnioExension").ToString()) Then .AnioExension = Integer.Parse(dr("AnioExension").ToString())
            If Not String.IsNullOrEmpty(dr("NroCertExension").ToString()) Then .NroCertExension = dr("NroCertExension").ToString()
            If Not String.IsNullOrEmpty(dr("NroCertPropio").ToString()) Then .NroCertPropio = dr("NroCertPropio").ToString()

            ' Foto is present only when the query selected it, for example SelectFiltrado with
            ' Imagen True. The raw byte array is stored as it is.
            If dr.Table.Columns.Contains(Entidades.Cliente.Columnas.Foto.ToString()) Then
                If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.Foto.ToString()).ToString()) Then
                    Dim fotoBuffer As Byte() = CType(dr("Foto"), Byte())
                    Dim flujo As New MemoryStream(fotoBuffer)

                    .Foto = fotoBuffer
                End If
            End If


            .Observacion = (dr(Entidades.Cliente.Columnas.Observacion.ToString())).ToString()
            .Notificacion = (dr(Entidades.Cliente.Columnas.Notificacion.ToString())).ToString()
            .ClaveWeb = (dr(Entidades.Cliente.Columnas.ClaveWeb.ToString())).ToString()
            .CBU = (dr(Entidades.Cliente.Columnas.CBU.ToString())).ToString()
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdBanco.ToString()).ToString()) Then .Banco = New Brivitia.Reglas.Bancos().GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdBanco.ToString()).ToString()))
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdCuentaBancariaClase.ToString()).ToString()) Then .CuentaBancariaClase = New Brivitia.Reglas.CuentasBancariasClase().GetUna(Integer.Parse(dr(Entidades.Cliente.Columnas.IdCuentaBancariaClase.ToString()).ToString()))
            .NumeroCuentaBancaria = (dr(Entidades.Cliente.Columnas.NumeroCuentaBancaria.ToString())).ToString()
            ' FechaAlta, Estado, Activo and IdCobrador are required. Boolean.Parse accepts the
            ' "True"/"False" text that a bit column gives through ToString.
            .FechaAlta = Date.Parse(dr(Entidades.Cliente.Columnas.FechaAlta.ToString()).ToString())
            .Estado = (dr(Entidades.Cliente.Columnas.Estado.ToString())).ToString()
            .Activo = Boolean.Parse(dr(Entidades.Cliente.Columnas.Activo.ToString()).ToString())
            .IdCobrador = Integer.Parse(dr(Entidades.Cliente.Columnas.IdCobrador.ToString()).ToString())
            .IngresosBrutos = (dr(Entidades.Cliente.Columnas.IngresosBrutos.ToString())).ToString()
            ' Loads the condition entity only to copy its id back. An id with no match yields
            ' whatever _GetUno returns for it.
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdCondicionIngresosBrutos.ToString()).ToString()) Then .IdCondicionIngresosBrutos = New CondicionesIngresosBrutos()._GetUno(Short.Parse(dr(Entidades.Cliente.Columnas.IdCondicionIngresosBrutos.ToString()).ToString())).IdCondicionIngresosBrutos
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdCondicionGanancias.ToString()).ToString()) Then .IdCondicionGanancias = New CondicionesGanancias()._GetUno(Short.Parse(dr(Entidades.Cliente.Columnas.IdCondicionGanancias.ToString()).ToString())).IdCondicionGanancias
            .InscriptoIBStaFe = Boolean.Parse(dr("InscriptoIBStaFe").ToString())
            .LocalIB = Boolean.Parse(dr("LocalIB").ToString())
            .ConvMultilateralIB = Boolean.Parse(dr("ConvMultilateralIB").ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdTarjeta.ToString()).ToString()) Then .IdTarjeta = Integer.Parse(dr(Entidades.Cliente.Columnas.IdTarjeta.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.NroTarjeta.ToString()).ToString()) Then .NroTarjeta = Long.Parse(dr(Entidades.Cliente.Columnas.NroTarjeta.ToString()).ToString())
            ' IdVendedor, IdListaPrecios, IdZonaGeografica, LimiteDeCredito and both discount
            ' columns are parsed without guards, so they must never be null.
            .Vendedor = New Brivitia.Reglas.Empleados().GetUno(Integer.Parse(dr("IdVendedor").ToString()))
            .IdListaPrecios = Integer.Parse(dr("IdListaPrecios").ToString())
            .ZonaGeografica = New Brivitia.Reglas.ZonasGeograficas().GetUno(dr("IdZonaGeografica").ToString())
            .LimiteDeCredito = Decimal.Parse(dr("LimiteDeCredito").ToString())
            .DescuentoRecargoPorc = Decimal.Parse(dr("DescuentoRecargoPorc").ToString())
            .DescuentoRecargoPorc2 = Decimal.Parse(dr("DescuentoRecargoPorc2").ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.IdClienteCtaCte.ToString()).ToString()) Then .IdClienteCtaCte = Long.Parse(dr(Entidades.Cliente.Columnas.IdClienteCtaCte.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.CUITCtaBancaria.ToString()).ToString()) Then .CuitCtaBancaria = Long.Parse(dr(Entidades.Cliente.Columnas.CUITCtaBancaria.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaVtoCarnet.ToString()).ToString()) Then .FechaVtoCarnet = Date.Parse(dr(Entidades.Cliente.Columnas.FechaVtoCarnet.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Entidades.Cliente.Columnas.FechaVtoCredencial.ToString()).ToString()) Then .FechaVtoCredencial = Date.Parse(dr(Entidades.Cliente.Columnas.FechaVtoCredencial.ToString()).ToString())
            .IdentificacionCred = (dr(Entidades.Cliente.Columnas.IdentificacionCred.ToString())).ToString()
            ' Runs after .IdCliente has been set above, because the query needs that id.
            .Direcciones = New ClientesDirecciones().GetClientesDirecciones(.IdCliente)
            ' A non-numeric or null NivelAutorizacion leaves the default value in place.
            If IsNumeric(dr(Entidades.Cliente.Columnas.NivelAutorizacion.ToString()).ToString()) Then
                .NivelAutorizacion = Short.Parse(dr(Entidades.Cliente.Columnas.NivelAutorizacion.ToString()).ToString())
            End If
            ' The accounting account is loaded on da only when IdCuentaContable is numeric.
            If IsNumeric(dr(Entidades.Cliente.Columnas.IdCuentaContable.ToString()).ToString()) Then
                .CuentaContable = New Brivitia.Reglas.ContabilidadCuentas(da)._GetUna(Long.Parse(dr(Entidades.Cliente.Columnas.IdCuentaContable.ToString()).ToString()))
            End If
            .EsClienteGenerico = Boolean.Parse(dr(Entidades.Cliente.Columnas.EsClienteGenerico.ToString()).ToString())

            .RecibeNotificaciones = Boolean.Parse(dr(Entidades.Cliente.Columnas.RecibeNotificaciones.ToString()).ToString())
            ' Field(Of String) yields Nothing for null. Field(Of Boolean) in the last assignment
            ' throws for a null PublicarEnWeb.
            .SiMovilIdUsuario = dr.Field(Of String)(Entidades.Cliente.Columnas.SiMovilIdUsuario.ToString())
            .SiMovilClave = dr.Field(Of String)(Entidades.Cliente.Columnas.SiMovilClave.ToString())
            .PublicarEnWeb = dr.Field(Of Boolean)(Entidades.Cliente.Columnas.PublicarEnWeb.ToString())

        End With
    End Sub

    ''' <summary>
    ''' Fills the web login response with identity data and the client's embarcaciones, queried by
    ''' CodigoCliente on da.
    ''' </summary>
    Private Sub CargarUnoRespuesta(ByVal o As Entidades.ClienteRespuesta, ByVal dr As System.Data.DataRow)
        With o
            'Campos de la tabla Clientes
            .IdCliente = Long.Parse(dr(Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
            .CodigoCliente = Long.Parse(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
            .NombreCliente = (dr(Entidades.Cliente.Columnas.NombreCliente.ToString())).ToString()
            .TipoDocCliente = (dr(Entidades.Cliente.Columnas.TipoDocCliente.ToString())).ToString()
            .NroDocCliente = Long.Parse(dr(Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
            .Direccion = (dr(Entidades.Cliente.Columnas.Direccion.ToString())).ToString()
            .CorreoElectronico = (dr(Entidades.Cliente.Columnas.CorreoElectronico.ToString())).ToString()
            .ClaveWeb = (dr(Entidades.Cliente.Columnas.ClaveWeb.ToString())).ToString()

            ' The empty string and Nothing are the remaining filter arguments of
            ' _GetPorCodigoCliente.
            Dim embarcaciones = New Embarcaciones(da)._GetPorCodigoCliente(.CodigoCliente, "", Nothing)
            For Each rowEmbarcacion As DataRow In embarcaciones.Rows
                .Embarcaciones.Add(New Entidades.EmbarcacionRespuesta(Long.Parse(rowEmbarcacion("IdEmbarcacion").ToString()), Long.Parse(rowEmbarcacion("CodigoEmbarcacion").ToString()), rowEmbarcacion("NombreEmbarcacion").ToString(), rowEmbarcacion("Matricula").ToString()))
            Next

        End With
    End Sub

    ''' <summary>
    ''' Keeps an IdSucursal already set by the caller. When it is 0, the current user's branch is
    ''' used. The account balance is then computed for that branch.
    ''' </summary>
    Friend Sub CargarUnoReducido(ByVal o As Entidades.ClienteReducido, ByVal dr As System.Data.DataRow)
        With o
            If .IdSucursal = 0 Then .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal
            .IdCliente = Long.Parse(dr(Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
            .CodigoCliente = Long.Parse(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
            .NombreCliente = (dr(Entidades.Cliente.Columnas.NombreCliente.ToString())).ToString()
            .Direccion = (dr(Entidades.Cliente.Columnas.Direccion.ToString())).ToString()
            .Categoria = New Categorias(da).GetUno(Integer.Parse(dr(Entidades.Cliente.Columnas.IdCategoria.ToString()).ToString()))
            .SaldoCtaCte = (New Brivitia.Reglas.CuentasCorrientes(da) _
                            .GetSaldoCliente(.IdSucursal,
                                             .IdCliente, Nothing, False, "TODOS", Nothing, Nothing, "", 0, 0))


        End With
    End Sub


#Region "Gets"

    ''' <summary>
    ''' Passes activos straight to Clientes_GA. GetAll() sends Nothing.
    ''' </summary>
    Public Overloads Function GetAll(activos As Boolean?) As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_GA(activos)
    End Function

    ''' <summary>
    ''' Queries with False first. Only when that returns no rows and permiteBusquedaParcial is True
    ''' does it query again with True.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDocCliente As String, ByVal nroDocCliente As Long, Optional permiteBusquedaParcial As Boolean = True) As DataTable
        Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
        Dim dt = sql.GetFiltradoPorTipoYNroDocumento(tipoDocCliente, nroDocCliente, False)
        If dt.Rows.Count = 0 And permiteBusquedaParcial Then
            dt = sql.GetFiltradoPorTipoYNroDocumento(tipoDocCliente, nroDocCliente, True)
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Nothing is treated as "". Single quotes are doubled, so a value such as O'Neil becomes
    ''' O''Neil and stays inside one SQL literal.
    ''' </summary>
    Public Function GetFiltradoPorIdentificacionCred(ByVal identificacionCred As String) As DataTable
        Dim Sql As New StringBuilder
        Dim Imagen As Boolean = False

        SelectFiltrado(Sql, Imagen)
        With Sql
            .AppendFormat(" WHERE C.IdentificacionCred ='{0}'", If(identificacionCred, "").Replace("'", "''")).AppendLine()
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return da.GetDataTable(Sql.ToString())
    End Function

    ''' <summary>
    ''' Searches for an exact CUIT first and falls back to a LIKE match when nothing is found. The
    ''' same quote doubling as in GetFiltradoPorIdentificacionCred is applied once and used in both
    ''' queries.
    ''' </summary>
    Public Function GetFiltradoPorCUIT(ByVal CUIT As String, Optional ByVal BusquedaParcial As Boolean = True) As DataTable
        Dim Sql As New StringBuilder("")
        Dim Imagen As Boolean = False
        Dim cuitSeguro As String = If(CUIT, "").Replace("'", "''")

        SelectFiltrado(Sql, Imagen)

        With Sql
            .AppendLine(" WHERE C.CUIT = '" & cuitSeguro & "'")
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Dim dt As DataTable = da.GetDataTable(Sql.ToString())

        'Si no me trajo nada pruebo con Busqueda parcial
        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            ' Setting Length to 0 empties the builder, so the SELECT is rebuilt from scratch.
            ' '%3345%' then matches any CUIT that contains 3345.
            Sql.Length = 0
            SelectFiltrado(Sql, Imagen)
            With Sql
                .AppendLine(" WHERE C.CUIT LIKE '%" & cuitSeguro & "%'")
                .AppendLine(" ORDER BY C.NombreCliente ")
            End With
            dt = da.GetDataTable(Sql.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Opens da, loads the client and always closes da in Finally. Use _GetUno when a connection is
    ''' already open.
    ''' </summary>
    Public Function GetUno(ByVal idCliente As Long) As Entidades.Cliente
        Try
            da.OpenConection()
            Return _GetUno(idCliente)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Never returns Nothing: an unknown id gives a new Cliente with default values.
    ''' </summary>
    Public Function _GetUno(ByVal idCliente As Long) As Entidades.Cliente
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1(idCliente)
        Dim o As New Entidades.Cliente

        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            _CargarUno(o, dr)
        End If

        Return o
    End Function

    ''' <summary>
    ''' _GetUno plus the related actividades, embarcaciones, acciones and camas.
    ''' </summary>
    Public Function _GetUnoCompleto(ByVal idCliente As Long) As Entidades.Cliente
        Return CompletarCargaUno(_GetUno(idCliente))
    End Function

    ''' <summary>
    ''' The Nothing guard matters for loads done with Devolver_Nothing. An empty Cliente is still
    ''' filled, using its default ids.
    ''' </summary>
    Private Function CompletarCargaUno(c As Entidades.Cliente) As Entidades.Cliente
        If c IsNot Nothing Then
            Dim ca = New Brivitia.Reglas.ClientesActividades
            ' ClientesActividades is built without da. The provincia of Localidad and the fiscal
            ' category both narrow the query.
            c.Actividades = ca.GetClientesActividades(c.IdCliente, c.Localidad.IdProvincia, c.CategoriaFiscal.IdCategoriaFiscal)

            c.Embarcaciones = New EmbarcacionesClientes(da)._GetTodosPorCliente(c.IdCliente)
            c.Acciones = New AccionesClientes(da)._GetTodosPorCliente(c.IdCliente)
            c.Camas = New CamasClientes(da)._GetTodosPorCliente(c.IdCliente)
        End If
        Return c

    End Function

    ''' <summary>
    ''' Same load as _GetUnoDesdeFoto, wrapped in open and close of da.
    ''' </summary>
    Public Function GetUnoDesdeFoto(ByVal idCliente As Long, ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?) As Entidades.Cliente
        Try
            da.OpenConection()
            Return _GetUnoDesdeFoto(idCliente, periodo, tipo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Builds a raw condition for the Clientes snapshot. For example, id 7, periodo 5 and Expensas
    ''' give " idCliente = 7  AND PeriodoLiquidacion = 5  AND TipoLiquidacion = 'E'". A periodo of 0
    ''' or less and a null tipo drop their filters, and the tipo letter is the first character of
    ''' the enum name.
    ''' </summary>
    Public Function _GetUnoDesdeFoto(ByVal idCliente As Long, ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?) As Entidades.Cliente
        Dim sb As New StringBuilder
        With sb
            .AppendFormat(" idCliente = {0} ", idCliente)
            If periodo > 0 Then .AppendFormat(" AND PeriodoLiquidacion = {0} ", periodo)
            If tipo.HasValue Then .AppendFormat(" AND TipoLiquidacion = '{0}'", tipo.Value.ToString.Substring(0, 1))
        End With
        Dim tabla = New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_G1("Clientes", sb.ToString)
        Dim o As New Entidades.Cliente

        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            _CargarUno(o, dr)
        End If

        Return o
    End Function

    ''' <summary>
    ''' Opens and closes da around _GetUnoPorCodigo. An unknown code gives an empty Cliente.
    ''' </summary>
    Public Function GetUnoPorCodigo(ByVal CodigoCliente As Long) As Entidades.Cliente
        Try
            da.OpenConection()
            Return _GetUnoPorCodigo(CodigoCliente)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' No Catch: the exception passes through unchanged, and Finally still closes da.
    ''' </summary>
    Public Function ClientesUnoReducidoPorTarjeta(ByVal nroTarjeta As Long, ByVal nroDocCliente As Long) As Entidades.ClienteReducido
        Try
            da.OpenConection()
            Return _ClientesUnoReducidoPorTarjeta(nroTarjeta, nroDocCliente)
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' IdSucursal is set before CargarUnoReducido, so the balance is computed for the current
    ''' user's branch.
    ''' </summary>
    Private Function _ClientesUnoReducidoPorTarjeta(ByVal nroTarjeta As Long, ByVal nroDocCliente As Long) As Entidades.ClienteReducido
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorTarjeta(nroTarjeta, nroDocCliente)
        Dim o As New Entidades.ClienteReducido

        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            o.IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal
            CargarUnoReducido(o, dr)
        End If

        Return o
    End Function


    ''' <summary>
    ''' Goes through EjecutaConConexion from the base class instead of calling OpenConection
    ''' directly.
    ''' </summary>
    Public Function LiquidacionesClientesUnoReducidoPorTarjeta(ByVal nroTarjeta As Long, ByVal nroDocCliente As Long, codigoCliente As Long) As Entidades.ClienteReducido
        Return EjecutaConConexion(Of Entidades.ClienteReducido)(Function() _LiquidacionesClientesUnoReducidoPorTarjeta(nroTarjeta, nroDocCliente, codigoCliente))
    End Function

    ''' <summary>
    ''' condicion is inserted as raw SQL text by LiquidacionesTablas_G1, so callers build it
    ''' themselves.
    ''' </summary>
    Public Function Get1(ByVal tabla As String, ByVal condicion As String) As DataTable
        Return New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_G1(tabla, condicion)
    End Function
    ''' <summary>
    ''' Tries card, document and code together first. If nothing matches, it retries without the
    ''' code. For example, card 5, doc 9 and code 3 fall back to card 5 and doc 9. Only the second
    ''' try returns an empty entity instead of Nothing.
    ''' </summary>
    Private Function _LiquidacionesClientesUnoReducidoPorTarjeta(ByVal nroTarjeta As Long, ByVal nroDocCliente As Long, codigoCliente As Long) As Entidades.ClienteReducido
        Dim dt = Get1("Clientes", $" NroTarjeta = {nroTarjeta} AND NroDocCliente = {nroDocCliente} AND CodigoCliente = {codigoCliente}")
        Dim entidad = CargaEntidad(dt, Sub(o, dr) CargarUnoReducido(o, dr), Function() New Entidades.ClienteReducido, AccionesSiNoExisteRegistro.Devolver_Nothing, Function() String.Empty)
        If entidad Is Nothing Then
            dt = Get1("Clientes", $" NroTarjeta = {nroTarjeta} AND NroDocCliente = {nroDocCliente} ")
            entidad = CargaEntidad(dt, Sub(o, dr) CargarUnoReducido(o, dr), Function() New Entidades.ClienteReducido, AccionesSiNoExisteRegistro.Devolver_EntidadVacia, Function() String.Empty)
        End If
        Return entidad
    End Function

    ''' <summary>
    ''' Opens and closes da around _GetUnoReducidoPorCodigo, with the branch passed in.
    ''' </summary>
    Public Function GetUnoReducidoPorCodigo(ByVal CodigoCliente As Long, ByVal idSucursal As Integer) As Entidades.ClienteReducido
        Try
            da.OpenConection()
            Return _GetUnoReducidoPorCodigo(CodigoCliente, idSucursal)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes da around _GetUnoPorNombre.
    ''' </summary>
    Public Function GetUnoPorNombre(ByVal Beneficiario As String) As Entidades.Cliente
        Try
            da.OpenConection()
            Return _GetUnoPorNombre(Beneficiario)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' No Catch: exceptions pass through, and Finally closes da.
    ''' </summary>
    Public Function GetUnoPorCargoLiviano(ByVal idCargo As Integer) As Entidades.ClienteLiviano
        Try
            da.OpenConection()
            Return _GetUnoPorCargoLiviano(idCargo)
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The lambda's ClienteLiviano parameter makes the call resolve to the light _CargarUno
    ''' overload. Not found gives an empty entity.
    ''' </summary>
    Public Function _GetUnoPorCargoLiviano(ByVal idCargo As Integer) As Entidades.ClienteLiviano
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorCargo(idCargo)

        Return CargaEntidad(tabla, Sub(o, dr) _CargarUno(o, dr), Function() New Entidades.ClienteLiviano, AccionesSiNoExisteRegistro.Devolver_EntidadVacia, Function() "")
    End Function


    ''' <summary>
    ''' Opens and closes da around _GetUnoPorCargo.
    ''' </summary>
    Public Function GetUnoPorCargo(ByVal idCargo As Integer) As Entidades.Cliente
        Try
            da.OpenConection()
            Return _GetUnoPorCargo(idCargo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Same query as _GetUnoPorCargoLiviano, but with the full mapping. Not found gives an empty
    ''' Cliente.
    ''' </summary>
    Public Function _GetUnoPorCargo(ByVal idCargo As Integer) As Entidades.Cliente
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorCargo(idCargo)
        Dim o As New Entidades.Cliente
        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            _CargarUno(o, dr)
        End If
        Return o
    End Function

    ''' <summary>
    ''' _GetUnoPorCodigo with its default action, plus the related lists.
    ''' </summary>
    Public Function _GetUnoPorCodigoCompleto(codigoCliente As Long) As Entidades.Cliente
        Return CompletarCargaUno(_GetUnoPorCodigo(codigoCliente))
    End Function

    ''' <summary>
    ''' Lets the caller choose the not-found action, such as Devolver_Nothing, before the related
    ''' lists are loaded.
    ''' </summary>
    Public Function _GetUnoPorCodigoCompleto(codigoCliente As Long, accion As AccionesSiNoExisteRegistro) As Entidades.Cliente
        Return CompletarCargaUno(_GetUnoPorCodigo(codigoCliente, accion))
    End Function

    ''' <summary>
    ''' Defaults to Devolver_EntidadVacia, so an unknown code gives an empty Cliente.
    ''' </summary>
    Public Function _GetUnoPorCodigo(codigoCliente As Long) As Entidades.Cliente
        Return _GetUnoPorCodigo(codigoCliente, AccionesSiNoExisteRegistro.Devolver_EntidadVacia)
    End Function

    ''' <summary>
    ''' The last lambda supplies the not-found text for CargaEntidad, which includes the searched
    ''' code.
    ''' </summary>
    Public Function _GetUnoPorCodigo(codigoCliente As Long, accion As AccionesSiNoExisteRegistro) As Entidades.Cliente
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorCodigo(codigoCliente)

        Return CargaEntidad(tabla, Sub(o, dr) _CargarUno(o, dr), Function() New Entidades.Cliente, accion, Function() $"No se encuentra cliente con Codigo {codigoCliente}")
    End Function

    ''' <summary>
    ''' IdSucursal comes from the parameter and is set before CargarUnoReducido, so that branch is
    ''' the one used.
    ''' </summary>
    Public Function _GetUnoReducidoPorCodigo(ByVal codigoCliente As Long, ByVal idSucursal As Integer) As Entidades.ClienteReducido
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorCodigo(codigoCliente)
        Dim o As New Entidades.ClienteReducido

        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            o.IdSucursal = idSucursal
            CargarUnoReducido(o, dr)
        End If

        Return o
    End Function

    ''' <summary>
    ''' Only the first row returned by Clientes_G1PorNombre is loaded.
    ''' </summary>
    Public Function _GetUnoPorNombre(ByVal nombre As String) As Entidades.Cliente
        Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).Clientes_G1PorNombre(nombre)

        Dim o As New Entidades.Cliente
        If tabla.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow = tabla.Rows(0)
            _CargarUno(o, dr)
        End If
        Return o
    End Function

    ''' <summary>
    ''' Exact search only, with no partial fallback. Unlike _GetUno, it returns Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function GetUnoPorTipoYNroDocumento(ByVal tipoDocCliente As String, ByVal nroDocCliente As Long) As Entidades.Cliente
        Try
            da.OpenConection()
            Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
            Dim tabla = GetFiltradoPorTipoYNroDocumento(tipoDocCliente, nroDocCliente, False)
            Dim c As New Entidades.Cliente
            If tabla.Rows.Count > 0 Then
                _CargarUno(c, tabla.Rows(0))
            Else
                c = Nothing
            End If
            Return c

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Exact CUIT only. Nothing when no row matches.
    ''' </summary>
    Public Function GetUnoPorCuit(ByVal cuit As String) As Entidades.Cliente
        Try
            da.OpenConection()
            Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
            Dim tabla = GetFiltradoPorCUIT(cuit, False)
            Dim c As New Entidades.Cliente
            If tabla.Rows.Count > 0 Then
                _CargarUno(c, tabla.Rows(0))
            Else
                c = Nothing
            End If
            Return c

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


    ''' <summary>
    ''' Loads every client row with the full mapping, so each row costs several further lookup
    ''' queries.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.Cliente)
        '--------------------------------------------
        'Trae todos los Clientes como Entidades
        '--------------------------------------------
        Try
            da.OpenConection()
            Dim tabla = GetAll()
            Dim clientes As New List(Of Entidades.Cliente)
            Dim c As Entidades.Cliente
            For Each r As System.Data.DataRow In tabla.Rows
                c = New Entidades.Cliente
                _CargarUno(c, r)
                clientes.Add(c)
            Next
            Return clientes
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorNombre(nombre)
    End Function

    Public Function GetFiltradoPorNombreEmbarcacion(ByVal nombre As String, ByVal idEmbarcacion As Long) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorNombreEmbarcacion(nombre, idEmbarcacion)
    End Function

    Public Function GetFiltradoPorNombreTimonel(ByVal nombre As String) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorNombreTimonel(nombre)
    End Function

    ''' <summary>
    ''' tipoLike defaults to True and is passed on as it is.
    ''' </summary>
    Public Function GetFiltradoPorCodigo(ByVal codigo As Long, Optional ByVal tipoLike As Boolean = True) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorCodigo(codigo, tipoLike)
    End Function

    Public Function GetFiltradoPorCodigoEmbarcacion(ByVal codigo As Long, ByVal idEmbarcacion As Long) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorCodigoEmbarcacion(codigo, idEmbarcacion)
    End Function

    ''' <summary>
    ''' Passes the code straight to the SQL layer.
    ''' </summary>
    Public Function GetIdPorCodigo(ByVal codigo As Long) As Long
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetIdPorCodigo(codigo)
    End Function

    Public Function GetFiltradoPorCodigoTimonel(ByVal codigo As Long, Optional ByVal tipoLike As Boolean = True) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetFiltradoPorCodigoTimonel(codigo, tipoLike)
    End Function

    ''' <summary>
    ''' Campo is concatenated into the SQL as a column name, so it must be a column of Clientes such
    ''' as IdCliente. An empty table gives NULL, which this method returns as 0.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal Campo As String) As Long
        Dim Sql As New StringBuilder("")
        Sql.Length = 0

        With Sql
            .Append("SELECT MAX(" & Campo & ") AS Maximo")
            .Append(" FROM Clientes")
        End With

        Dim dt As DataTable = da.GetDataTable(Sql.ToString())

        Dim retorno As Long = 0

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString()) Then
            retorno = Long.Parse(dt.Rows(0)("Maximo").ToString())
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Counts titular links ('T') to embarcaciones that do not use a courtesy bed. With no such
    ''' links GROUP BY yields no row, and the result is 0.
    ''' </summary>
    Public Function getCamasAsignadasPorCliente(ByVal idCliente As Long) As Integer
        Dim Sql As New StringBuilder("")
        Sql.Length = 0

        With Sql
            .AppendLine("SELECT COUNT(IdEmbarcacion) as CantidadCamasAsignadas FROM EmbarcacionesClientes EC")
            .AppendLine(" INNER JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine(" WHERE EC.Tipo = 'T'")
            .AppendLine("   AND E.UtilizaCamaDeCortesia = 'False'")
            .AppendLine("   AND EC.IdCliente = " & idCliente.ToString())
            .AppendLine(" GROUP BY IdCliente")
        End With

        Dim dt As DataTable = da.GetDataTable(Sql.ToString())

        Dim retorno As Integer = 0

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("CantidadCamasAsignadas").ToString()) Then
            retorno = Integer.Parse(dt.Rows(0)("CantidadCamasAsignadas").ToString())
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Defaults to Anio * 10000 when the year has no clients. For example, an Anio of 12 gives
    ''' 120000.
    ''' </summary>
    Public Function GetCodigoMaximoAnual(ByVal Anio As Integer) As Long
        Dim maximoClienteAnual = New Brivitia.CysaBex.SqlServer.Clientes(da).GetCodigoMaximoAnual(Anio)
        Dim retorno As Long = Long.Parse((Anio * 10000).ToString())
        If maximoClienteAnual.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(maximoClienteAnual.Rows(0)("Maximo").ToString()) Then
            retorno = Long.Parse(maximoClienteAnual.Rows(0)("Maximo").ToString())
        End If
        Return retorno
    End Function

    Public Function GetClientesSinMandatoFirmado() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesSinMandatoFirmado
    End Function

    Public Function GetClientesInversionistas(ByVal Periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesInversionistas(Periodo, tomaFoto)
    End Function

    Public Function GetTodosLosClientesYEmbarcaciones(ByVal buscar As Brivitia.Entidades.Buscar) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetTodosLosClientesYEmbarcaciones(buscar)
    End Function

    Public Function GetClientesSinCamaAdquirida() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesSinCamaAdquirida
    End Function

    ''' <summary>
    ''' Runs in its own transaction, so it must not be called while da already holds one.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal IdCliente As Long, ByVal Estado As String)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sq As New Brivitia.CysaBex.SqlServer.Clientes(da)
            sq.ActualizarEstado(IdCliente, Estado)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    Public Function GetClientesSinAccionAdquirida() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesSinAccionAdquirida
    End Function

    Public Function GetClientesConDiferenciaEnSaldoAcciones() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesConDiferenciaEnSaldoAcciones
    End Function

    Public Function GetClientesVencimientoCarnet() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).GetClientesVencimientoCarnet
    End Function

    ''' <summary>
    ''' A single transaction covers every row. Any failure resets BarraProg, rolls back all rows and
    ''' rethrows, so the import is all or nothing.
    ''' </summary>
    Public Sub ImportarClientes(ByVal IdSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dtDatos As DataTable

            Dim raCategorias As Categorias

            Dim dtCategorias As DataTable
            Dim objCategorias As Entidades.Categoria
            Dim raCatFis As Brivitia.Reglas.CategoriasFiscales
            Dim dtCondicionesFiscales As DataTable
            Dim objCondicionesFiscales As Brivitia.Entidades.CategoriaFiscal
            Dim objEmpleados As Brivitia.Reglas.Empleados
            Dim dtCobrador As DataTable
            Dim objCobrador As Brivitia.Entidades.Empleado
            Dim raClientes As Clientes
            Dim en As Brivitia.CysaBex.Entidades.Cliente
            Dim raBancos As Brivitia.Reglas.Bancos
            Dim dtBanco As DataTable

            Dim raTipoSociedades As Brivitia.Reglas.TiposSociedades
            Dim dtTipoSociedades As DataTable

            Dim raEstadoCivil As EstadosCiviles
            Dim dtEstadoCivil As DataTable

            Dim raNacionalidad As Nacionalidades
            Dim dtNacionalidad As DataTable

            Dim raTimoneles As Brivitia.Reglas.TiposTimoneles
            Dim dtTimones As DataTable

            Dim raTipoClaseCtaBancaria As Brivitia.Reglas.CuentasBancariasClase
            Dim dtTipoClaseCtaBancaria As DataTable

            Dim objEmp As Brivitia.Reglas.Empleados
            Dim dtEmp As DataTable

            Dim raTarjeta As Brivitia.Reglas.Tarjetas

            Dim dtTarjeta As DataTable
            Dim raCondIngresosBrutos As CondicionesIngresosBrutos

            Dim dtCondIngBrutos As DataTable
            Dim raCondGanancias As CondicionesGanancias

            Dim dtCondGanancias As DataTable

            Dim intAnchoNombre As Integer
            Dim intAnchoTelefono As Integer
            Dim AvanceBarra As Integer

            dtDatos = datos
            raCategorias = New Categorias(da)
            dtCategorias = New DataTable()
            objCategorias = New Entidades.Categoria()
            raCatFis = New Brivitia.Reglas.CategoriasFiscales(da)
            dtCondicionesFiscales = New DataTable()
            objCondicionesFiscales = New Brivitia.Entidades.CategoriaFiscal()
            objEmpleados = New Brivitia.Reglas.Empleados(da)
            dtCobrador = New DataTable()
            objCobrador = New Brivitia.Entidades.Empleado()
            ' raClientes shares da. Its Inserta and Actualiza join this transaction instead of
            ' committing each row.
            raClientes = New Clientes(da)
            en = New Brivitia.CysaBex.Entidades.Cliente()
            raBancos = New Brivitia.Reglas.Bancos(da)
            dtBanco = New DataTable()
            raTipoSociedades = New Brivitia.Reglas.TiposSociedades(da)
            dtTipoSociedades = New DataTable
            raEstadoCivil = New EstadosCiviles(da)
            dtEstadoCivil = New DataTable
            raNacionalidad = New Nacionalidades(da)
            dtNacionalidad = New DataTable
            raTimoneles = New Brivitia.Reglas.TiposTimoneles(da)
            dtTimones = New DataTable
            raTipoClaseCtaBancaria = New Brivitia.Reglas.CuentasBancariasClase(da)
            dtTipoClaseCtaBancaria = New DataTable
            objEmp = New Brivitia.Reglas.Empleados(da)
            dtEmp = New DataTable
            raTarjeta = New Brivitia.Reglas.Tarjetas
            dtTarjeta = New DataTable
            raCondIngresosBrutos = New CondicionesIngresosBrutos(da)
            dtCondIngBrutos = New DataTable
            raCondGanancias = New CondicionesGanancias(da)
            dtCondGanancias = New DataTable
            Dim saq As New Brivitia.SqlServer.Auditorias(da)
            ' Column widths read from the database and used to cut NombreCliente and Telefono.
            intAnchoNombre = New Publicos().GetAnchoCampo("Clientes", "NombreCliente")
            intAnchoTelefono = New Publicos().GetAnchoCampo("Clientes", "Telefono")
            AvanceBarra = 0

            BarraProg.Maximum = dtDatos.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0
            For Each drDatos As DataRow In dtDatos.Rows
                AvanceBarra += 1
                BarraProg.Value = AvanceBarra

                ' Rows whose Importa is not True are only counted on the progress bar.
                If Boolean.Parse(drDatos("Importa").ToString()) = True Then
                    Dim existeElCliente As Boolean = raClientes.ExisteCodigo(Long.Parse(drDatos("CodigoCliente").ToString()))
                    If existeElCliente Then
                        en = raClientes._GetUnoPorCodigoCompleto(Long.Parse(drDatos("CodigoCliente").ToString()))
                    Else
                        en = New Brivitia.CysaBex.Entidades.Cliente()
                        en.IdCliente = 0
                        en.CodigoCliente = Long.Parse(drDatos("CodigoCliente").ToString().Trim())
                    End If
                    ' Keeps the first intAnchoNombre characters. With a width of 40, a
                    ' 45-character name keeps its first 40.
                    If Trim(drDatos("NombreCliente").ToString().Trim()).Length > intAnchoNombre Then
                        en.NombreCliente = Trim(drDatos("NombreCliente").ToString().Trim()).Remove(intAnchoNombre)
                    Else
                        en.NombreCliente = Trim(drDatos("NombreCliente").ToString().Trim())
                    End If
                    ' Name lookups take Rows(0). An unknown name throws and rolls back the whole
                    ' import.
                    dtCategorias = raCategorias.GetPorNombreExacto(drDatos("NombreCategoria").ToString())
                    en.Categoria.IdCategoria = Integer.Parse(dtCategorias.Rows(0)("IdCategoria").ToString())
                    en.IdTipoPersona = drDatos("TP").ToString()
                    If Not String.IsNullOrEmpty(drDatos("FechaFirmaMandato").ToString()) Then en.FechaFirmaMandato = Date.Parse(drDatos("FechaFirmaMandato").ToString())
                    en.ApellidoMaterno = drDatos("ApellidoMaterno").ToString()
                    dtCondicionesFiscales = raCatFis.GetPorNombreExacto(drDatos("NombreCategoriaFiscal").ToString())
                    en.CategoriaFiscal.IdCategoriaFiscal = Short.Parse(dtCondicionesFiscales.Rows(0)("IdCategoriaFiscal").ToString())
                    ' A tipo sociedad is required only for legal persons ("J").
                    If en.IdTipoPersona = "J" Then
                        dtTipoSociedades = raTipoSociedades.GetPorNombreExacto(drDatos("TipoSociedad").ToString())
                        en.TipoSociedad.IdTipoSociedad = Integer.Parse(dtTipoSociedades.Rows(0)("IdTipoSociedad").ToString())
                    End If
                    en.FechaAlta = Date.Parse(drDatos("FechaAlta").ToString())
                    en.NombreDeFantasia = drDatos("NombreFantasia").ToString()
                    en.Direccion = drDatos("Direccion").ToString()
                    en.Localidad.IdLocalidad = Integer.Parse(drDatos("IdLocalidad").ToString())


                    If Trim(drDatos("Telefono").ToString().Trim()).Length > intAnchoTelefono Then
                        en.Telefono = Trim(drDatos("Telefono").ToString().Trim()).Remove(intAnchoTelefono)
                    Else
                        en.Telefono = Trim(drDatos("Telefono").ToString().Trim())
                    End If
                    en.CorreoElectronico = drDatos("CorreoElectronico").ToString()
                    en.Celular = drDatos("Celular").ToString()
                    ' For "J" the activity start date is stored as FechaNacimiento.
                    If en.IdTipoPersona = "J" Then
                        en.FechaNacimiento = Date.Parse(drDatos("FechaInicioActiv").ToString())
                    Else
                        en.FechaNacimiento = Date.Parse(drDatos("FechaNacimiento").ToString())
                    End If
                    ' "F" reads the document and CUITPF. Any other type reads CUITPJ. Dashes are
                    ' removed, so "12-345-6" becomes 123456, and a blank value becomes 0.
                    If en.IdTipoPersona = "F" Then
                        en.TipoDocCliente.TipoDocumento = drDatos("TipoDocCliente").ToString().Trim()
                        en.NroDocCliente = Long.Parse(drDatos("NroDocCliente").ToString().Trim())
                        If Not String.IsNullOrEmpty(Trim(drDatos("CUITPF").ToString().Trim())) Then
                            en.CUIT = Long.Parse(drDatos("CUITPF").ToString().Trim().Replace("-", ""))
                        Else
                            en.CUIT = 0
                        End If
                    Else
                        If Not String.IsNullOrEmpty(Trim(drDatos("CUITPJ").ToString().Trim())) Then
                            en.CUIT = Long.Parse(drDatos("CUITPJ").ToString().Trim().Replace("-", ""))
                        Else
                            en.CUIT = 0
                        End If
                    End If
                    If Not String.IsNullOrEmpty(drDatos("EstadoCivil").ToString()) Then
                        dtEstadoCivil = raEstadoCivil.GetPorNombreExacto(drDatos("EstadoCivil").ToString())
                        en.EstadoCivil.IdEstadoCivil = Integer.Parse(dtEstadoCivil.Rows(0)("IdEstadoCivil").ToString())
                    End If
                    If Not String.IsNullOrEmpty(drDatos("Nacionalidad").ToString()) Then
                        dtNacionalidad = raNacionalidad.GetPorNombreExacto(drDatos("Nacionalidad").ToString())
                        en.Nacionalidad.IdNacionalidad = Integer.Parse(dtNacionalidad.Rows(0)("IdNacionalidad").ToString())
                    End If
                    ' An unknown spouse code gives an empty Cliente, so IdClienteConyuge becomes
                    ' 0.
                    If Not String.IsNullOrEmpty(Trim(drDatos("CodigoConyuge").ToString().Trim())) Then
                        Dim entCliConyuge As New Brivitia.CysaBex.Entidades.Cliente
                        entCliConyuge = raClientes._GetUnoPorCodigo(Long.Parse(drDatos("CodigoConyuge").ToString()))
                        en.IdClienteConyuge = entCliConyuge.IdCliente
                    Else
                        en.IdClienteConyuge = 0
                    End If
                    If Not String.IsNullOrEmpty(drDatos("TipoTimonel").ToString()) Then
                        dtTimones = raTimoneles.GetPorNombreExacto(drDatos("TipoTimonel").ToString())
                        en.TipoTimonel.IdTipoTimonel = Integer.Parse(dtTimones.Rows(0)("IdTipoTimonel").ToString())
                    End If
                    en.NumeroCarnetTimonel = drDatos("NroCarnet").ToString()
                    If Not String.IsNullOrEmpty(drDatos("FechaEstatuto").ToString()) Then en.FechaEstatuto = Date.Parse(drDatos("FechaEstatuto").ToString())
                    If Not String.IsNullOrEmpty(drDatos("FechaActaDC").ToString()) Then en.FechaActaDistribucionCargos = Date.Parse(drDatos("FechaActaDC").ToString())
                    If Not String.IsNullOrEmpty(drDatos("FechaPoder").ToString()) Then en.FechaPoder = Date.Parse(drDatos("FechaPoder").ToString())
                    If Not String.IsNullOrEmpty(drDatos("FechaContratoSocial").ToString()) Then en.FechaContratoSocial = Date.Parse(drDatos("FechaContratoSocial").ToString())
                    If Not String.IsNullOrEmpty(drDatos("FechaDGerente").ToString()) Then en.FechaDesignacionGerente = Date.Parse(drDatos("FechaDGerente").ToString())
                    en.Observacion = drDatos("Observacion").ToString()
                    en.Notificacion = drDatos("Notificacion").ToString()
                    If Not String.IsNullOrEmpty(drDatos("NombreBanco").ToString()) Then
                        ' The bank comes from GetFiltradoPorNombre, not an exact match, and the
                        ' first row is taken.
                        dtBanco = raBancos.GetFiltradoPorNombre(drDatos("NombreBanco").ToString())
                        en.Banco.IdBanco = Integer.Parse(dtBanco.Rows(0)("IdBanco").ToString())
                    End If

                    If Not String.IsNullOrEmpty(drDatos("CBU").ToString()) Then en.CBU = drDatos("CBU").ToString()
                    If Not String.IsNullOrEmpty(drDatos("NombreCtaBancariaClase").ToString()) Then
                        dtTipoClaseCtaBancaria = raTipoClaseCtaBancaria.GetFiltradoPorNombre(drDatos("NombreCtaBancariaClase").ToString())
                        en.CuentaBancariaClase.IdCuentaBancariaClase = Integer.Parse(dtTipoClaseCtaBancaria.Rows(0)("IdCuentaBancariaClase").ToString())
                    End If
                    en.NumeroCuentaBancaria = drDatos("NumeroCuenta").ToString()
                    ' NombreCobrador is required, and an unknown name aborts the import.
                    dtEmp = objEmp.GetPorNombreExacto(drDatos("NombreCobrador").ToString())
                    en.IdCobrador = Integer.Parse(dtEmp.Rows(0)("IdEmpleado").ToString())
                    en.IngresosBrutos = drDatos("NroIngBrutos").ToString()
                    If Not String.IsNullOrEmpty(drDatos("CondIngBrutos").ToString()) Then
                        dtCondIngBrutos = raCondIngresosBrutos.GetPorNombreExacto(drDatos("CondIngBrutos").ToString())
                        en.IdCondicionIngresosBrutos = Short.Parse(dtCondIngBrutos.Rows(0)("IdCondicionIngresosBrutos").ToString())
                    End If
                    If Not String.IsNullOrEmpty(drDatos("CondGanancias").ToString()) Then
                        dtCondGanancias = raCondGanancias.GetPorNombreExacto(drDatos("CondGanancias").ToString())
                        en.IdCondicionGanancias = Short.Parse(dtCondGanancias.Rows(0)("IdCondicionGanancias").ToString())
                    End If
                    If Not String.IsNullOrEmpty(drDatos("TipoTarjeta").ToString()) Then
                        dtTarjeta = raTarjeta.GetPorNombreExacto(drDatos("TipoTarjeta").ToString())
                        en.IdTarjeta = Integer.Parse(dtTarjeta.Rows(0)("IdTarjeta").ToString())
                    End If
                    If Not String.IsNullOrEmpty(drDatos("NumeroTarjeta").ToString()) Then
                        en.NroTarjeta = Long.Parse(drDatos("NumeroTarjeta").ToString())
                    End If
                    ' Defaults apply only to new clients. Existing ones keep their stored values.
                    If existeElCliente = False Then
                        en.Usuario = usuario
                        en.IdSucursal = IdSucursal
                        en.Activo = True
                        en.LimiteDeCredito = 0
                        en.NombreDeFantasia = ""
                        en.DescuentoRecargoPorc = 0
                        en.ZonaGeografica.IdZonaGeografica = "1"
                        en.IdListaPrecios = 0
                        en.SaldoAcciones = 0
                        en.AccionesAdquiridas = 0
                        en.ClaveWeb = NuevaClaveWeb()
                        en.Estado = "ACTIVO"
                        en.CamasAsignadas = 0
                        en.InscriptoIBStaFe = False
                        en.LocalIB = False
                        en.ConvMultilateralIB = False
                        en.NivelAutorizacion = 0
                        en.EsClienteGenerico = False
                        raClientes.Inserta(en)
                    Else
                        raClientes.Actualiza(en)
                    End If
                End If
            Next
            ' The only commit, reached after every row has been saved.
            da.CommitTransaction()

        Catch ex As Exception
            ' The bar is reset before the rollback, so the UI does not show partial progress for
            ' undone work.
            BarraProg.Value = 0
            da.RollbakTransaction()
            Throw

        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' COUNT always returns one row, so Rows(0) exists even for an unknown code.
    ''' </summary>
    Public Function ExisteCodigo(ByVal codigoCliente As Long) As Boolean
        Dim Sql As New StringBuilder("")
        Sql.Length = 0

        With Sql
            .AppendLine("SELECT COUNT(CodigoCliente) AS Existe")
            .AppendLine("  FROM Clientes")
            .AppendFormat(" WHERE CodigoCliente = {0}", codigoCliente)
        End With
        Dim dt As DataTable = da.GetDataTable(Sql.ToString())

        Return Integer.Parse(dt.Rows(0)("Existe").ToString()) > 0

    End Function

    ''' <summary>
    ''' Passes the period, type and snapshot flag straight to the SQL layer.
    ''' </summary>
    Public Function ClientesConSaldoNegativo(ByVal Periodo As Integer, ByVal tipoLiquidacion As Entidades.Liquidacion.TipoLiquidacion?, ByVal tomaFoto As Boolean) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Clientes(da).ClientesConSaldoNegativo(Periodo, tipoLiquidacion, tomaFoto)
    End Function

    ''' <summary>
    ''' Runs in its own transaction, so it must not be called while da already holds one.
    ''' </summary>
    Public Sub ActualizarIdentificacionCred(idCliente As Long, identificacionCred As String)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sq As New Brivitia.CysaBex.SqlServer.Clientes(da)
            sq.ActualizarIdentificacionCred(idCliente, identificacionCred)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Sub
#End Region

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' La clave web de un cliente nuevo: 12 bytes al azar (RNGCryptoServiceProvider) en 16 caracteres Base64, una por cliente.
    ''' </summary>
    Private Shared Function NuevaClaveWeb() As String
        Dim bytes(11) As Byte
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        ' 12 bytes are a multiple of 3, so the Base64 text has no padding.
        Return Convert.ToBase64String(bytes)
    End Function

    ''' <summary>
    ''' Devuelve el estado de la entidad parámetro
    ''' </summary>
    ''' <param name="en">Entidad del Cliente</param>
    Private Function AdecuarEstado(en As Entidades.Cliente) As String
        ' Inactivity is checked first, so an inactive client with embarcaciones is still INACTIVO.
        If Not en.Activo Then
            Return Entidades.Cliente.Estados.INACTIVO.ToString()
        ElseIf en.Embarcaciones.Count > 0 Then
            Return Entidades.Cliente.Estados.ACTIVO.ToString()
        Else
            Return Entidades.Cliente.Estados.PENDIENTE.ToString()
        End If
    End Function

    ''' <summary>
    ''' Builds the state history row with the current time, the current user's name and the Estado
    ''' already set on en.
    ''' </summary>
    Private Function GenerarClienteEstado(en As Entidades.Cliente) As Entidades.ClienteEstado
        Dim ce As New Entidades.ClienteEstado
        ce.IdCliente = en.IdCliente
        ce.Fecha = DateTime.Now
        ce.IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
        ce.Estado = en.Estado

        Return ce
    End Function

    ''' <summary>
    ''' embActuales is read before BorrarPorCliente, because it is the only record of the old rows.
    ''' Removed links get Eliminacion audits first. Then all links are replaced, and each current
    ''' link is audited as Modificacion when an attribute changed, or as Alta when it is new.
    ''' </summary>
    Private Sub GrabarEmbarcacionClientes(ByVal en As Entidades.Cliente)
        Dim rg As New Brivitia.Reglas.Auditorias(da)
        Dim sq As New Brivitia.CysaBex.SqlServer.EmbarcacionesClientes(da)
        Dim objEmbCli As New EmbarcacionesClientes(da)

        Dim embActuales = objEmbCli._GetTodosPorCliente(en.IdCliente)
        For Each list In embActuales
            If Not en.Embarcaciones.Any(Function(e) e.Equals(list)) Then
                rg.Insertar("EmbarcacionesClientes", Brivitia.Entidades.OperacionesAuditorias.Eliminacion, en.Usuario, "IdCliente = " & en.IdCliente.ToString() & " And IdEmbarcacion = " & list.IdEmbarcacion.ToString(), True)
            End If
        Next

        sq.BorrarPorCliente(en)
        sq.GrabarPorCliente(en)

        For Each list In en.Embarcaciones
            Dim emb = embActuales.FirstOrDefault(Function(e) e.Equals(list))
            If emb IsNot Nothing Then
                If Not emb.TodosLosAtributosIguales(list) Then
                    rg.Insertar("EmbarcacionesClientes", Brivitia.Entidades.OperacionesAuditorias.Modificacion, en.Usuario, "IdCliente = " & en.IdCliente.ToString() & " And IdEmbarcacion = " & list.IdEmbarcacion.ToString(), True)
                End If
            Else
                rg.Insertar("EmbarcacionesClientes", Brivitia.Entidades.OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & en.IdCliente.ToString() & " And IdEmbarcacion = " & list.IdEmbarcacion.ToString(), True)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Deletes all embarcacion links of the client, without audit rows.
    ''' </summary>
    Private Sub BorrarEmbarcacionClientes(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.EmbarcacionesClientes(da)
        sq.BorrarPorCliente(en)
    End Sub

    ''' <summary>
    ''' Deletes all camas of the client.
    ''' </summary>
    Private Sub CamasClientes_D(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.CamasClientes(da)
        sq.BorrarPorCliente(en)
    End Sub
    ''' <summary>
    ''' Each cama is pointed at en before insertion, so it carries the client just inserted.
    ''' </summary>
    Private Sub CamasClientes_I(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.CamasClientes(da)
        For Each camaCliente In en.Camas
            camaCliente.Cliente = en
            sq.CamasClientes_I(camaCliente)
        Next
    End Sub

    ''' <summary>
    ''' Update replaces all camas: it deletes them and then inserts the current list.
    ''' </summary>
    Private Sub CamasClientes_U(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.CamasClientes(da)
        sq.BorrarPorCliente(en)
        For Each camaCliente In en.Camas
            sq.CamasClientes_I(camaCliente)
        Next
    End Sub


    ''' <summary>
    ''' GrabarPorCliente receives the whole client entity.
    ''' </summary>
    Private Sub GrabarAccionesClientes(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.AccionesClientes(da)
        sq.GrabarPorCliente(en)
    End Sub

    ''' <summary>
    ''' Deletes by IdCliente only.
    ''' </summary>
    Private Sub BorrarAccionesClientes(ByVal en As Entidades.Cliente)
        Dim sq As New Brivitia.CysaBex.SqlServer.AccionesClientes(da)
        sq.BorrarPorCliente(en.IdCliente)
    End Sub

    ''' <summary>
    ''' Wraps the read in its own transaction, committed before the table is returned.
    ''' </summary>
    Public Function GetPorFiltrosVarios(ByVal IdCliente As Long, ByVal IdCategoria As Integer, ByVal Activo As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).GetPorFiltrosVarios(IdCliente, IdCategoria, Activo)
            da.CommitTransaction()
            Return tabla
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


#Region "Inicio Sesion"
    ''' <summary>
    ''' Entry check for the web methods. A null entidad returns only code 2 at once. Otherwise codes
    ''' 3, 4 and 1 accumulate. For example, an empty user and an empty password give 3, 4 and 1.
    ''' </summary>
    Private Function ControloSeguridad(entidad As CysaBex.Entidades.Entidad) As List(Of CysaBex.Entidades.ErrorRespuesta)
        Dim errores As New List(Of CysaBex.Entidades.ErrorRespuesta)
        If entidad Is Nothing Then
            errores.Add(New Entidades.ErrorRespuesta(2, "La Entidad no puede ser vacia."))
            Return errores
        End If
        If String.IsNullOrEmpty(entidad.Usuario) Then
            errores.Add(New Entidades.ErrorRespuesta(3, "El usuario no puede ser vacio."))
        End If
        If String.IsNullOrEmpty(entidad.Password) Then
            errores.Add(New Entidades.ErrorRespuesta(4, "La password no puede ser vacia."))
        End If
        ' And evaluates both comparisons. A mismatch in either field adds code 1.
        If Not (entidad.Usuario = Me._usuarioWS And entidad.Password = Me._pwdWS) Then
            errores.Add(New Entidades.ErrorRespuesta(1, "Error de logueo."))
        End If
        Return errores
    End Function


#End Region

#End Region

    ''' <summary>
    ''' ControloSeguridad compares each request's Usuario with this field.
    ''' </summary>
    Private _usuarioWS As String = "<USUARIO_WS>"
    ''' <summary>
    ''' ControloSeguridad compares each request's Password with this field.
    ''' </summary>
    Private _pwdWS As String = "<PASSWORD_WS>"

    ''' <summary>
    ''' Field errors 5 and 6 are added to ControloSeguridad's list. The database is queried only
    ''' when the list is empty. No row gives 7, an inactive client gives 9, and an exception is
    ''' returned as code 45 instead of being thrown.
    ''' </summary>
    Public Function LogginCliente(entidad As CysaBex.Entidades.Entidad, usuarioCliente As String, claveCliente As String) As Entidades.LogginClienteRespuesta
        Dim respuesta As New Entidades.LogginClienteRespuesta
        respuesta.Errores = Me.ControloSeguridad(entidad)
        If String.IsNullOrEmpty(usuarioCliente) Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(5, "El cliente no puede ser vacio."))
        End If
        If String.IsNullOrEmpty(claveCliente) Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(6, "La clave no puede ser vacio."))
        End If
        If respuesta.Errores.Count = 0 Then
            Try
                da.OpenConection()
                Dim dt = New Brivitia.CysaBex.SqlServer.Clientes(da).LogginCliente(usuarioCliente, claveCliente)
                If dt.Rows.Count > 0 Then
                    ' A matching but inactive client gets error 9 and no ClienteRespuesta.
                    If Boolean.Parse(dt.Rows(0)("Activo").ToString()) = True Then
                        Dim clte As New Entidades.ClienteRespuesta
                        CargarUnoRespuesta(clte, dt.Rows(0))
                        respuesta.ClienteRespuesta = clte
                    Else
                        respuesta.Errores.Add(New Entidades.ErrorRespuesta(9, "El Cliente no esta activo."))
                    End If
                Else
                    respuesta.Errores.Add(New Entidades.ErrorRespuesta(7, "Usuario o Password incorrectos."))
                End If
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la obtención del cliente.").AppendLine()
                mensaje.Append(ex.Message)
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(45, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return respuesta
    End Function

    ''' <summary>
    ''' Any exception while loading becomes error 46 instead of being thrown.
    ''' </summary>
    Public Function GetTodosLosDestinos(entidad As CysaBex.Entidades.Entidad) As Entidades.DestinosRespuesta
        Dim respuesta As New Entidades.DestinosRespuesta
        respuesta.Errores = Me.ControloSeguridad(entidad)
        If respuesta.Errores.Count = 0 Then
            Try
                Dim destinos = New Destinos()
                respuesta.Destinos = destinos.GetTodas()
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la obtención de los destinos.").AppendLine()
                mensaje.Append(ex.Message)
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(46, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return respuesta
    End Function

    ''' <summary>
    ''' Checks the old key with the same query as LogginCliente and only then changes it by e-mail.
    ''' Inner exceptions become code 101, and a failure of the whole method becomes code 24.
    ''' </summary>
    Public Function CambiarClaveUsuario(entidad As CysaBex.Entidades.Entidad, correoElectronico As String, claveWebAnterior As String, claveWebNueva As String) As Entidades.ClaveRespuesta
        Dim respuesta As New Entidades.ClaveRespuesta
        Try
            respuesta.Errores = Me.ControloSeguridad(entidad)
            If String.IsNullOrEmpty(correoElectronico) Then
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(21, "El correo electronico no puede ser vacio."))
            End If
            If String.IsNullOrEmpty(claveWebAnterior) Then
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(22, "La password no puede ser vacia."))
            End If
            If String.IsNullOrEmpty(claveWebNueva) Then
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(23, "La password nueva no puede ser vacia."))
            End If
            If respuesta.Errores.Count = 0 Then
                Try
                    da.OpenConection()
                    da.BeginTransaction()
                    Dim sqlCliente = New Brivitia.CysaBex.SqlServer.Clientes(da)
                    ' No row means a wrong e-mail or key. The transaction is rolled back with
                    ' error 24.
                    Dim dt = sqlCliente.LogginCliente(correoElectronico, claveWebAnterior)
                    If dt.Rows.Count > 0 Then
                        sqlCliente.CambiarClaveWeb(correoElectronico, claveWebNueva)
                        da.CommitTransaction()
                        respuesta.Respuesta = "La clave se cambio satisfactoriamente!"
                    Else
                        ' Same code 24 as the outer catch, so callers cannot tell these two cases
                        ' apart by code.
                        respuesta.Errores.Add(New Entidades.ErrorRespuesta(24, "El correo electrónico o la clave son incorrectos."))
                        da.RollbakTransaction()
                    End If
                Catch ex As Exception
                    Dim mensaje As New StringBuilder()
                    mensaje.Append("Error en el cambio de clave.").AppendLine()
                    mensaje.Append(ex.Message).AppendLine()
                    If ex.InnerException IsNot Nothing Then
                        mensaje.Append(ex.InnerException.Message).AppendLine()
                    End If
                    ' The message also carries the inner exception's text when there is one.
                    respuesta.Errores.Add(New Entidades.ErrorRespuesta(101, mensaje.ToString))
                    da.RollbakTransaction()
                Finally
                    da.CloseConection()
                End Try
            End If
        Catch ex As Exception
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(24, ex.Message))
        End Try
        Return respuesta
    End Function

    ''' <summary>
    ''' Runs on da as it stands, without opening or closing the connection.
    ''' </summary>
    Public Function LiquidacionesTablas_Existe(ByVal Tabla As String, ByVal NroLiquidacion As Integer, ByVal tipoLiquidacion As String) As Boolean
        Return New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_Existe(Tabla, NroLiquidacion, tipoLiquidacion)
    End Function

    ''' <summary>
    ''' Runs on da as it stands, so the caller controls the connection and the transaction.
    ''' </summary>
    Public Sub GrabarLiquidacionesTablas(ByVal Tabla As String, ByVal NroLiquidacion As Integer, ByVal tipoLiquidacion As String)
        Dim SqLiqTabla = New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da)
        SqLiqTabla.LiquidacionesTablas_I(Tabla, NroLiquidacion, tipoLiquidacion)
    End Sub

    ''' <summary>
    ''' Runs on da as it stands, like GrabarLiquidacionesTablas.
    ''' </summary>
    Public Sub EliminarLiquidacionesTablas(ByVal Tabla As String, ByVal NroLiquidacion As Integer, ByVal tipos As String)
        Dim SqLiqTabla = New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da)
        SqLiqTabla.LiquidacionesTablas_D(Tabla, NroLiquidacion, tipos)
    End Sub

    ''' <summary>
    ''' Validates the trip before touching the database. The reservation is saved by Reservas on da
    ''' inside a transaction opened here, with the client as timonel and "web" as user.
    ''' </summary>
    Public Function GrabarReservaBotado(entidad As CysaBex.Entidades.Entidad, reservaBotado As Entidades.ReservaBotadoParam) As Entidades.ReservaBotadoRespuesta
        Dim respuesta As New Entidades.ReservaBotadoRespuesta
        respuesta.Errores = Me.ControloSeguridad(entidad)
        ' The trip must last at least 60 minutes. For example, leaving at 10:00 and arriving at
        ' 10:45 gives 45 minutes and error 61.
        If reservaBotado.FechaHoraLlegada.Subtract(reservaBotado.FechaHoraSalida).TotalMinutes < 60 Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(61, "El Tiempo Menor del Viaje debe ser 60 Minutos."))
        End If
        ' Either DestinoLibre or IdDestino is enough. Only both missing gives error 62.
        If String.IsNullOrEmpty(reservaBotado.DestinoLibre) AndAlso reservaBotado.IdDestino = 0 Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(62, "Debe Informar un Destino."))
        End If
        If reservaBotado.IdEmbarcacion = 0 Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(63, "Debe Informar una Embarcación."))
        End If
        If reservaBotado.CantidadPasajeros = 0 Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(64, "La cantidad de pasajeros no puede ser cero."))
        End If
        If respuesta.Errores.Count = 0 Then
            Try
                da.OpenConection()
                da.BeginTransaction()
                Dim sqlReserva = New Reservas(da)
                Dim reserva = New CysaBex.Entidades.Reserva()
                reserva.Embarcacion.IdEmbarcacion = reservaBotado.IdEmbarcacion
                reserva.Cliente.IdCliente = reservaBotado.IdCliente
                reserva.CantidadPasajeros = reservaBotado.CantidadPasajeros
                reserva.FechaHoraSalida = reservaBotado.FechaHoraSalida
                reserva.FechaHoraLlegada = reservaBotado.FechaHoraLlegada
                reserva.DestinoENT.IdDestino = reservaBotado.IdDestino
                reserva.DestinoLibre = reservaBotado.DestinoLibre
                reserva.EsEfectiva = reservaBotado.EsEfectiva
                reserva.Usuario = "web"
                reserva.Estado = "ALTA"
                reserva.Activo = True
                reserva.Timonel.IdCliente = reservaBotado.IdCliente
                ' Reservas.EjecutaSP receives the connection already open, with this method's
                ' transaction.
                sqlReserva.EjecutaSP(reserva, Brivitia.Reglas.Base.TipoSP.Insertar)
                ' The code is read from reserva after EjecutaSP returns.
                respuesta.CodigoReserva = reserva.IdReserva
                da.CommitTransaction()
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la grabación de la reserva.").AppendLine()
                mensaje.Append(ex.Message).AppendLine()
                If ex.InnerException IsNot Nothing Then
                    mensaje.Append(ex.InnerException.Message).AppendLine()
                End If
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(100, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return respuesta
    End Function

    ''' <summary>
    ''' Wraps the read in its own transaction, committed before the table is returned.
    ''' </summary>
    Public Function GetAuditoriaClientes(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idCliente As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim tabla = New Brivitia.CysaBex.SqlServer.Clientes(da).GetAuditoriaClientes(fechaDesde, fechaHasta, idCliente)
            da.CommitTransaction()
            Return tabla
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Maps the type to a quoted letter, such as Alquiler to 'A'. A null tipo or any other value
    ''' leaves stipo empty.
    ''' </summary>
    Public Function GetLiquidacionesClientes(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim Sql As New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da)
            Dim stipo As String = String.Empty
            If tipo.HasValue Then
                If tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    stipo = "'A'"
                ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    stipo = "'E'"
                ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Unificada Then
                    stipo = "'U'"
                End If
            End If
            Dim retorno As DataTable = Sql.LiquidacionesTablas_GetxPeriodosClientes(Tabla, PeriodoDesde, PeriodoHasta, stipo)
            da.CommitTransaction()
            Return retorno

        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' errores is replaced by ControloSeguridad's list, so codes 5 and 6 are appended after its
    ''' codes.
    ''' </summary>
    Public Function ActualizarMobile(entidad As CysaBex.Entidades.Entidad, idCliente As Long, nombreCliente As String, nombreDeFantasia As String, direccion As String) As List(Of CysaBex.Entidades.ErrorRespuesta)
        Dim errores As New List(Of Entidades.ErrorRespuesta)
        errores = ControloSeguridad(entidad)
        If idCliente = 0 Then
            errores.Add(New Entidades.ErrorRespuesta(5, "El cliente no puede ser 0."))
        End If
        If String.IsNullOrEmpty(nombreCliente) Then
            errores.Add(New Entidades.ErrorRespuesta(6, "El nombre no puede estar vacio."))
        End If
        If errores.Count = 0 Then
            Try
                da.OpenConection()
                Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la actualización del Cliente.").AppendLine()
                mensaje.Append(ex.Message)
                errores.Add(New Entidades.ErrorRespuesta(11, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return errores
    End Function

    ''' <summary>
    ''' Same validation as ActualizarMobile: ControloSeguridad's errors plus code 5 for a zero id.
    ''' </summary>
    Public Function DarDeBajaMobile(entidad As CysaBex.Entidades.Entidad, idCliente As Long) As List(Of CysaBex.Entidades.ErrorRespuesta)
        Dim errores As New List(Of Entidades.ErrorRespuesta)
        errores = ControloSeguridad(entidad)
        If idCliente = 0 Then
            errores.Add(New Entidades.ErrorRespuesta(5, "El cliente no puede ser 0."))
        End If
        If errores.Count = 0 Then
            Try
                da.OpenConection()
                Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la baja del Cliente.").AppendLine()
                mensaje.Append(ex.Message)
                errores.Add(New Entidades.ErrorRespuesta(22, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return errores
    End Function

    ''' <summary>
    ''' Same validation pattern, with the errors stored in respuesta.Errores.
    ''' </summary>
    Public Function ConsultarDeudaMobile(entidad As CysaBex.Entidades.Entidad, idCliente As Long) As Entidades.ClienteCtaCteRespuesta
        Dim respuesta As New Entidades.ClienteCtaCteRespuesta
        respuesta.Errores = ControloSeguridad(entidad)
        If idCliente = 0 Then
            respuesta.Errores.Add(New Entidades.ErrorRespuesta(5, "El cliente no puede ser 0."))
        End If
        If respuesta.Errores.Count = 0 Then
            Try
                da.OpenConection()
                Dim sql = New Brivitia.CysaBex.SqlServer.Clientes(da)
            Catch ex As Exception
                Dim mensaje As New StringBuilder()
                mensaje.Append("Error en la consulta de la deuda.").AppendLine()
                mensaje.Append(ex.Message)
                respuesta.Errores.Add(New Entidades.ErrorRespuesta(50, mensaje.ToString))
            Finally
                da.CloseConection()
            End Try
        End If
        Return respuesta
    End Function

    ''' <summary>
    ''' Controla que los saldos de acciones y camas sean concidentes con las embarcaciones y camas asignadas y que no resulte en un saldo negativo.
    ''' </summary>
    ''' <param name="idCliente"></param>
    ''' <param name="grabaAuditoria"></param>
    Public Sub NormalizaSaldoAcciones(idCliente As Long, Optional ByVal grabaAuditoria As Boolean = True)
        ' Owns the connection and transaction only when da is closed or has none. Called from
        ' EjecutaSP with an open connection, it joins that transaction instead.
        Dim iniciaTransaccion As Boolean = da.Connection Is Nothing OrElse Not da.Connection.State = ConnectionState.Open
        If iniciaTransaccion Then da.OpenConection()
        Try
            If iniciaTransaccion Then da.BeginTransaction()
            Dim sql = New CysaBex.SqlServer.Clientes(da)
            Dim tblCte = sql.Clientes_G1(idCliente)
            If tblCte.Rows.Count = 0 Then
                ' Finally still closes a connection this call opened.
                Exit Sub
            End If

            ' Recount from the stored titular acciones and embarcaciones, regardless of the
            ' counters stored on the client.
            Dim cantidadDeAccionesAdquiridas As Integer = New CysaBex.SqlServer.AccionesClientes(da).GetCantidadAccioneAdquiridasTitular(idCliente, True)
            Dim cantidadDeEmbarcacionesPropias As Integer = New CysaBex.SqlServer.EmbarcacionesClientes(da).GetCantidadEmbarcacionesTitular(idCliente)
            Dim saldoAcciones As Integer = 0
            ' A category with "N" in AdquiereAcciones keeps saldo at 0. Otherwise the saldo is
            ' acciones minus embarcaciones: 3 and 2 give 1, while 1 and 2 give -1.
            If tblCte.Rows(0)("AdquiereAcciones").ToString() <> "N" Then
                saldoAcciones = cantidadDeAccionesAdquiridas - cantidadDeEmbarcacionesPropias
            End If

            Dim accionesInformadas As Integer = 0
            Dim camasInformadas As Integer = 0
            Dim saldoInformado As Integer = 0

            ' A negative saldo throws with both counts in the message, and that undoes the
            ' surrounding save.
            If saldoAcciones < 0 Then
                Throw New Exception(String.Format("El cliente {0} - {1} posee {2} camas asignadas y {3} acciones adquiridas." & Environment.NewLine & Environment.NewLine & "El cliente no puede quedar con saldo negativo de acciones ({4}).", tblCte.Rows(0)("CodigoCliente"), tblCte.Rows(0)("NombreCliente"), cantidadDeEmbarcacionesPropias, cantidadDeAccionesAdquiridas, saldoAcciones))
            End If

            ' TryParse leaves 0 for null or non-numeric stored counters.
            Integer.TryParse(tblCte.Rows(0)("AccionesAdquiridas").ToString(), accionesInformadas)
            Integer.TryParse(tblCte.Rows(0)("CamasAsignadas").ToString(), camasInformadas)
            Integer.TryParse(tblCte.Rows(0)("SaldoAcciones").ToString(), saldoInformado)

            ' Writes only when grabaAuditoria is True and at least one of the three stored values
            ' differs. Or evaluates all comparisons.
            If grabaAuditoria AndAlso (Not cantidadDeAccionesAdquiridas = accionesInformadas Or
                                        Not cantidadDeEmbarcacionesPropias = camasInformadas Or
                                        Not saldoAcciones = saldoInformado) Then

                sql.ActualizaSaldoAcciones(idCliente, cantidadDeAccionesAdquiridas, cantidadDeEmbarcacionesPropias, saldoAcciones)
                ' The recount is recorded as an Alta audit row under the current user.
                Call New Brivitia.Reglas.Auditorias(da).Insertar("Clientes", Brivitia.Entidades.OperacionesAuditorias.Alta, Brivitia.Entidades.Usuario.Actual.Nombre, "IdCliente = " & idCliente.ToString(), True)
            End If
            If iniciaTransaccion Then da.CommitTransaction()
        Catch ex As Exception
            If iniciaTransaccion Then da.RollbakTransaction()
            ' Rethrows as a new Exception with the same message, keeping the original as
            ' InnerException.
            Throw New Exception(ex.Message, ex)
        Finally
            If iniciaTransaccion Then da.CloseConection()
        End Try
    End Sub

End Class
