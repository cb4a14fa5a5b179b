' Manages club member records. All writes go through one private routine that, for the requested
' operation, calls the Socios table wrapper, rewrites activity and family-group links, saves the
' photo and logs an audit entry, using the DataAccess stored by the constructor. Insertar,
' Actualizar and Borrar pass that routine to EjecutaConTransaccion. Inserta and Actualiza call it
' directly, so a caller that already opened a transaction, such as the bulk import, can reuse it.
' Reads either return the wrapper's DataTable unchanged or map rows into Socio entities through
' CargarUno, which runs extra lookups for each row. The import fills or overwrites one Socio per
' selected row, then commits all of them together or rolls all of them back on the first
' exception.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Reglas
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Extends Base and sets its NombreEntidad. Wrappers built on the DataAccess that the constructor
''' stores share its connection and any transaction opened on it.
''' </summary>
Public Class Socios
    Inherits Base

    ''' <summary>
    ''' Creates a new DataAccess of its own, so an instance built this way does not share a
    ''' connection with another rules object.
    ''' </summary>
    Public Sub New()
        Me.New(New Datos.DataAccess)
    End Sub

    ''' <summary>
    ''' Lets another rules object pass in the DataAccess it already holds. ImportarSocios uses this
    ''' to create a second Socios inside its own open transaction.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "Socios"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Wraps Inserta in EjecutaConTransaccion, so the member row, photo, audit entry, activities
    ''' and family links are all written within that one call.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  Me.Inserta(entidad)
                              End Sub)
    End Sub

    ''' <summary>
    ''' Deleting goes straight to EjecutaSP with the Borrar kind, which removes activities and
    ''' family links before it removes the member row.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  EjecutaSP(entidad, TipoSP.Borrar)
                              End Sub)

    End Sub

    ''' <summary>
    ''' Wraps Actualiza in EjecutaConTransaccion. The Actualizar branch of EjecutaSP shows how
    ''' activities and family links are replaced.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  Me.Actualiza(entidad)
                              End Sub)
    End Sub

    ''' <summary>
    ''' The column name and the value, turned into text, come from the Buscar entity and are passed
    ''' unchanged to the table wrapper.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New SiClub.SqlServer.Socios(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Returns every row from Socios_GA. GetTodos builds its entity list from this same table.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New SiClub.SqlServer.Socios(da).Socios_GA
    End Function
    ''' <summary>
    ''' Returns the wrapper's table of active members as is, without mapping it to entities.
    ''' </summary>
    Public Function GetSoloSociosActivos() As DataTable
        Return New SiClub.SqlServer.Socios(da).GetSoloSociosActivos
    End Function


    ''' <summary>
    ''' Passes the date range, document and operation filters unchanged to the audit report query.
    ''' </summary>
    Public Function GetAuditoriaSocios(ByVal desde As Date, ByVal hasta As Date, ByVal tipoDocSocio As String, ByVal nroDocSocio As Long, ByVal tipoOperacion As String) As DataTable
        Return New SiClub.SqlServer.Socios(da).AuditoriaSocios_Reporte(desde, hasta, tipoDocSocio, nroDocSocio, tipoOperacion)
    End Function

    ''' <summary>
    ''' Runs the insert path without opening a transaction, so it belongs inside one the caller
    ''' already holds, as in Insertar and ImportarSocios.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As SiClub.Entidades.Socio)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Sub Actualiza(ByVal entidad As SiClub.Entidades.Socio)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' Central write routine for the three operation kinds. It builds the member table wrapper, the
    ''' activities wrapper and the audit rules on the same DataAccess, so every statement it issues
    ''' joins whatever transaction the caller opened. Each branch ends with Exit Select, which only
    ''' leaves the Select early.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As SiClub.Entidades.Socio, ByVal tipo As Base.TipoSP)
        Dim _tabla As New SiClub.SqlServer.Socios(da)
        Dim _socioActividad As New SiClub.SqlServer.SociosActividades(da)
        Dim _Auditoria As New Reglas.Auditorias(da)

        Select Case tipo
            Case TipoSP.Insertar
                en.IdEstado = 1   'valor obligatorio por base de datos
                ' The new id is the current highest IdCliente plus one, read just before the
                ' insert. For example, with a stored maximum of 1200 the member gets 1201.
                en.IdCliente = GetCodigoMaximo("IdCliente") + 1
                ' The argument order must match the parameter order of Socios_I. The last lines
                ' carry fields that the update call does not send.
                _tabla.Socios_I(en.IdCliente,
                                en.CodigoCliente,
                                en.NombreCliente,
                                en.NombreDeFantasia,
                                en.Direccion,
                                en.IdLocalidad,
                                en.Telefono,
                                en.FechaNacimiento,
                                en.NroOperacion,
                                en.CorreoElectronico,
                                en.Celular,
                                en.NombreTrabajo,
                                en.DireccionTrabajo,
                                en.TelefonoTrabajo,
                                en.CorreoTrabajo,
                                en.IdLocalidadTrabajo,
                                en.FechaIngresoTrabajo,
                                en.FechaAlta,
                                en.SaldoPendiente,
                                en.IdClienteGarante,
                                en.IdCategoria,
                                en.CategoriaFiscal.IdCategoriaFiscal,
                                en.Cuit,
                                en.Vendedor.IdEmpleado,
                                en.Observacion,
                                en.IdListaPrecios,
                                en.ZonaGeografica.IdZonaGeografica,
                                en.LimiteDeCredito,
                                en.IdSucursalAsociada,
                                en.DescuentoRecargoPorc,
                                en.Activo,
                                en.IdTipoComprobante,
                                en.IdFormasPago,
                                en.IdTransportista,
                                en.IngresosBrutos,
                                en.InscriptoIBStaFe,
                                en.LocalIB,
                                en.ConvMultilateralIB,
                                en.NumeroLote,
                                en.IdCaja,
                                en.GeoLocalizacionLat,
                                en.GeoLocalizacionLng,
                                en.IdTipoDeExension,
                                en.AnioExension,
                                en.NroCertExension,
                                en.NroCertPropio,
                                en.TipoDocCliente,
                                en.NroDocCliente,
                                en.DescuentoRecargoPorc2,
                                en.IdClienteCtaCte,
                                en.PaginaWeb,
                                en.LimiteDiasVtoFactura,
                                en.ModificarDatos, en.EsResidente, en.Sexo, en.Handicap, en.Cobrador.IdEmpleado, en.Profesion.IdProfesion, en.FechaBaja, en.MotivoBaja.IdMotivoBaja, en.EsVisitante, en.Matricula, en.CBU, en.NombreCuenta, en.IdCuentaBancariaClase, en.DebitoDirecto,
                                en.IdEstado, en.VerEnConsultas, en.Calle.IdCalle, en.Altura, en.Calle2.IdCalle, en.Altura2, en.DadoAltaPor.IdEmpleado, en.HabilitarVisita, en.Direccion2, en.IdLocalidad2, en.RepartoIndependiente, en.NivelAutorizacion, en.EsClienteGenerico, en.UtilizaAppSoporte, en.CodigoClienteLetras, en.SiMovilIdUsuario, en.SiMovilClave, en.Alicuota2deProducto,
                                en.CertificadoMiPyme)
                ' The photo is saved in a separate call after the row exists, keyed by the id just
                ' assigned.
                _tabla.GrabarFoto(en.Foto, en.IdCliente)
                ' Logs an Alta for table Clientes, with the key written as text, e.g. IdCliente =
                ' 1201.
                _Auditoria.Insertar("Clientes", OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & en.IdCliente, True)
                ' A Nothing activities table means no activities. Rows in the Deleted state are
                ' skipped. Ids are read through ToString and Integer.Parse, so any column type
                ' whose text is an integer works here.
                If Not en.Actividades Is Nothing Then
                    For Each dr As DataRow In en.Actividades.Rows
                        If dr.RowState <> DataRowState.Deleted Then
                            _socioActividad.SociosActividades_I(en.IdCliente, Integer.Parse(dr("IdActividad").ToString()), Integer.Parse(dr("IdCategoriaActividad").ToString))
                        End If
                    Next
                End If
                ' Each row of the family table that is not deleted links its IdSocio, read as
                ' Long, to the new member. A Nothing table links no one.
                If Not en.GrupoFamiliar Is Nothing Then
                    For Each dr As DataRow In en.GrupoFamiliar.Rows
                        If dr.RowState <> DataRowState.Deleted Then
                            _tabla.VinculaSociosIntegrantes(en.IdCliente, dr.Field(Of Long)("IdSocio"))
                        End If
                    Next
                End If
                Exit Select
            Case TipoSP.Actualizar
                ' Socios_U gets the same arguments as Socios_I only up to DebitoDirecto. IdEstado
                ' and every field after it in the insert list are not passed on update.
                _tabla.Socios_U(en.IdCliente,
                                en.CodigoCliente,
                                en.NombreCliente,
                                en.NombreDeFantasia,
                                en.Direccion,
                                en.IdLocalidad,
                                en.Telefono,
                                en.FechaNacimiento,
                                en.NroOperacion,
                                en.CorreoElectronico,
                                en.Celular,
                                en.NombreTrabajo,
                                en.DireccionTrabajo,
                                en.TelefonoTrabajo,
                                en.CorreoTrabajo,
                                en.IdLocalidadTrabajo,
                                en.FechaIngresoTrabajo,
                                en.FechaAlta,
                                en.SaldoPendiente,
                                en.IdClienteGarante,
                                en.IdCategoria,
                                en.CategoriaFiscal.IdCategoriaFiscal,
                                en.Cuit,
                                en.Vendedor.IdEmpleado,
                                en.Observacion,
                                en.IdListaPrecios,
                                en.ZonaGeografica.IdZonaGeografica,
                                en.LimiteDeCredito,
                                en.IdSucursalAsociada,
                                en.DescuentoRecargoPorc,
                                en.Activo,
                                en.IdTipoComprobante,
                                en.IdFormasPago,
                                en.IdTransportista,
                                en.IngresosBrutos,
                                en.InscriptoIBStaFe,
                                en.LocalIB,
                                en.ConvMultilateralIB,
                                en.NumeroLote,
                                en.IdCaja,
                                en.GeoLocalizacionLat,
                                en.GeoLocalizacionLng,
                                en.IdTipoDeExension,
                                en.AnioExension,
                                en.NroCertExension,
                                en.NroCertPropio,
                                en.TipoDocCliente,
                                en.NroDocCliente,
                                en.DescuentoRecargoPorc2,
                                en.IdClienteCtaCte,
                                en.PaginaWeb,
                                en.LimiteDiasVtoFactura,
                                en.ModificarDatos, en.EsResidente, en.Sexo, en.Handicap, en.Cobrador.IdEmpleado, en.Profesion.IdProfesion, en.FechaBaja, en.MotivoBaja.IdMotivoBaja, en.EsVisitante, en.Matricula, en.CBU, en.NombreCuenta, en.IdCuentaBancariaClase, en.DebitoDirecto)
                ' The photo is written again on every update, keyed by the existing id.
                _tabla.GrabarFoto(en.Foto, en.IdCliente)
                ' The audit kind is chosen by comparing the incoming FechaBaja with the FechaBaja
                ' in the first row that Auditorias.GetUno returns for this client.
                Dim dt As DataTable = _Auditoria.GetUno("Clientes", "IdCliente = " & en.IdCliente)
                If dt.Rows.Count > 0 Then
                    Select Case True
                        ' Select Case True runs the first case whose condition holds. A leaving
                        ' date after 1 January 1901, with an empty stored FechaBaja, logs a Baja;
                        ' for example, FechaBaja 15 March 2020 against a blank stored value.
                        Case en.FechaBaja > Date.Parse("01/01/1901") And String.IsNullOrEmpty(dt.Rows(0).Item("FechaBaja").ToString)
                            _Auditoria.Insertar("Clientes", OperacionesAuditorias.Baja, en.Usuario, "IdCliente = " & en.IdCliente, True)
                        ' A leaving date of 1 January 1901 or earlier, while the stored FechaBaja
                        ' is filled in, logs an Alta.
                        Case en.FechaBaja <= Date.Parse("01/01/1901") And Not String.IsNullOrEmpty(dt.Rows(0).Item("FechaBaja").ToString)
                            _Auditoria.Insertar("Clientes", OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & en.IdCliente, True)
                        ' Every other combination, such as both dates set or both empty, logs a
                        ' Modificacion.
                        Case Else
                            _Auditoria.Insertar("Clientes", OperacionesAuditorias.Modificacion, en.Usuario, "IdCliente = " & en.IdCliente, True)
                    End Select
                Else
                    ' When GetUno returns no row for this client, the update is logged as an Alta.
                    _Auditoria.Insertar("Clientes", OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & en.IdCliente, True)
                End If
                ' Activities are replaced in full. All existing links are deleted, then each row
                ' of Actividades that is not deleted is inserted again, so an update with a
                ' Nothing table leaves the member with no activities.
                _socioActividad.SociosActividades_D(en.IdCliente)
                If Not en.Actividades Is Nothing Then
                    For Each dr As DataRow In en.Actividades.Rows
                        If dr.RowState <> DataRowState.Deleted Then
                            ' Unlike the insert branch, these ids are read with Field(Of Integer),
                            ' so the columns must be typed Integer or the cast fails.
                            _socioActividad.SociosActividades_I(en.IdCliente, dr.Field(Of Integer)("IdActividad"), dr.Field(Of Integer)("IdCategoriaActividad"))
                        End If
                    Next
                End If

                ' The family group is rewritten only when IdClienteCtaCte is 0. For any other
                ' value, or when GrupoFamiliar is Nothing, the existing links stay as they are.
                ' ActualizaSociosIntegrantes runs first, and the rows that are not deleted are
                ' then linked again.
                If en.IdClienteCtaCte = 0 Then
                    If Not en.GrupoFamiliar Is Nothing Then
                        _tabla.ActualizaSociosIntegrantes(en.IdCliente)
                        For Each dr As DataRow In en.GrupoFamiliar.Rows
                            If dr.RowState <> DataRowState.Deleted Then
                                _tabla.VinculaSociosIntegrantes(en.IdCliente, dr.Field(Of Long)("IdSocio"))
                            End If
                        Next
                    End If
                End If

                Exit Select
            Case TipoSP.Borrar
                'Borrar las actividades del cliente
                _socioActividad.SociosActividades_D(en.IdCliente)
                'Desvincular integrantes
                _tabla.ActualizaSociosIntegrantes(en.IdCliente)
                ' The audit entry is written while the member row still exists. Socios_D runs
                ' last, after the activity and family links that point at the member are gone.
                _Auditoria.Insertar("Clientes", OperacionesAuditorias.Eliminacion, en.Usuario, "IdCliente = " & en.IdCliente, True)
                _tabla.Socios_D(en.IdCliente)
                Exit Select
        End Select

    End Sub

    ''' <summary>
    ''' Maps one row onto a member. Each row also triggers lookups for document type, locality, cobrador,
    ''' profession and reason for leaving on the same DataAccess.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Entidades.Socio, ByVal dr As System.Data.DataRow)
        With o
            .IdCliente = dr.Field(Of Long)(Entidades.Socio.Columnas.IdCliente.ToString)
            ' IdClienteCtaCte is assigned only when the column is not null. Otherwise the entity
            ' keeps the value it was created with.
            If dr.Field(Of Nullable(Of Long))(Entidades.Socio.Columnas.IdClienteCtaCte.ToString).HasValue Then
                .IdClienteCtaCte = dr.Field(Of Long)(Entidades.Socio.Columnas.IdClienteCtaCte.ToString)
            End If
            .CodigoCliente = dr.Field(Of Long)(Entidades.Socio.Columnas.CodigoCliente.ToString)
            .NombreCliente = dr.Field(Of String)(Entidades.Socio.Columnas.NombreCliente.ToString)
            ' The stored document type is resolved through TiposDocumento.GetUno, and its
            ' TipoDocumento is kept. This is one of the lookups run for each row.
            .TipoDocCliente = New TiposDocumento(da).GetUno(dr.Field(Of String)(Entidades.Socio.Columnas.TipoDocCliente.ToString)).TipoDocumento
            .NroDocCliente = dr.Field(Of Nullable(Of Long))(Entidades.Socio.Columnas.NroDocCliente.ToString).IfNull
            ' The socio-side document and name fields are copies of the client fields, so both
            ' sets agree after loading.
            .TipoDocSocio.TipoDocumento = .TipoDocCliente
            .NroDocSocio = .NroDocCliente
            .DireccionTrabajo = dr.Field(Of String)(Entidades.Socio.Columnas.DireccionTrabajo.ToString)
            .NombreSocio = .NombreCliente
            .Sexo = dr.Field(Of String)(Entidades.Socio.Columnas.Sexo.ToString).IfNull
            .Direccion = dr.Field(Of String)(Entidades.Socio.Columnas.Direccion.ToString)
            .Localidad = New Localidades(da).GetUna(dr.Field(Of Integer)(Entidades.Socio.Columnas.IdLocalidad.ToString))
            .Telefono = dr.Field(Of String)(Entidades.Socio.Columnas.Telefono.ToString)
            .Celular = dr.Field(Of String)(Entidades.Socio.Columnas.Celular.ToString)
            .Handicap = dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.Handicap.ToString).IfNull
            .CorreoElectronico = dr.Field(Of String)(Entidades.Socio.Columnas.CorreoElectronico.ToString).IfNull
            .FechaAlta = dr.Field(Of Date)(Entidades.Socio.Columnas.FechaAlta.ToString)
            .FechaNacimiento = dr.Field(Of Date)(Entidades.Socio.Columnas.FechaNacimiento.ToString)
            ' DireccionCobro is read from the DireccionTrabajo column, the same column loaded into
            ' DireccionTrabajo above.
            .DireccionCobro = dr.Field(Of String)(Entidades.Socio.Columnas.DireccionTrabajo.ToString).IfNull
            .IdCategoria = dr.Field(Of Integer)("IdCategoria")
            ' Cobrador, and MotivoBaja below, are loaded only when their ids are present.
            ' Otherwise the entity keeps the objects it was created with.
            If dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdCobrador.ToString).HasValue Then
                .Cobrador = New Empleados(da).GetUno(dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdCobrador.ToString).Value)
            End If
            If dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdProfesion.ToString).HasValue Then
                .Profesion = New Profesiones(da).GetUno(dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdProfesion.ToString).Value)
            Else
                ' A null profession is marked with IdProfesion -1 on the Profesion object the
                ' entity already has.
                .Profesion.IdProfesion = -1
            End If

            .FechaBaja = dr.Field(Of Nullable(Of DateTime))(Entidades.Socio.Columnas.FechaBaja.ToString).IfNull
            If dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdMotivoBaja.ToString).HasValue Then
                .MotivoBaja = New MotivosBaja(da).GetUno(dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdMotivoBaja.ToString).Value)
            End If

            ' The photo is read only when the query returned a Foto column and its value is not
            ' empty, so queries without that column load no image.
            If dr.Table.Columns.Contains(Entidades.Socio.Columnas.Foto.ToString) Then
                If Not String.IsNullOrEmpty(dr(Entidades.Socio.Columnas.Foto.ToString).ToString()) Then
                    Dim imgData As Byte() = CType(dr(Entidades.Socio.Columnas.Foto.ToString), Byte())
                    Using origMemStream As New System.IO.MemoryStream(imgData)
                        Using origBmp As New Bitmap(origMemStream)
                            ' A Bitmap built directly from a stream needs that stream kept open.
                            ' Copying it into a new Bitmap frees the result from the memory
                            ' stream, which is disposed when the Using block ends.
                            .Foto = New Bitmap(origBmp)
                        End Using
                    End Using
                    imgData = Nothing
                End If
            End If

            ' The single-member read (Socios_G1) also returns these columns, so that an update of
            ' the loaded member writes back their stored values. A null date keeps the default.
            If dr.Table.Columns.Contains("IdTipoComprobante") Then
                .NombreDeFantasia = dr.Field(Of String)("NombreDeFantasia").IfNull
                .NroOperacion = dr.Field(Of Nullable(Of Integer))("NroOperacion").IfNull
                .NombreTrabajo = dr.Field(Of String)("NombreTrabajo").IfNull
                .TelefonoTrabajo = dr.Field(Of String)("TelefonoTrabajo").IfNull
                .CorreoTrabajo = dr.Field(Of String)("CorreoTrabajo").IfNull
                .IdLocalidadTrabajo = dr.Field(Of Nullable(Of Integer))("IdLocalidadTrabajo").IfNull
                .FechaIngresoTrabajo = dr.Field(Of Nullable(Of DateTime))("FechaIngresoTrabajo").IfNull(.FechaIngresoTrabajo)
                .SaldoPendiente = dr.Field(Of Nullable(Of Decimal))("SaldoPendiente").IfNull
                .IdClienteGarante = dr.Field(Of Nullable(Of Long))("IdClienteGarante").IfNull
                .LimiteDeCredito = dr.Field(Of Nullable(Of Decimal))("LimiteDeCredito").IfNull
                .IdSucursalAsociada = dr.Field(Of Nullable(Of Integer))("IdSucursalAsociada").IfNull
                .DescuentoRecargoPorc = dr.Field(Of Nullable(Of Decimal))("DescuentoRecargoPorc").IfNull
                .IdTipoComprobante = dr.Field(Of String)("IdTipoComprobante")
                .IdFormasPago = dr.Field(Of Nullable(Of Integer))("IdFormasPago").IfNull
                .IdTransportista = dr.Field(Of Nullable(Of Integer))("IdTransportista").IfNull
                .IngresosBrutos = dr.Field(Of String)("IngresosBrutos")
                .InscriptoIBStaFe = dr.Field(Of Nullable(Of Boolean))("InscriptoIBStaFe").IfNull
                .LocalIB = dr.Field(Of Nullable(Of Boolean))("LocalIB").IfNull
                .ConvMultilateralIB = dr.Field(Of Nullable(Of Boolean))("ConvMultilateralIB").IfNull
                .NumeroLote = dr.Field(Of Nullable(Of Long))("NumeroLote").IfNull
                .IdCaja = dr.Field(Of Nullable(Of Integer))("IdCaja").IfNull
                .GeoLocalizacionLat = dr.Field(Of Nullable(Of Double))("GeoLocalizacionLat").IfNull
                .GeoLocalizacionLng = dr.Field(Of Nullable(Of Double))("GeoLocalizacionLng").IfNull
                ' A null exemption type is loaded as -1.
                .IdTipoDeExension = dr.Field(Of Nullable(Of Short))("IdTipoDeExension").IfNull(-1S)
                .AnioExension = dr.Field(Of Nullable(Of Integer))("AnioExension").IfNull
                .NroCertExension = dr.Field(Of String)("NroCertExension")
                .NroCertPropio = dr.Field(Of String)("NroCertPropio")
                .DescuentoRecargoPorc2 = dr.Field(Of Nullable(Of Decimal))("DescuentoRecargoPorc2").IfNull
                .LimiteDiasVtoFactura = dr.Field(Of Nullable(Of Integer))("LimiteDiasVtoFactura").IfNull
                .ModificarDatos = dr.Field(Of Nullable(Of Boolean))("ModificarDatos").IfNull
                .EsResidente = dr.Field(Of Nullable(Of Boolean))("EsResidente").IfNull
            End If

            .Observacion = dr.Field(Of String)(Entidades.Socio.Columnas.Observacion.ToString).IfNull

            .Matricula = dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.Matricula.ToString).IfNull
            ' A null EsVisitante is loaded as False.
            .EsVisitante = dr.Field(Of Nullable(Of Boolean))(Entidades.Socio.Columnas.EsVisitante.ToString).IfNull(False)
            .FechaUltimoAcceso = dr.Field(Of Nullable(Of DateTime))(Entidades.Socio.Columnas.FechaUltimoAcceso.ToString).IfNull
            .CBU = dr.Field(Of Nullable(Of Decimal))(Entidades.Socio.Columnas.CBU.ToString).IfNull
            .NombreCuenta = dr.Field(Of String)(Entidades.Socio.Columnas.NombreCuenta.ToString).IfNull
            .IdCuentaBancariaClase = dr.Field(Of Nullable(Of Integer))(Entidades.Socio.Columnas.IdCuentaBancariaClase.ToString).IfNull
            ' DebitoDirecto and Activo are read as non-nullable Boolean, so a null in either
            ' column makes the Field call throw.
            .DebitoDirecto = dr.Field(Of Boolean)(Entidades.Socio.Columnas.DebitoDirecto.ToString)
            .Activo = dr.Field(Of Boolean)(Entidades.Socio.Columnas.Activo.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Maps one row of the family-group query. IdSocio, CodigoSocio and NroDocSocio are read as
    ''' non-nullable Long, so a null in any of them throws.
    ''' </summary>
    Private Sub CargarUnFamiliar(ByVal o As Entidades.SocioFamiliar, ByVal dr As System.Data.DataRow)
        With o
            .IdSocio = dr.Field(Of Long)(Entidades.SocioFamiliar.Columnas.IdSocio.ToString)
            .CodigoSocio = dr.Field(Of Long)(Entidades.SocioFamiliar.Columnas.CodigoSocio.ToString)
            .TipoDocSocio = dr.Field(Of String)(Entidades.SocioFamiliar.Columnas.TipoDocSocio.ToString)
            .NombreSocio = dr.Field(Of String)(Entidades.SocioFamiliar.Columnas.NombreSocio.ToString)
            .NroDocSocio = dr.Field(Of Long)(Entidades.SocioFamiliar.Columnas.NroDocSocio.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Players of a tournament. Each row goes through CargarUno, so every player also triggers its
    ''' related lookups.
    ''' </summary>
    Friend Function _GetJugadores(ByVal idTorneo As Integer) As List(Of SiClub.Entidades.Socio)
        Return CargaLista(Of SiClub.Entidades.Socio)(New SiClub.SqlServer.TorneosSocios(da).GetJugadores(idTorneo),
                                                     Sub(o, dr)
                                                         CargarUno(o, dr)
                                                     End Sub, Function() New Entidades.Socio)

    End Function
    Function GetTodos(Optional soloActivos As Boolean = False) As List(Of SiClub.Entidades.Socio)
        ' With soloActivos, only rows with no FechaBaja are kept. When no row passes the filter,
        ' an empty table with the same columns is used, so the result is an empty list.
        Dim todos As DataTable = GetAll
        ' The predicate returns False only when soloActivos is set and FechaBaja has a value.
        ' Example: of three rows, one with a FechaBaja, soloActivos True keeps two rows and False
        ' keeps all three.
        Dim filas As DataRow() = todos.Select.Where(Function(dr) If(soloActivos And dr.Field(Of Nullable(Of DateTime))(Entidades.Socio.Columnas.FechaBaja.ToString).HasValue, False, True)).ToArray
        ' CopyToDataTable throws on an empty sequence, which is why the cloned empty table is used
        ' when no row passes.
        Return CargaLista(Of SiClub.Entidades.Socio)(If(filas.Length > 0, filas.CopyToDataTable, todos.Clone),
                                                     Sub(o, dr)
                                                         CargarUno(o, dr)
                                                     End Sub, Function() New Entidades.Socio)
    End Function

    ''' <summary>
    ''' The period bounds, document number and cobrador id go unchanged to the receipt printing
    ''' query.
    ''' </summary>
    Public Function GetImprimirRecibos(ByVal periodoDesde As Integer, ByVal periodoHasta As Integer, ByVal nroDocSocio As Long, ByVal idCobrador As String) As DataTable
        Return New SiClub.SqlServer.Socios(da).Socios_ImpresionRecibos(periodoDesde, periodoHasta, nroDocSocio, idCobrador)
    End Function

    ''' <summary>
    ''' Same period and cobrador filters as the receipt query, applied to direct-debit members.
    ''' </summary>
    Public Function GetDebitosDirectos(ByVal periodoDesde As Integer, ByVal periodoHasta As Integer, ByVal idCobrador As Integer) As DataTable
        Return New SiClub.SqlServer.Socios(da).Socios_DebitosDirectos(periodoDesde, periodoHasta, idCobrador)
    End Function
    ''' <summary>
    ''' Runs _GetUno inside EjecutaConConexion. ImportarSocios calls _GetUno directly instead,
    ''' inside the transaction it has already opened.
    ''' </summary>
    Public Function GetUno(ByVal idCliente As Long) As Entidades.Socio
        Return EjecutaConConexion(Of Entidades.Socio)(
            Function() _GetUno(idCliente)
        )
    End Function

    ''' <summary>
    ''' Uses AccionesSiNoExisteRegistro.Exception as the action for an id with no row.
    ''' </summary>
    Public Function _GetUno(ByVal idCliente As Long) As Entidades.Socio
        Return _GetUno(idCliente, AccionesSiNoExisteRegistro.Exception)
    End Function
    Public Function _GetUno(ByVal idCliente As Long, ByVal accion As AccionesSiNoExisteRegistro) As Entidades.Socio
        ' The id is copied into a local that the message lambda captures; the message reads, for
        ' example, No existe el Socio con Id 1201.
        Dim idCli As Long = idCliente
        Return CargaEntidad(Of Entidades.Socio)(New SiClub.SqlServer.Socios(da).Socios_G1(idCli),
                                                Sub(o, dr)
                                                    CargarUno(o, dr)
                                                End Sub, Function() New Entidades.Socio, accion, Function() String.Format("No existe el Socio con Id {0}", idCli))
    End Function

    Public Function GetFiltradoPorTipoYNroDocumento(tipoDocumento As String, nroDocumento As Long, Optional BusquedaParcial As Boolean = True) As DataTable
        'Permite buscar clientes genéricos que no necesariamente pertenecen a la tabla de socios.
        Return New SiClub.SqlServer.Socios(da).GetPorNroDoc(tipoDocumento, nroDocumento, BusquedaParcial)
    End Function
    ''' <summary>
    ''' Searches by name with both the titular and the integrante filters off.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreSocio As String) As DataTable
        Return GetPorNombre(nombreSocio, False, False)
    End Function

    Public Function GetPorNombre(ByVal nombreSocio As String, ByVal soloTitulares As Boolean, ByVal soloIntegrantes As Boolean) As DataTable
        Return New SiClub.SqlServer.Socios(da).GetPorNombre(nombreSocio, soloTitulares, soloIntegrantes)
    End Function
    ''' <summary>
    ''' Returns the raw Socios_G1 table, the same query _GetUno maps into an entity.
    ''' </summary>
    Public Function Get1(ByVal IdCliente As Long) As DataTable
        Return New SiClub.SqlServer.Socios(da).Socios_G1(IdCliente)
    End Function

    ''' <summary>
    ''' Runs the group query inside EjecutaConConexion, unlike Get1, which calls the wrapper
    ''' directly.
    ''' </summary>
    Public Function GetGrupo(ByVal nrosSocios As List(Of Long)) As DataTable
        Return EjecutaConConexion(Of DataTable)(
            Function() New SiClub.SqlServer.Socios(da).GetGrupo(nrosSocios)
                            )
    End Function
    ''' <summary>
    ''' Calls the same Socios_G1 query as Get1 with the same id.
    ''' </summary>
    Public Function Get1SoloDeGolf(ByVal IdCliente As Long) As DataTable
        Return New SiClub.SqlServer.Socios(da).Socios_G1(IdCliente)
    End Function
    ''' <summary>
    ''' Runs the golf-member name search inside EjecutaConConexion.
    ''' </summary>
    Public Function GetSoloDeGolf(ByVal nombreSocio As String) As DataTable
        Return EjecutaConConexion(Of DataTable)(
            Function() New SiClub.SqlServer.Socios(da).GetSolodeGolf(nombreSocio)
                            )
    End Function
    ''' <summary>
    ''' Members returned by GetConMatricula, each mapped through CargarUno.
    ''' </summary>
    Friend Function _GetConMatricula() As List(Of SiClub.Entidades.Socio)
        Return CargaLista(Of SiClub.Entidades.Socio)(New SiClub.SqlServer.Socios(da).GetConMatricula, Sub(o, dr)
                                                                                                          CargarUno(o, dr)
                                                                                                      End Sub, Function() New Entidades.Socio)
    End Function

    ''' <summary>
    ''' Raw table form of the family group of a titular member.
    ''' </summary>
    Public Function GetSociosFamiliares(ByVal idSocioTitular As Long) As DataTable
        Return New SiClub.SqlServer.Socios(da).GetGrupoFamiliar(idSocioTitular)
    End Function

    ''' <summary>
    ''' Entity form of GetSociosFamiliares: the same GetGrupoFamiliar rows, mapped through
    ''' CargarUnFamiliar.
    ''' </summary>
    Public Function GetSociosFamiliar(ByVal idSocioTitular As Long) As List(Of SiClub.Entidades.SocioFamiliar)
        Return _GetSociosFamiliar(idSocioTitular)
    End Function

    Friend Function _GetSociosFamiliar(ByVal idSocioTitular As Long) As List(Of SiClub.Entidades.SocioFamiliar)
        Return CargaLista(Of SiClub.Entidades.SocioFamiliar)(
                New SiClub.SqlServer.Socios(da).GetGrupoFamiliar(idSocioTitular),
                Sub(o, dr)
                    CargarUnFamiliar(o, dr)
                End Sub, Function() New Entidades.SocioFamiliar
                )

    End Function

    Public Function GetNroDocumentoMaximo() As Long
        Return New SiClub.SqlServer.Socios(da).Socios_GetNroDocumentoMaximo
    End Function

    ''' <summary>
    ''' Returns the highest stored value of the named column. EjecutaSP calls it with IdCliente to
    ''' number new members.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal campo As String) As Long
        Return New SiClub.SqlServer.Socios(da).Socios_GetCodigoMaximo(campo)
    End Function
    ''' <summary>
    ''' Imports members from a DataTable in one transaction. The table must have the columns
    ''' Importa, CodigoCliente, NombreCategoria, Sexo, FechaAlta, FechaNacimiento, NombreCobrador,
    ''' DireccionCobro, NombreProfesion, TipoDocCliente, NroDocCliente, NombreCliente, Direccion,
    ''' IdLocalidad, Telefono, CorreoElectronico and Celular. Rows are written through Inserta and
    ''' Actualiza rather than Insertar and Actualizar, so they join the transaction opened here.
    ''' </summary>
    Public Sub ImportarSocios(ByVal idSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByVal barraProg As System.Windows.Forms.ProgressBar)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim socios As DataTable = datos
            Dim _Categorias As New Categorias(da)
            Dim catAsignada As New DataTable
            Dim _Categoria As New SiClub.Entidades.Categoria
            Dim _CategoriasFiscales As New CategoriasFiscales(da)
            Dim catFiscalAsginada As New DataTable
            Dim catFiscal As New CategoriaFiscal
            Dim zonaGeoAsignada As New DataTable
            Dim zonaGeo As New ZonaGeografica
            Dim listaPreciosAsignada As New DataTable
            Dim listaPrecios As New ListaDePrecios
            Dim _Empleados As New Empleados(da)
            Dim empleadoAsignado As New DataTable
            Dim empleado As New Empleado
            Dim _Socios As New Socios(da)
            Dim socio As New SiClub.Entidades.Socio
            Dim _Audit As New SqlServer.Auditorias(da)
            ' Column widths of NombreCliente and Telefono in Clientes, used below to cut imported
            ' text to what the columns hold.
            Dim anchoNombreET As Integer = New Brivitia.Reglas.Publicos().GetAnchoCampo("Clientes", "NombreCliente")
            Dim anchoTelET As Integer = New Brivitia.Reglas.Publicos().GetAnchoCampo("Clientes", "Telefono")
            Dim contador As Integer = 0
            ' The bar advances once for every row, including rows not marked for import, so it
            ' reaches Maximum when the loop ends.
            barraProg.Maximum = socios.Rows.Count
            barraProg.Minimum = 0
            barraProg.Value = 0
            For Each dr As DataRow In socios.Rows
                contador += 1
                barraProg.Value = contador
                ' Only rows whose Importa text parses as True are imported. Boolean.Parse throws
                ' on text other than True or False in any case, which aborts the import.
                If Boolean.Parse(dr("Importa").ToString) Then
                    Dim existe As Boolean = _Socios.ExisteCodigo(Long.Parse(dr("CodigoCliente").ToString))
                    If existe Then
                        ' For an existing code the stored member, read in full with its photo and
                        ' its activities, replaces the working instance, so fields not assigned
                        ' below keep their stored values.
                        socio = _Socios._GetUno(_Socios.GetUnoPorCodigo(Long.Parse(dr("CodigoCliente").ToString)).IdCliente)
                        ' Activities are reloaded because Actualiza deletes and reinserts them, so
                        ' this keeps the member's current activities.
                        socio.Actividades = New SiClub.SqlServer.SociosActividades(da).GetSociosActividades(socio.IdCliente)
                    Else
                        ' A new member starts with IdCliente 0. Inserta then replaces it with the
                        ' next id.
                        socio = New SiClub.Entidades.Socio
                        socio.IdCliente = 0
                        socio.CodigoCliente = Long.Parse(dr("CodigoCliente").ToString.Trim)
                    End If

                    ' Category, cobrador and profession are each found by name, and the first row
                    ' is taken. A name with no match leaves the table empty, so the Rows(0) access
                    ' throws and the whole import is rolled back.
                    catAsignada = _Categorias.GetPorNombreExacto(dr("NombreCategoria").ToString)
                    socio.IdCategoria = Integer.Parse(catAsignada.Rows(0).Item("IdCategoria").ToString)
                    ' Fiscal category 1, zone General, price list 0 and seller 1 are fixed for
                    ' every imported row, new or existing.
                    socio.CategoriaFiscal.IdCategoriaFiscal = 1

                    socio.ZonaGeografica.IdZonaGeografica = "General"

                    socio.IdListaPrecios = 0

                    socio.Vendedor.IdEmpleado = 1

                    socio.Sexo = dr("Sexo").ToString.Trim
                    ' Dates are parsed with Date.Parse, so their text must follow the current
                    ' culture's date format.
                    socio.FechaAlta = Date.Parse(dr("FechaAlta").ToString)
                    socio.FechaNacimiento = Date.Parse(dr("FechaNacimiento").ToString)
                    Dim cobradorAsignado As DataTable = New Empleados().GetPorNombreExacto(dr("NombreCobrador").ToString)
                    socio.Cobrador = New Empleados().GetUno(Integer.Parse(cobradorAsignado.Rows(0).Item("IdEmpleado").ToString))
                    socio.DireccionTrabajo = dr("DireccionCobro").ToString
                    Dim profesionAsignada As DataTable = New Profesiones().GetPorNombre(dr("NombreProfesion").ToString)
                    socio.Profesion = New Profesiones().GetUno(Integer.Parse(profesionAsignada.Rows(0).Item("IdProfesion").ToString))

                    ' Document type and number are set only when both are non-blank. Otherwise
                    ' they are set to empty text and 0.
                    If Not String.IsNullOrEmpty(dr("TipoDocCliente").ToString.Trim) And Not String.IsNullOrEmpty(dr("NroDocCliente").ToString.Trim) Then
                        socio.TipoDocCliente = dr("TipoDocCliente").ToString.Trim
                        socio.NroDocCliente = Long.Parse(dr("NroDocCliente").ToString.Trim)
                    Else
                        socio.TipoDocCliente = ""
                        socio.NroDocCliente = 0
                    End If
                    ' Names longer than the column width are cut with Remove. With a width of 50,
                    ' a 63-character name keeps its first 50 characters. The phone number below is
                    ' cut the same way.
                    If Trim(dr("NombreCliente").ToString.Trim).Length > anchoNombreET Then
                        socio.NombreCliente = Trim(dr("NombreCliente").ToString.Trim).Remove(anchoNombreET)
                    Else
                        socio.NombreCliente = Trim(dr("NombreCliente").ToString.Trim)
                    End If

                    socio.Direccion = dr("Direccion").ToString
                    socio.Localidad.IdLocalidad = Integer.Parse(dr("IdLocalidad").ToString)

                    If Trim(dr("Telefono").ToString.Trim).Length > anchoTelET Then
                        socio.Telefono = Trim(dr("Telefono").ToString.Trim).Remove(anchoTelET)
                    Else
                        socio.Telefono = Trim(dr("Telefono").ToString.Trim)
                    End If


                    socio.CorreoElectronico = dr("CorreoElectronico").ToString
                    socio.PaginaWeb = ""
                    socio.Celular = dr("Celular").ToString
                    socio.Usuario = usuario

                    socio.Cuit = String.Empty

                    ' These defaults apply only to new members, so an existing member keeps its
                    ' stored values for these fields.
                    If Not existe Then
                        socio.IdSucursal = idSucursal
                        socio.Activo = True
                        socio.NroOperacion = 0
                        socio.NombreTrabajo = ""
                        socio.DireccionTrabajo = dr("DireccionCobro").ToString
                        socio.IdLocalidadTrabajo = 0
                        socio.TelefonoTrabajo = ""
                        socio.CorreoTrabajo = ""
                        socio.FechaIngresoTrabajo = Date.Now
                        socio.SaldoPendiente = Decimal.Zero
                        socio.TipoDocumentoGarante = ""
                        socio.IdClienteGarante = 0
                        socio.Observacion = ""
                        socio.LimiteDeCredito = Decimal.Zero
                        socio.IdSucursalAsociada = 0
                        socio.NombreDeFantasia = ""
                        socio.DescuentoRecargoPorc = Decimal.Zero
                        socio.IdTipoComprobante = ""
                        socio.IdFormasPago = 0
                        socio.IdTransportista = 0
                        socio.IngresosBrutos = ""
                        socio.InscriptoIBStaFe = False
                        socio.LocalIB = False
                        socio.ConvMultilateralIB = False
                        socio.NumeroLote = 0
                        _Socios.Inserta(socio)
                    Else
                        _Socios.Actualiza(socio)
                    End If
                End If
            Next
            ' Commits only after every selected row has been written.
            da.CommitTransaction()
        Catch ex As Exception
            ' On any exception, the bar is reset, the transaction rolled back and the exception
            ' raised again. Finally closes the connection on every path.
            barraProg.Value = 0
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' True when the code lookup returns at least one row, with the titular and integrante filters
    ''' both off.
    ''' </summary>
    Public Function ExisteCodigo(ByVal codigoSocio As Long) As Boolean
        Return Get1PorCodigo(codigoSocio).Count > 0
    End Function

    Public Function Get1PorCodigo(ByVal codigoSocio As Long) As DataTable
        Return Get1PorCodigo(codigoSocio, False)
    End Function

    ''' <summary>
    ''' Same query as the three-argument overload, with soloIntegrantes fixed at False.
    ''' </summary>
    Public Function Get1PorCodigo(ByVal codigoSocio As Long, ByVal soloTitulares As Boolean) As DataTable
        Return New SiClub.SqlServer.Socios(da).GetFiltradoPorCodigo(codigoSocio, False, String.Empty, True, soloTitulares, False)
    End Function

    Public Function Get1PorCodigo(ByVal codigoSocio As Long, soloTitulares As Boolean, soloIntegrantes As Boolean) As DataTable
        Return New SiClub.SqlServer.Socios(da).GetFiltradoPorCodigo(codigoSocio, False, String.Empty, True, soloTitulares, soloIntegrantes)
    End Function
    ''' <summary>
    ''' Finds a member by code and maps it with CargarUno, passing AccionesSiNoExisteRegistro.Nulo
    ''' as the action for a code with no row. ImportarSocios calls it only after ExisteCodigo has
    ''' returned True.
    ''' </summary>
    Public Function GetUnoPorCodigo(ByVal codigoCliente As Long) As Entidades.Socio
        Return CargaEntidad(Of Entidades.Socio)(
                Get1PorCodigo(codigoCliente),
                Sub(o, dr)
                    CargarUno(o, dr)
                End Sub, Function() New Entidades.Socio, AccionesSiNoExisteRegistro.Nulo, Function() String.Format("No existe socio con Código {0}", codigoCliente))
    End Function


    ''' <summary>
    ''' Runs the activities report query inside EjecutaConConexion, passing every filter unchanged.
    ''' </summary>
    Public Function GetInformeActividadesSocios(ByVal idCliente As Long, ByVal idCategoria As Integer, ByVal idActividad As Integer, ByVal idCategoriaActividad As Integer, ByVal esTitular As Boolean) As DataTable
        Return EjecutaConConexion(Of DataTable)(Function() New SiClub.SqlServer.Socios(da).GetInformeActividadesSocios(idCliente, idCategoria, idActividad, idCategoriaActividad, esTitular))
    End Function

End Class
