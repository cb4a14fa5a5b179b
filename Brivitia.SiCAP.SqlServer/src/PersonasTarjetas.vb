Imports Brivitia.SqlServer
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports System.Text
Imports Brivitia.SiCAP.Entidades

''' <summary>
''' Builds SQL text for the PersonasTarjetas table, which links a person (document type and number)
''' to an identification card over a validity period, and runs it through the inherited Execute or
''' GetDataTable. A single row is addressed by four values together: TipoDocPersona, NroDocPersona,
''' IdTarjetaIdentificacion and FechaValidaDesde, and the update, single-inactivate, get-one and
''' delete methods all filter on that set. Values are pasted into the SQL as literals, with text
''' quotes doubled and dates formatted by ObtenerFecha. The remaining queries work across rows:
''' deactivating every active card of a person, filtered listings, active cards past their end date
''' for people still inside, and a check for a card already active under another person.
''' </summary>
Public Class PersonasTarjetas
	Inherits Comunes

	Public Sub New(da As DataAccess)
		MyBase.New(da)
	End Sub

    ''' <summary>
    ''' Inserts one card row; column names come from the Columnas enum names, so renaming an enum
    ''' member changes the SQL column it targets.
    ''' </summary>
    Public Sub PersonasTarjetas_I(tipoDocPersona As String _
                                  , nroDocPersona As Int64 _
                                  , idTarjetaIdentificacion As String _
                                  , fechaValidaDesde As Date _
                                  , fechaValidaHasta As Date _
                                  , activa As Boolean _
                                  , idUsuarioAlta As String _
                                  , idUsuarioBaja As String _
                                  , observacion As String)

        Dim stb As New StringBuilder
        
		With stb
            .AppendLine("Insert INTO PersonasTarjetas")
            .AppendFormatLine("           ({0}", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.FechaValidaHasta.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.Activa.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.IdUsuarioAlta.ToString)
            .AppendFormatLine("            ,{0}", Entidades.PersonasTarjetas.Columnas.IdUsuarioBaja.ToString)
            .AppendFormatLine("            ,{0})", Entidades.PersonasTarjetas.Columnas.Observacion.ToString)
            ' The VALUES list must keep the same order as the column list above, since each value
            ' is matched to its column only by position.
            .AppendFormatLine("   VALUES  ('{0}'", Replace(tipoDocPersona, "'", "''"))
            .AppendFormatLine("           , {0} ", nroDocPersona)
            .AppendFormatLine("           ,'{0}'", Replace(idTarjetaIdentificacion, "'", "''"))
            .AppendFormatLine("           ,'{0}'", ObtenerFecha(fechaValidaDesde, True, False))
            .AppendFormatLine("           ,'{0}'", ObtenerFecha(fechaValidaHasta, True, False))
            .AppendFormatLine("           ,'{0}'", GetStringFromBoolean(activa))
            .AppendFormatLine("           ,'{0}'", Replace(idUsuarioAlta, "'", "''"))
            ' Unlike its neighbours, this placeholder has no quotes around it, so the text from
            ' GetStringParaQueryConComillas is inserted exactly as returned.
            .AppendFormatLine("           , {0} ", GetStringParaQueryConComillas(idUsuarioBaja))
            .AppendFormatLine("           ,'{0}'", Replace(observacion, "'", "''"))
            .AppendFormatLine("           )")
		End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Changes only the end date, active flag, users and observation; the four key parameters only
    ''' select the row, so a card's owner, id or start date cannot be changed through this method.
    ''' </summary>
    Public Sub PersonasTarjetas_U(tipoDocPersona As String _
                                  , nroDocPersona As Int64 _
                                  , idTarjetaIdentificacion As String _
                                  , fechaValidaDesde As Date _
                                  , fechaValidaHasta As Date _
                                  , activa As Boolean _
                                  , idUsuarioAlta As String _
                                  , idUsuarioBaja As String _
                                  , observacion As String)

        Dim stb As New StringBuilder
		With stb
            .AppendFormatLine("UPDATE PersonasTarjetas ")
            .AppendFormatLine("  SET  {0} =  '{1}' ", Entidades.PersonasTarjetas.Columnas.FechaValidaHasta.ToString, ObtenerFecha(fechaValidaHasta, True, False))
            .AppendFormatLine("      ,{0} =  '{1}' ", Entidades.PersonasTarjetas.Columnas.Activa.ToString, GetStringFromBoolean(activa))
            .AppendFormatLine("      ,{0} =  '{1}' ", Entidades.PersonasTarjetas.Columnas.IdUsuarioAlta.ToString, Replace(idUsuarioAlta, "'", "''"))
            .AppendFormatLine("      ,{0} =   {1}  ", Entidades.PersonasTarjetas.Columnas.IdUsuarioBaja.ToString, GetStringParaQueryConComillas(idUsuarioBaja))
            .AppendFormatLine("      ,{0} =  '{1}' ", Entidades.PersonasTarjetas.Columnas.Observacion.ToString, Replace(observacion, "'", "''"))
            ' These WHERE parts use AppendFormat with no line break; the leading spaces in each
            ' template keep the clauses apart.
            .AppendFormat(" WHERE {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString, Replace(tipoDocPersona, "'", "''"))
            .AppendFormat("   AND {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString, nroDocPersona.ToString)
            .AppendFormat("   AND {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString, Replace(idTarjetaIdentificacion, "'", "''"))
            .AppendFormat("   AND {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString, ObtenerFecha(fechaValidaDesde, True, False))
		End With

        Execute(stb.ToString)

	End Sub

    ''' <summary>
    ''' Marks one card, found by its four key values, as inactive and records the current user's
    ''' name from Usuario.Actual as the user who deactivated it.
    ''' </summary>
    Public Sub PersonasTarjetas_U_Inactiva(tipoDocPersona As String _
                                  , nroDocPersona As Int64 _
                                  , idTarjetaIdentificacion As String _
                                  , fechaValidaDesde As Date)

        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("UPDATE PersonasTarjetas ")
            ' Here the Activa value is written without quotes, unlike in the insert and full
            ' update.
            .AppendFormatLine("  SET  {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.Activa.ToString, GetStringFromBoolean(False))
            .AppendFormatLine("      ,{0} = '{1}'", Entidades.PersonasTarjetas.Columnas.IdUsuarioBaja.ToString, Replace(Brivitia.Entidades.Usuario.Actual.Nombre, "'", "''"))
            .AppendFormatLine(" WHERE {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString, Replace(tipoDocPersona, "'", "''"))
            .AppendFormatLine("   AND {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString, nroDocPersona.ToString)
            .AppendFormatLine("   AND {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString, Replace(idTarjetaIdentificacion, "'", "''"))
            .AppendFormatLine("   AND {0} = '{1}' ", Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString, ObtenerFecha(fechaValidaDesde, True, False))
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Deactivates every card of a person in one statement, for example before a new card is
    ''' assigned.
    ''' </summary>
    Public Sub InactivarTarjetasViejas(tipoDocPersona As String _
                                      , nroDocPersona As Int64 _
                                      , idUsuarioBaja As String)
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("UPDATE PersonasTarjetas ")
            .AppendFormatLine("   SET Activa =  0")
            .AppendFormatLine("     , {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.IdUsuarioBaja.ToString, Replace(idUsuarioBaja, "'", "''"))
            .AppendFormatLine(" WHERE {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString, Replace(tipoDocPersona, "'", "''"))
            .AppendFormatLine("   AND {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString, nroDocPersona.ToString)
            ' Only rows still active are touched, so cards deactivated earlier keep their existing
            ' IdUsuarioBaja.
            .AppendFormatLine("   AND Activa =  1")
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Returns every column of the row matching the four key values, or an empty table when there
    ''' is none.
    ''' </summary>
    Public Function PersonasTarjetas_G1(tipoDocPersona As String _
                                              , nroDocPersona As Int64 _
                                              , idTarjetaIdentificacion As String _
                                              , fechaValidaDesde As Date) As DataTable
        Dim stb As New StringBuilder
        With stb
            .Length = 0
            .AppendLine("SELECT *")
            .AppendLine(" FROM PersonasTarjetas ")
            .AppendFormatLine(" WHERE {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString, Replace(tipoDocPersona, "'", "''"))
            .AppendFormatLine("   AND {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString, nroDocPersona)
            .AppendFormatLine("   AND {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString, Replace(idTarjetaIdentificacion, "'", "''"))
            .AppendFormatLine("   AND {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString, ObtenerFecha(fechaValidaDesde, True, False))
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Lists cards with optional filters; each filter is appended only when its argument is given,
    ''' so calling with no person, no dates and no active flag returns the whole table.
    ''' </summary>
    Public Function PersonasTarjetas_GetAll(tipoDocPersona As String _
                                              , nroDocPersona As Int64 _
                                              , fechaValidaDesde As Nullable(Of DateTime) _
                                              , fechaValidaHasta As Nullable(Of DateTime) _
                                              , rango As Boolean _
                                              , activas As Nullable(Of Boolean)) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT *")
            .AppendLine(" FROM PersonasTarjetas ")
            ' The always-true condition lets every optional filter below begin with AND, whichever
            ' of them are present.
            .AppendLine(" WHERE 1 = 1")
            ' The person filter is added only when the document type is not blank and the number
            ' is zero or more; a negative number turns the person filter off.
            If (Not String.IsNullOrWhiteSpace(tipoDocPersona) And nroDocPersona >= 0) Then
                .AppendFormat("   AND TipoDocPersona = '{0}' AND NroDocPersona = {1}", Replace(tipoDocPersona, "'", "''"), nroDocPersona.ToString)
            End If
            ' With rango the card's whole validity must fall inside the bounds; without it only
            ' the end date is tested. Example with bounds day 10 to day 20: a card valid from day
            ' 1 to day 15 is left out when rango is true (it starts before day 10) but included
            ' when rango is false (it ends inside the window).
            If (rango) Then
                If fechaValidaDesde.HasValue Then
                    .AppendFormatLine("  AND FechaValidaDesde >= '{0}'", ObtenerFecha(fechaValidaDesde.Value, True, False))
                End If
                If fechaValidaHasta.HasValue Then
                    .AppendFormatLine("  AND FechaValidaHasta <= '{0}'", ObtenerFecha(fechaValidaHasta.Value, True, False))
                End If
            Else
                If fechaValidaDesde.HasValue Then
                    .AppendFormatLine("  AND FechaValidaHasta >= '{0}'", ObtenerFecha(fechaValidaDesde.Value, True, False))
                End If
                If fechaValidaHasta.HasValue Then
                    .AppendFormatLine("  AND FechaValidaHasta <= '{0}'", ObtenerFecha(fechaValidaHasta.Value, True, False))
                End If
            End If
            ' Nothing for activas leaves out the active filter, so both active and inactive cards
            ' are returned.
            If (activas.HasValue) Then
                .AppendFormatLine("  AND Activa = {0}", GetStringFromBoolean(activas.Value))
            End If
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Finds people who are currently inside (ingress with no egress and access granted) and whose
    ''' active card has already passed its end date, newest ingress first.
    ''' </summary>
    Public Function TarjetasVencidas_GetAll() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT IE.NumeroIngresoEgreso")
            .AppendLine("     , IE.FechaIngreso")
            .AppendLine("     , PT.TipoDocPersona")
            .AppendLine("     , PT.NroDocPersona")
            .AppendLine("     , PP.NombrePersona")
            .AppendLine("     , PT.IdTarjetaIdentificacion")
            .AppendLine("     , PT.FechaValidaDesde")
            .AppendLine("     , PT.FechaValidaHasta")
            .AppendLine("     , PT.Activa")
            .AppendLine("     , PT.Observacion")
            .AppendLine("  FROM IngresosEgresos IE")
            ' If a person holds several active cards, the ingress appears once for each of them.
            .AppendLine("  LEFT JOIN Personas PP ON PP.TipoDocPersona = IE.TipoDocPersona AND PP.NroDocPersona = IE.NroDocPersona")
            .AppendLine("  LEFT JOIN PersonasTarjetas PT ON PT.TipoDocPersona = IE.TipoDocPersona AND PT.NroDocPersona = IE.NroDocPersona AND PT.Activa = 'True'")
            .AppendLine(" WHERE IE.FechaEgreso Is NULL")
            .AppendLine("   AND IE.AccesoPermitido = 'True'")
            ' Because this tests a PT column, ingress rows with no matching active card have a
            ' NULL end date and are dropped, so only people with an expired active card remain.
            ' Now includes the time of day.
            .AppendFormatLine("  AND PT.FechaValidaHasta < '{0}'", ObtenerFecha(Now, True, False))
            .AppendLine(" ORDER BY IE.NumeroIngresoEgreso DESC")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns one row with one column, TarjtetaActiva, counting active rows that use this card id
    ''' under a different person; a count above zero means the card is already active for someone
    ''' else.
    ''' </summary>
    Public Function GetTarjetaActiva(tipoDocPersona As String, nroDocPersona As Int64, idTarjetaIdentificacion As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT COUNT(*) AS TarjtetaActiva")
            .AppendLine(" FROM PersonasTarjetas ")
            .AppendLine(" WHERE (Activa =1)")
            ' The filter is added only when all three arguments are usable; otherwise the count
            ' covers every active row in the table, whatever its card.
            If tipoDocPersona.Length > 0 AndAlso (nroDocPersona >= 0 And Not String.IsNullOrWhiteSpace(idTarjetaIdentificacion)) Then
                .AppendFormat("   AND (TipoDocPersona <> '{0}' OR NroDocPersona <> {1})  AND IdTarjetaIdentificacion = '{2}'", Replace(tipoDocPersona, "'", "''"), nroDocPersona.ToString, Replace(idTarjetaIdentificacion, "'", "''"))
            End If
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Deletes the row matching the four key values; the statement is sent through GetDataTable
    ''' rather than Execute, and the method returns whatever table that call produces.
    ''' </summary>
    Public Function PersonasTarjetas_D(tipoDocPersona As String _
                                     , nroDocPersona As Int64 _
                                     , idTarjetaIdentificacion As String _
                                     , fechaValidaDesde As Date) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("DELETE PersonasTarjetas")
            .AppendFormatLine(" WHERE {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString, Replace(tipoDocPersona, "'", "''"))
            .AppendFormatLine("   AND {0} =  {1} ", Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString, nroDocPersona)
            .AppendFormatLine("   AND {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString, Replace(idTarjetaIdentificacion, "'", "''"))
            .AppendFormatLine("   AND {0} = '{1}'", Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString, ObtenerFecha(fechaValidaDesde, True, False))
        End With
        Return GetDataTable(stb.ToString)
    End Function


End Class
