' Imports boats from Odoo product records and then inactivates local boats that are no longer
' present, reporting progress through events. _ImportarDesdeOdoo first loads the catalogue lists
' and picks default entries. For each incoming record it begins a transaction, maps the record's
' characteristics onto a new or existing Embarcacion, creates any missing brand or model, and
' saves through Insertar or Actualizar, which join that open transaction. A failing record is
' rolled back and reported through ErrorImportarDesdeOdoo, and the loop continues. A second pass
' inactivates every active local boat whose code matches no incoming id.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.SqlServer
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.JSonEntidades.Odoo
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades.Filtros

Partial Public Class Embarcaciones

#Region " Importar Desde Odoo "
    ''' <summary>
    ''' Per stage, ComienzaEtapa is raised once, then AvanceImportarDesdeOdoo before each record and
    ''' ErrorImportarDesdeOdoo for each record that fails, then FinalizaEtapa once. The sequence
    ''' runs twice: once for saving and once for inactivation.
    ''' </summary>
    Public Event ComienzaEtapaImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
    Public Event FinalizaEtapaImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
    Public Event AvanceImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
    Public Event ErrorImportarDesdeOdoo As EventHandler(Of ErrorImportarDesdeOdooEventArgs)

    Protected Overridable Sub OnComienzaEtapaImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
        RaiseEvent ComienzaEtapaImportarDesdeOdoo(Me, e)
    End Sub

    Protected Overridable Sub OnFinalizaEtapaImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
        RaiseEvent FinalizaEtapaImportarDesdeOdoo(Me, e)
    End Sub

    Protected Overridable Sub OnAvanceImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
        RaiseEvent AvanceImportarDesdeOdoo(Me, e)
    End Sub

    ''' <summary>
    ''' Increments the caller's error counter through ByRef before raising the event, so the event
    ''' and the caller both see the new total; with two earlier errors, the event carries 3.
    ''' </summary>
    Private Sub OnErrorImportarDesdeOdoo(ByVal endpoint As OdooEndpoints, ByVal metodo As OdooMetodos, ByVal etapa As String, ByVal totalRegistrosSubidos As Long, ByVal registroActual As Long, _
                                         ByVal totalRegistrosExitosos As Long, ByRef totalRegistrosConError As Long, ByVal datosRegistrosActual As String, _
                                         ByVal innerException As Exception, ByVal identificacionRegistro As String)
        totalRegistrosConError += 1

        OnErrorImportarDesdeOdoo(New ErrorImportarDesdeOdooEventArgs(endpoint, metodo, etapa, totalRegistrosSubidos, registroActual, totalRegistrosExitosos, totalRegistrosConError, datosRegistrosActual, innerException, identificacionRegistro))
    End Sub

    Protected Overridable Sub OnErrorImportarDesdeOdoo(ByVal e As ErrorImportarDesdeOdooEventArgs)
        RaiseEvent ErrorImportarDesdeOdoo(Me, e)
    End Sub

    Public Sub ImportarDesdeOdoo(ByVal embarcacionesOdoo As IEnumerable(Of JSonEntidades.Odoo.EmbarcacionesOdoo))
        EjecutaConConexion(Sub() _ImportarDesdeOdoo(embarcacionesOdoo))
    End Sub

    ''' <summary>
    ''' Catalogue lists are loaded once and kept in memory. Brands and models created during the
    ''' import are appended to them, so later records reuse those entries instead of inserting them
    ''' again.
    ''' </summary>
    Public Sub _ImportarDesdeOdoo(ByVal embarcacionesOdoo As IEnumerable(Of JSonEntidades.Odoo.EmbarcacionesOdoo))
        Dim rEmbClte As New EmbarcacionesClientes(da)
        Dim rMarcasEmb As New MarcasEmbarcaciones(da)
        Dim rMarcasEmbListado As List(Of MarcaEmbarcacion) = rMarcasEmb.GetTodas()
        ' The default brand is the one named "A DEFINIR", else the one with id 1, else the one
        ' with the lowest id; the motor brand below uses the same chain. An empty list leaves it
        ' Nothing.
        Dim mDef As MarcaEmbarcacion = rMarcasEmbListado.FirstOrDefault(Function(m) m.NombreMarcaEmbarcacion = "A DEFINIR")
        If mDef Is Nothing Then
            mDef = rMarcasEmbListado.FirstOrDefault(Function(m) m.IdMarcaEmbarcacion = 1)
        End If
        If mDef Is Nothing Then
            mDef = rMarcasEmbListado.OrderBy(Function(m) m.IdMarcaEmbarcacion).FirstOrDefault()
        End If
        Dim rModeloEmb As New ModelosEmbarcaciones(da)
        Dim rModeloEmbListado As List(Of ModeloEmbarcacion) = rModeloEmb.GetTodas()
        Dim mModDef As ModeloEmbarcacion = rModeloEmbListado.FirstOrDefault(Function(m) m.MarcaEmbarcacion.IdMarcaEmbarcacion = mDef.IdMarcaEmbarcacion)
        Dim rTiposMatriculas As New TiposMatriculas(da)
        Dim rTiposMatriculasListado As List(Of TipoMatricula) = rTiposMatriculas.GetTodas()
        ' The default registration type is the first one without numbers. If every type has
        ' numbers, this throws before any record is processed.
        Dim matriculaDef As String = rTiposMatriculasListado.FirstOrDefault(Function(tp) Not tp.TieneNumeros).NombreTipoMatricula
        Dim rMarcasMot As New MarcasMotores(da)
        Dim rMarcasMotListado As List(Of MarcaMotor) = rMarcasMot.GetTodas()
        Dim mMotDef As MarcaMotor = rMarcasMotListado.FirstOrDefault(Function(m) m.NombreMarcaMotor = "A DEFINIR")
        If mMotDef Is Nothing Then
            mMotDef = rMarcasMotListado.FirstOrDefault(Function(m) m.IdMarcaMotor = 1)
        End If
        If mMotDef Is Nothing Then
            mMotDef = rMarcasMotListado.OrderBy(Function(m) m.IdMarcaMotor).FirstOrDefault()
        End If
        Dim rModeloMot As New ModelosMotores(da)
        Dim rModeloMotListado As List(Of ModeloMotor) = rModeloMot.GetTodas()
        Dim mModMotDef As ModeloMotor = rModeloMotListado.FirstOrDefault(Function(m) m.IdMarcaMotor = mMotDef.IdMarcaMotor)
        Dim rCategoriasEmb As New CategoriasEmbarcaciones(da)
        Dim rCategoriasEmbListado As List(Of CategoriaEmbarcacion) = rCategoriasEmb.GetTodas()
        Dim rTipoMotor As New TiposMotores(da)
        Dim rTipoMotorListado As List(Of TipoMotor) = rTipoMotor.GetTodas()
        ' Either the name or the id can select the default motor type; FirstOrDefault takes
        ' whichever matching entry comes first in the list.
        Dim tpMotDef As TipoMotor = rTipoMotorListado.FirstOrDefault(Function(tp) tp.NombreTipoMotor = "A DEFINIR" Or tp.IdTipoMotor = 999)
        Dim rTipoCombustible As New TiposCombustibles(da)
        Dim rTipoCombustibleListado As List(Of TipoCombustible) = rTipoCombustible.GetTodos()
        ' If no fuel type has that name, tpCombDef is Nothing, and every record then fails inside
        ' its own Try when the fuel id is read.
        Dim tpCombDef As TipoCombustible = rTipoCombustibleListado.FirstOrDefault(Function(tp) tp.DescripcionTipoCombustible = "A DEFINIR")

        Dim totalGrabados As Long = 0
        Dim totalErrores As Long = 0

        Dim endPoint As JSonEntidades.Odoo.OdooEndpoints = JSonEntidades.Odoo.OdooEndpoints.products
        Dim accion As JSonEntidades.Odoo.OdooMetodos = JSonEntidades.Odoo.OdooMetodos.GET

        Dim totalRegistros As Integer = embarcacionesOdoo.Count
        OnComienzaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Grabando...", totalRegistros, 0, totalGrabados, totalErrores, "Agregar/Modificar"))

        Dim registroActual As Long = 0
        For Each embOdoo In embarcacionesOdoo
            registroActual = registroActual + 1
            OnAvanceImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Grabando...", totalRegistros, registroActual, totalGrabados, totalErrores, $"Embarcación Odoo {embOdoo.id} - {embOdoo.nombre}"))

            Try
                ' Each record gets its own transaction. Insertar and Actualizar reach EjecutaSP,
                ' which finds this transaction open and leaves the commit to this loop, so a
                ' failing record is rolled back without undoing the records already saved.
                da.BeginTransaction()

                ' The Odoo id serves as the boat code. When no boat has that code, the returned
                ' object has IdEmbarcacion 0 and is treated as new.
                Dim emb As Embarcacion = _GetUnoPorCodigo(embOdoo.id)
                If emb.IdEmbarcacion = 0 Then
                    emb.CodigoEmbarcacion = embOdoo.id
                    emb.FechaAlta = Date.Now
                Else
                    ' _GetUnoPorCodigo does not fill Clientes, and GrabarEmbarcacionClientes
                    ' deletes and rewrites the links from that list. The current links are
                    ' therefore reloaded so that an update does not drop them.
                    emb.Clientes = GetClientes(emb.IdEmbarcacion, rEmbClte)
                End If

                'Datos y caracteristicas
                emb.NombreEmbarcacion = embOdoo.nombre.Truncar(100).Replace("'", "´")  'Este campo es un varchar(100) en la base, por ahora se está cortando, ver que hacer.
                Dim nombreMarcaCaracteristica As String = embOdoo.BuscarCaracteristica(Of String)("Marcas", String.Empty)
                If String.IsNullOrWhiteSpace(nombreMarcaCaracteristica) Then
                    emb.MarcaEmbarcacion = mDef
                    emb.ModeloEmbarcacion = mModDef
                Else
                    ' Brands are matched by exact name. A missing brand is inserted with the next
                    ' id and cached, and so is a missing model, which is named after its brand.
                    Dim marca As MarcaEmbarcacion = rMarcasEmbListado.FirstOrDefault(Function(m) m.NombreMarcaEmbarcacion = nombreMarcaCaracteristica)
                    If marca Is Nothing Then
                        marca = New MarcaEmbarcacion() With {
                            .IdMarcaEmbarcacion = rMarcasEmb.GetCodigoMaximo() + 1,
                            .NombreMarcaEmbarcacion = nombreMarcaCaracteristica
                        }
                        rMarcasEmb._Insertar(marca)
                        rMarcasEmbListado.Add(marca)
                    End If
                    emb.MarcaEmbarcacion = marca
                    Dim modelo As ModeloEmbarcacion = rModeloEmbListado.FirstOrDefault(Function(m) m.MarcaEmbarcacion IsNot Nothing AndAlso m.MarcaEmbarcacion.IdMarcaEmbarcacion = marca.IdMarcaEmbarcacion)
                    If modelo Is Nothing Then
                        modelo = New ModeloEmbarcacion() With {
                            .IdModeloEmbarcacion = rModeloEmb.GetCodigoMaximo() + 1,
                            .NombreModeloEmbarcacion = marca.NombreMarcaEmbarcacion,
                            .MarcaEmbarcacion = marca
                        }
                        rModeloEmb._Insertar(modelo)
                        rModeloEmbListado.Add(modelo)
                    End If
                    emb.ModeloEmbarcacion = modelo
                End If
                Dim matricula As String = embOdoo.BuscarCaracteristica(Of String)("Matrícula", String.Empty).ToUpper()
                ' An empty value, "ET" or "EN TRAMITE" stores the default registration type on its
                ' own.
                If String.IsNullOrWhiteSpace(matricula) Or matricula = "ET" Or matricula = "EN TRAMITE" Then
                    emb.Matricula = matriculaDef
                Else
                    If matricula.Contains(matriculaDef) Then
                        emb.Matricula = matriculaDef
                    Else
                        ' When several type names occur in the text, the longest one wins,
                        ' then the one that sorts last. With types "A" and "AB", "AB-12"
                        ' contains both and resolves to "AB".
                        Dim tpMatPorMatricula = rTiposMatriculasListado.Where(Function(tp) matricula.Contains(tp.NombreTipoMatricula)).OrderByDescending(Function(tp) tp.NombreTipoMatricula.Length).ThenByDescending(Function(tp) tp.NombreTipoMatricula).FirstOrDefault()
                        If tpMatPorMatricula Is Nothing Then
                            Throw New Exception($"No existe tipo de Matricula para la matricula {matricula}")
                        End If

                        Dim nroMatricula As Integer = 0
                        Try
                            ' The number is whatever remains after removing the type name and the
                            ' surrounding hyphens and spaces; for example, "AB-12" leaves 12 and
                            ' is stored as "AB-12". A result of -1 or a parsing exception aborts
                            ' the record.
                            nroMatricula = matricula.Replace(tpMatPorMatricula.NombreTipoMatricula, "").Trim().Trim("-"c).Trim().ValorNumericoPorDefecto(Of Integer)(-1)
                        Catch ex As Exception
                            Throw New Exception($"La matricula {matricula} tiene caracteres no validos")
                        End Try
                        If nroMatricula = -1 Then
                            Throw New Exception($"La matricula {matricula} tiene caracteres no validos")
                        End If
                        emb.Matricula = $"{tpMatPorMatricula.NombreTipoMatricula}-{nroMatricula}"
                    End If
                End If

                Dim strEslora As String = embOdoo.BuscarCaracteristica(Of String)("Eslora", String.Empty)
                strEslora = strEslora.DejarSoloNumeros()
                emb.Eslora = strEslora.ValorNumericoPorDefecto(0D)

                Dim strPuntal As String = embOdoo.BuscarCaracteristica(Of String)("Puntal", String.Empty)
                strPuntal = strPuntal.DejarSoloNumeros()
                emb.Puntal = strPuntal.ValorNumericoPorDefecto(0D)

                Dim strManga As String = embOdoo.BuscarCaracteristica(Of String)("Manga", String.Empty)
                strManga = strManga.DejarSoloNumeros()
                emb.Manga = strManga.ValorNumericoPorDefecto(0D)

                emb.Anio = embOdoo.BuscarCaracteristica(Of Integer)("Año Casco", 0)
                emb.NumeroSerieCasco = embOdoo.BuscarCaracteristica(Of String)("Número de Casco", String.Empty)

                ' A motor is built and appended on every import. For an existing boat, it goes
                ' after the motors that _GetUnoPorCodigo already loaded.
                Dim embMot As New CysaBex.Entidades.EmbarcacionMotor
                Dim nombreMarcaMotorCaracteristica As String = embOdoo.BuscarCaracteristica(Of String)("Marca Motor", String.Empty)
                If String.IsNullOrWhiteSpace(nombreMarcaMotorCaracteristica) Then
                    embMot.MarcaMotor = mMotDef
                    embMot.IdMarcaMotor = mMotDef.IdMarcaMotor
                    ' The default motor model is created on first need and kept in mModMotDef for
                    ' later records.
                    If mModMotDef Is Nothing Then
                        mModMotDef = New ModeloMotor() With {
                            .IdModeloMotor = rModeloMot.GetCodigoMaximo() + 1,
                            .NombreModeloMotor = mMotDef.NombreMarcaMotor,
                            .IdMarcaMotor = mMotDef.IdMarcaMotor
                        }
                        rModeloMot._Insertar(mModMotDef)
                        rModeloMotListado.Add(mModMotDef)
                    End If
                    embMot.IdModeloMotor = mModMotDef.IdModeloMotor
                Else
                    Dim marcaM As MarcaMotor = rMarcasMotListado.FirstOrDefault(Function(m) m.NombreMarcaMotor = nombreMarcaMotorCaracteristica)
                    If marcaM Is Nothing Then
                        marcaM = New MarcaMotor() With {
                            .IdMarcaMotor = rMarcasMot.GetCodigoMaximo() + 1,
                            .NombreMarcaMotor = nombreMarcaMotorCaracteristica
                        }
                        rMarcasMot._Insertar(marcaM)
                        rMarcasMotListado.Add(marcaM)
                    End If
                    embMot.MarcaMotor = marcaM
                    embMot.IdMarcaMotor = marcaM.IdMarcaMotor
                    Dim modeloM As ModeloMotor = rModeloMotListado.FirstOrDefault(Function(m) m.IdMarcaMotor = marcaM.IdMarcaMotor)
                    If modeloM Is Nothing Then
                        modeloM = New ModeloMotor() With {
                            .IdModeloMotor = rModeloMot.GetCodigoMaximo() + 1,
                            .NombreModeloMotor = nombreMarcaMotorCaracteristica,
                            .IdMarcaMotor = marcaM.IdMarcaMotor
                        }
                        rModeloMot._Insertar(modeloM)
                        rModeloMotListado.Add(modeloM)
                    End If
                    embMot.IdModeloMotor = modeloM.IdModeloMotor
                End If

                Dim strPotenciaMotor As String = embOdoo.BuscarCaracteristica(Of String)("Potencia Motor", String.Empty)
                strPotenciaMotor = strPotenciaMotor.DejarSoloNumeros().Trim().Trim("."c).Trim()
                ' Power is parsed as Decimal and converted with CType, which rounds to the nearest
                ' integer with halves going to even: 115.5 becomes 116 and 114.5 becomes 114.
                embMot.PotenciaMotor = CType(strPotenciaMotor.ValorNumericoPorDefecto(0D), Integer)

                embMot.Anio = embOdoo.BuscarCaracteristica(Of Integer)("Año Motor", 0)
                embMot.NumeroSerieMotor = embOdoo.BuscarCaracteristica(Of String)("Número de Serie", String.Empty)
                embMot.TipoMotor = tpMotDef
                embMot.IdTipoCombustible = tpCombDef.IdTipoCombustible
                emb.Motores.Add(embMot)

                emb.Estado = Embarcacion.Estados.ACTIVO.ToString()
                emb.Situacion = Embarcacion.Situaciones.ALTA.ToString()
                emb.Activo = True
                emb.Estado = "ACTIVO"
                ' New boats get the logged-in user and branch, fixed currency ids and the first
                ' category in the list. Existing boats keep those fields.
                If emb.IdEmbarcacion = 0 Then
                    emb.Usuario = Usuario.Actual.Nombre
                    emb.IdSucursal = Usuario.Actual.Sucursal.Id
                    emb.FechaAlta = Date.Now
                    emb.IdMonedaCotizacionSeguro = 1
                    emb.IdMonedaImporteAsegurado = 1
                    emb.CategoriaEmbarcacion = rCategoriasEmbListado.FirstOrDefault()
                    Insertar(emb)
                Else
                    Actualizar(emb)
                End If

                totalGrabados += 1
                da.CommitTransaction()
            Catch ex As Exception
                ' The error is reported before the rollback, and the loop then moves on to the
                ' next record.
                OnErrorImportarDesdeOdoo(endPoint, accion, "Grabando...", totalRegistros, registroActual, totalGrabados, totalErrores, String.Empty, ex, $"Emb: {embOdoo.nombre} ({embOdoo.id})")
                da.RollbakTransaction()
            End Try
        Next

        OnFinalizaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Grabo", embarcacionesOdoo.Count, registroActual, totalGrabados, totalErrores, "Agregar/Modificar"))

        'Desactivacion
        OnComienzaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Inactiando...", totalRegistros, registroActual, totalGrabados, totalErrores, "Inactivar"))
        ' Second pass: every active local boat whose code matches no incoming id is inactivated,
        ' each in its own transaction. For example, active codes 10 and 11 with incoming ids {10}
        ' inactivate only 11. totalGrabados keeps counting on from the first pass.
        Dim Codigos As DataTable = New SqlServer.Embarcaciones(da).Embarcaciones_GA_Codigos()
        Dim dtCods As IEnumerable(Of DataRow) = Codigos.Where(Function(dr) dr.Field(Of Boolean)("Activo"))
        totalRegistros = dtCods.Count()
        registroActual = 0
        For Each drCod In dtCods
            registroActual = registroActual + 1
            Dim idEmb As Long = drCod.Field(Of Long)("IdEmbarcacion")
            Dim codEmb As Long = drCod.Field(Of Long)("CodigoEmbarcacion")
            Dim nombreEmb As String = drCod.Field(Of String)("NombreEmbarcacion")
            If Not embarcacionesOdoo.Any(Function(cOdoo) cOdoo.id = codEmb) Then
                Try
                    da.BeginTransaction()
                    OnAvanceImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Inactiando...", totalRegistros, registroActual, totalGrabados, totalErrores, $"Inactivando Embarcación {codEmb} - {nombreEmb}"))

                    ' The boat is loaded in light form, without photos or motors, its client links
                    ' are reloaded, and it is saved through _Actualizar. EjecutaSP then sees
                    ' Activo switch from True to False and records a Baja when the latest audit
                    ' row still shows the boat active.
                    Dim emb As Embarcacion = _GetUno(idEmb, True)
                    emb.Clientes = GetClientes(idEmb, rEmbClte)
                    emb.Activo = False
                    emb.Estado = "INACTIVO"
                    _Actualizar(emb)
                    totalGrabados += 1

                    da.CommitTransaction()
                Catch ex As Exception
                    OnErrorImportarDesdeOdoo(endPoint, accion, "Inactiando...", totalRegistros, registroActual, totalGrabados, totalErrores, $"Inactivando Embarcación {codEmb} - {nombreEmb}", ex, $"Emb: {nombreEmb} ({codEmb})")
                    da.RollbakTransaction()
                End Try
            End If
        Next
        OnFinalizaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endPoint, accion, "Fin Grabación", totalRegistros, registroActual, totalGrabados, totalErrores, "Inactivar"))

    End Sub

    ''' <summary>
    ''' Rebuilds the link list from rows. Field(Of Boolean) throws on a null ResponsableCargos or
    ''' Activo, while a null Tipo or Observacion becomes Nothing.
    ''' </summary>
    Private Function GetClientes(ByVal idEmbarcacion As Long, ByVal rEmbClte As EmbarcacionesClientes) As List(Of EmbarcacionCliente)
        Return rEmbClte._GetPorEmbarcacion(idEmbarcacion).AsEnumerable.ToList.
                                                          ConvertAll(Function(dr) New EmbarcacionCliente With
                                                                         {
                                                                             .IdEmbarcacion = idEmbarcacion,
                                                                             .IdCliente = dr.Field(Of Long)(EmbarcacionCliente.Columnas.IdCliente.ToString),
                                                                             .Tipo = dr.Field(Of String)(EmbarcacionCliente.Columnas.Tipo.ToString),
                                                                             .ResponsableCargos = dr.Field(Of Boolean)(EmbarcacionCliente.Columnas.ResponsableCargos.ToString),
                                                                             .Activo = dr.Field(Of Boolean)(EmbarcacionCliente.Columnas.Activo.ToString),
                                                                             .Observacion = dr.Field(Of String)(EmbarcacionCliente.Columnas.Observacion.ToString)
                                                                         })
    End Function

#End Region

End Class
