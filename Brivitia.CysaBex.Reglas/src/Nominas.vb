' Adds business-specific behaviour to two shared rule classes. CysaBexCompras splits each charge
' of a common area flagged as a nave among that nave's beds. For each bed, CalculoExpensasCamas
' gets or creates a row through GetDrExpensasNave in a table shaped by CreaTablaExpensasCama. It
' copies the responsible client and category onto that row and adds the bed's rounded share.
' CRMNovedades plugs a CysaBex entity and SQL wrapper into its base class through factory
' overrides. After each base step it persists, loads, validates and tracks changes of the extra
' IdEmbarcacion field.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Reglas
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class CysaBexCompras
    Inherits Compras

    Sub New()
        MyBase.New()
    End Sub

    Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos)
    End Sub

    Public Function CalculoExpensasCamas(ByVal dtDistribucion As DataTable) As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' dtDistribucion needs the nave, importe and IdNave columns; dtCamas needs the bed, tax share,
    ''' client and category columns. A row is skipped when it is not a nave, its importe is null,
    ''' zero or unparsable, or its nave has no beds. The result holds one row per area-and-bed pair.
    ''' </summary>
    Public Function CalculoExpensasCamas(ByVal dtDistribucion As DataTable, ByVal dtCamas As DataTable) As DataTable
        'Calcula las expensas de camas partiendo de la distribucion del area comun
        'Agrega las camas de las naves
        Dim dtExpensas As DataTable = CreaTablaExpensasCama()
        Dim reglas As New CamasClientes(da)
        For Each dr As DataRow In dtDistribucion.Rows
            If CBool(dr("nave")) Then 'Me fijo si el area comun es una Nave
                Dim importe As Decimal = Decimal.Zero
                'Obtengo las camas de la nave
                If Not IsDBNull(dr("importe")) AndAlso Decimal.TryParse(dr("importe").ToString, importe) AndAlso importe <> Decimal.Zero Then
                    Dim camasNave As DataRow()
                    ' The nave id is compared as a quoted string in the DataTable filter
                    ' expression.
                    camasNave = dtCamas.Select(String.Format("{0} = '{1}'", Cama.Columnas.IdNave.ToString, dr(AreaComun.Columnas.IdNave.ToString)))
                    If camasNave.Length > 0 Then
                        Dim sumImporte As Decimal = Decimal.Zero
                        'Encontró camas
                        'Distribuye los valores en las camas de la nave
                        Dim drExpensaCama As DataRow = Nothing
                        For Each camadr As DataRow In camasNave
                            ' Rows are keyed by area and bed, so a pair that repeats adds to the
                            ' same row instead of creating a new one.
                            drExpensaCama = GetDrExpensasNave(dtExpensas, dr, camadr.Field(Of Long?)(Cama.Columnas.IdCama.ToString).IfNull().ToInteger())
                            ' The bed's TasaMunicipal acts as its share of the charge; CDec throws
                            ' if it is DBNull.
                            Dim dblTasaMunic As Decimal = CDec(camadr(Cama.Columnas.TasaMunicipal.ToString))
                            drExpensaCama(AreaComun.Columnas.IdAreaComun.ToString) = dr(AreaComun.Columnas.IdAreaComun.ToString)
                            drExpensaCama(Cama.Columnas.IdCama.ToString) = camadr(Cama.Columnas.IdCama.ToString)
                            drExpensaCama(Cama.Columnas.CodigoCama.ToString) = camadr(Cama.Columnas.CodigoCama.ToString)
                            ' A bed without a client aborts the whole calculation, and no partial
                            ' table is returned.
                            If Not IsDBNull(camadr(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString)) Then
                                drExpensaCama(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString) = camadr(CamaCliente.Columnas.IdCliente.ToString)
                                drExpensaCama(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString) = camadr(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString)
                                drExpensaCama(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString) = camadr(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString)
                                drExpensaCama(CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString) = camadr(CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString)
                                drExpensaCama(CysaBex.Entidades.Categoria.Columnas.Descripcion.ToString) = camadr(CysaBex.Entidades.Categoria.Columnas.Descripcion.ToString)
                                ' The client's charges (ComprasLiquidacion.BuscaCargosClientes) are made from these.
                                drExpensaCama(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString) = camadr(CamaCliente.Columnas.CodigoCliente.ToString)
                                drExpensaCama(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString) = camadr(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)
                                drExpensaCama(CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString) = camadr(CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString)
                            Else
                                Throw New Exception(String.Format("La cama {0} no tiene un cliente responsable para los cargos. Por favor verifique.", camadr(Cama.Columnas.CodigoCama.ToString).ToString))
                            End If
                            ' Each share is rounded to two decimals before it is added, which is
                            ' why the sum can drift from the charge.
                            drExpensaCama("importe") = CDec(drExpensaCama("importe")) + Math.Round(importe * dblTasaMunic, 2)
                            drExpensaCama(Cama.Columnas.TasaMunicipal.ToString) = dblTasaMunic
                            sumImporte = sumImporte + Math.Round(importe * dblTasaMunic, 2)
                        Next
                        'Si queda diferencia de importe agrega o quita la diferencia del ultimo
                        If drExpensaCama IsNot Nothing AndAlso sumImporte <> importe Then
                            drExpensaCama("importe") = drExpensaCama.Field(Of Decimal?)("importe").IfNull - (sumImporte - importe)
                        End If
                    End If
                End If
            End If
        Next
        Return dtExpensas
    End Function

    ''' <summary>
    ''' The lookup uses the first column of the distribution row as the area key, together with the
    ''' bed id. A new row is added with its numeric fields at zero, so the CDec addition in the
    ''' caller never meets DBNull.
    ''' </summary>
    Private Function GetDrExpensasNave(ByVal dtExpensas As DataTable, ByVal drDistribucion As DataRow, ByVal idCama As Integer) As DataRow
        Dim nuevoDr As DataRow
        Dim arrDr As DataRow()
        arrDr = dtExpensas.Select(String.Format("{0} = '{1}' AND {2} = {3}", AreaComun.Columnas.IdAreaComun.ToString, drDistribucion(0), Cama.Columnas.IdCama.ToString, idCama))
        If arrDr.Length > 0 Then
            nuevoDr = arrDr(0)
        Else
            nuevoDr = dtExpensas.NewRow
            dtExpensas.Rows.Add(nuevoDr)
            nuevoDr(Cama.Columnas.TasaMunicipal.ToString) = 0
            nuevoDr("importe") = 0
            nuevoDr("importeTasaMunicipal") = 0
        End If
        Return nuevoDr
    End Function

    ''' <summary>
    ''' Shared and Friend, so other code in this assembly can build an empty table of the same
    ''' shape; importe starts as an empty Decimal column.
    ''' </summary>
    Friend Shared Function CreaTablaExpensasCama() As DataTable
        Dim dt As DataTable = New DataTable
        dt.Columns.Add(AreaComun.Columnas.IdAreaComun.ToString, GetType(String))
        dt.Columns.Add(Cama.Columnas.IdCama.ToString, GetType(Integer))
        dt.Columns.Add(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString, GetType(Long))
        dt.Columns.Add(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString, GetType(String))
        dt.Columns.Add(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString, GetType(Long))
        dt.Columns.Add(CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString, GetType(Integer))
        dt.Columns.Add(CysaBex.Entidades.Categoria.Columnas.Descripcion.ToString, GetType(String))
        dt.Columns.Add(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString, GetType(Long))
        dt.Columns.Add(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString, GetType(String))
        dt.Columns.Add(CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString, GetType(String))
        dt.Columns.Add(Cama.Columnas.CodigoCama.ToString, GetType(String))
        dt.Columns.Add("importe", GetType(Decimal))
        dt.Columns.Add("importeTasaMunicipal", GetType(Decimal))
        dt.Columns.Add(Cama.Columnas.TasaMunicipal.ToString, GetType(Decimal))
        Return dt
    End Function

End Class

Public Class CRMNovedades
    Inherits Brivitia.Reglas.CRMNovedades

    ''' <summary>
    ''' VB calls the base parameterless constructor implicitly before these assignments, so da here
    ''' replaces whatever the base set.
    ''' </summary>
    Sub New()
        Me.NombreEntidad = "CRMNovedades"
        da = New DataAccess()
    End Sub

    Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "CRMNovedades"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' The base class builds its entities through this method, which makes the casts to the CysaBex
    ''' entity in EjecutaSP, CargarUno and the other overrides succeed. A plain base entity passed
    ''' in from elsewhere would throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function GetNewEntity() As Brivitia.Entidades.CRMNovedad
        Return New Brivitia.CysaBex.Entidades.CRMNovedad
    End Function

    ''' <summary>
    ''' Each call creates a new wrapper bound to the current da.
    ''' </summary>
    Protected Overrides Function GetSqlServer() As Brivitia.SqlServer.CRMNovedades
        Return New CysaBex.SqlServer.CRMNovedades(da)
    End Function

    Protected Overrides Sub EjecutaSP(entidad As Brivitia.Entidades.CRMNovedad, tipo As TipoSP)
        ' The base persistence runs first; the extra update then uses en.IdNovedad as it stands
        ' after that call.
        MyBase.EjecutaSP(entidad, tipo)

        Dim en As CysaBex.Entidades.CRMNovedad = CType(entidad, CysaBex.Entidades.CRMNovedad)
        Dim sqlEntidad As CysaBex.SqlServer.CRMNovedades = CType(GetSqlServer(), CysaBex.SqlServer.CRMNovedades)

        ' Only Grabar and Actualizar write IdEmbarcacion through the same update procedure; any
        ' other TipoSP gets only the base work.
        Select Case tipo
            Case TipoSP.Grabar
                sqlEntidad.CRMNovedades_U(en.IdTipoNovedad, en.IdNovedad, en.IdEmbarcacion)
            Case TipoSP.Actualizar
                sqlEntidad.CRMNovedades_U(en.IdTipoNovedad, en.IdNovedad, en.IdEmbarcacion)
        End Select
    End Sub

    Protected Overrides Sub CargarUno(o As Brivitia.Entidades.CRMNovedad, dr As DataRow)
        MyBase.CargarUno(o, dr)

        Dim e As CysaBex.Entidades.CRMNovedad = CType(o, CysaBex.Entidades.CRMNovedad)

        With e
            ' A null or blank column leaves IdEmbarcacion at its current value; non-numeric text
            ' would make Long.Parse throw.
            If Not String.IsNullOrWhiteSpace(dr(CysaBex.Entidades.CRMNovedad.ColumnasCysaBex.IdEmbarcacion.ToString).ToString) Then
                .IdEmbarcacion = Long.Parse(dr(CysaBex.Entidades.CRMNovedad.ColumnasCysaBex.IdEmbarcacion.ToString).ToString)
            End If
        End With
    End Sub

    Public Overrides Sub ValidarNovedad(en As Brivitia.Entidades.CRMNovedad, dinamico As String)
        MyBase.ValidarNovedad(en, dinamico)

        ' A positive IdEmbarcacion is required only when the dynamic type is EMBARCACIONES; 0 or a
        ' negative value throws.
        Select Case dinamico
            Case "EMBARCACIONES"
                If CType(en, CysaBex.Entidades.CRMNovedad).IdEmbarcacion <= 0 Then
                    Throw New Exception("La Embarcación es requerido.")
                End If

        End Select
    End Sub

    Protected Overrides Sub ChequeaCambioNovedad(ByVal enNueva As Brivitia.Entidades.CRMNovedad, ByVal enActual As Brivitia.Entidades.CRMNovedad, _cache As Brivitia.Reglas.BusquedasCacheadas, ByVal lstSeguimiento As List(Of Brivitia.Entidades.CRMNovedadSeguimiento))
        MyBase.ChequeaCambioNovedad(enNueva, enActual, _cache, lstSeguimiento)

        Dim nvaSisn As CysaBex.Entidades.CRMNovedad = CType(enNueva, CysaBex.Entidades.CRMNovedad)
        Dim actSisn As CysaBex.Entidades.CRMNovedad = CType(enActual, CysaBex.Entidades.CRMNovedad)

        ' When the boat changes, both boats are loaded and a follow-up entry is added. It is dated
        ' by FechaEstadoNovedad if present, else now, and reads like "Cambió la Embarcación de A
        ' (1) a B (2)."
        If actSisn.IdEmbarcacion <> nvaSisn.IdEmbarcacion Then
            Dim EmbAnt As CysaBex.Entidades.Embarcacion = New Embarcaciones(da)._GetUno(actSisn.IdEmbarcacion, False)
            Dim EmbDes As CysaBex.Entidades.Embarcacion = New Embarcaciones(da)._GetUno(nvaSisn.IdEmbarcacion, False)
            Dim FSeg As Date = Now
            If enNueva.FechaEstadoNovedad.HasValue Then FSeg = enNueva.FechaEstadoNovedad.Value
            lstSeguimiento.Add(New Brivitia.Entidades.CRMNovedadSeguimiento(enNueva, FSeg,
                            $"Cambió la Embarcación de {EmbAnt.NombreEmbarcacion} ({EmbAnt.CodigoEmbarcacion}) a {EmbDes.NombreEmbarcacion} ({EmbDes.CodigoEmbarcacion}).",
                            nvaSisn.Interlocutor, False, 0, Nothing, Nothing))
        End If

    End Sub

End Class
