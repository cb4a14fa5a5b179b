' Builds SQL text and runs it against the Cargos table and related tables through the data-access
' helpers of the Comunes base: it inserts one charge row per call, deletes rows by period, writes
' voucher identifiers onto charges, and reads report and collection lists. Each insert takes its
' IdCargo from the CARGOS row of Numeradores. The next number is read, written back with a MERGE,
' and then placed in the INSERT. Inserts and deletes are run through Execute and then passed to
' Sincroniza_I with the table name, while updates only call Execute. Text values are embedded as
' quoted literals with single quotes doubled, and numbers, dates and optional values are formatted
' directly into the statement.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports System.Text
Imports Brivitia.Datos

Public Class Cargos : Inherits Comunes

    ''' <summary>
    ''' The DataAccess is only handed to the Comunes constructor, and every statement in this class
    ''' runs through the helpers that class exposes.
    ''' </summary>
    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#Region "Métodos Públicos"
    ''' <summary>
    ''' Writes one Cargos row from the given values in a single INSERT. Zero or negative ids, blank
    ''' text and empty nullables become SQL NULL where the code tests for them. Other values are
    ''' written as given.
    ''' </summary>
    Public Sub Cargos_I(Periodo As Integer,
                        ByVal idEmbarcacion As Int64,
                        ByVal NombreCategoriaEmbarcacion As String,
                        ByVal idCliente As Int64,
                        ByVal NombreCategoria As String,
                        ByVal cantAcciones As Integer,
                        ByVal importeExpensas As Decimal,
                        ByVal importeExpensaAdicionalEslora As Decimal,
                        ByVal importeExpensaAdicionalAlturaTotal As Decimal,
                        ByVal importeAlquiler As Decimal,
                        ByVal importeServicios As Decimal,
                        ByVal ImporteGastosAdmin As Decimal,
                        ByVal ImporteGastosIntermAlq As Decimal,
                         ByVal importeTotal As Decimal,
                        ByVal primerVto As Date,
                        ByVal ImportePrimerVto As Decimal,
                        ByVal segundoVto As Date,
                        ByVal importeSegundoVto As Decimal,
                        ByVal saldoAnterior As Decimal,
                        ByVal importeAlquilerExpensas As Decimal,
                        ByVal idCama As Int64,
                        ByVal CodigoCama As String,
                        ByVal ImporteTotalAdicionales As Decimal,
                        ByVal IdGrupoCama As Integer?,
                        ByVal TipoLiquidacion As String,
                        ByVal IdCategoria As Integer,
                        ByVal IdCategoriaEmbarcacion As Integer,
                        ByVal CodigoCliente As Int64,
                        ByVal NombreCliente As String,
                        ByVal CodigoEmbarcacion As Int64,
                        ByVal NombreEmbarcacion As String,
                        ByVal LargoAccion As Decimal?)

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendFormat("INSERT INTO Cargos ")
            .AppendFormat("(")
            .AppendFormat(" idCargo")
            .AppendFormat(" ,PeriodoLiquidacion")
            .AppendFormat(" ,IdEmbarcacion")
            .AppendFormat(" ,IdCliente")
            .AppendFormat(" ,CantAcciones")
            .AppendFormat(" ,importeExpensas")
            .AppendFormat(" ,importeExpensaAdicionalEslora")
            .AppendFormat(" ,importeExpensaAdicionalAlturaTotal")
            .AppendFormat(" ,importeAlquiler")
            .AppendFormat(" ,importeServicios")
            .AppendFormat(" ,ImporteGastosAdmin")
            .AppendFormat(" ,ImporteGastosIntermAlq")
            .AppendFormat(" ,importeTotal")
            .AppendFormat(" ,PrimerVto")
            .AppendFormat(" ,ImportePrimerVto")
            .AppendFormat(" ,SegundoVto")
            .AppendFormat(" ,ImporteSegundoVto")
            .AppendFormat(" ,SaldoAnterior")
            .AppendFormat(" ,ImporteAlquilerExpensas")
            .AppendFormat(" ,NombreCategoria")
            .AppendFormat(" ,NombreCategoriaEmbarcacion")
            .AppendFormat(" ,IdCama")
            .AppendFormat(" ,CodigoCama")
            .AppendFormat(" ,ImporteTotalAdicionales")
            .AppendFormat(" ,IdGrupoCama")
            .AppendFormat(" ,TipoLiquidacion")
            .AppendFormat(" ,IdCategoria")
            .AppendFormat(" ,IdCategoriaEmbarcacion")
            .AppendFormat(" ,CodigoCliente")
            .AppendFormat(" ,NombreCliente")
            .AppendFormat(" ,CodigoEmbarcacion")
            .AppendFormat(" ,NombreEmbarcacion")
            .AppendFormat(" ,LargoAccion")
            ' The IdCargo is reserved while the statement is being built. GetProximoCodigoCargos
            ' returns the current counter plus one, and ActualizarProximoCodigoCargos stores that
            ' number and returns it. For example, a counter of 41 gives IdCargo 42, and
            ' Numeradores then holds 42 before the INSERT itself runs. The counter has already
            ' moved if the insert later fails.
            .AppendFormat(" ) VALUES (")
            .AppendFormat(" {0} ", ActualizarProximoCodigoCargos(GetProximoCodigoCargos()))
            .AppendFormat(" ,{0} ", Periodo.ToString)
            ' A missing boat is stored as NULL, not 0. GetInforme and GetCargosPorPeriodo read a
            ' NULL IdEmbarcacion as an investor row, so a value of 0 here would turn the row into
            ' a boat row.
            If idEmbarcacion > 0 Then
                .AppendFormat(" ,{0} ", idEmbarcacion.ToString())
            Else
                .AppendFormat(" ,NULL")
            End If
            .AppendFormat(" ,{0} ", idCliente.ToString())
            .AppendFormat(" ,{0} ", cantAcciones.ToString())
            ' Decimal.ToString follows the current culture. The VALUES list is valid SQL only when
            ' that culture writes a period as the decimal separator, for example 1234.5 rather
            ' than 1234,5.
            .AppendFormat(" ,{0} ", importeExpensas.ToString())
            .AppendFormat(" ,{0} ", importeExpensaAdicionalEslora.ToString())
            .AppendFormat(" ,{0} ", importeExpensaAdicionalAlturaTotal.ToString())
            .AppendFormat(" ,{0} ", importeAlquiler.ToString())
            .AppendFormat(" ,{0} ", importeServicios.ToString())
            .AppendFormat(" ,{0} ", ImporteGastosAdmin.ToString())
            .AppendFormat(" ,{0} ", ImporteGastosIntermAlq.ToString())
            .AppendFormat(" ,{0} ", importeTotal.ToString())
            ' The due dates are always written. ObtenerFecha formats them and the result is
            ' wrapped in quotes, so these two columns have no NULL branch.
            .AppendFormat(" ,'{0}' ", ObtenerFecha(primerVto, False, False))
            .AppendFormat(" ,{0} ", ImportePrimerVto.ToString())
            .AppendFormat(" ,'{0}' ", ObtenerFecha(segundoVto, False, False))
            .AppendFormat(" ,{0} ", importeSegundoVto.ToString())
            .AppendFormat(" ,{0} ", saldoAnterior.ToString())
            .AppendFormat(" ,{0} ", importeAlquilerExpensas.ToString())
            ' The category names are not guarded. Calling ToString on a Nothing string throws
            ' NullReferenceException before any SQL runs. An empty name is stored as ''.
            .AppendFormat(" ,'{0}' ", NombreCategoria.ToString().Replace("'", "''"))
            .AppendFormat(" ,'{0}' ", NombreCategoriaEmbarcacion.ToString().Replace("'", "''"))
            ' IdCama follows the same rule as the boat id: zero or negative is written as NULL.
            If idCama > 0 Then
                .AppendFormat(" ,{0} ", idCama)
            Else
                .AppendFormat(" ,NULL")
            End If
            ' A code that is empty or only whitespace is written as NULL rather than as a blank
            ' string.
            If Not String.IsNullOrWhiteSpace(CodigoCama) Then
                .AppendFormat(" ,'{0}' ", CodigoCama.Replace("'", "''"))
            Else
                .AppendFormat(" ,NULL")
            End If
            ' This value goes through AppendFormat with no explicit ToString, so it follows the
            ' same culture rule as the other amounts.
            .AppendFormat("  ,{0}", ImporteTotalAdicionales)

            ' IdGrupoCama is nullable, so only a missing value is written as NULL. A value of 0 is
            ' stored as 0.
            If IdGrupoCama.HasValue Then
                .AppendFormat(" ,{0}", IdGrupoCama.Value)
            Else
                .AppendFormat(" ,NULL")
            End If

            ' A Nothing TipoLiquidacion is stored as '' and never as NULL. Cargos_D filters on 'A'
            ' or 'E', so such rows are removed only when a whole period is deleted.
            .AppendFormat(" ,'{0}'", If(TipoLiquidacion, "").Replace("'", "''"))
            .AppendFormat(" ,{0}", IdCategoria)
            ' IdCategoria is always written, while IdCategoriaEmbarcacion is written as NULL when
            ' it is zero or negative.
            If IdCategoriaEmbarcacion > 0 Then
                .AppendFormat(" ,{0}", IdCategoriaEmbarcacion)
            Else
                .AppendFormat(" ,NULL")
            End If
            .AppendFormat(" ,{0}", CodigoCliente)
            .AppendFormat(" ,'{0}'", If(NombreCliente, "").Replace("'", "''"))
            ' This test is "not zero" and not "greater than zero", so a negative CodigoEmbarcacion
            ' is stored as given.
            If (CodigoEmbarcacion <> 0) Then
                .AppendFormat(" ,{0}", CodigoEmbarcacion)
            Else
                .AppendFormat(" ,NULL")
            End If
            If Not String.IsNullOrWhiteSpace(NombreEmbarcacion) Then
                .AppendFormat(" ,'{0}'", NombreEmbarcacion.Replace("'", "''"))
            Else
                .AppendFormat(" ,NULL")
            End If

            ' LargoAccion is formatted directly when present. A missing length becomes NULL.
            If LargoAccion.HasValue Then
                .AppendFormat("  ,{0}", LargoAccion.Value)
            Else
                .AppendFormat("  ,NULL")
            End If

            .AppendLine(")")

        End With

        ' Sincroniza_I receives exactly the text that was executed, together with the table name.
        ' Any change to the statement is therefore reflected in both places.
        Me.Execute(sql.ToString)
        Sincroniza_I(sql.ToString(), "Cargos")

    End Sub

    ''' <summary>
    ''' Removes every Cargos row of one period. When tipo is empty, all rows of the period go.
    ''' Alquiler adds the filter TipoLiquidacion 'A' and Expensas adds 'E'. Any other value of the
    ''' enumeration adds no filter, so it also deletes the whole period.
    ''' </summary>
    Public Sub Cargos_D(ByVal Periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?)

        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("DELETE FROM Cargos ")
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo)
            If tipo.HasValue Then
                If tipo = Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    .AppendLine("   AND TipoLiquidacion = 'A'")
                ElseIf tipo = Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    .AppendLine("   AND TipoLiquidacion = 'E'")
                End If
            End If
        End With

        Me.Execute(sql.ToString)
        Sincroniza_I(sql.ToString(), "Cargos")

    End Sub

    ''' <summary>
    ''' Only reads the CARGOS counter and adds one; nothing is reserved. Two calls with no
    ''' ActualizarProximoCodigoCargos between them return the same number.
    ''' </summary>
    Public Function GetProximoCodigoCargos() As Int64
        Return GetCodigoMaximo("Numero", "Numeradores", String.Format("IdNumerador = '{0}'", "CARGOS")) + 1
    End Function

    ''' <summary>
    ''' Upserts the CARGOS row of Numeradores. If the row exists, Numero is overwritten with
    ''' proximo. Otherwise a new row is inserted with an empty Descripcion. The argument is returned
    ''' unchanged, so Cargos_I can nest this call inside the VALUES list. This statement is not
    ''' passed to Sincroniza_I.
    ''' </summary>
    Public Function ActualizarProximoCodigoCargos(ByVal proximo As Int64) As Int64

        Dim sql As New StringBuilder

        With sql
            .AppendFormatLine("MERGE INTO Numeradores AS DEST")
            .AppendFormatLine("        USING (SELECT '{0}' AS IdNumerador, {1} AS Numero, '{2}' AS Descripcion) AS ORIG ON DEST.IdNumerador = ORIG.IdNumerador",
                              "CARGOS", proximo, "")
            .AppendFormatLine("    WHEN MATCHED THEN")
            .AppendFormatLine("        UPDATE SET DEST.Numero = ORIG.Numero")
            .AppendFormatLine("    WHEN NOT MATCHED THEN ")
            .AppendFormatLine("        INSERT (IdNumerador, Numero, Descripcion) VALUES (ORIG.IdNumerador, ORIG.Numero, ORIG.Descripcion);")
        End With

        Me.Execute(sql.ToString)

        Return proximo

    End Function

    ''' <summary>
    ''' Deletes every row of the highest period currently in Cargos, with no filter on liquidation
    ''' type. When the table is empty the period comes back as 0, and the delete then matches only
    ''' rows with period 0.
    ''' </summary>
    Public Sub Cargos_D_Ultimo()

        Dim ultimoSituacionDeudorPeriodo = GetUltimoPeriodoLiquidacionEnCargos()

        If Not IsNothing(ultimoSituacionDeudorPeriodo) Then
            Dim sql As New StringBuilder("")
            With sql
                .AppendLine("DELETE FROM Cargos ")
                .AppendLine(" WHERE PeriodoLiquidacion = " & ultimoSituacionDeudorPeriodo.ToString)
            End With

            Me.Execute(sql.ToString)
            Sincroniza_I(sql.ToString(), "Cargos")
        End If

    End Sub

    ''' <summary>
    ''' Returns the highest PeriodoLiquidacion in Cargos, or 0 when there is none.
    ''' </summary>
    Public Function GetUltimoPeriodoLiquidacionEnCargos() As Integer

        Dim ultimoPeriodo As Integer

        Dim sql As New StringBuilder("")
        sql.AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Cargos")

        ' MAX over an empty table still returns one row, holding NULL. DBNull converts to an empty
        ' string, so that case falls to 0. Periods 5 and 7 give 7.
        Dim dt As DataTable = GetDataTable(sql.ToString)
        If (Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString)) Then
            ultimoPeriodo = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            ultimoPeriodo = 0
        End If

        Return ultimoPeriodo

    End Function

    ''' <summary>
    ''' Reads the report rows for an inclusive period range. The optional filters are skipped when
    ''' their value is empty, or zero or less for CodigoCliente. Rows are ordered so that boat rows
    ''' come before investor rows within each period.
    ''' </summary>
    Public Function GetInforme(PeriodoDesde As Integer, PeriodoHasta As Integer, NombreCategoria As String, CodigoCliente As Int64, TipoLiquidacion As String) As System.Data.DataTable

        Dim sql As New StringBuilder

        With sql

            .Length = 0
            .AppendLine("SELECT CG.PeriodoLiquidacion")
            .AppendLine("      ,CG.NombreCliente")
            .AppendLine("      ,CG.NombreCategoria")
            .AppendLine("      ,CG.CodigoEmbarcacion")
            .AppendLine("      ,CG.NombreEmbarcacion")
            .AppendLine("      ,CG.CodigoCama")
            .AppendLine("      ,CG.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CG.CantAcciones")
            .AppendLine("      ,CG.LargoAccion")
            ' For rows with a boat this column is 0. For investor rows it counts the client's
            ' share records of type 'T' in the same period and liquidation type whose share
            ' category has Pies equal to 22. For example, a client holding three such shares gets
            ' 3.
            .AppendLine("      ,CASE WHEN CG.IdEmbarcacion IS NOT NULL THEN 0 ELSE")
            .AppendLine("       (SELECT COUNT(1)")
            .AppendLine("          FROM LiquidacionesAccionesClientes LAC")
            .AppendLine("         INNER JOIN LiquidacionesAcciones LA")
            .AppendLine("            ON LA.PeriodoLiquidacion = LAC.PeriodoLiquidacion")
            .AppendLine("           AND LA.TipoLiquidacion = LAC.TipoLiquidacion")
            .AppendLine("           AND LA.IdAccion = LAC.IdAccion")
            .AppendLine("         INNER JOIN LiquidacionesCategoriasAcciones LCA ON LCA.IdCategoriaAccion = LA.IdCategoriaAccion")
            .AppendLine("         WHERE LAC.Tipo = 'T'")
            .AppendLine("           AND LAC.IdCliente = CG.IdCliente")
            .AppendLine("           AND LAC.PeriodoLiquidacion = CG.PeriodoLiquidacion")
            .AppendLine("           AND LAC.TipoLiquidacion = CG.TipoLiquidacion")
            .AppendLine("           AND LCA.Pies = 22) END CantAcciones22")
            ' This is the same count as CantAcciones22, restricted to share categories with Pies
            ' equal to 26.
            .AppendLine("      ,CASE WHEN CG.IdEmbarcacion IS NOT NULL THEN 0 ELSE")
            .AppendLine("       (SELECT COUNT(1)")
            .AppendLine("          FROM LiquidacionesAccionesClientes LAC")
            .AppendLine("         INNER JOIN LiquidacionesAcciones LA")
            .AppendLine("            ON LA.PeriodoLiquidacion = LAC.PeriodoLiquidacion")
            .AppendLine("           AND LA.TipoLiquidacion = LAC.TipoLiquidacion")
            .AppendLine("           AND LA.IdAccion = LAC.IdAccion")
            .AppendLine("         INNER JOIN LiquidacionesCategoriasAcciones LCA ON LCA.IdCategoriaAccion = LA.IdCategoriaAccion")
            .AppendLine("         WHERE LAC.Tipo = 'T'")
            .AppendLine("           AND LAC.IdCliente = CG.IdCliente")
            .AppendLine("           AND LAC.PeriodoLiquidacion = CG.PeriodoLiquidacion")
            .AppendLine("           AND LAC.TipoLiquidacion = CG.TipoLiquidacion")
            .AppendLine("           AND LCA.Pies = 26) END CantAcciones26")
            .AppendLine("      ,CG.FechaFirmaMandato")
            .AppendLine("      ,CG.ImporteExpensas")
            .AppendLine("      ,CG.ImporteExpensaAdicionalEslora")
            .AppendLine("      ,CG.ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CG.ImporteAlquiler")
            .AppendLine("      ,CG.ImporteServicios")
            .AppendLine("      ,CG.ImporteGastosAdmin")
            .AppendLine("      ,CG.ImporteGastosIntermAlq")
            .AppendLine("      ,CG.ImporteTotalAdicionales")
            .AppendLine("      ,CG.ImporteTotal")
            ' Porc is always 0.00 in the result.
            .AppendLine("      ,0.00 as Porc")
            ' The flag is 'S' when the row has no boat. Because the ORDER BY sorts on this flag,
            ' 'N' boat rows come first within each period.
            .AppendLine("      ,(CASE WHEN CG.IdEmbarcacion IS NULL THEN 'S' ELSE 'N' END) AS EsInversionista")
            .AppendLine("      ,CG.IdCategoria ")
            .AppendLine("      ,CG.IdCategoriaEmbarcacion ")
            .AppendLine("      ,CG.CodigoCliente ")
            .AppendLine("      ,CG.NombreCliente ")
            .AppendLine("      ,CG.LargoAccion ")
            .AppendLine("  FROM Cargos CG")
            ' Both bounds are inclusive. If PeriodoDesde is greater than PeriodoHasta, no rows are
            ' returned.
            .AppendLine(" WHERE CG.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND CG.PeriodoLiquidacion <= " & PeriodoHasta.ToString)

            If Not String.IsNullOrEmpty(NombreCategoria) Then
                .AppendLine("   AND CG.NombreCategoria = '" + NombreCategoria.Replace("'", "''") + "'")
            End If

            If (CodigoCliente > 0) Then
                .AppendLine("   AND CG.CodigoCliente = " + CodigoCliente.ToString)
            End If

            If Not String.IsNullOrEmpty(TipoLiquidacion) Then
                .AppendLine("   AND CG.TipoLiquidacion = '" + TipoLiquidacion.Replace("'", "''") + "'")
            End If


            .AppendLine(" ORDER BY CG.PeriodoLiquidacion, EsInversionista, CG.NombreCliente, CG.NombreEmbarcacion, CG.CodigoCama")

        End With

        Return GetDataTable(sql.ToString)

    End Function

    Public Function GetCargosPorPeriodo(Periodo As Integer, EsInversionista As String, Orden As String) As System.Data.DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT * FROM Cargos")
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
            If EsInversionista <> "TODOS" Then
                .AppendLine("    AND IdEmbarcacion IS " & IIf(EsInversionista = "SI", "NULL", "NOT NULL").ToString)
            End If
            .AppendLine(" ORDER BY IdCargo " & Orden)
        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Writes or clears one voucher identity on charges. TipoCargo is appended to the column names,
    ''' so it selects which set of IdTipoComprobante, Letra, CentroEmisor and NumeroComprobante
    ''' columns is changed.
    ''' </summary>
    Public Sub ActualizarComprobante(IdCargo As Integer, Periodo As Integer, IdCliente As Int64, IdEmbarcacion As Int64, TipoCargo As String, idSucursal As Integer,
                                     idTipoComprobante As String, letra As String, centroEmisor As Int32, numeroComprobante As Int64)

        Dim sql As New StringBuilder("")
        With sql

            .Length = 0
            .AppendLine("UPDATE Cargos")
            ' A positive number writes the branch and all four identity columns. Zero or less sets
            ' those four columns to NULL but leaves IdSucursal as it was.
            If numeroComprobante > 0 Then
                .AppendLine("   SET IdSucursal = " & idSucursal.ToString)
                .AppendLine("      ,IdTipoComprobante" & TipoCargo & " = '" & If(idTipoComprobante, "").Replace("'", "''") & "'")
                .AppendLine("      ,Letra" & TipoCargo & " = '" & If(letra, "").Replace("'", "''") & "'")
                .AppendLine("      ,CentroEmisor" & TipoCargo & " = " & centroEmisor.ToString)
                .AppendLine("      ,NumeroComprobante" & TipoCargo & " = " & numeroComprobante.ToString)
            Else
                .AppendLine("   SET IdTipoComprobante" & TipoCargo & " = NULL")
                .AppendLine("      ,Letra" & TipoCargo & " = NULL")
                .AppendLine("      ,CentroEmisor" & TipoCargo & " = NULL")
                .AppendLine("      ,NumeroComprobante" & TipoCargo & " = NULL")
            End If
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine("   AND IdCliente = " & IdCliente.ToString)
            ' The row is matched by period, client and boat, with IS NULL used for investor rows
            ' because equality never matches NULL. When IdCargo is zero or less, every matching
            ' row of that client in the period is updated.
            If IdEmbarcacion > 0 Then
                .AppendLine("   AND IdEmbarcacion = " & IdEmbarcacion.ToString)
            Else
                .AppendLine("   AND IdEmbarcacion IS NULL")
            End If
            If IdCargo > 0 Then
                .AppendLine("   AND IdCargo = " & IdCargo.ToString)
            End If

        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Renumbers a voucher that is already recorded. Every charge in the branch whose TipoCargo
    ''' column set holds the current type, letter, emission point and number receives the new
    ''' values. If nothing matches, no row changes. IdSucursal itself is never altered.
    ''' </summary>
    Public Sub ActualizarComprobantePorComprobante(TipoCargo As String, idSucursal As Integer,
                                                   idTipoComprobanteActual As String, letraActual As String, centroEmisorActual As Int32, numeroComprobanteActual As Int64,
                                                   idTipoComprobanteNuevo As String, letraNuevo As String, centroEmisorNuevo As Int32, numeroComprobanteNuevo As Int64)

        Dim sql As New StringBuilder("")
        With sql

            .Length = 0
            .AppendLine("UPDATE Cargos")
            .AppendLine("   SET IdTipoComprobante" & TipoCargo & " = '" & If(idTipoComprobanteNuevo, "").Replace("'", "''") & "'")
            .AppendLine("      ,Letra" & TipoCargo & " = '" & If(letraNuevo, "").Replace("'", "''") & "'")
            .AppendLine("      ,CentroEmisor" & TipoCargo & " = " & centroEmisorNuevo.ToString)
            .AppendLine("      ,NumeroComprobante" & TipoCargo & " = " & numeroComprobanteNuevo.ToString)
            .AppendLine("   WHERE IdSucursal = " & idSucursal.ToString)
            .AppendLine("     AND IdTipoComprobante" & TipoCargo & " = '" & If(idTipoComprobanteActual, "").Replace("'", "''") & "'")
            .AppendLine("     AND Letra" & TipoCargo & " = '" & If(letraActual, "").Replace("'", "''") & "'")
            .AppendLine("     AND CentroEmisor" & TipoCargo & " = " & centroEmisorActual.ToString)
            .AppendLine("     AND NumeroComprobante" & TipoCargo & " = " & numeroComprobanteActual.ToString)
        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Works like ActualizarComprobante and also sets FechaFirmaMandato, but only when a voucher
    ''' number is being written. Clearing the voucher leaves the mandate date untouched.
    ''' </summary>
    Public Sub ActualizarComprobanteGananciasInversionistas(Periodo As Integer, IdCliente As Int64, IdEmbarcacion As Int64, idCargo As Integer, TipoCargo As String,
                                                            idSucursal As Integer,
                                                            idTipoComprobante As String, letra As String, centroEmisor As Int32, numeroComprobante As Int64, fechaFirmaMandato As Date)

        Dim sql As New StringBuilder("")
        With sql

            .Length = 0
            .AppendLine("UPDATE Cargos")
            If numeroComprobante > 0 Then
                .AppendLine("   SET IdSucursal = " & idSucursal.ToString)
                .AppendLine("      ,IdTipoComprobante" & TipoCargo & " = '" & If(idTipoComprobante, "").Replace("'", "''") & "'")
                .AppendLine("      ,Letra" & TipoCargo & " = '" & If(letra, "").Replace("'", "''") & "'")
                .AppendLine("      ,CentroEmisor" & TipoCargo & " = " & centroEmisor.ToString)
                .AppendLine("      ,NumeroComprobante" & TipoCargo & " = " & numeroComprobante.ToString)
                ' Only dates after 1 January 1910 are stored. Earlier dates, including the default
                ' Date, set the column to NULL.
                If fechaFirmaMandato > New Date(1910, 1, 1) Then
                    ' There is no line break after this fragment. The trailing space keeps it
                    ' apart from the WHERE clause that follows.
                    .AppendFormat(" ,FechaFirmaMandato = '{0}' ", ObtenerFecha(fechaFirmaMandato, False, False))
                Else
                    .AppendLine("      ,FechaFirmaMandato = NULL")
                End If

            Else
                .AppendLine("   SET IdTipoComprobante" & TipoCargo & " = NULL")
                .AppendLine("      ,Letra" & TipoCargo & " = NULL")
                .AppendLine("      ,CentroEmisor" & TipoCargo & " = NULL")
                .AppendLine("      ,NumeroComprobante" & TipoCargo & " = NULL")
            End If
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine("   AND IdCliente = " & IdCliente.ToString)
            If IdEmbarcacion > 0 Then
                .AppendLine("   AND IdEmbarcacion = " & IdEmbarcacion.ToString)
            Else
                .AppendLine("   AND IdEmbarcacion IS NULL")
            End If
            If idCargo > 0 Then
                .AppendLine("   AND IdCargo = " & idCargo.ToString)
            End If

        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Targets a single charge by period and IdCargo, without matching on client or boat. Otherwise
    ''' it writes the same columns as the other overload.
    ''' </summary>
    Public Sub ActualizarComprobanteGananciasInversionistas(Periodo As Integer, IdCargo As Integer, TipoCargo As String,
                                                            idSucursal As Integer,
                                                            idTipoComprobante As String, letra As String, centroEmisor As Int32, numeroComprobante As Int64, fechaFirmaMandato As Date)

        Dim sql As New StringBuilder("")
        With sql

            .Length = 0
            .AppendLine("UPDATE Cargos")

            If numeroComprobante > 0 Then
                ' IdSucursal has no TipoCargo suffix, so the format string uses only placeholder
                ' {1}.
                .AppendFormat("   SET IdSucursal = {1}", TipoCargo, idSucursal.ToString).AppendLine()
                .AppendFormat("      ,IdTipoComprobante{0} = '{1}'", TipoCargo, If(idTipoComprobante, "").Replace("'", "''")).AppendLine()
                .AppendFormat("      ,Letra{0} = '{1}'", TipoCargo, If(letra, "").Replace("'", "''")).AppendLine()
                .AppendFormat("      ,CentroEmisor{0} = {1}", TipoCargo, centroEmisor).AppendLine()
                .AppendFormat("      ,NumeroComprobante{0} = {1}", TipoCargo, numeroComprobante).AppendLine()
                ' Comparing with Nothing compares with the default Date, which is the first day of
                ' year 1. Any real date is therefore written, including dates before 1910 that the
                ' other overload turns into NULL. Only the default Date stores NULL.
                If fechaFirmaMandato > Nothing Then
                    .AppendFormat("   ,FechaFirmaMandato = '{0}' ", ObtenerFecha(fechaFirmaMandato, False, False)).AppendLine()
                Else
                    .AppendLine("     ,FechaFirmaMandato = NULL").AppendLine()
                End If

            Else
                .AppendFormat("   SET IdTipoComprobante{0} = NULL", TipoCargo).AppendLine()
                .AppendFormat("      ,Letra{0} = NULL", TipoCargo).AppendLine()
                .AppendFormat("      ,CentroEmisor{0} = NULL", TipoCargo).AppendLine()
                .AppendFormat("      ,NumeroComprobante{0} = NULL", TipoCargo).AppendLine()
            End If
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine("   AND IdCargo = " & IdCargo.ToString)

        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Lists the clients of one collector who have a positive current-account balance. The list is
    ''' for bank debit use and is ordered by name.
    ''' </summary>
    Public Function GetCargosParaBanco(idCobrador As Integer, ultimoPeriodo As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0

            ' When the fiscal category requires a CUIT, the CUIT and the label 'CUIT' replace the
            ' client's own document type and number.
            .AppendLine("SELECT (CASE WHEN CF.SolicitaCUIT = 'False' THEN C.TipoDocCliente ELSE 'CUIT' END) AS TipoDocCliente")
            .AppendLine("      ,(CASE WHEN CF.SolicitaCUIT = 'False' THEN C.NroDocCliente ELSE C.CUIT END) AS NroDocCliente")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdBanco")
            .AppendLine("      ,C.IdCuentaBancariaClase")
            .AppendLine("      ,C.NumeroCuentaBancaria")
            .AppendLine("      ,CCS.SaldoCtaCte")
            ' A positive ultimoPeriodo reads client and category data from the liquidation
            ' snapshot of that period, limited to types 'U' and 'E'. Zero or less reads the
            ' current Clientes and Categorias tables.
            If ultimoPeriodo > 0 Then
                .AppendFormat("  FROM (SELECT * FROM LiquidacionesClientes C WHERE C.PeriodoLiquidacion = {0} AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')) AS C", ultimoPeriodo.ToString).AppendLine()
                .AppendLine(" INNER JOIN LiquidacionesCategorias CAT ON CAT.IdCategoria = C.IdCategoria AND CAT.PeriodoLiquidacion = C.PeriodoLiquidacion AND (CAT.TipoLiquidacion = 'U' OR CAT.TipoLiquidacion = 'E')")
            Else
                .AppendLine("  FROM Clientes C")
                .AppendLine(" INNER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            End If
            .AppendLine(" INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            ' The balance adds Saldo over non-receipt vouchers that are recorded in the book or
            ' printed on a PorCtaOrden printer. The HAVING clause and the inner join drop clients
            ' whose total is zero or negative.
            .AppendLine(" INNER JOIN (SELECT Idcliente, SUM(Saldo) AS SaldoCtaCte FROM CuentasCorrientes CC")
            .AppendLine("             INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine("             INNER JOIN Impresoras I ON I.IdSucursal = CC.IdSucursal AND I.CentroEmisor = CC.CentroEmisor")
            .AppendLine("              WHERE TC.EsRecibo = 'False'")
            .AppendLine("                AND (TC.GrabaLibro = 'True' OR (TC.GrabaLibro = 'False' AND I.PorCtaOrden = 'True'))")
            .AppendLine("              GROUP BY IdCliente HAVING SUM(Saldo) > 0) CCS ON CCS.IdCliente = C.IdCliente")
            .AppendLine(" WHERE C.IdCobrador = " + idCobrador.ToString)
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Lists each open voucher (Saldo above zero) of one branch as a separate row, with no summing.
    ''' It covers active clients only, excludes advances, and is ordered by seller, client and date.
    ''' </summary>
    Public Function GetCargosParaPMC(ByVal IdSucursal As Integer, ultimoPeriodo As Integer, ByVal categorias As Entidades.Categoria()) As DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT CC.IdSucursal")
            .AppendLine(" ,CC.IdVendedor")
            .AppendLine(" ,E.NombreEmpleado as NombreVendedor")

            .AppendLine(" ,CC.IdCliente")
            .AppendLine(" ,C.CodigoCliente")
            .AppendLine(" ,C.NombreCliente")
            .AppendLine(" ,Ca.NombreCategoria")
            .AppendLine(" ,'' AS NombreZonaGeografica")

            .AppendLine(" ,CC.IdTipoComprobante")
            .AppendLine(" ,LTRIM(TC.Descripcion) AS DescripcionTipoComprobante")
            .AppendLine(" ,CC.Letra")
            .AppendLine(" ,CC.CentroEmisor")
            .AppendLine(" ,CC.NumeroComprobante")
            .AppendLine(" ,CC.Fecha")
            .AppendLine(" ,CC.FechaVencimiento")
            .AppendLine(" ,CC.ImporteTotal")
            .AppendLine(" ,CC.Saldo")
            .AppendLine(" ,CC.IdFormasPago")
            .AppendLine(" ,VFP.DescripcionFormasPago")
            .AppendLine(" ,CC.Observacion")
            .AppendLine(" ,I.TipoImpresora")
            ' A natural person, or a client whose fiscal category does not require a CUIT, is
            ' referenced by document number. Everyone else is referenced by CUIT.
            .AppendLine(" ,CASE WHEN (C.IdTipoPersona = 'F' OR CF.SolicitaCUIT = 0) THEN C.NroDocCliente ELSE C.CUIT END AS ReferenciaPMC")
            .AppendLine(" FROM CuentasCorrientes CC")
            ' This is the same snapshot choice as GetCargosParaBanco. The category name still
            ' comes from the current Categorias table in both cases.
            If ultimoPeriodo > 0 Then
                .AppendFormat(" INNER JOIN (SELECT * FROM LiquidacionesClientes C WHERE C.PeriodoLiquidacion = {0} AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')) AS C ON CC.IdCliente = C.IdCliente ", ultimoPeriodo.ToString()).AppendLine()
            Else
                .AppendLine(" INNER JOIN Clientes C ON CC.IdCliente = C.IdCliente")
            End If

            .AppendLine(" INNER JOIN Empleados E ON CC.IdVendedor = E.IdEmpleado")
            .AppendLine(" INNER JOIN TiposComprobantes TC ON CC.IdTipoComprobante = TC.IdTipoComprobante")
            ' Localidades and Provincias select no columns, but as inner joins they still drop
            ' clients whose locality or province has no matching row.
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine(" INNER JOIN Provincias P ON P.IdProvincia = L.IdProvincia")
            .AppendLine(" INNER JOIN VentasFormasPago VFP ON CC.IdFormasPago = VFP.IdFormasPago")
            .AppendLine(" INNER JOIN Categorias Ca ON C.IdCategoria = Ca.IdCategoria")
            .AppendLine(" INNER JOIN Impresoras I ON I.CentroEmisor = CC.CentroEmisor AND I.IdSucursal = CC.IdSucursal")
            .AppendLine(" INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            .AppendLine(" WHERE CC.IdSucursal = " + IdSucursal.ToString)
            .AppendLine("   AND TC.EsAnticipo = 'False'")
            ' Appends the category restriction built from categorias, applied to alias C, in the
            ' middle of the WHERE clause.
            Brivitia.SqlServer.Comunes.GetListaCategoriasMultiples(sql, categorias, "C")
            .AppendLine("   AND (TC.GrabaLibro = 'True' OR (TC.GrabaLibro = 'False' AND I.PorCtaOrden = 'True'))")
            .AppendLine("   AND CC.Saldo > 0 ")
            .AppendLine("   AND C.Activo = 1")
            .AppendLine(" ORDER BY E.NombreEmpleado ")
            .AppendLine(" ,CC.IdVendedor ")
            .AppendLine(" ,C.NombreCliente ")
            .AppendLine(" ,C.CodigoCliente ")
            .AppendLine(" ,CC.Fecha")
        End With

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Lists clients with a stored card number whose card name contains the given text, together
    ''' with their positive current-account balance. A Nothing or empty text matches every card, and
    ''' any % or _ in it acts as a LIKE wildcard.
    ''' </summary>
    Public Function GetCargosDebitosTarjetas(ByVal tarjeta As String, ultimoPeriodo As Integer) As DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            ' Selec and SaldoCtaCte always start at 0. The real balance is returned separately as
            ' SaldoCtaCteOriginal.
            .AppendLine("SELECT 0 AS Selec")
            ' Ordering by a constant numbers the rows in no set order. The fila value is therefore
            ' not tied to the ORDER BY on client name.
            .AppendLine("      ,ROW_NUMBER() OVER(order by (select 1)) as fila")
            .AppendLine("      ,(CASE WHEN CF.SolicitaCUIT = 'False' THEN C.TipoDocCliente ELSE 'CUIT' END) AS TipoDocCliente")
            .AppendLine("      ,(CASE WHEN CF.SolicitaCUIT = 'False' THEN C.NroDocCliente ELSE C.CUIT END) AS NroDocCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,C.IdTarjeta")
            .AppendLine("      ,C.NroTarjeta")
            .AppendLine("      ,T.NombreTarjeta")
            .AppendLine("      ,T.TipoTarjeta")
            .AppendLine("      ,CONVERT(DECIMAL(9,2), 0) AS SaldoCtaCte")
            .AppendLine("      ,CCS.SaldoCtaCte AS SaldoCtaCteOriginal")
            If ultimoPeriodo > 0 Then
                .AppendFormat("  FROM (SELECT * FROM LiquidacionesClientes C WHERE C.PeriodoLiquidacion = {0} AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')) AS C", ultimoPeriodo.ToString).AppendLine()
                .AppendLine(" INNER JOIN LiquidacionesCategorias CAT ON CAT.IdCategoria = C.IdCategoria AND CAT.PeriodoLiquidacion = C.PeriodoLiquidacion AND (CAT.TipoLiquidacion = 'U' OR CAT.TipoLiquidacion = 'E')")
            Else
                .AppendLine("  FROM Clientes C")
                .AppendLine(" INNER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            End If
            .AppendLine("  INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            .AppendLine("  INNER JOIN Tarjetas T ON T.IdTarjeta = C.IdTarjeta")
            ' This is the same positive-balance subquery as GetCargosParaBanco, so clients with
            ' zero or negative balances are left out.
            .AppendLine("  INNER JOIN (SELECT Idcliente, SUM(Saldo) AS SaldoCtaCte FROM CuentasCorrientes CC")
            .AppendLine("               INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine("               INNER JOIN Impresoras I ON I.IdSucursal = CC.IdSucursal AND I.CentroEmisor = CC.CentroEmisor")
            .AppendLine("               WHERE TC.EsRecibo = 'False'")
            .AppendLine("                 AND (TC.GrabaLibro = 'True' OR (TC.GrabaLibro = 'False' AND I.PorCtaOrden = 'True'))")
            .AppendLine("               GROUP BY IdCliente HAVING SUM(Saldo) > 0) CCS ON CCS.IdCliente = C.IdCliente")
            .AppendLine(" WHERE C.NroTarjeta is not null ")
            .AppendLine("   AND T.NombreTarjeta LIKE '%" + If(tarjeta, "").Replace("'", "''") + "%'")
            .AppendLine(" ORDER BY C.NombreCliente")

        End With

        Return GetDataTable(sql.ToString)
    End Function

#End Region

End Class
