' Builds SQL text for the Expensas table and passes it to Execute or GetDataTable, both inherited
' from Comunes through the DataAccess given to the constructor. The writing methods also hand the
' same statement text, with the table name, to Sincroniza_I after Execute returns. The reading
' queries join the client, its locality and province and the property, aggregating added charges
' and infractions per expense where needed, while one query reads the expense row alone. Filters
' on property, client or expense are appended only when those arguments are set.
Imports Brivitia.Datos
Imports System.Text

Public Class Expensas
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Writes one expense row with nineteen columns; the first two due dates and amounts are
    ''' required and the third to fifth come as optional pairs. The key is supplied by the caller,
    ''' and each date is turned into statement text by the inherited ObtenerFecha.
    ''' </summary>
    Public Sub Expensas_I(ByVal idExpensa As Integer, _
                           ByVal periodoLiquidacion As Int32, _
                           ByVal idInmueble As Int32, _
                           ByVal coefParticipacion As Decimal, _
                           ByVal expensasInmueble As Decimal, _
                           ByVal idCliente As Int64, _
                           ByVal nombrePropietario As String, _
                           ByVal primerVto As DateTime, _
                           ByVal importePrimerVto As Decimal, _
                           ByVal segundoVto As DateTime, _
                           ByVal importeSegundoVto As Decimal, _
                           ByVal tercerVto As Nullable(Of DateTime), _
                           ByVal importeTercerVto As Nullable(Of Decimal), _
                           ByVal cuartoVto As Nullable(Of DateTime), _
                           ByVal importeCuartoVto As Nullable(Of Decimal), _
                           ByVal quintoVto As Nullable(Of DateTime), _
                           ByVal importeQuintoVto As Nullable(Of Decimal), _
                           ByVal saldoAnterior As Decimal, _
                           ByVal saldoConvenio As Decimal)

        Dim stb As New StringBuilder()
        With stb
            .AppendLine("INSERT INTO Expensas ")
            .AppendLine("  (IdExpensa ")
            .AppendLine("  ,PeriodoLiquidacion")
            .AppendLine("  ,IdInmueble")
            .AppendLine("  ,CoefParticipacion")
            .AppendLine("  ,ExpensasInmueble")
            .AppendLine("  ,idCliente")
            .AppendLine("  ,NombrePropietario")
            .AppendLine("  ,PrimerVto")
            .AppendLine("  ,ImportePrimerVto")
            .AppendLine("  ,SegundoVto")
            .AppendLine("  ,ImporteSegundoVto")
            .AppendLine("  ,TercerVto")
            .AppendLine("  ,ImporteTercerVto")
            .AppendLine("  ,CuartoVto")
            .AppendLine("  ,ImporteCuartoVto")
            .AppendLine("  ,QuintoVto")
            .AppendLine("  ,ImporteQuintoVto")
            .AppendLine("  ,SaldoAnterior")
            .AppendLine("  ,SaldoConvenio")

            .AppendLine(") VALUES ")
            .AppendLine(" ( " & idExpensa & "")
            .AppendLine(" ," & periodoLiquidacion.ToString)
            .AppendLine(" ," & idInmueble.ToString)
            ' Decimals are formatted with the invariant culture so the separator is always a
            ' point; under a culture using a comma, 1234.5 would print as 1234,5 and split into
            ' two values in the VALUES list.
            .AppendLine(" ," & coefParticipacion.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" ," & expensasInmueble.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" ," & idCliente.ToString)
            .AppendLine(" ,'" & Replace(nombrePropietario, "'", "''") & "'")
            .AppendLine(" ,'" & ObtenerFecha(primerVto, True, False) & "'")
            .AppendLine(" ," & importePrimerVto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" ,'" & ObtenerFecha(segundoVto, True, False) & "'")
            .AppendLine(" ," & importeSegundoVto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' The date alone decides both columns of a pair: when it is Nothing the date and its
            ' amount are both written as NULL, and when it is present the amount is written
            ' whatever its own value, so each pair adds exactly two values and the list stays
            ' aligned with the nineteen columns.
            If tercerVto IsNot Nothing Then
                .AppendLine(" ," & ObtenerFecha(tercerVto, True, False) & "")
                ' String.Format with the invariant culture formats the nullable amount with a
                ' point separator, as with the other decimals.
                .AppendLine(" ," & String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}", importeTercerVto))
            Else
                .AppendLine(" ,NULL")
                .AppendLine(" ,NULL")
            End If
            If cuartoVto IsNot Nothing Then
                .AppendLine(" ," & ObtenerFecha(cuartoVto, True, False) & "")
                .AppendLine(" ," & String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}", importeCuartoVto))
            Else
                .AppendLine(" ,NULL")
                .AppendLine(" ,NULL")
            End If
            If quintoVto IsNot Nothing Then
                .AppendLine(" ," & ObtenerFecha(quintoVto, True, False) & "")
                .AppendLine(" ," & String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}", importeQuintoVto))
            Else
                .AppendLine(" ,NULL")
                .AppendLine(" ,NULL")
            End If
            .AppendLine(" ," & saldoAnterior.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" ," & saldoConvenio.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(")")
        End With

        ' Execute runs first; if it throws, Sincroniza_I is not reached, so the statement is only
        ' handed on after it has run here.
        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "Expensas")

    End Sub

    ''' <summary>
    ''' Returns the expenses of one period aggregated per expense, ordered by owner name. Passing 0,
    ''' or any value not above zero, for idInmueble or idCliente leaves that filter out, so a call
    ''' with both at 0 lists the whole period.
    ''' </summary>
    Public Function GetExpensas(ByVal Periodo As Int32, ByVal idInmueble As Int32, ByVal idCliente As Int64) As DataTable
        Dim stb As New StringBuilder()

        With stb
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,E.NombrePropietario")
            .AppendLine(" ,P.Direccion")
            .AppendLine(" ,P.IdLocalidad")
            .AppendLine(" ,L.NombreLocalidad")
            .AppendLine(" ,PR.NombreProvincia")
            .AppendLine(" ,P.Telefono")
            .AppendLine(" ,P.Celular")
            .AppendLine(" ,CorreoElectronico")
            .AppendLine(" ,E.IdInmueble")
            .AppendLine(" ,I.Direccion DireccionLote")
            .AppendLine(" ,E.CoefParticipacion")
            .AppendLine(" ,I.Superficie")
            .AppendLine(" ,E.ExpensasInmueble")
            ' When no ExpensasAdicionales or infraction detail rows match, the LEFT JOINs supply
            ' only NULLs and these SUMs come back NULL rather than 0.
            .AppendLine(" ,SUM(EA.ImporteAdicional) Adicionales")
            .AppendLine(" ,SUM(MID.importeUnitario) Infracciones")
            .AppendLine(" ,E.PrimerVto")
            .AppendLine(" ,E.ImportePrimerVto")
            .AppendLine(" ,E.SegundoVto")
            .AppendLine(" ,E.ImporteSegundoVto")
            .AppendLine(" ,E.TercerVto")
            .AppendLine(" ,E.ImporteTercerVto")
            .AppendLine(" ,E.CuartoVto")
            .AppendLine(" ,E.ImporteCuartoVto")
            .AppendLine(" ,E.QuintoVto")
            .AppendLine(" ,E.ImporteQuintoVto")
            .AppendLine(" ,E.SaldoAnterior")
            .AppendLine(" ,E.SaldoConvenio")
            ' A SaldoConvenio of 0 gives an empty label and any other value gives CONVENIO; a NULL
            ' SaldoConvenio fails the equality and also falls into the ELSE branch.
            .AppendLine(" ,CASE WHEN E.SaldoConvenio = 0 THEN '' ELSE 'CONVENIO' END EstadoSaldoConvenio")

            .AppendLine(" FROM Expensas E")
            ' The INNER JOINs drop any expense whose client, locality, province or property row is
            ' missing, while the LEFT JOINs keep expenses that have no added charges or
            ' infractions.
            .AppendLine(" INNER JOIN Clientes P on P.idCliente = E.idCliente ")
            .AppendLine(" INNER JOIN Localidades L on L.IdLocalidad = P.IdLocalidad")
            .AppendLine(" INNER JOIN Provincias PR on PR.IdProvincia = L.IdProvincia")
            .AppendLine(" INNER JOIN Inmuebles I on I.IdInmueble = E.IdInmueble")
            .AppendLine(" LEFT JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" LEFT JOIN ExpensasInfracciones EI on EI.IdExpensa = E.IdExpensa")
            .AppendLine(" LEFT JOIN MovimientosInfracciones MI on MI.IdMovimientoInfraccion = EI.IdMovimientoInfraccion")
            .AppendLine(" LEFT JOIN MovimientosInfraccionesDetalles MID on MID.IdMovimientoInfraccion = MI.IdMovimientoInfraccion")

            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)

            If idInmueble > 0 Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If

            If idCliente > 0 Then
                .AppendLine("   AND E.idCliente = " & idCliente.ToString)
            End If

            ' SQL Server requires every non-aggregated selected column in the GROUP BY, so a
            ' column added to the SELECT list must also be added here.
            .AppendLine(" GROUP BY E.IdExpensa, E.NombrePropietario ")
            .AppendLine(" ,P.Direccion ,P.IdLocalidad ,L.NombreLocalidad ,PR.NombreProvincia ,P.Telefono ,P.Celular, CorreoElectronico")
            .AppendLine(" ,E.IdInmueble, I.Direccion, E.CoefParticipacion, I.Superficie ")
            .AppendLine(" ,E.ExpensasInmueble ,E.PrimerVto, E.ImportePrimerVto, E.SegundoVto, E.ImporteSegundoVto")
            .AppendLine(" ,E.TercerVto, E.ImporteTercerVto, E.CuartoVto, E.ImporteCuartoVto, E.QuintoVto, E.ImporteQuintoVto, E.SaldoAnterior, E.SaldoConvenio")
            .AppendLine(" order by E.NombrePropietario")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Covers a range of periods with both ends included; if PeriodoDesde is greater than
    ''' PeriodoHasta no row matches. Rows are grouped per period and expense, so each expense
    ''' appears once with its added charges split into two totals.
    ''' </summary>
    Public Function GetInformeExpensas(ByVal PeriodoDesde As Int32, ByVal PeriodoHasta As Int32, ByVal idInmueble As Int32, ByVal idExpensa As Int32, ByVal idCliente As Int64) As DataTable
        Dim stb As New StringBuilder()

        With stb
            .AppendLine("Select E.PeriodoLiquidacion")
            .AppendLine(" , E.IdExpensa")
            .AppendLine(" , E.idCliente")
            .AppendLine(" , E.NombrePropietario")
            .AppendLine(" , P.Direccion")
            .AppendLine(" , P.IdLocalidad")
            .AppendLine(" , L.NombreLocalidad")
            .AppendLine(" , PR.NombreProvincia")
            .AppendLine(" , P.Telefono")
            .AppendLine(" , P.Celular")
            .AppendLine(" , CorreoElectronico")
            .AppendLine(" , E.IdInmueble")
            .AppendLine(" , I.Direccion DireccionLote")
            .AppendLine(" , E.CoefParticipacion")
            .AppendLine(" , I.Superficie")
            .AppendLine(" , E.ExpensasInmueble")
            ' Added charges with IdAdicional 100 are totalled under Intereses and all others under
            ' Adicionales. Because of ELSE 0, an expense with no added charges gets 0 in both
            ' columns, since a NULL IdAdicional fails both comparisons.
            .AppendLine(" , SUM(CASE WHEN EA.IdAdicional <> 100 THEN EA.ImporteAdicional ELSE 0 END) As Adicionales")
            .AppendLine(" , SUM(CASE WHEN EA.IdAdicional = 100 THEN EA.ImporteAdicional ELSE 0 END) As Intereses")
            .AppendLine(" , E.PrimerVto")
            .AppendLine(" , E.ImportePrimerVto")
            .AppendLine(" , E.SegundoVto")
            .AppendLine(" , E.ImporteSegundoVto")
            .AppendLine(" , E.SaldoAnterior")
            .AppendLine(" , E.SaldoConvenio")

            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN Clientes P on P.idCliente = E.idCliente ")
            .AppendLine(" INNER JOIN Localidades L on L.IdLocalidad = P.IdLocalidad")
            .AppendLine(" INNER JOIN Provincias PR on PR.IdProvincia = L.IdProvincia")
            .AppendLine(" INNER JOIN Inmuebles I on I.IdInmueble = E.IdInmueble")
            .AppendLine(" LEFT JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")

            .AppendLine(" WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine(" And E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)

            If idInmueble > 0 Then
                .AppendLine("   And E.IdInmueble = " & idInmueble.ToString)
            End If

            ' Unlike the other filters, which apply only above zero, this one applies to any
            ' non-zero idExpensa, negative values included.
            If Not idExpensa = 0 Then
                .AppendLine(vbTab & "And E.IdExpensa = " & idExpensa.ToString)
            End If

            If idCliente > 0 Then
                .AppendLine("   AND E.idCliente = " & idCliente.ToString)
            End If

            .AppendLine(" GROUP BY E.PeriodoLiquidacion, E.IdExpensa, E.idCliente,  E.NombrePropietario ")
            .AppendLine(" ,P.Direccion ,P.IdLocalidad ,L.NombreLocalidad ,PR.NombreProvincia ,P.Telefono ,P.Celular, CorreoElectronico")
            .AppendLine(" ,E.IdInmueble, I.Direccion, E.CoefParticipacion, I.Superficie ")
            .AppendLine(" ,E.ExpensasInmueble ,E.PrimerVto, E.ImportePrimerVto, E.SegundoVto, E.ImporteSegundoVto, E.SaldoAnterior, E.SaldoConvenio")
            .AppendLine(" order by E.NombrePropietario")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Reads a single expense by IdExpensa with owner, locality, province and property data and
    ''' totals its added charges in Adicionales, which is NULL when it has none. An expense whose
    ''' client, locality, province or property row is missing returns no row because of the INNER
    ''' JOINs.
    ''' </summary>
    Public Function GetExpensaImprimir(ByVal numero As Int32) As DataTable
        Dim stb As New StringBuilder()

        With stb
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,E.NombrePropietario")
            .AppendLine(" ,P.Direccion")
            .AppendLine(" ,P.IdLocalidad")
            .AppendLine(" ,L.NombreLocalidad")
            .AppendLine(" ,PR.NombreProvincia")
            .AppendLine(" ,E.IdInmueble")
            .AppendLine(" ,I.Direccion DireccionLote")
            .AppendLine(" ,E.CoefParticipacion")
            .AppendLine(" ,I.Superficie")
            .AppendLine(" ,E.ExpensasInmueble")
            .AppendLine(" ,SUM(EA.ImporteAdicional) Adicionales")
            .AppendLine(" ,E.PrimerVto")
            .AppendLine(" ,E.ImportePrimerVto")
            .AppendLine(" ,E.SegundoVto")
            .AppendLine(" ,E.ImporteSegundoVto")
            .AppendLine(" ,E.SaldoAnterior")
            .AppendLine(" ,E.SaldoConvenio")
            .AppendLine(" ,E.PeriodoLiquidacion")

            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN Clientes P on P.idCliente = E.idCliente ")
            .AppendLine(" INNER JOIN Localidades L on L.IdLocalidad = P.IdLocalidad")
            .AppendLine(" INNER JOIN Provincias PR on PR.IdProvincia = L.IdProvincia")
            .AppendLine(" INNER JOIN Inmuebles I on I.IdInmueble = E.IdInmueble")
            .AppendLine(" LEFT JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")

            .AppendLine(" WHERE E.IdExpensa = " & numero.ToString)

            ' Grouping by every selected non-aggregated column lets SUM collapse the added-charge
            ' rows into one row for the expense.
            .AppendLine(" GROUP BY E.IdExpensa, E.NombrePropietario ")
            .AppendLine(" ,P.Direccion ,P.IdLocalidad ,L.NombreLocalidad ,PR.NombreProvincia")
            .AppendLine(" ,E.IdInmueble, I.Direccion, E.CoefParticipacion, I.Superficie ")
            .AppendLine(" ,E.ExpensasInmueble ,E.PrimerVto, E.ImportePrimerVto, E.SegundoVto, E.ImporteSegundoVto, E.SaldoAnterior, E.SaldoConvenio, E.PeriodoLiquidacion")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Reads only columns stored on the Expensas row, with no joins or aggregation, so the expense
    ''' is returned even when its client or property rows are absent.
    ''' </summary>
    Public Function GetExpensaCtaCte(ByVal numero As Int32) As DataTable
        Dim stb As New StringBuilder()

        With stb
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,E.NombrePropietario")
            .AppendLine(" ,E.IdInmueble")
            .AppendLine(" ,E.CoefParticipacion")
            .AppendLine(" ,E.ExpensasInmueble")
            .AppendLine(" ,E.PrimerVto")
            .AppendLine(" ,E.ImportePrimerVto")
            .AppendLine(" ,E.SegundoVto")
            .AppendLine(" ,E.ImporteSegundoVto")
            .AppendLine(" ,E.SaldoAnterior")
            .AppendLine(" ,E.SaldoConvenio")
            .AppendLine(" ,E.PeriodoLiquidacion")

            .AppendLine(" FROM Expensas E")
            .AppendLine(" WHERE E.IdExpensa = " & numero.ToString)

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Deletes every expense of the period in one statement, then hands the same DELETE text to
    ''' Sincroniza_I in the same order as Expensas_I.
    ''' </summary>
    Public Sub BorraExpensas(ByVal Periodo As Int32)
        Dim stb As New StringBuilder()

        With stb
            .AppendLine("DELETE FROM Expensas ")
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "Expensas")
    End Sub

End Class
