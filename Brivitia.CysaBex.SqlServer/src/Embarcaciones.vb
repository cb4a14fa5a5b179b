Imports System.Text
Imports System.IO
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.Filtros

''' <summary>
''' Data access for Embarcaciones and the tables around it. Every statement is built as SQL text.
''' String values pass through EscaparTexto and column names received as strings through
''' CitarIdentificador.
''' </summary>
Public Class Embarcaciones
    Inherits Comunes

    ''' <summary>
    ''' The DataAccess goes to Comunes and becomes the _da used directly by GrabarFoto and
    ''' GetCodigoMaximo.
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value fits inside a '...' T-SQL literal: it's becomes it''s.
    ''' Nothing becomes an empty string, so the column receives '' rather than NULL. All other
    ''' characters pass through unchanged.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As Object) As String
        If valor Is Nothing Then Return String.Empty
        ' Any object is turned into text by its own ToString before the quotes are doubled.
        ' Numbers and dates therefore reach the SQL literal in whatever format that ToString gives
        ' under the current culture. That is why the numeric columns of this class are formatted
        ' separately with InvariantCulture rather than passed through here.
        Return valor.ToString().Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a column name in brackets and doubles any closing bracket, so Col]A becomes [Col]]A].
    ''' Nothing becomes []. Used wherever a column name arrives as a string.
    ''' </summary>
    Private Shared Function CitarIdentificador(ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = String.Empty
        ' Doubling the closing bracket is the T-SQL rule for a bracketed name, so the result is
        ' always one identifier and the text can't close the brackets early. The name is not
        ' checked against the table. An unknown column is reported only when the server runs the
        ' statement.
        Return "[" & nombre.Replace("]", "]]") & "]"
    End Function

#Region "ABM"

    ''' <summary>
    ''' Inserts one boat row and lists every column. IdEmbarcacion is among them, so the id comes
    ''' from the entity and not from the database. Text goes through EscaparTexto, decimals use
    ''' InvariantCulture so the separator is always a dot, and dates use yyyyMMdd HH:mm:ss. Several
    ''' numbers are replaced by NULL under the rules noted below. Execute runs first and
    ''' Sincroniza_I receives the same text afterwards.
    ''' </summary>
    Public Sub Embarcaciones_I(ByVal en As Embarcacion)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("INSERT INTO Embarcaciones (")
            .AppendLine("            IdEmbarcacion")
            .AppendLine("           ,CodigoEmbarcacion")
            .AppendLine("           ,NombreEmbarcacion")
            .AppendLine("           ,Matricula")
            .AppendLine("           ,IdMarcaEmbarcacion")
            .AppendLine("           ,IdModeloEmbarcacion")
            .AppendLine("           ,Color")
            .AppendLine("           ,Anio")
            .AppendLine("           ,Eslora")
            .AppendLine("           ,Manga")
            .AppendLine("           ,Puntal")
            .AppendLine("           ,NumeroSerieCasco")
            .AppendLine("           ,Observacion")
            .AppendLine("           ,FechaAlta")
            .AppendLine("           ,Activo")
            .AppendLine("           ,EnMantenimiento")
            .AppendLine("           ,UtilizaCamaDeCortesia")
            .AppendLine("           ,KilosEnSeco")
            .AppendLine("           ,Estado")
            .AppendLine("           ,Situacion")
            .AppendLine("           ,IdCama")
            .AppendLine("           ,IdCategoriaEmbarcacion")
            .AppendLine("           ,ImporteAdicionalEslora")
            .AppendLine("           ,ImporteAdicionalAlturaTotal")
            .AppendLine("           ,PorcDescAlquiler")
            .AppendLine("           ,PeriodoDesdeDescAlquiler")
            .AppendLine("           ,PeriodoHastaDescAlquiler")
            .AppendLine("           ,FechaRecepcion")
            .AppendLine("           ,FechaRetiro")
            .AppendLine("           ,AlturaTotal")
            .AppendLine("           ,PorcDescExpensas")
            .AppendLine("           ,PeriodoDesdeDescExpensas")
            .AppendLine("           ,PeriodoHastaDescExpensas")
            .AppendLine("           ,ImporteAlquiler")
            .AppendLine("           ,PeriodoDesdeImpAlquiler")
            .AppendLine("           ,PeriodoHastaImpAlquiler")
            .AppendLine("           ,PorcDescExtra")
            .AppendLine("           ,PeriodoDesdeDescExtra")
            .AppendLine("           ,PeriodoHastaDescExtra")
            .AppendLine("           ,FechaVtoMatricTramite")
            .AppendLine("           ,DatosSeguro")
            .AppendLine("           ,FechaVtoElemSeguridad")
            .AppendLine("           ,BotadoRestringidoPrefectura")
            .AppendLine("           ,FechaVtoPoliza")
            .AppendLine("           ,ImporteAsegurado")
            .AppendLine("           ,ValorTotalEnDolares")
            .AppendLine("           ,IdMonedaImporteAsegurado")
            .AppendLine("           ,PeriodoContrato")
            .AppendLine("           ,PeriodoContratoDesde")
            .AppendLine("           ,PeriodoContratoHasta")
            .AppendLine("           ,TieneObservacionesTurno")
            .AppendLine("           ,ObservacionesTurno")
            .AppendLine("           ,BloqueaTurno")
            .AppendLine("           ,CotizacionSeguroCasco")
            .AppendLine("           ,CotizacionSeguroMotor")
            .AppendLine("           ,CotizacionSeguroOtros")
            .AppendLine("           ,CotizacionSeguroTotal")
            .AppendLine("           ,IdMonedaCotizacionSeguro")
            ' The values below must keep the order and count of the 58 column names above. Every
            ' branch writes exactly one value per column, a NULL included.
            .AppendLine(")     VALUES(")
            ' Both ids are written without quotes, so the text their ToString produces goes in as
            ' a numeric literal. A value that is not plain digits would break the VALUES list
            ' instead of being stored.
            .AppendLine("           " & en.IdEmbarcacion.ToString)
            .AppendLine("           ," & en.CodigoEmbarcacion.ToString)
            .AppendLine("           ,'" & EscaparTexto(en.NombreEmbarcacion) & "'")
            .AppendLine("           ,'" & EscaparTexto(en.Matricula) & "'")
            ' Brand and model are stored only as ids, read from the linked objects. Their names
            ' are not written here and come back only through the joins in SelectTexto, where both
            ' are INNER JOINs.
            .AppendLine("           ," & en.MarcaEmbarcacion.IdMarcaEmbarcacion.ToString)
            .AppendLine("           ," & en.ModeloEmbarcacion.IdModeloEmbarcacion.ToString)
            .AppendLine("           ,'" & EscaparTexto(en.Color) & "'")
            .AppendLine("           ," & en.Anio.ToString)
            ' InvariantCulture makes an Eslora of 12.5 come out as 12.5. Under a culture with a
            ' decimal comma it would read 12,5, which the VALUES list would split into two values
            ' and shift every column after it.
            .AppendLine("           ," & en.Eslora.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.Manga.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.Puntal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ,'" & EscaparTexto(en.NumeroSerieCasco) & "'")
            .AppendLine("           ,'" & EscaparTexto(en.Observacion) & "'")
            ' FechaAlta has no Nothing branch, unlike the optional dates further down. The value
            ' held by the entity is always written, formatted to the second.
            .AppendLine("           ,'" & en.FechaAlta.ToString("yyyyMMdd HH:mm:ss") & "'")
            ' Booleans become SQL text through GetStringFromBoolean, inherited from the base
            ' class. Embarcaciones_U uses the same helper, so an insert and a later update of the
            ' same flag produce the same stored value.
            .AppendLine("           ," & GetStringFromBoolean(en.Activo))
            .AppendLine("           ," & GetStringFromBoolean(en.EnMantenimiento))
            .AppendLine("           ," & GetStringFromBoolean(en.UtilizaCamaDeCortesia))
            .AppendLine("           ,'" & en.KilosEnSeco & "'")
            ' Estado and Situacion are stored as free text after escaping. Several queries in this
            ' class compare Situacion with fixed literals such as 'ENGUARDERIA' and 'SALIDA', so a
            ' value spelled differently drops the boat from those reports.
            .AppendLine("           ,'" & EscaparTexto(en.Estado) & "'")
            .AppendLine("           ,'" & EscaparTexto(en.Situacion) & "'")
            ' A cama id of zero or less is stored as NULL, leaving the boat without a cama.
            If en.Cama.IdCama > 0 Then
                .AppendLine("           ," & en.Cama.IdCama.ToString)
            Else
                .AppendLine("           , NULL")
            End If
            ' The category id has no NULL branch. SelectTexto joins CategoriasEmbarcaciones with
            ' an INNER JOIN, so a category id with no matching row hides the boat from
            ' Embarcaciones_G1, Buscar and every other list built on that text.
            .AppendLine("           ," & en.CategoriaEmbarcacion.IdCategoriaEmbarcacion.ToString)
            .AppendLine("           ," & en.ImporteAdicionalEslora.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.ImporteAdicionalAlturaTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.PorcDescAlquiler.ToString(Globalization.CultureInfo.InvariantCulture))
            ' The Desde and Hasta pair is written only while the percentage is above zero. A zero
            ' or negative percentage stores both as NULL, whatever the entity holds. The expensas,
            ' rental amount and extra discount blocks follow the same rule.
            If en.PorcDescAlquiler > 0 Then
                ' The Desde and Hasta periods are written without quotes. Whatever their ToString
                ' gives lands in the statement as a bare literal, so they have to be numeric
                ' values.
                .AppendLine("           ," & en.PeriodoDesdeDescAlquiler.ToString)
                .AppendLine("           ," & en.PeriodoHastaDescAlquiler.ToString)
            Else
                .AppendLine("           , NULL")
                .AppendLine("           , NULL")
            End If
            ' A DateTime equal to Nothing (DateTime.MinValue) means "no date" and is stored as
            ' NULL. Dates go in as yyyyMMdd HH:mm:ss, which SQL Server reads the same under any
            ' language or DATEFORMAT setting.
            If en.FechaRecepcion <> Nothing Then
                .AppendLine("           ,'" & en.FechaRecepcion.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("           , NULL")
            End If
            If en.FechaRetiro <> Nothing Then
                .AppendLine("           ,'" & en.FechaRetiro.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("           , NULL")
            End If
            ' AlturaTotal and the percentages that follow always carry a value. Only the period
            ' pairs and dates nearby can turn into NULL.
            .AppendLine("           ," & en.AlturaTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.PorcDescExpensas.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.PorcDescExpensas > 0 Then
                .AppendLine("           ," & en.PeriodoDesdeDescExpensas.ToString)
                .AppendLine("           ," & en.PeriodoHastaDescExpensas.ToString)
            Else
                .AppendLine("           , NULL")
                .AppendLine("           , NULL")
            End If
            ' ImporteAlquiler itself is always written, zero included. Only the period pair right
            ' after it depends on the amount being above zero, so an amount of 0 keeps 0 here and
            ' stores NULL in both periods.
            .AppendLine("           ," & en.ImporteAlquiler.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.ImporteAlquiler > 0 Then
                .AppendLine("           ," & en.PeriodoDesdeImpAlquiler.ToString)
                .AppendLine("           ," & en.PeriodoHastaImpAlquiler.ToString)
            Else
                .AppendLine("           , NULL")
                .AppendLine("           , NULL")
            End If
            .AppendLine("           ," & en.PorcDescExtra.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.PorcDescExtra > 0 Then
                .AppendLine("           ," & en.PeriodoDesdeDescExtra.ToString)
                .AppendLine("           ," & en.PeriodoHastaDescExtra.ToString)
            Else
                .AppendLine("           , NULL")
                .AppendLine("           , NULL")
            End If
            If en.FechaVtoMatricTramite <> Nothing Then
                .AppendLine("           ,'" & en.FechaVtoMatricTramite.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("           , NULL")
            End If
            .AppendLine("           ,'" & EscaparTexto(en.DatosSeguro) & "'")
            If en.FechaVtoElemSeguridad <> Nothing Then
                .AppendLine("           ,'" & en.FechaVtoElemSeguridad.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("           , NULL")
            End If
            ' AppendFormat adds no line break, so AppendLine() is chained to end the line the way
            ' the AppendLine calls around it do. Without it the next value would start on the same
            ' line, which still parses but makes the text harder to read when it is replicated.
            .AppendFormat("         ,{0}", GetStringFromBoolean(en.BotadoRestringidoPrefectura)).AppendLine()
            If en.FechaVtoPoliza <> Nothing Then
                ' FechaVtoPoliza is formatted by the inherited ObtenerFecha with both flags False,
                ' not by ToString like the other dates. The result is wrapped in quotes here, and
                ' a Nothing date takes the NULL branch instead.
                .AppendFormat("     ,'{0}' ", Comunes.ObtenerFecha(en.FechaVtoPoliza, False, False)).AppendLine()
            Else
                .AppendLine("           , NULL")
            End If
            ' These amounts and the currency id are written as they are, with no NULL
            ' substitution; zero stays zero.
            .AppendFormatLine("     ,{0}", en.ImporteAsegurado.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendFormatLine("     ,{0}", en.ValorTotalEnDolares.ToString(Globalization.CultureInfo.InvariantCulture))
            ' The insured-amount currency id is always written. SelectTexto joins Monedas on it
            ' with an INNER JOIN, so a currency id with no Monedas row, 0 included, hides the boat
            ' from every list built on SelectTexto.
            .AppendFormatLine("     ,{0}", en.IdMonedaImporteAsegurado)
            .AppendFormatLine("     ,{0}", GetStringFromBoolean(en.PeriodoContrato))
            ' The contract period dates also go through ObtenerFecha. Unlike FechaVtoPoliza they
            ' are not wrapped in quotes here and have no Nothing check, so whatever ObtenerFecha
            ' returns goes into the VALUES list as written.
            .AppendFormatLine("  ,{0} ", Comunes.ObtenerFecha(en.PeriodoContratoDesde, False, False))
            .AppendFormatLine("  ,{0} ", Comunes.ObtenerFecha(en.PeriodoContratoHasta, False, False))
            .AppendFormatLine("     ,{0}", GetStringFromBoolean(en.TieneObservacionesTurno))
            ' ObservacionesTurno is the only text value in this block. It is escaped and quoted
            ' like the rest, so Nothing is stored as an empty string.
            .AppendFormatLine("     ,'{0}'", EscaparTexto(en.ObservacionesTurno))
            .AppendFormatLine("     ,{0}", GetStringFromBoolean(en.BloqueaTurno))
            ' A quote of zero or less is stored as NULL, not 0, so reading back NULL means "not
            ' quoted".
            If en.CotizacionSeguroCasco > 0 Then
                .AppendLine("           ," & en.CotizacionSeguroCasco.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("           , NULL")
            End If
            If en.CotizacionSeguroMotor > 0 Then
                .AppendLine("           ," & en.CotizacionSeguroMotor.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("           , NULL")
            End If
            If en.CotizacionSeguroOtros > 0 Then
                .AppendLine("           ," & en.CotizacionSeguroOtros.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("           , NULL")
            End If
            If en.CotizacionSeguroTotal > 0 Then
                .AppendLine("           ," & en.CotizacionSeguroTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("           , NULL")
            End If
            ' The quote currency follows the rule of the quotes above it with its id. An id of 0
            ' or less means no currency chosen and is stored as NULL, not as a currency that
            ' doesn't exist.
            If en.IdMonedaCotizacionSeguro > 0 Then
                .AppendLine("           ," & en.IdMonedaCotizacionSeguro.ToString)
            Else
                .AppendLine("           , NULL")
            End If
            ' Closes the VALUES list. Nothing follows it, so the statement inserts exactly one row
            ' and its value count has to equal the column count.
            .AppendLine(")")
        End With
        ' Sincroniza_I receives the exact text that was executed. If Execute throws, this line is
        ' never reached, so only statements that ran are passed on.
        Me.Execute(stb)
        Sincroniza_I(stb.ToString, "Embarcaciones")
    End Sub

    ''' <summary>
    ''' Rewrites every column except IdEmbarcacion for the row with that id, under the same NULL
    ''' rules as Embarcaciones_I. An id with no row changes nothing. The text is also passed to
    ''' Sincroniza_I under the same table name as inserts.
    ''' </summary>
    Public Sub Embarcaciones_U(ByVal en As Embarcacion)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE Embarcaciones")
            ' Column names are matched by the server under the database collation.
            ' codigoEmbarcacion and CodigoEmbarcacion refer to the same column only where that
            ' collation ignores case.
            .AppendLine("  SET codigoEmbarcacion = " & en.CodigoEmbarcacion.ToString)
            .AppendLine("     ,NombreEmbarcacion = '" & EscaparTexto(en.NombreEmbarcacion) & "'")
            .AppendLine("     ,matricula = '" & EscaparTexto(en.Matricula) & "'")
            .AppendLine("     ,idMarcaEmbarcacion = " & en.MarcaEmbarcacion.IdMarcaEmbarcacion.ToString)
            .AppendLine("     ,idModeloEmbarcacion = " & en.ModeloEmbarcacion.IdModeloEmbarcacion.ToString)
            .AppendLine("     ,eslora = " & en.Eslora.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,manga = " & en.Manga.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,puntal = " & en.Puntal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,ImporteAdicionalEslora = " & en.ImporteAdicionalEslora.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,ImporteAdicionalAlturaTotal = " & en.ImporteAdicionalAlturaTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,color = '" & EscaparTexto(en.Color) & "'")
            .AppendLine("     ,numeroSerieCasco = '" & EscaparTexto(en.NumeroSerieCasco) & "'")
            .AppendLine("     ,anio = " & en.Anio.ToString)
            ' KilosEnSeco goes in without quotes here, so the number stays a numeric literal in
            ' the SET list.
            .AppendLine("     ,KilosEnSeco = " & en.KilosEnSeco.ToString)
            .AppendLine("     ,Observacion = '" & EscaparTexto(en.Observacion) & "'")
            .AppendLine("     ,FechaAlta = '" & en.FechaAlta.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("     ,Activo = " & GetStringFromBoolean(en.Activo))
            .AppendLine("     ,EnMantenimiento = " & GetStringFromBoolean(en.EnMantenimiento))
            .AppendLine("     ,UtilizaCamaDeCortesia = " & GetStringFromBoolean(en.UtilizaCamaDeCortesia))
            If en.Cama.IdCama > 0 Then
                .AppendLine("     ,IdCama = " & en.Cama.IdCama.ToString)
            Else
                .AppendLine("     ,IdCama = NULL")
            End If
            .AppendLine("     ,IdCategoriaEmbarcacion = " & en.CategoriaEmbarcacion.IdCategoriaEmbarcacion.ToString)
            .AppendLine("     ,Estado = '" & EscaparTexto(en.Estado) & "'")
            .AppendLine("     ,Situacion = '" & EscaparTexto(en.Situacion) & "'")
            .AppendLine("     ,PorcDescAlquiler = " & en.PorcDescAlquiler.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.PorcDescAlquiler > 0 Then
                ' Setting the percentage to zero clears both periods in the same UPDATE. Turning a
                ' discount off therefore also erases the period it applied to, and turning it on
                ' again needs both periods supplied anew.
                .AppendLine("     ,PeriodoDesdeDescAlquiler = " & en.PeriodoDesdeDescAlquiler)
                .AppendLine("     ,PeriodoHastaDescAlquiler = " & en.PeriodoHastaDescAlquiler)
            Else
                .AppendLine("     ,PeriodoDesdeDescAlquiler = NULL")
                .AppendLine("     ,PeriodoHastaDescAlquiler = NULL")
            End If
            ' A boat saved with FechaRecepcion equal to Nothing gets the stored date cleared.
            ' Embarcaciones_U never keeps an old value for a column it writes, so the entity has
            ' to carry every current value.
            If en.FechaRecepcion <> Nothing Then
                .AppendLine("     ,FechaRecepcion = '" & en.FechaRecepcion.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("     ,FechaRecepcion = NULL")
            End If
            If en.FechaRetiro <> Nothing Then
                .AppendLine("     ,FechaRetiro = '" & en.FechaRetiro.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("     ,FechaRetiro = NULL")
            End If
            .AppendLine("     ,AlturaTotal = " & en.AlturaTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("     ,PorcDescExpensas = " & en.PorcDescExpensas.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.PorcDescExpensas > 0 Then
                .AppendLine("     ,PeriodoDesdeDescExpensas = " & en.PeriodoDesdeDescExpensas)
                .AppendLine("     ,PeriodoHastaDescExpensas = " & en.PeriodoHastaDescExpensas)
            Else
                .AppendLine("     ,PeriodoDesdeDescExpensas = NULL")
                .AppendLine("     ,PeriodoHastaDescExpensas = NULL")
            End If
            .AppendLine("     ,ImporteAlquiler = " & en.ImporteAlquiler.ToString(Globalization.CultureInfo.InvariantCulture))
            ' An ImporteAlquiler of 0 or less clears both rent periods. This matches the insert,
            ' where the same amount stores NULL periods.
            If en.ImporteAlquiler > 0 Then
                .AppendLine("     ,PeriodoDesdeImpAlquiler = " & en.PeriodoDesdeImpAlquiler)
                .AppendLine("     ,PeriodoHastaImpAlquiler = " & en.PeriodoHastaImpAlquiler)
            Else
                .AppendLine("     ,PeriodoDesdeImpAlquiler = NULL")
                .AppendLine("     ,PeriodoHastaImpAlquiler = NULL")
            End If
            .AppendLine("     ,PorcDescExtra = " & en.PorcDescExtra.ToString(Globalization.CultureInfo.InvariantCulture))
            If en.PorcDescExtra > 0 Then
                .AppendLine("     ,PeriodoDesdeDescExtra = " & en.PeriodoDesdeDescExtra)
                .AppendLine("     ,PeriodoHastaDescExtra = " & en.PeriodoHastaDescExtra)
            Else
                .AppendLine("     ,PeriodoDesdeDescExtra = NULL")
                .AppendLine("     ,PeriodoHastaDescExtra = NULL")
            End If
            If en.FechaVtoMatricTramite <> Nothing Then
                .AppendLine("     ,FechaVtoMatricTramite = '" & en.FechaVtoMatricTramite.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("     ,FechaVtoMatricTramite = NULL")
            End If
            .AppendLine("     ,DatosSeguro = '" & EscaparTexto(en.DatosSeguro) & "'")
            If en.FechaVtoElemSeguridad <> Nothing Then
                .AppendLine("     ,FechaVtoElemSeguridad = '" & en.FechaVtoElemSeguridad.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("     ,FechaVtoElemSeguridad = NULL")
            End If
            ' AppendFormat adds no line break, so AppendLine() is chained to end the line. The
            ' next assignment then starts on its own line with its leading comma.
            .AppendFormat("      ,BotadoRestringidoPrefectura = {0}", GetStringFromBoolean(en.BotadoRestringidoPrefectura)).AppendLine()
            If en.FechaVtoPoliza <> Nothing Then
                .AppendFormat("     ,FechaVtoPoliza = '{0}' ", Comunes.ObtenerFecha(en.FechaVtoPoliza, False, False)).AppendLine()
            Else
                .AppendLine("     ,FechaVtoPoliza = NULL")
            End If
            ' The insured amount, its dollar value and its currency are overwritten with whatever
            ' the entity holds, zero included, since none of the three has a NULL branch.
            .AppendFormatLine("     ,ImporteAsegurado = {0}", en.ImporteAsegurado.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendFormatLine("     ,ValorTotalEnDolares = {0}", en.ValorTotalEnDolares.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendFormatLine("     ,IdMonedaImporteAsegurado = {0}", en.IdMonedaImporteAsegurado)
            .AppendFormatLine("  ,PeriodoContrato = {0}", GetStringFromBoolean(en.PeriodoContrato))
            ' The contract dates are placed exactly as ObtenerFecha returns them, without
            ' surrounding quotes. This is the same as the insert, so both statements store these
            ' columns the same way.
            .AppendFormatLine("  ,PeriodoContratoDesde = {0}", Comunes.ObtenerFecha(en.PeriodoContratoDesde, False, False))
            .AppendFormatLine("  ,PeriodoContratoHasta = {0} ", Comunes.ObtenerFecha(en.PeriodoContratoHasta, False, False))
            .AppendFormatLine("  ,TieneObservacionesTurno = {0}", GetStringFromBoolean(en.TieneObservacionesTurno))
            .AppendFormatLine("  ,ObservacionesTurno = '{0}'", EscaparTexto(en.ObservacionesTurno))
            .AppendFormatLine("  ,BloqueaTurno = {0}", GetStringFromBoolean(en.BloqueaTurno))
            ' A quote of zero or less clears the stored quote to NULL. This keeps the update
            ' aligned with the insert, where NULL means not quoted.
            If en.CotizacionSeguroCasco > 0 Then
                .AppendLine("     ,CotizacionSeguroCasco = " & en.CotizacionSeguroCasco.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("     ,CotizacionSeguroCasco = NULL")
            End If
            If en.CotizacionSeguroMotor > 0 Then
                .AppendLine("     ,CotizacionSeguroMotor = " & en.CotizacionSeguroMotor.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("     ,CotizacionSeguroMotor = NULL")
            End If
            If en.CotizacionSeguroOtros > 0 Then
                .AppendLine("     ,CotizacionSeguroOtros = " & en.CotizacionSeguroOtros.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("     ,CotizacionSeguroOtros = NULL")
            End If
            If en.CotizacionSeguroTotal > 0 Then
                .AppendLine("     ,CotizacionSeguroTotal = " & en.CotizacionSeguroTotal.ToString(Globalization.CultureInfo.InvariantCulture))
            Else
                .AppendLine("     ,CotizacionSeguroTotal = NULL")
            End If
            If en.IdMonedaCotizacionSeguro > 0 Then
                .AppendLine("     ,IdMonedaCotizacionSeguro = " & en.IdMonedaCotizacionSeguro)
            Else
                .AppendLine("     ,IdMonedaCotizacionSeguro = NULL")
            End If
            ' IdEmbarcacion appears only in the WHERE, so this method can't change a boat's id.
            ' The WHERE is also the only thing limiting the UPDATE to one row: without it every
            ' boat would receive these values.
            .AppendLine(" WHERE IdEmbarcacion = " & en.IdEmbarcacion)
        End With
        ' Execute comes before Sincroniza_I, so an UPDATE that throws is never passed on.
        Me.Execute(stb)
        Sincroniza_I(stb.ToString, "Embarcaciones")
    End Sub

    ''' <summary>
    ''' Deletes only the Embarcaciones row. Motors, photos, state history, recepciones and retiros
    ''' are cleared by their own Borrar methods in this class.
    ''' </summary>
    Public Sub Embarcaciones_D(ByVal idEmbarcacion As Long)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("DELETE FROM Embarcaciones")
            ' The id is a Long and goes in without quotes. AppendFormat leaves no line break, but
            ' nothing follows the WHERE.
            .AppendFormat(" WHERE IdEmbarcacion = {0}", idEmbarcacion)
        End With
        ' Only this DELETE is passed to Sincroniza_I. BorrarMotores, BorrarFotos,
        ' BorrarEmbarcacionEstados, BorrarRecepcion and BorrarRetiro call Execute alone.
        Me.Execute(stb)
        Sincroniza_I(stb.ToString, "Embarcaciones")
    End Sub

#End Region

#Region "Get"

    ''' <summary>
    ''' Because of the INNER JOINs in SelectTexto, a boat missing any lookup returns no row. Several
    ''' principal motors or responsible clients return several rows.
    ''' </summary>
    Public Function Embarcaciones_G1(ByVal idEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, True)
        ' The WHERE follows the line break that SelectTexto's last AppendLine left, and its
        ' leading space keeps it apart from the join text.
        stb.AppendFormat(" WHERE E.IdEmbarcacion = {0}", idEmbarcacion)
        ' An id with no boat, or a boat missing a lookup row, comes back as a table with no rows.
        ' A caller reading Rows(0), as ActualizarEstado does, meets that case directly.
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' base goes right before the table name with no separator. It is empty for the current
    ''' database, or a prefix ending in a dot, as Fotos.dbo.
    ''' </summary>
    Public Function EmbarcacionFotos(ByVal idEmbarcacion As Long, ByVal base As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            ' Column names come from EmbarcacionFoto.Columnas members through ToString. Those
            ' member names must spell exactly the photo table's column names, because they are
            ' pasted into the SQL unchanged.
            .AppendLine("SELECT " & EmbarcacionFoto.Columnas.IdEmbarcacion.ToString)
            .AppendLine("       ," & EmbarcacionFoto.Columnas.IdFoto.ToString)
            .AppendLine("       ," & EmbarcacionFoto.Columnas.Foto.ToString)
            .AppendLine(" FROM " & base & "EmbarcacionesFotos ")
            ' The id is a Long and is compared without quotes. A boat with no photos gives an
            ' empty table.
            .AppendLine(" WHERE " & EmbarcacionFoto.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)
        End With

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' The INNER JOINs drop a motor whose brand, model, type or fuel type has no match in its
    ''' lookup table.
    ''' </summary>
    Public Function EmbarcacionMotores(idEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        With stb
            ' Every column carries its table alias because several joined tables share names such
            ' as IdMarcaMotor and IdModeloMotor. An unqualified name would be ambiguous to the
            ' server.
            .AppendLine("SELECT EM." & EmbarcacionMotor.Columnas.IdEmbarcacion.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.IdMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.IdMarcaMotor.ToString)
            .AppendLine("     , MM." & Brivitia.Entidades.MarcaMotor.Columnas.NombreMarcaMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.IdModeloMotor.ToString)
            .AppendLine("     , MoM." & Brivitia.Entidades.ModeloMotor.Columnas.NombreModeloMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.PotenciaMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.Principal.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.IdTipoMotor.ToString)
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.IdTipoCombustible.ToString)
            .AppendLine("     , TC.DescripcionTipoCombustible")
            .AppendLine("     , EM." & EmbarcacionMotor.Columnas.Anio.ToString)
            .AppendLine("     , TM." & Brivitia.Entidades.TipoMotor.Columnas.DescripcionTipoMotor.ToString)
            .AppendLine("  FROM EmbarcacionesMotores EM")
            .AppendLine(" INNER JOIN MarcasMotores MM ON EM." & EmbarcacionMotor.Columnas.IdMarcaMotor.ToString & " = MM." & Brivitia.Entidades.MarcaMotor.Columnas.IdMarcaMotor.ToString)
            .AppendLine(" INNER JOIN ModelosMotores MoM ON EM." & EmbarcacionMotor.Columnas.IdModeloMotor.ToString & " = MoM." & Brivitia.Entidades.ModeloMotor.Columnas.IdModeloMotor.ToString)
            .AppendLine(" INNER JOIN TiposMotores TM ON EM." & EmbarcacionMotor.Columnas.IdTipoMotor.ToString & " = TM." & Brivitia.Entidades.TipoMotor.Columnas.IdTipoMotor.ToString)
            ' TiposCombustibles is joined by its literal column name, while the other joins take
            ' theirs from the Columnas members. Either way the names must match the tables.
            .AppendLine(" INNER JOIN TiposCombustibles TC ON TC.IdTipoCombustible = EM." & EmbarcacionMotor.Columnas.IdTipoCombustible.ToString)
            .AppendLine(" WHERE EM." & EmbarcacionMotor.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)
        End With

        ' There is no ORDER BY, so motors come back in whatever order the server produces. That is
        ' not necessarily IdMotor order.
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' All boats through SelectTexto, ordered by name.
    ''' </summary>
    Public Function Embarcaciones_GA() As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, False)
        ' The sort by name is the only thing added to SelectTexto. Every boat that passes its
        ' INNER JOINs is listed, active or not.
        stb.AppendLine(" ORDER BY E.NombreEmbarcacion")
        Return Me.GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Deletes every motor row of the boat. GrabarMotores calls it before inserting.
    ''' </summary>
    Public Sub BorrarMotores(ByVal en As Embarcacion)
        Dim stb As New StringBuilder
        With stb
            ' In T-SQL, DELETE without FROM is valid and the table named after DELETE is the
            ' target.
            .AppendFormatLine("DELETE EmbarcacionesMotores ")
            .AppendFormatLine(" WHERE {0} = {1}", EmbarcacionFoto.Columnas.IdEmbarcacion.ToString, en.IdEmbarcacion)
        End With
        ' No Sincroniza_I call follows, unlike the deletion of the boat row itself.
        Me.Execute(stb)
    End Sub

#End Region

#Region "Grabar Fotos"
    ''' <summary>
    ''' Replaces all motors of the boat: every existing row is deleted and the collection is
    ''' inserted again. IdMotor is renumbered 1, 2, 3 in collection order on every save, so a
    ''' motor's IdMotor follows its position, not earlier saves. Each INSERT runs on its own. If one
    ''' fails, the motors before it are stored and the rest are missing, because the old rows are
    ''' already gone.
    ''' </summary>
    Public Sub GrabarMotores(ByVal en As Embarcacion)
        ' Deleting first means a boat whose Motores collection is empty ends up with no motor rows
        ' at all.
        BorrarMotores(en)

        Dim secuencia As Integer = 1
        For Each mo In en.Motores()
            ' A fresh builder per motor means each iteration sends exactly one INSERT, with
            ' nothing carried over from the previous motor.
            Dim stb As New StringBuilder
            With stb
                .AppendFormatLine("INSERT INTO EmbarcacionesMotores")
                .AppendFormatLine("      ({0}", EmbarcacionMotor.Columnas.IdEmbarcacion.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.IdMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.IdMarcaMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.IdModeloMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.PotenciaMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.Anio.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.Principal.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.IdTipoMotor.ToString)
                .AppendFormatLine("      ,{0}", EmbarcacionMotor.Columnas.IdTipoCombustible.ToString)
                .AppendFormatLine("      ) VALUES ( ")
                .AppendFormatLine("        {0} ", en.IdEmbarcacion)
                ' secuencia, not any id held by the motor object, becomes IdMotor. Three motors
                ' saved in a new order get the numbers 1, 2 and 3 of their new positions.
                .AppendFormatLine("      , {0} ", secuencia)
                .AppendFormatLine("      , {0} ", mo.IdMarcaMotor)
                .AppendFormatLine("      , {0} ", mo.IdModeloMotor)
                .AppendFormatLine("      , {0} ", mo.PotenciaMotor)
                .AppendFormatLine("      , {0} ", mo.Anio)
                ' NumeroSerieMotor is the only text value and the only quoted one. Nothing becomes
                ' an empty string, not NULL.
                .AppendFormatLine("      ,'{0}'", EscaparTexto(mo.NumeroSerieMotor))
                .AppendFormatLine("      , {0} ", GetStringFromBoolean(mo.Principal))
                ' The motor type is read from the TipoMotor object, while brand, model and fuel
                ' type come from plain id properties of the motor.
                .AppendFormatLine("      , {0} ", mo.TipoMotor.IdTipoMotor)
                .AppendFormatLine("      , {0} ", mo.IdTipoCombustible)
                .AppendFormatLine("      )")

            End With
            ' Each INSERT runs on its own through Execute, and none is passed to Sincroniza_I.
            Me.Execute(stb)
            secuencia += 1
        Next
    End Sub

    ''' <summary>
    ''' Deletes every photo row of the boat in the table chosen by base.
    ''' </summary>
    Public Sub BorrarFotos(ByVal en As Embarcacion, ByVal base As String)
        Dim stb As New StringBuilder
        With stb
            ' base goes before the table name exactly as in EmbarcacionFotos. The same prefix must
            ' be used to read, delete and insert, or the photos are handled in different tables.
            .AppendLine("DELETE " & base & "EmbarcacionesFotos ")
            .AppendLine(" WHERE " & EmbarcacionFoto.Columnas.IdEmbarcacion.ToString & " = " & en.IdEmbarcacion.ToString)
        End With
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Replaces every photo row of the boat. Each photo is first resized and re-encoded into a file
    ''' "&lt;IdEmbarcacion&gt;-&lt;IdFoto&gt;.jpg" under Brivitia\Imagenes in DriverBase. The bytes
    ''' read back from that file are what gets stored, so the database holds the processed image,
    ''' not the one received. An empty Fotos collection leaves the boat with no photos.
    ''' </summary>
    Public Sub GrabarFoto(ByVal en As Embarcacion, ByVal base As String)
        ' Old photos are deleted before any file work. If resizing, writing or reading a file
        ' throws, the boat keeps only the photos inserted before the failure.
        Me.BorrarFotos(en, base)

        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("INSERT INTO {0} EmbarcacionesFotos (", base)
            .AppendFormatLine("       {0}", EmbarcacionFoto.Columnas.IdEmbarcacion.ToString)
            .AppendFormatLine("      ,{0}", EmbarcacionFoto.Columnas.IdFoto.ToString)
            .AppendFormatLine("      ,{0}", EmbarcacionFoto.Columnas.Foto.ToString)

            .AppendFormatLine(") VALUES (")
            ' The three values are parameters, not literals, so the image bytes travel as binary
            ' and never pass through the SQL text.
            .AppendFormatLine("       @idEmbarcacion")
            .AppendFormatLine("      ,@idFoto")
            .AppendFormatLine("      ,@Foto")
            .AppendFormatLine(")")
        End With

        ' The folder is created on first use. Path.Combine puts it under DriverBase.
        Dim rutaImagen As String
        rutaImagen = IO.Path.Combine(CysaBex.Entidades.Publicos.DriverBase, "Brivitia\Imagenes\")

        If (Not Directory.Exists(rutaImagen)) Then
            Directory.CreateDirectory(rutaImagen)
        End If

        For Each foto In en.Fotos
            Dim archivoImagen As String
            ' The file name depends only on the boat id and IdFoto, so the same photo always maps
            ' to the same path. Files of photos that are no longer in the collection are not
            ' removed here.
            archivoImagen = IO.Path.Combine(rutaImagen, String.Format("{0}-{1}.jpg", en.IdEmbarcacion, foto.IdFoto))

            ' Read once per photo, which costs three queries each time. A missing Parametros row
            ' falls back to 70 percent quality and 800 by 600.
            Dim parametros As Dictionary(Of String, Integer) = GetParametrosFoto()
            Dim imagenProcesada As New ImagenHandler
            ' The keys read here must match the ones GetParametrosFoto() fills. A different
            ' spelling raises KeyNotFoundException before the photo is saved.
            imagenProcesada.Guardar(CysaBex.Entidades.Publicos.GetFotoFromBites(foto.Foto), archivoImagen, New ImagenHandler.Size(parametros("FOTOGUARDADOANCHO"), parametros("FOTOGUARDADOALTO")), parametros("PORCENTAJECALIDADFOTO"))

            ' The file just written is read back so the stored bytes are exactly what Guardar
            ' produced.
            Dim byteImagen() As Byte
            byteImagen = File.ReadAllBytes(archivoImagen)

            ' The same statement text serves every photo; only the three parameter values change
            ' between iterations.
            With _da
                .Command.CommandText = stb.ToString
                .Command.CommandType = CommandType.Text
                ' The parameter names must match @Foto, @idEmbarcacion and @idFoto in the
                ' statement text. The order in which they are added doesn't matter, since they are
                ' bound by name.
                AgregarParametro("@Foto", byteImagen)
                AgregarParametro("@idEmbarcacion", en.IdEmbarcacion)
                AgregarParametro("@idFoto", foto.IdFoto)
                ' The command is bound to the connection held by _da, the same object every other
                ' method of this class reaches through the base class.
                .Command.Connection = _da.Connection
                ' One INSERT per photo, run with no transaction around the loop, so each photo is
                ' stored as soon as its statement runs.
                .ExecuteNonQuery(_da.Command)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Shared SELECT and FROM for the general boat list. It stops after the last JOIN, so callers
    ''' append their own WHERE and ORDER BY. The INNER JOINs on category, brand, model and
    ''' insured-amount currency drop a boat whose id has no match in those tables, from every method
    ''' built on this text. Only the principal motor and the client marked ResponsableCargos are
    ''' joined. A boat with two such motors or two such clients comes back once per combination.
    ''' Boats without cama, motor or responsible client still appear, with NULLs in those columns.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder, ByVal imagen As Boolean)
        With stb
            ' These column names are what callers read from the returned rows. Renaming or
            ' dropping one changes the DataTable for Embarcaciones_G1, Embarcaciones_GA, Buscar
            ' and every other method built on SelectTexto.
            .AppendLine("SELECT E.CodigoEmbarcacion")
            .AppendLine("      ,E.IdEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,E.IdCategoriaEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,E.IdCama")
            .AppendLine("      ,Ca.CodigoCama")
            .AppendLine("      ,N.NombreNave")
            .AppendLine("      ,E.IdMarcaEmbarcacion")
            .AppendLine("      ,MaE.NombreMarcaEmbarcacion")
            .AppendLine("      ,E.IdModeloEmbarcacion")
            .AppendLine("      ,MoE.NombreModeloEmbarcacion")
            .AppendLine("      ,E.Color")
            .AppendLine("      ,E.Anio")
            .AppendLine("      ,E.Eslora")
            .AppendLine("      ,E.Manga")
            .AppendLine("      ,E.Puntal")
            .AppendLine("      ,E.AlturaTotal")
            ' These two columns carry no alias. They resolve only while no joined table has a
            ' column with the same name; otherwise the server would reject the whole query as
            ' ambiguous.
            .AppendLine("      ,ImporteAdicionalEslora")
            .AppendLine("      ,ImporteAdicionalAlturaTotal")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescAlquiler")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,E.NumeroSerieCasco")
            .AppendLine("      ,E.Observacion")
            .AppendLine("      ,E.EnMantenimiento")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.KilosEnSeco")
            .AppendLine("      ,E.Situacion")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.FechaRetiro")
            .AppendLine("      ,E.Estado")
            .AppendLine("      ,E.FechaAlta")
            .AppendLine("         ,E.Activo")
            .AppendLine("           ,E.FechaVtoMatricTramite")
            .AppendLine("           ,E.DatosSeguro")
            .AppendLine("           ,E.FechaVtoElemSeguridad")
            ' Motor brand, power and serial come only from the principal motor through the EM join
            ' below. A boat without one shows NULL here.
            .AppendLine("           ,MM.NombreMarcaMotor")
            .AppendLine("           ,EM.PotenciaMotor")
            .AppendLine("           ,EM.NumeroSerieMotor")
            ' Client columns are those of the link marked ResponsableCargos. C.IdCliente is NULL
            ' for a boat with no such link.
            .AppendLine("           ,C.IdCliente")
            .AppendLine("           ,C.CodigoCliente")
            .AppendLine("           ,C.NombreCliente")
            .AppendLine("           ,C.Telefono")
            .AppendLine("           ,C.Celular")
            .AppendLine("           ,C.CorreoElectronico")
            .AppendLine("           ,CAT.NombreCategoria")

            .AppendLine("        ,E.BotadoRestringidoPrefectura")
            .AppendLine("        ,E.FechaVtoPoliza")
            .AppendLine("        ,E.ImporteAsegurado")
            .AppendLine("        ,E.IdMonedaImporteAsegurado")
            ' NombreMoneda is the name of the insured-amount currency, taken from the Monedas
            ' INNER JOIN.
            .AppendLine("        ,M.NombreMoneda")
            .AppendLine("        ,E.ValorTotalEnDolares")
            .AppendLine("        ,E.PeriodoContrato")
            .AppendLine("        ,E.PeriodoContratoDesde")
            .AppendLine("        ,E.PeriodoContratoHasta")
            .AppendLine("        ,E.TieneObservacionesTurno")
            .AppendLine("        ,E.ObservacionesTurno")
            .AppendLine("        ,E.BloqueaTurno")
            .AppendLine("           ,E.CotizacionSeguroCasco")
            .AppendLine("           ,E.CotizacionSeguroMotor")
            .AppendLine("           ,E.CotizacionSeguroOtros")
            .AppendLine("           ,E.CotizacionSeguroTotal")
            .AppendLine("           ,E.IdMonedaCotizacionSeguro")

            .AppendLine("  FROM Embarcaciones E")
            .AppendLine("  INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("	INNER JOIN MarcasEmbarcaciones MaE ON E.IdMarcaEmbarcacion = MaE.IdMarcaEmbarcacion")
            .AppendLine("	INNER JOIN ModelosEmbarcaciones MoE ON E.IdModeloEmbarcacion = MoE.IdModeloEmbarcacion")
            .AppendLine("	INNER JOIN Monedas M ON E.IdMonedaImporteAsegurado = M.IdMoneda")
            ' A boat with no cama keeps NULL CodigoCama. Naves is reached through Camas, so
            ' NombreNave is NULL too.
            .AppendLine("	LEFT OUTER JOIN Camas Ca ON E.IdCama = Ca.IdCama")
            .AppendLine("	LEFT OUTER JOIN Naves N ON Ca.IdNave = N.IdNave")
            ' The Principal = 'True' test sits in the ON clause, not the WHERE. That is why boats
            ' without a principal motor survive with NULL motor columns instead of being filtered
            ' out.
            .AppendLine("  LEFT OUTER JOIN EmbarcacionesMotores EM ON E.IdEmbarcacion = EM.IdEmbarcacion AND EM.Principal = 'True' ")
            .AppendLine("  LEFT OUTER JOIN MarcasMotores MM ON MM.IdMarcaMotor = EM.IdMarcaMotor")
            ' ResponsableCargos is tested in the ON clause for the same reason as Principal above:
            ' boats with no responsible client stay in the list.
            .AppendLine(" 	LEFT OUTER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion AND EC.ResponsableCargos = 'True'")
            .AppendLine("  LEFT OUTER JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            ' Categorias is reached through the client, so NombreCategoria is NULL whenever no
            ' responsible client was joined.
            .AppendLine("  LEFT OUTER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
        End With
    End Sub

    ''' <summary>
    ''' Searches the general boat list on one column. nombreColumna keeps the name as given and
    ''' becomes the quoted identifier; columna only decides the table alias. Names of columns held
    ''' in a joined table move from E to that table's alias, and every other name is looked up on
    ''' Embarcaciones.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable

        Dim nombreColumna As String = columna
        ' From here columna holds "E." followed by the name. Each test below compares that full
        ' text, so a name moves to another alias only when it matches one of them exactly.
        columna = "E." & columna

        ' Replace swaps the "E." prefix for the joined table's alias. None of the tested names
        ' contains another "E.", so only the prefix changes.
        If columna = "E.NombreCategoriaEmbarcacion" Then
            columna = columna.Replace("E.", "CE.")
        End If
        If columna = "E.CodigoCama" Then
            columna = columna.Replace("E.", "Ca.")
        End If
        If columna = "E.NombreMarcaEmbarcacion" Then
            columna = columna.Replace("E.", "MaE.")
        End If
        If columna = "E.NombreModeloEmbarcacion" Then
            columna = columna.Replace("E.", "MoE.")
        End If
        ' Buscar("NombreMarcaMotor", "yam") turns columna into MM.NombreMarcaMotor, so the WHERE
        ' reads MM.[NombreMarcaMotor] LIKE '%yam%' and matches on the principal motor's brand.
        If columna = "E.NombreMarcaMotor" Then
            columna = columna.Replace("E.", "MM.")
        End If
        If columna = "E.NombreNave" Then
            columna = columna.Replace("E.", "N.")
        End If
        ' NombreCliente, Telefono, Celular and CorreoElectronico all map to C, the responsible
        ' client joined in SelectTexto. Boats without one can't match these searches.
        If columna = "E.NombreCliente" Then
            columna = columna.Replace("E.", "C.")
        End If
        If columna = "E.Telefono" Then
            columna = columna.Replace("E.", "C.")
        End If
        If columna = "E.Celular" Then
            columna = columna.Replace("E.", "C.")
        End If
        If columna = "E.CorreoElectronico" Then
            columna = columna.Replace("E.", "C.")
        End If
        ' NombreMoneda maps to M, the insured-amount currency, which is the only Monedas join in
        ' SelectTexto.
        If columna = "E.NombreMoneda" Then
            columna = columna.Replace("E.", "M.")
        End If

        Dim stb As New StringBuilder
        SelectTexto(stb, False)
        With stb
            ' The alias is cut from columna up to and including its dot, and the raw name is
            ' bracket-quoted after it, so "NombreCliente" becomes C.[NombreCliente] and
            ' "Matricula" becomes E.[Matricula]. The value may match anywhere in the column, and a
            ' % or _ typed in it keeps its LIKE meaning.
            .AppendLine(" WHERE " & columna.Substring(0, columna.IndexOf("."c) + 1) & CitarIdentificador(nombreColumna) & " LIKE '%" & EscaparTexto(valor) & "%'")
            .AppendLine(" ORDER BY E.NombreEmbarcacion ")
        End With

        Return Me.GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Highest 8-character code whose first four characters equal the server's current year. Since
    ''' all compared codes have the same length, text order equals numeric order for digit codes, so
    ''' ...0017 ranks above ...0009. When no code matches, the single row has Maximo NULL.
    ''' </summary>
    Public Function GetCodigoMaximoAnual() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT MAX(LEFT(CodigoEmbarcacion,8)) AS Maximo FROM Embarcaciones")
            .AppendLine(" WHERE Len(CodigoEmbarcacion) = 8")
            ' YEAR returns an int, so SQL Server converts the four characters to int for this
            ' comparison. The codes counted are therefore those whose first four characters read
            ' as that year's number.
            .AppendLine("   AND LEFT(CodigoEmbarcacion,4) = YEAR(GETDATE())")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' An empty nombre becomes LIKE '%%', which keeps every boat with a non-NULL name.
    ''' </summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, True)

        With stb
            ' Only single quotes are escaped, so % and _ typed by the user keep their wildcard
            ' meaning: a search for "a_b" also finds "axb".
            .AppendFormat(" WHERE E.NombreEmbarcacion LIKE '%{0}%' ", EscaparTexto(nombre))
            ' AppendFormat left no line break, so ORDER BY begins with a space to stay apart from
            ' the pattern.
            .AppendLine(" ORDER BY E.NombreEmbarcacion ")
        End With

        Return GetDataTable(stb.ToString)

    End Function
    ''' <summary>
    ''' An empty or Nothing codigo adds no WHERE and returns every boat. The ORDER BY fragment
    ''' starts with a space because AppendFormat added no line break.
    ''' </summary>
    Public Function Embarcaciones_GPorCodigo(codigo As String, codigoExacto As Boolean) As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, False)
        With stb
            If Not String.IsNullOrEmpty(codigo) Then
                If codigoExacto Then
                    ' An exact search matches the whole code. The other branch matches it
                    ' anywhere, so "17" finds both 12170003 and 17000001.
                    .AppendFormat(" WHERE E.CodigoEmbarcacion = '{0}'", EscaparTexto(codigo))
                Else
                    .AppendFormat(" WHERE E.CodigoEmbarcacion like '%{0}%'", EscaparTexto(codigo))
                End If
            End If
            .AppendLine(" ORDER BY E.NombreEmbarcacion")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' No ORDER BY. An empty Matricula becomes LIKE '%%', which keeps every boat with a non-NULL
    ''' Matricula.
    ''' </summary>
    Public Function Embarcaciones_GPorMatricula(Matricula As String) As DataTable
        Dim stb As New StringBuilder

        SelectTexto(stb, False)

        With stb

            ' The WHERE has no leading space. It still works because it starts after the line
            ' break that SelectTexto's last AppendLine left.
            .AppendFormat("WHERE E.Matricula LIKE '%{0}%'", EscaparTexto(Matricula))

        End With

        Return GetDataTable(stb)

    End Function


    ''' <summary>
    ''' The WHERE on C.CodigoCliente drops the rows the LEFT JOIN to Clientes would keep with NULLs.
    ''' A Tipo other than 'T', NULL included, shows as AUTORIZADO. An empty Situacion or a Nothing
    ''' activo skips that filter.
    ''' </summary>
    Public Function GetPorCodigoCliente(ByVal codigoCliente As Long,
                                        ByVal Situacion As String,
                                        ByVal activo As Boolean?) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,(CASE WHEN EC.Tipo = 'T' THEN 'TITULAR' ELSE 'AUTORIZADO' END) AS NombreTipo")
            .AppendLine("      ,E.Estado")
            .AppendLine("      ,E.Situacion")
            .AppendLine("      ,EC.ResponsableCargos")
            .AppendLine("      ,E.BotadoRestringidoPrefectura")
            ' Starting from EmbarcacionesClientes gives one row per link, so a client linked to
            ' three boats gets three rows, each labeled TITULAR or AUTORIZADO.
            .AppendLine("  FROM EmbarcacionesClientes EC")
            ' A link whose boat row is missing keeps NULL boat columns, unless the Situacion or
            ' activo filter, both on E, removes it.
            .AppendLine("	LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine("	LEFT JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            .AppendLine("	WHERE C.CodigoCliente = " & codigoCliente.ToString)
            If Not String.IsNullOrEmpty(Situacion) Then
                .AppendLine("	AND E.Situacion = '" & EscaparTexto(Situacion) & "'")
            End If
            If activo.HasValue Then
                .AppendFormat("	AND E.Activo = {0}", GetStringFromBoolean(activo.Value)).ToString()
            End If
        End With

        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Counts today's reservations still in BOTADO whose expected arrival is more than
    ''' dblMinutosMargen minutes past. CONVERT style 120 cut to 11 characters keeps only the date
    ''' part, so only reservations dated today count. With a margin of 15 and an expected time of
    ''' 10:00, a run at 10:20 gives DATEDIFF 20 and is counted; at 10:15 it gives 15 and is not.
    ''' DATEDIFF counts minute boundaries crossed, so 10:00:59 to 10:01:00 already gives 1.
    ''' </summary>
    Public Function GetEmbarcacionesSinRetornoCantidad(ByVal dblMinutosMargen As Double) As Integer
        Dim stb As New StringBuilder
        Dim parametrosSql As New Brivitia.SqlServer.Parametros(_da)
        With stb
            .AppendLine("SELECT COUNT(*) AS CantReservasVencidas")
            .AppendLine(" FROM Reservas R")
            ' Only reservations still in BOTADO are counted. Once a reservation moves to another
            ' state, such as FINALIZADA, it drops out of the count.
            .AppendLine(" WHERE R." & Reserva.Columnas.Estado.ToString & " = 'BOTADO'")
            .AppendLine("   AND CONVERT(varchar(11), R." & Reserva.Columnas.FechaHoraSalida.ToString & ", 120) = CONVERT(varchar(11), GETDATE(), 120)")
            ' DATEDIFF returns a whole number of minute boundaries, so a margin of 15.5 keeps only
            ' reservations that are 16 minutes or more late.
            .AppendLine("   AND DATEDIFF(MI, R." & Reserva.Columnas.FechaHoraLlegada.ToString & ", GETDATE()) > " & dblMinutosMargen.ToString)
        End With
        Dim tabla = GetDataTable(stb.ToString)
        If tabla.Rows.Count > 0 Then
            ' COUNT(*) always yields one row. The Else branch is reached only if GetDataTable
            ' returns a table with no rows.
            Return Integer.Parse(tabla.Rows(0)("CantReservasVencidas").ToString)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Lists the reservations counted by GetEmbarcacionesSinRetornoCantidad, with minutes overdue.
    ''' The WHERE must stay identical in both so the list matches the count. Ordering by
    ''' MinutosVencidos puts the least overdue first.
    ''' </summary>
    Public Function GetEmbarcacionesSinRetorno(ByVal dblMinutosMargen As Double) As DataTable
        Dim stb As New StringBuilder
        Dim parametrosSql As New Brivitia.SqlServer.Parametros(_da)
        stb.Length = 0
        With stb
            .AppendLine("SELECT C." & CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & " AS CodCliente")
            .AppendLine("      ,C." & CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & " AS Nombre")
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraLlegada.ToString & " AS HoraLlegadaPrevista")
            .AppendLine("      ,R." & Reserva.Columnas.Estado.ToString & " AS EstadoReserva")
            ' MinutosVencidos repeats the DATEDIFF of the WHERE, so every listed row shows a value
            ' above dblMinutosMargen.
            .AppendLine("      ,DATEDIFF(MI, R." & Reserva.Columnas.FechaHoraLlegada.ToString & ", GETDATE()) AS MinutosVencidos")
            .AppendLine(" FROM Reservas R")
            ' The LEFT JOIN keeps a reservation whose client is missing, with NULL code and name.
            ' The list therefore still has the same rows as the count.
            .AppendLine(" LEFT JOIN Clientes C ON C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdCliente.ToString & "")
            .AppendLine(" WHERE R." & Reserva.Columnas.Estado.ToString & " = 'BOTADO'")
            .AppendLine("   AND CONVERT(varchar(11), R." & Reserva.Columnas.FechaHoraSalida.ToString & ", 120) = CONVERT(varchar(11), GETDATE(), 120)")
            .AppendLine("   AND DATEDIFF(MI, R." & Reserva.Columnas.FechaHoraLlegada.ToString & ", GETDATE()) > " & dblMinutosMargen.ToString)
            .AppendLine(" ORDER BY MinutosVencidos")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Returns the boat in the column shape of a reservation row: IdReserva is 0 and both
    ''' reservation times are NULL. Only the principal motor is joined.
    ''' </summary>
    Public Function GetEmbarcacionParaMovil(ByVal codigoEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT 0 AS {0}", Reserva.Columnas.IdReserva)
            ' The boat id column is named through Reserva.Columnas. That member has to spell the
            ' same as the Embarcaciones column for the query to run.
            .AppendFormatLine("      ,E.{0}", Reserva.Columnas.IdEmbarcacion)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.CodigoEmbarcacion)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.NombreEmbarcacion)
            ' Here C is the Camas alias, not Clientes as in most other queries of this class.
            .AppendFormatLine("      ,C.{0}", Cama.Columnas.CodigoCama)
            .AppendFormatLine("      ,NULL AS {0}", Reserva.Columnas.FechaReserva)
            .AppendFormatLine("      ,NULL AS {0}", Reserva.Columnas.HoraLlegadaPrevista)
            .AppendFormatLine("      ,C.{0}", Cama.Columnas.IdNave)
            .AppendFormatLine("      ,N.{0}", Nave.Columnas.NombreNave)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.Matricula)
            .AppendFormatLine("      ,MM.{0}", Brivitia.Entidades.MarcaMotor.Columnas.NombreMarcaMotor)
            .AppendFormatLine("      ,EM.{0}", EmbarcacionMotor.Columnas.PotenciaMotor)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.Estado)
            .AppendFormatLine("  FROM Embarcaciones E")
            .AppendFormatLine("  LEFT JOIN Camas C ON C.{0} = E.{1}",
                              Cama.Columnas.IdCama, Embarcacion.Columnas.IdCama)
            .AppendFormatLine("  LEFT JOIN Naves N ON N.{0} = C.{1}",
                              Nave.Columnas.IdNave, Cama.Columnas.IdNave)
            ' Principal is compared with 1 here and with 'True' in SelectTexto. For a bit column
            ' SQL Server treats both as true, so the same motor is picked in both.
            .AppendFormatLine("  LEFT JOIN EmbarcacionesMotores EM ON EM.{0} = E.{1} AND EM.{2} = 1",
                              Embarcacion.Columnas.IdEmbarcacion, EmbarcacionMotor.Columnas.IdEmbarcacion, EmbarcacionMotor.Columnas.Principal)
            .AppendFormatLine("  LEFT JOIN MarcasMotores MM ON MM.{0} = EM.{1}",
                              Brivitia.Entidades.MarcaMotor.Columnas.IdMarcaMotor, EmbarcacionMotor.Columnas.IdMarcaMotor)
            ' WHERE 1 = 1 lets every real condition that follows begin with AND.
            .AppendFormatLine(" WHERE 1 = 1")
            ' codigoEmbarcacion is a Long and is compared without quotes. If several boats share
            ' the code, each comes back as its own row.
            .AppendFormatLine("   AND E.{0} = {1}", Embarcacion.Columnas.CodigoEmbarcacion, codigoEmbarcacion)
            .AppendFormat("   ORDER BY E.{0}", Embarcacion.Columnas.CodigoEmbarcacion.ToString).AppendLine()
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Active boats with no row in the photos table chosen by base. The condition must match
    ''' GetEmbarcacionesSinFotoCantidad so list and count agree.
    ''' </summary>
    Public Function GetEmbarcacionesSinFoto(ByVal base As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT E.CodigoEmbarcacion AS Codigo")
            .AppendLine("	    ,E.NombreEmbarcacion AS Nombre")
            .AppendLine("	    ,E.Matricula")
            .AppendLine("	    ,E.Situacion")
            .AppendLine("	    ,E.FechaAlta AS Alta")
            .AppendLine("	    ,E.FechaRecepcion AS Recepcion")
            .AppendLine(" FROM Embarcaciones E")
            .AppendLine("  WHERE E.Activo = 'True'")
            ' NOT EXISTS keeps the boat when no photo row carries its id. The column named in the
            ' subquery's SELECT doesn't affect the result.
            .AppendLine("    AND NOT EXISTS (SELECT IdEmbarcacion FROM " & base & "EmbarcacionesFotos EF")
            .AppendLine("                     WHERE EF.IdEmbarcacion = E.IdEmbarcacion)")
            .AppendLine(" ORDER BY E.NombreEmbarcacion")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Count with the same condition as GetEmbarcacionesSinFoto.
    ''' </summary>
    Public Function GetEmbarcacionesSinFotoCantidad(ByVal base As String) As Integer
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT COUNT(*) AS CantEmbarcacionesSinFoto")
            .AppendLine("  FROM Embarcaciones E")
            .AppendLine("  WHERE E.Activo = 'True'")
            .AppendLine("    AND NOT EXISTS (SELECT IdEmbarcacion FROM " & base & "EmbarcacionesFotos EF")
            .AppendLine("                     WHERE EF.IdEmbarcacion = E.IdEmbarcacion)")
        End With
        Dim datos As DataTable
        datos = GetDataTable(stb.ToString)
        If datos.Rows.Count > 0 Then
            Return Integer.Parse(datos.Rows(0)("CantEmbarcacionesSinFoto").ToString)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The WHERE on PideEmbarcacion turns the LEFT JOIN into an inner one, so clients with no
    ''' category never appear. The condition must match GetClientesSinEmbarcacionCantidad.
    ''' </summary>
    Public Function GetClientesSinEmbarcacion() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT C.CodigoCliente AS Codigo")
            .AppendLine("      ,C.NombreCliente AS Nombre")
            .AppendLine("      ,C.TipoDocCliente")
            .AppendLine("      ,C.NroDocCliente")
            .AppendLine("      ,CAT.NombreCategoria AS Categoria")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CAT ON C.idCategoria = CAT.idCategoria ")
            .AppendLine(" WHERE CAT.PideEmbarcacion = 'S'")
            .AppendLine("   AND C.Activo = 'True'")
            ' A client with any EmbarcacionesClientes row is excluded, whatever the link's Tipo or
            ' ResponsableCargos.
            .AppendLine("   AND NOT EXISTS (SELECT IdCliente FROM EmbarcacionesClientes EC")
            .AppendLine("                    WHERE EC.IdCliente = C.IdCliente)")
            .AppendLine(" ORDER BY C.NombreCliente")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Count with the same condition as GetClientesSinEmbarcacion.
    ''' </summary>
    Public Function GetClientesSinEmbarcacionCantidad() As Integer
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT COUNT(*) AS CantClientesSinEmbarcacion")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CAT ON C.idCategoria = CAT.idCategoria ")
            .AppendLine(" WHERE CAT.PideEmbarcacion = 'S'")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine("   AND NOT EXISTS (SELECT IdCliente FROM EmbarcacionesClientes EC")
            .AppendLine("                    WHERE EC.IdCliente = C.IdCliente)")
        End With
        Dim datos As DataTable
        datos = GetDataTable(stb.ToString)
        If datos.Rows.Count > 0 Then
            Return Integer.Parse(datos.Rows(0)("CantClientesSinEmbarcacion").ToString)
        Else
            Return 0
        End If
    End Function

    Public Function GetPorEstados(ByVal Situacion As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormat("SELECT COUNT(IdEmbarcacion) AS Cantidad, Estado")
            .AppendFormat("  FROM Embarcaciones")
            If Situacion <> "TODOS" Then
                ' AppendFormat reads its first argument as a format string, so braces in the
                ' escaped value are doubled. A lone { or } in Situacion would otherwise raise a
                ' FormatException before any SQL is sent.
                .AppendFormat(" WHERE Situacion = '" & EscaparTexto(Situacion).Replace("{", "{{").Replace("}", "}}") & "'")
            End If
            ' GROUP BY has to follow the optional WHERE, so it is appended last, with its own
            ' leading space.
            .AppendFormat(" GROUP BY Estado")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' The inner query gives one row per reservation, with 1 in the column of its launch hour and 0
    ''' in the other 23; the outer query sums them per nave. Launches at 09:15, 09:50 and 14:05 for
    ''' one nave give Hora_09 = 2 and Hora_14 = 1. Both BOTADO and FINALIZADA count, and both range
    ''' ends are inclusive to the second. An IdNave of zero or less means all naves. Naves with no
    ''' launch in the range are absent.
    ''' </summary>
    Public Function GetBotadasPorNave(ByVal desdeFecha As Date, ByVal hastaFecha As Date, IdNave As Integer) As DataTable

        Dim stb As New StringBuilder
        With stb
            ' The outer SELECT sums 24 flag columns, Hora_00 to Hora_23. Their names and count
            ' must match the CASE columns of the inner query, or the outer SUMs refer to columns
            ' that don't exist.
            .Append("SELECT porhora.NombreNave,")
            .Append("       SUM(porhora.Hora_00) AS Hora_00,")
            .Append("       SUM(porhora.Hora_01) AS Hora_01,")
            .Append("       SUM(porhora.Hora_02) AS Hora_02,")
            .Append("       SUM(porhora.Hora_03) AS Hora_03,")
            .Append("       SUM(porhora.Hora_04) AS Hora_04,")
            .Append("       SUM(porhora.Hora_05) AS Hora_05,")
            .Append("       SUM(porhora.Hora_06) AS Hora_06,")
            .Append("       SUM(porhora.Hora_07) AS Hora_07,")
            .Append("       SUM(porhora.Hora_08) AS Hora_08,")
            .Append("       SUM(porhora.Hora_09) AS Hora_09,")
            .Append("       SUM(porhora.Hora_10) AS Hora_10,")
            .Append("       SUM(porhora.Hora_11) AS Hora_11,")
            .Append("       SUM(porhora.Hora_12) AS Hora_12,")
            .Append("       SUM(porhora.Hora_13) AS Hora_13,")
            .Append("       SUM(porhora.Hora_14) AS Hora_14,")
            .Append("       SUM(porhora.Hora_15) AS Hora_15,")
            .Append("       SUM(porhora.Hora_16) AS Hora_16,")
            .Append("       SUM(porhora.Hora_17) AS Hora_17,")
            .Append("       SUM(porhora.Hora_18) AS Hora_18,")
            .Append("       SUM(porhora.Hora_19) AS Hora_19,")
            .Append("       SUM(porhora.Hora_20) AS Hora_20,")
            .Append("       SUM(porhora.Hora_21) AS Hora_21,")
            .Append("       SUM(porhora.Hora_22) AS Hora_22,")
            .Append("       SUM(porhora.Hora_23) AS Hora_23")
            ' Append adds no line break, so each fragment begins with a space or follows a comma
            ' to keep tokens apart.
            .Append("  FROM (SELECT Naves.IdNave, Naves.NombreNave, DATEPART(HOUR, Reservas.FechaHoraBotada) AS Hora,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  0 THEN 1 ELSE 0 END) AS Hora_00,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  1 THEN 1 ELSE 0 END) AS Hora_01,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  2 THEN 1 ELSE 0 END) AS Hora_02,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  3 THEN 1 ELSE 0 END) AS Hora_03,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  4 THEN 1 ELSE 0 END) AS Hora_04,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  5 THEN 1 ELSE 0 END) AS Hora_05,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  6 THEN 1 ELSE 0 END) AS Hora_06,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  7 THEN 1 ELSE 0 END) AS Hora_07,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  8 THEN 1 ELSE 0 END) AS Hora_08,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN  9 THEN 1 ELSE 0 END) AS Hora_09,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 10 THEN 1 ELSE 0 END) AS Hora_10,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 11 THEN 1 ELSE 0 END) AS Hora_11,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 12 THEN 1 ELSE 0 END) AS Hora_12,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 13 THEN 1 ELSE 0 END) AS Hora_13,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 14 THEN 1 ELSE 0 END) AS Hora_14,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 15 THEN 1 ELSE 0 END) AS Hora_15,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 16 THEN 1 ELSE 0 END) AS Hora_16,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 17 THEN 1 ELSE 0 END) AS Hora_17,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 18 THEN 1 ELSE 0 END) AS Hora_18,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 19 THEN 1 ELSE 0 END) AS Hora_19,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 20 THEN 1 ELSE 0 END) AS Hora_20,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 21 THEN 1 ELSE 0 END) AS Hora_21,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 22 THEN 1 ELSE 0 END) AS Hora_22,")
            .Append("		     (CASE DATEPART(HOUR, Reservas.FechaHoraBotada) WHEN 23 THEN 1 ELSE 0 END) AS Hora_23")
            ' The INNER JOIN on Naves drops reservations whose IdNave has no Naves row.
            ' AppendLine() then closes the long single line built with Append.
            .Append("		FROM Reservas INNER JOIN Naves ON Naves.IdNave = Reservas.IdNave").AppendLine()
            .AppendFormat(" WHERE (Reservas.Estado = '{0}' OR Reservas.Estado = '{1}')", "BOTADO", "FINALIZADA")
            ' The {0:yyyyMMdd HH:mm:ss} format spec formats the Date the same way ToString does
            ' elsewhere. With desde at 08:00 and hasta at 18:00, a launch at 18:00:00 counts and
            ' one at 18:00:01 does not.
            .AppendFormat("   AND Reservas.FechaHoraBotada >= '{0:yyyyMMdd HH:mm:ss}'", desdeFecha)
            .AppendFormat("   AND Reservas.FechaHoraBotada <= '{0:yyyyMMdd HH:mm:ss}'", hastaFecha)
            If (IdNave > 0) Then
                .AppendFormat("   AND Reservas.IdNave = {0}", IdNave)
            End If
            ' The derived table must have an alias, and porhora is the name the outer SUMs and
            ' GROUP BY refer to.
            .Append(") AS porhora").AppendLine()
            ' IdNave is grouped too, so two naves with the same name stay on separate rows.
            .Append(" GROUP BY porhora.IdNave, porhora.NombreNave")
        End With
        Return GetDataTable(stb)

    End Function

#End Region

#Region "Update"

    ''' <summary>
    ''' One history row per call. Fecha is kept to the second, and IdUsuario is written as quoted
    ''' text.
    ''' </summary>
    Public Sub InsertarEmbarcacionEstados(ByVal EmbEst As EmbarcacionEstado)
        Dim stb As New StringBuilder
        With stb
            ' Append and AppendFormat add no line breaks, so the whole INSERT ends up on one line.
            ' The spaces at the start of each fragment keep its tokens apart.
            .Append("INSERT INTO EmbarcacionesEstados")
            .AppendFormat("      ({0}", EmbarcacionEstado.Columnas.IdEmbarcacion.ToString)
            .AppendFormat("      ,{0}", EmbarcacionEstado.Columnas.Fecha.ToString)
            .AppendFormat("      ,{0}", EmbarcacionEstado.Columnas.Estado.ToString)
            .AppendFormat("      ,{0}", EmbarcacionEstado.Columnas.Situacion.ToString)
            .AppendFormat("      ,{0}", EmbarcacionEstado.Columnas.IdUsuario.ToString)
            .Append("           )")
            .Append("     VALUES")
            .AppendFormat("           ({0}", EmbEst.IdEmbarcacion)
            .AppendFormat("           ,'{0}'", EmbEst.Fecha.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("           ,'{0}'", EscaparTexto(EmbEst.Estado))
            .AppendFormat("           ,'{0}'", EscaparTexto(EmbEst.Situacion))
            .AppendFormat("           ,'{0}'", EscaparTexto(EmbEst.IdUsuario))
            .Append("           )")
        End With

        ' History rows are not passed to Sincroniza_I.
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Removes the whole state history of the boat.
    ''' </summary>
    Public Sub BorrarEmbarcacionEstados(ByVal IdEmbarcacion As Int64)
        Dim stb As New StringBuilder

        With stb
            .AppendLine("DELETE EmbarcacionesEstados ")
            .AppendLine(" WHERE " & EmbarcacionEstado.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With

        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Removes every recepcion of the boat.
    ''' </summary>
    Public Sub BorrarRecepcion(ByVal IdEmbarcacion As Int64)
        Dim stb As New StringBuilder

        With stb
            ' Every recepcion of the boat goes. Afterwards GetRecepcionPorEmbarcacion returns no
            ' row for it.
            .AppendLine("DELETE Recepciones ")
            .AppendLine(" WHERE " & Recepcion.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With

        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Removes every retiro of the boat.
    ''' </summary>
    Public Sub BorrarRetiro(ByVal IdEmbarcacion As Int64)
        Dim stb As New StringBuilder

        With stb
            .AppendLine("DELETE Retiros ")
            .AppendLine(" WHERE " & Retiro.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With

        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Writes no EmbarcacionesEstados row, unlike ActualizarEstado.
    ''' </summary>
    Public Sub ActualizarSituacion(ByVal IdEmbarcacion As Int64, ByVal Situacion As String)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE Embarcaciones SET " & Embarcacion.Columnas.Situacion.ToString & " = '" & EscaparTexto(Situacion) & "'")
            ' An id with no boat matches no row, so the UPDATE changes nothing.
            .AppendLine(" WHERE " & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Sets Estado, then records the change in EmbarcacionesEstados with the local machine clock
    ''' and the current user's name. ActualizarSituacion writes no such row.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal IdEmbarcacion As Int64, ByVal Estado As String)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE Embarcaciones SET " & Embarcacion.Columnas.Estado.ToString & " = '" & EscaparTexto(Estado) & "'")
            .AppendLine(" WHERE " & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With
        ' The UPDATE runs first, so the boat row already holds the new Estado when it is read back
        ' below.
        Me.Execute(stb)

        ' The history row takes Situacion from the boat as read again here. Embarcaciones_G1 goes
        ' through the INNER JOINs of SelectTexto. If it returns no row, Rows(0) throws after the
        ' UPDATE above has already run, and no history row is written.
        Dim dtEmb As DataTable
        dtEmb = Embarcaciones_G1(IdEmbarcacion)

        Dim oEmbEst As New EmbarcacionEstado
        With oEmbEst
            .IdEmbarcacion = IdEmbarcacion
            .Fecha = Date.Now
            .Estado = Estado
            .Situacion = dtEmb.Rows(0)("Situacion").ToString
            .IdUsuario = Usuario.Actual.Nombre
        End With
        ' The history insert is a separate statement. If it fails, the Estado change made above
        ' stays in place.
        Me.InsertarEmbarcacionEstados(oEmbEst)
    End Sub

    ''' <summary>
    ''' CampoFecha is a column name and is bracket-quoted. A Fecha equal to Nothing writes NULL.
    ''' </summary>
    Public Sub ActualizarFecha(ByVal IdEmbarcacion As Int64, ByVal CampoFecha As String, ByVal Fecha As DateTime)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE Embarcaciones")
            If Fecha <> Nothing Then
                ' With CampoFecha "FechaRetiro" and a date, the line reads SET [FechaRetiro] =
                ' 'yyyyMMdd HH:mm:ss' with the formatted value, seconds included.
                .AppendLine(" SET " & CitarIdentificador(CampoFecha) & " = '" & Fecha.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" SET " & CitarIdentificador(CampoFecha) & " = NULL")
            End If
            .AppendLine(" WHERE " & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
        End With
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' An IdCama of zero or less writes NULL. Nothing here checks whether another boat holds the
    ''' cama; GetAsignacionDeCama returns that count.
    ''' </summary>
    Public Sub ActualizarCama(ByVal IdEmbarcacion As Int64, ByVal IdCama As Int64)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE Embarcaciones")
            If IdCama > 0 Then
                .AppendLine("  SET IdCama = " & IdCama.ToString)
            Else
                .AppendLine("  SET IdCama = NULL")
            End If
            .AppendLine(" WHERE IdEmbarcacion = " & IdEmbarcacion.ToString)
        End With
        ' A cama change is not passed to Sincroniza_I, unlike Embarcaciones_U, which also writes
        ' IdCama.
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' IdRecepcion is taken from the entity as given. Append adds no line breaks, so each fragment
    ''' begins with spaces to keep tokens apart. IdUsuario and IdCliente are written as quoted text.
    ''' </summary>
    Public Sub GrabarRecepcion(ByVal res As Recepcion)
        Dim stb As New StringBuilder
        With stb
            .Append("INSERT INTO Recepciones")
            .AppendFormat("      ({0}", Recepcion.Columnas.IdRecepcion.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.IdEmbarcacion.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Rayones.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Parabrisas.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.CortaCorriente.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Propela.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Botazos.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Lonas.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Otros.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.Fecha.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.IdUsuario.ToString)
            .AppendFormat("      ,{0}", Recepcion.Columnas.IdCliente.ToString)
            .Append("           )")
            .Append("     VALUES")
            ' IdRecepcion is written as the entity holds it, so the caller has to supply an id not
            ' yet used. GetCodigoMaximo with IdRecepcion and Recepciones gives the highest one
            ' stored.
            .AppendFormat("           ({0}", res.IdRecepcion)
            .AppendFormat("           ,{0}", res.Embarcacion.IdEmbarcacion)
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Rayones))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Parabrisas))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.CortaCorriente))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Propela))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Botazos))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Lonas))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Otros))
            ' The recepcion date keeps its time to the second, which GetRecepcionPorEmbarcacion
            ' then uses to pick the latest.
            .AppendFormat("           ,'{0}'", res.Fecha.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.IdUsuario))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.IdCliente))
            .Append("           )")
        End With

        ' The recepcion is stored only locally and not passed to Sincroniza_I.
        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Same layout as GrabarRecepcion, plus Tipo and idMotivoRetiro, which are also written as
    ''' quoted text.
    ''' </summary>
    Public Sub GrabarRetiro(ByVal res As Retiro)
        Dim stb As New StringBuilder
        With stb
            .Append("INSERT INTO Retiros")
            .AppendFormat("      ({0}", Retiro.Columnas.IdRetiro.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.IdEmbarcacion.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Rayones.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Parabrisas.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.CortaCorriente.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Propela.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Botazos.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Lonas.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Otros.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Fecha.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.IdUsuario.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.Tipo.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.idMotivoRetiro.ToString)
            .AppendFormat("      ,{0}", Retiro.Columnas.IdCliente.ToString)
            .Append("           )")
            .Append("     VALUES")
            .AppendFormat("           ({0}", res.IdRetiro)
            .AppendFormat("           ,{0}", res.Embarcacion.IdEmbarcacion)
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Rayones))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Parabrisas))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.CortaCorriente))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Propela))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Botazos))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Lonas))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Otros))
            .AppendFormat("           ,'{0}'", res.Fecha.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.IdUsuario))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.Tipo))
            ' The motivo is stored with its id. GetRecepcionesYRetiros later joins MotivosRetiros
            ' on it to show NombreMotivoRetiro.
            .AppendFormat("           ,'{0}'", EscaparTexto(res.idMotivoRetiro))
            .AppendFormat("           ,'{0}'", EscaparTexto(res.IdCliente))
            .Append("           )")
        End With

        Me.Execute(stb)
    End Sub

    ''' <summary>
    ''' Campo and Tabla go into the statement as written and must be plain identifiers. An empty
    ''' table gives MAX = NULL, returned as 0. CodigoMaximoColumnAlias is the column read back and
    ''' has to equal the alias Maximo written above.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal Campo As String, ByVal Tabla As String) As Int64
        Dim stb As New StringBuilder
        With stb
            ' Campo and Tabla are pasted in without quoting. A call with "IdRecepcion" and
            ' "Recepciones" gives SELECT MAX(IdRecepcion) AS Maximo FROM Recepciones.
            .Append("SELECT MAX(" & Campo & ") AS Maximo ")
            .Append(" FROM " & Tabla)
        End With

        Dim dt As DataTable
        ' This calls _da.GetDataTable directly rather than the GetDataTable inherited by the
        ' class.
        dt = _da.GetDataTable(stb.ToString)

        Dim oMaximo As Int64 = 0

        If dt.Rows.Count > 0 Then
            ' An empty ToString means the MAX was NULL, so the result stays 0. A maximum that
            ' isn't an integer makes Int64.Parse throw.
            If Not String.IsNullOrEmpty(dt.Rows(0)(CodigoMaximoColumnAlias).ToString) Then
                oMaximo = Int64.Parse(dt.Rows(0)(CodigoMaximoColumnAlias).ToString)
            Else
                oMaximo = 0
            End If
        End If

        Return oMaximo
    End Function

    ''' <summary>
    ''' Latest recepcion of the boat by Fecha. Two rows with the same Fecha give either one.
    ''' </summary>
    Public Function GetRecepcionPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT TOP (1) " & Recepcion.Columnas.IdRecepcion.ToString)
            .AppendLine("      ," & Recepcion.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Rayones.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Parabrisas.ToString)
            .AppendLine("      ," & Recepcion.Columnas.CortaCorriente.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Propela.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Botazos.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Lonas.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Otros.ToString)
            .AppendLine("      ," & Recepcion.Columnas.Fecha.ToString)
            .AppendLine("      ," & Recepcion.Columnas.IdUsuario.ToString)
            .AppendLine("      ," & Recepcion.Columnas.IdCliente.ToString)
            .AppendLine("  FROM Recepciones")
            .AppendLine(" WHERE IdEmbarcacion = " & idEmbarcacion.ToString)
            .AppendLine(" ORDER BY " & Recepcion.Columnas.Fecha.ToString & " DESC")
        End With

        ' A boat with no recepcion gives an empty table, not an error.
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Latest retiro of the boat by Fecha. Two rows with the same Fecha give either one.
    ''' </summary>
    Public Function GetRetiroPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT TOP (1) " & Retiro.Columnas.IdRetiro.ToString)
            .AppendLine("      ," & Retiro.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ," & Retiro.Columnas.Rayones.ToString)
            .AppendLine("      ," & Retiro.Columnas.Parabrisas.ToString)
            .AppendLine("      ," & Retiro.Columnas.CortaCorriente.ToString)
            .AppendLine("      ," & Retiro.Columnas.Propela.ToString)
            .AppendLine("      ," & Retiro.Columnas.Botazos.ToString)
            .AppendLine("      ," & Retiro.Columnas.Lonas.ToString)
            .AppendLine("      ," & Retiro.Columnas.Otros.ToString)
            .AppendLine("      ," & Retiro.Columnas.Fecha.ToString)
            .AppendLine("      ," & Retiro.Columnas.IdUsuario.ToString)
            .AppendLine("      ," & Retiro.Columnas.Tipo.ToString)
            .AppendLine("      ," & Retiro.Columnas.idMotivoRetiro.ToString)
            .AppendLine("      ," & Retiro.Columnas.IdCliente.ToString)
            .AppendLine("  FROM Retiros")
            .AppendLine(" WHERE IdEmbarcacion = " & idEmbarcacion.ToString)
            .AppendLine(" ORDER BY " & Retiro.Columnas.Fecha.ToString & " DESC")
        End With

        ' As with recepciones, no retiro means an empty table, and Fecha decides which row counts
        ' as the latest.
        Return GetDataTable(stb.ToString)
    End Function


#End Region

#Region "Informes"

    ''' <summary>
    ''' One row per motor of each boat, all motors included. A boat without motors appears once with
    ''' NULL motor columns.
    ''' </summary>
    Public Function GetTodosLosMotoresEmbarcaciones(ByVal buscar As Buscar) As DataTable
        Dim stb As New StringBuilder

        With stb
            .AppendLine("SELECT E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,E.IdCama")
            .AppendLine("      ,Ca.CodigoCama")
            .AppendLine("      ,N.NombreNave")
            .AppendLine("      ,E.IdMarcaEmbarcacion")
            .AppendLine("      ,ME.NombreMarcaEmbarcacion")
            .AppendLine("      ,E.IdModeloEmbarcacion")
            .AppendLine("      ,MOE.NombreModeloEmbarcacion")
            .AppendLine("      ,E.Color")
            .AppendLine("      ,E.Anio")
            .AppendLine("      ,E.Eslora")
            .AppendLine("      ,E.Manga")
            .AppendLine("      ,E.Puntal")
            .AppendLine("      ,E.AlturaTotal")
            .AppendLine("      ,E.ImporteAdicionalEslora")
            .AppendLine("      ,E.ImporteAdicionalAlturaTotal")
            .AppendLine("      ,E.ImporteAsegurado")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescAlquiler")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,E.NumeroSerieCasco")
            .AppendLine("      ,E.Observacion")
            .AppendLine("      ,E.EnMantenimiento")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.KilosEnSeco")
            .AppendLine("      ,E.Situacion")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.FechaRetiro")
            .AppendLine("      ,E.Estado")
            .AppendLine("      ,EM.IdMotor")
            .AppendLine("      ,EM.IdMarcaMotor")
            .AppendLine("      ,MM.NombreMarcaMotor")
            .AppendLine("      ,EM.PotenciaMotor")
            .AppendLine("      ,EM.NumeroSerieMotor")
            .AppendLine("      ,E.FechaAlta")
            .AppendLine("      ,E.Activo")

            .AppendLine("           ,C.CodigoCliente")
            .AppendLine("           ,C.NombreCliente")
            .AppendLine("           ,C.Telefono")
            .AppendLine("           ,C.Celular")
            .AppendLine("           ,C.CorreoElectronico")
            .AppendLine("           ,CAT.NombreCategoria")

            .AppendLine("  FROM Embarcaciones E")
            ' The category is the only INNER JOIN, so only a boat with an unknown category is left
            ' out of this report.
            .AppendLine("  INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' Motors are joined without the Principal condition. This is what gives one row per
            ' motor rather than one per boat.
            .AppendLine("  LEFT JOIN EmbarcacionesMotores EM ON E.IdEmbarcacion = EM.IdEmbarcacion")
            .AppendLine("  LEFT JOIN MarcasMotores MM ON MM.IdMarcaMotor = EM.IdMarcaMotor")
            ' Brand and model use LEFT JOINs here, so a boat missing either still appears with
            ' NULL names, unlike in SelectTexto.
            .AppendLine("  LEFT JOIN MarcasEmbarcaciones ME ON ME.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion")
            ' Models are matched on brand and model together here, while SelectTexto matches on
            ' model alone.
            .AppendLine("  LEFT JOIN ModelosEmbarcaciones MOE ON MOE.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion AND MOE.IdModeloEmbarcacion = E.IdModeloEmbarcacion")
            .AppendLine("	LEFT OUTER JOIN Camas Ca ON E.IdCama = Ca.IdCama")
            .AppendLine("	LEFT OUTER JOIN Naves N ON Ca.IdNave = N.IdNave")
            .AppendLine(" 	LEFT OUTER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion AND EC.ResponsableCargos = 'True'")
            .AppendLine("  LEFT OUTER JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            .AppendLine("  LEFT OUTER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
        End With

        Dim alias_tabla As String = "E"
        If Not IsNothing(buscar) Then
            ' buscar.Columna is compared by its ToString text. A search on NombreNave sends the
            ' filter to N and tests N.[NombreNave].
            Select Case buscar.Columna.ToString
                Case "NombreMarcaEmbarcacion"
                    alias_tabla = "ME"
                Case "NombreModeloEmbarcacion"
                    alias_tabla = "MOE"
                Case "IdMotor", "IdMarcaMotor", "PotenciaMotor", "NumeroSerieMotor"
                    alias_tabla = "EM"
                Case "NombreMarcaMotor"
                    alias_tabla = "MM"
                Case "NombreNave"
                    alias_tabla = "N"
            End Select
            ' Column names not listed above are looked up on E.
            stb.AppendFormat(" WHERE ({0}.{1} like '%{2}%')", alias_tabla, CitarIdentificador(buscar.Columna.ToString), EscaparTexto(buscar.Valor)).AppendLine
        End If
        ' ORDER BY is appended whether or not a filter was added, so it always closes the
        ' statement.
        stb.AppendLine(" ORDER BY E.NombreEmbarcacion")
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' One row per motor, not only the principal one. A boat without motors appears once with NULL
    ''' motor columns.
    ''' </summary>
    Public Function GetTodosLosMotoresEmbarcacionesGerencia(ByVal buscar As Buscar) As DataTable
        Dim stb As New StringBuilder

        With stb
            .AppendLine("SELECT E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,ME.NombreMarcaEmbarcacion")
            .AppendLine("      ,MOE.NombreModeloEmbarcacion")
            .AppendLine("      ,E.Anio")
            .AppendLine("      ,EM.IdMotor")
            .AppendLine("      ,MM.NombreMarcaMotor")
            ' TiposMotores is a LEFT JOIN, so a motor whose type has no row shows NULL
            ' NombreTipoMotor.
            .AppendLine("      ,TM.NombreTipoMotor")
            .AppendLine("      ,EM.PotenciaMotor")
            ' EM.Anio is renamed AnioMotor to keep it apart from the boat's own Anio in the same
            ' row.
            .AppendLine("      ,EM.Anio as AnioMotor")
            .AppendLine("      ,EM.Principal")

            .AppendLine("      ,E.ValorTotalEnDolares")

            .AppendLine("           ,C.CodigoCliente")
            .AppendLine("           ,C.NombreCliente")
            .AppendLine("           ,C.Telefono")
            .AppendLine("           ,C.Celular")
            .AppendLine("           ,C.CorreoElectronico")

            ' Names of all 'A' clients of the boat joined by ';' with a trailing one, as "A;B;".
            ' FOR XML PATH writes &, < and > in names as XML entities. A boat with no such client
            ' gets NULL.
            .AppendLine("  ,(SELECT NombreCliente + ';'")
            .AppendLine("  FROM     EmbarcacionesClientes EC")
            .AppendLine("  INNER JOIN Clientes C on EC.IdCliente = C.IdCliente")
            ' Inside the subquery, EC and C name the subquery's own tables. E.IdEmbarcacion ties
            ' it to the boat of the outer row.
            .AppendFormatLine("  WHERE EC.Tipo = 'A' AND EC.IdEmbarcacion = E.IdEmbarcacion")
            .AppendLine("  FOR XML PATH('')) 'Autorizados' ")

            .AppendLine("  FROM Embarcaciones E")
            .AppendLine("  INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' All motors are joined, so the Autorizados value is repeated on each motor row of the
            ' same boat.
            .AppendLine("  LEFT JOIN EmbarcacionesMotores EM ON E.IdEmbarcacion = EM.IdEmbarcacion")
            .AppendLine("  LEFT JOIN TiposMotores TM ON EM.IdTipoMotor = TM.IdTipoMotor")
            .AppendLine("  LEFT OUTER JOIN Camas Ca ON E.IdCama = Ca.IdCama")
            .AppendLine("  LEFT OUTER JOIN Naves N ON Ca.IdNave = N.IdNave")
            .AppendLine("  LEFT JOIN MarcasMotores MM ON MM.IdMarcaMotor = EM.IdMarcaMotor")
            .AppendLine("  LEFT JOIN MarcasEmbarcaciones ME ON ME.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion")
            .AppendLine("  LEFT JOIN ModelosEmbarcaciones MOE ON MOE.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion AND MOE.IdModeloEmbarcacion = E.IdModeloEmbarcacion")
            .AppendLine(" 	LEFT OUTER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion AND EC.ResponsableCargos = 'True'")
            .AppendLine("  LEFT OUTER JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            .AppendLine("  LEFT OUTER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
        End With

        If buscar IsNot Nothing Then
            ' columna gets both the alias and the name here. This lets a suffixed name map to a
            ' column with a different name.
            Dim columna As String
            Select Case buscar.Columna.ToString
                Case "NombreMarcaEmbarcacion"
                    columna = "ME." & CitarIdentificador(buscar.Columna.ToString)
                Case "NombreModeloEmbarcacion"
                    columna = "MOE." & CitarIdentificador(buscar.Columna.ToString)
                Case "IdMotor", "IdMarcaMotor", "PotenciaMotor", "NumeroSerieMotor"
                    columna = "EM." & CitarIdentificador(buscar.Columna.ToString)
                Case "NombreMarcaMotor"
                    columna = "MM." & CitarIdentificador(buscar.Columna.ToString)
                Case "NombreTipoMotor"
                    columna = "TM." & CitarIdentificador(buscar.Columna.ToString)
                Case "NombreNave"
                    columna = "N." & CitarIdentificador(buscar.Columna.ToString)
                Case Else
                    ' Names with a suffix, as NombreMarcaMotor_2, map to the single underlying
                    ' column, so the filter keeps the motor rows whose value matches.
                    If buscar.Columna.StartsWith("NombreMarcaMotor_") Then
                        ' With NombreMarcaMotor_2 and "yam" the filter is (MM.NombreMarcaMotor
                        ' like '%yam%'). It keeps the motor rows in any position whose brand
                        ' matches.
                        columna = "MM.NombreMarcaMotor"
                    ElseIf buscar.Columna.StartsWith("NombreTipoMotor_") Then
                        columna = "TM.NombreTipoMotor"
                    ElseIf buscar.Columna.StartsWith("PotenciaMotor_") Then
                        columna = "EM.PotenciaMotor"
                    ElseIf buscar.Columna.StartsWith("AnioMotor_") Then
                        columna = "EM.Anio"
                    Else
                        columna = "E." & CitarIdentificador(buscar.Columna.ToString)
                    End If

            End Select
            ' The value is escaped for quotes only and wrapped in %, so it may match anywhere in
            ' the chosen column.
            stb.AppendFormatLine(" WHERE ({0} like '%{1}%')", columna, EscaparTexto(buscar.Valor))
        End If
        stb.AppendLine(" ORDER BY E.NombreEmbarcacion")
        Return GetDataTable(stb)
    End Function

#End Region

#Region "REQ0016: Multiples Embarcaciones por Cliente"

    ''' <summary>
    ''' Highest number of EmbarcacionesClientes rows held by any one client, after the optional
    ''' filter. One client linked to 3 boats and another to 1 gives 3. No rows, or a NULL result,
    ''' returns 1, so the result is never below 1.
    ''' </summary>
    Public Function GetMaximaCantidadDeEmbarcaciones(buscar As Buscar) As Int32

        Dim stb As New StringBuilder
        With stb
            ' Append adds no line breaks, so every fragment begins with a space to keep the
            ' single-line statement valid.
            .Append(" SELECT MAX(Tab.cant) Cant FROM")
            .Append(" (")
            .Append(" SELECT Count(EC.IdCliente) cant")
            ' Starting from EmbarcacionesClientes means clients with no boat form no group and
            ' can't raise the maximum.
            .Append(" FROM EmbarcacionesClientes EC ")
            ' These LEFT JOINs exist so the optional filter can reach client, boat and lookup
            ' columns. Rows are still one per link as long as each lookup id matches at most one
            ' row.
            .Append(" LEFT JOIN Clientes C                ON EC.IdCliente = C.idCliente")
            .Append(" LEFT JOIN Embarcaciones E           ON E.IdEmbarcacion = EC.IdEmbarcacion ")
            .Append(" LEFT JOIN Categorias Cat            ON C.idCategoria = Cat.idCategoria  ")
            .Append(" LEFT JOIN CategoriasFiscales CF     ON C.idCategoriaFiscal = CF.idCategoriaFiscal  ")
            .Append(" LEFT JOIN TiposSociedades TS        ON C.idTipoSociedad = TS.idTipoSociedad  ")
            .Append(" LEFT JOIN Localidades L             ON C.idLocalidad = L.idLocalidad  ")
            .Append(" LEFT JOIN EstadosCiviles ECiv       ON C.idEstadoCivil = ECiv.idEstadoCivil  ")
            .Append(" LEFT JOIN Nacionalidades NC         ON C.idNacionalidad = NC.idNacionalidad  ")
            .Append(" LEFT JOIN TiposTimoneles TT         ON C.idTipoTimonel = TT.idTipoTimonel   ")

            ' Column names not listed below are looked up on C, the client table.
            Dim alias_tabla As String = "C"
            If Not IsNothing(buscar) Then
                Select Case buscar.Columna.ToString
                    ' Tipo is a column of the link itself, so a filter on Tipo "T" counts only
                    ' each client's titular links.
                    Case "Tipo"
                        alias_tabla = "EC"
                    Case "CodigoEmbarcacion",
                         "NombreEmbarcacion"
                        alias_tabla = "E"

                    Case "NombreCategoria"
                        alias_tabla = "Cat"

                    Case "NombreCategoriaFiscal"
                        alias_tabla = "CF"
                    Case "NombreTipoSociedad"
                        alias_tabla = "TS"

                    Case "idLocalidad",
                         "NombreLocalidad"
                        alias_tabla = "L"

                    Case "NombreEstadoCivil"
                        alias_tabla = "ECiv"
                    Case "NombreNacionalidad"
                        alias_tabla = "NC"
                    Case "NombreTipoTimonel"
                        alias_tabla = "TT"
                End Select

                ' The filter narrows the rows before they are counted per client.
                .AppendFormat(" WHERE ({0}.{1} like '%{2}%')", alias_tabla, CitarIdentificador(buscar.Columna.ToString), EscaparTexto(buscar.Valor))
            End If

            ' Grouping is by EC.IdCliente, so links whose client row is missing still group under
            ' their id.
            .Append(" GROUP BY EC.IdCliente")

            .Append(" ) ")
            .Append(" TAB ")
        End With


        Dim dt As DataTable
        dt = GetDataTable(stb.ToString)

        If dt.Rows.Count > 0 Then
            ' MAX over no groups gives one row holding NULL. ToString turns it into an empty
            ' string, and the method returns 1.
            If String.IsNullOrEmpty(dt.Rows(0)("Cant").ToString) Then
                Return 1
            Else
                Return Integer.Parse(dt.Rows(0)("Cant").ToString)
            End If
        Else
            Return 1
        End If

    End Function

#End Region

#Region "Motores por Embarcación"

    ''' <summary>
    ''' Highest number of motors on any one boat after the optional filter. Like the client count,
    ''' it returns 1 when nothing is found.
    ''' </summary>
    Public Function GetMaximaCantidadDeMotores(Optional buscar As Buscar = Nothing) As Int32
        Dim strSQL As New System.Text.StringBuilder
        With strSQL
            .Append(" SELECT MAX(TAB.cant) Cant ")
            .Append(" FROM (")
            ' Counts motor rows per boat. Since GrabarMotores numbers IdMotor 1 to n, a boat with
            ' three motors counts 3.
            .Append(" 	SELECT COUNT(EM.IdMotor) cant ")
            .Append(" 	FROM EmbarcacionesMotores EM ")
            ' Starting from EmbarcacionesMotores means a boat with no motor forms no group.
            .Append(" 	LEFT JOIN Embarcaciones E ON ")
            .Append("          EM.IdEmbarcacion = E.idEmbarcacion")

            .Append("  LEFT JOIN MarcasMotores MM")
            .Append("	ON MM.IdMarcaMotor = EM.IdMarcaMotor")
            .Append("  LEFT JOIN MarcasEmbarcaciones ME")
            .Append("	ON ME.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion")
            .Append("  LEFT JOIN ModelosEmbarcaciones MOE")
            .Append("	ON MOE.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion AND")
            .Append("		MOE.IdModeloEmbarcacion = E.IdModeloEmbarcacion")

            ' Without buscar no WHERE is added, and every boat with motors takes part in the
            ' maximum.
            If Not IsNothing(buscar) Then
                Dim alias_tabla As String = "E"
                Select Case buscar.Columna.ToString
                    Case "NombreMarcaEmbarcacion"
                        alias_tabla = "ME"
                    Case "NombreModeloEmbarcacion"
                        alias_tabla = "MOE"
                    Case "IdMotor", "IdMarcaMotor", "PotenciaMotor", "NumeroSerieMotor"
                        alias_tabla = "EM"
                    Case "NombreMarcaMotor"
                        alias_tabla = "MM"
                End Select
                ' A filter on NombreModeloEmbarcacion uses MOE, matched on brand and model
                ' together, as in GetTodosLosMotoresEmbarcaciones.
                .AppendFormat(" WHERE ({0}.{1} like '%{2}%')", alias_tabla, CitarIdentificador(buscar.Columna.ToString), EscaparTexto(buscar.Valor))
            End If

            .Append(" 	GROUP BY EM.IdEmbarcacion")
            .Append(" ) TAB")
        End With

        Dim dt As DataTable
        dt = GetDataTable(strSQL.ToString)
        If dt.Rows.Count > 0 Then
            If String.IsNullOrEmpty(dt.Rows(0)("Cant").ToString) Then
                Return 1
            Else
                Return Integer.Parse(dt.Rows(0)("Cant").ToString)
            End If
        Else
            Return 1
        End If

    End Function

#End Region

#Region "REQ0048: Modificación del tamaño de las fotos"


    ''' <summary>
    ''' The key is trimmed and upper-cased before lookup. A missing row returns porDefecto. A NULL
    ''' or non-numeric ValorParametro makes CInt throw. Only the first row is read.
    ''' </summary>
    Public Function GetParametrosFoto(ByVal idParametro As String, ByVal porDefecto As Integer) As Integer
        Dim stb As New StringBuilder
        With stb
            .Append("SELECT ValorParametro ")
            .Append(" FROM Parametros")
            ' ToUpper and Trim turn " fotoguardadoancho " into FOTOGUARDADOANCHO before the
            ' lookup. A Nothing idParametro throws here, before any query runs.
            .AppendFormat(" WHERE IdParametro = '{0}'", EscaparTexto(idParametro.ToUpper.Trim))
        End With

        Dim dt As DataTable
        dt = GetDataTable(stb.ToString)
        If dt.Rows.Count > 0 Then
            ' CInt turns a stored "85" into 85.
            Return CInt(dt.Rows(0)("ValorParametro"))
        Else
            Return porDefecto
        End If
    End Function

    ''' <summary>
    ''' These keys are the ones GrabarFoto reads.
    ''' </summary>
    Public Function GetParametrosFoto() As Dictionary(Of String, Integer)
        ' Defaults apply key by key. A Parametros table holding only FOTOGUARDADOANCHO gives that
        ' width together with the default height of 600 and the default quality of 70.
        Return New Dictionary(Of String, Integer) From {
                                                {"PORCENTAJECALIDADFOTO", Me.GetParametrosFoto("PORCENTAJECALIDADFOTO", 70)},
                                                {"FOTOGUARDADOANCHO", Me.GetParametrosFoto("FOTOGUARDADOANCHO", 800)},
                                                {"FOTOGUARDADOALTO", Me.GetParametrosFoto("FOTOGUARDADOALTO", 600)}
                                               }
    End Function

#End Region

#Region "REQ0091: Situación de la Embarcación en Grilla General"

    ''' <summary>
    ''' Sums CantidadAccionesRequeridas for the category of the boat's cama. A boat with no cama, or
    ''' a cama with no matching category, yields no joined row and returns 0.
    ''' </summary>
    Public Function GetAccionesUtilizadas(ByVal IdEmbarcacion As Int64) As Integer
        Dim stb As New StringBuilder
        With stb
            ' Both joins are INNER JOINs, so a boat with no cama, or a cama whose category has no
            ' row, contributes no row to the SUM.
            .AppendLine("SELECT SUM(CCa.CantidadAccionesRequeridas) AS Cantidad")
            .AppendLine("  FROM Embarcaciones E")
            .AppendLine("  INNER JOIN Camas Ca ON Ca.IdCama = E.IdCama")
            .AppendLine("  INNER JOIN CategoriasCamas CCa ON CCa.IdCategoriaCama = Ca.IdCategoriaCama")
            .AppendLine(" WHERE E.IdEmbarcacion = " & IdEmbarcacion.ToString)
        End With

        Dim cantidad As Integer = 0
        Dim tabla = GetDataTable(stb.ToString)
        If tabla.Rows.Count > 0 Then
            ' SUM over no rows returns a single NULL, which reaches here as an empty string, so
            ' cantidad stays 0.
            If Not String.IsNullOrEmpty(tabla.Rows(0)("Cantidad").ToString) Then
                cantidad = Integer.Parse(tabla.Rows(0)("Cantidad").ToString)
            End If
        End If

        Return cantidad
    End Function

#End Region

#Region "BUG: Consulta tambien codigos anulados"

    ''' <summary>
    ''' Cama codes held by more than one boat. Grouping is by CodigoCama, so two camas sharing a
    ''' code count together. Boats whose IdCama has no Camas row group under a NULL code.
    ''' </summary>
    Public Function GetCamasAsignadasMultiples() As DataTable
        Dim stb As New StringBuilder
        With stb
            ' COUNT(E.IdCama) counts boats, since the WHERE already removed every NULL IdCama.
            .AppendLine("SELECT K.CodigoCama, COUNT(E.IdCama) AS Asignaciones")
            .AppendLine("  FROM Embarcaciones E")
            .AppendLine("   LEFT JOIN Camas K ON E.IdCama = K.IdCama")
            .AppendLine(" WHERE E.IdCama IS NOT NULL")
            .AppendLine(" GROUP BY K.CodigoCama")
            ' A cama code held by three boats gives a row with Asignaciones 3. A code held by a
            ' single boat is left out.
            .AppendLine("  HAVING COUNT(E.IdCama) > 1")
        End With

        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Number of boats on that cama: 0 means free, more than 1 means shared.
    ''' </summary>
    Public Function GetAsignacionDeCama(ByVal IdCama As Int64) As Integer
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT COUNT(E.IdCama) AS Cantidad")
            .AppendLine("  FROM Embarcaciones E")
            ' Boats without a cama hold NULL, which never equals a value, so they are never
            ' counted for any IdCama.
            .AppendLine(" WHERE E.IdCama = " & IdCama.ToString)
        End With

        Dim cantidad As Integer = 0
        Dim tabla = GetDataTable(stb.ToString)
        If tabla.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(tabla.Rows(0)("Cantidad").ToString) Then
                cantidad = Integer.Parse(tabla.Rows(0)("Cantidad").ToString)
            End If
        End If

        Return cantidad
    End Function

#End Region

#Region "REQ0114: Consulta Vencimientos por Embarcación"

    ''' <summary>
    ''' Rows(0) is read without a row check, so an id with no boat throws. A NULL FechaRecepcion
    ''' comes back as Nothing (DateTime.MinValue).
    ''' </summary>
    Public Function GetFechaRecepcion(ByVal idEmbarcacion As Long) As Date
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT FechaRecepcion")
            .AppendLine("  FROM Embarcaciones E")
            .AppendFormat(" WHERE E.IdEmbarcacion = {0}", idEmbarcacion)
        End With
        Dim tabla = GetDataTable(stb.ToString)
        Dim fecha As Date
        ' The value is turned into text with the current culture and parsed back with the same
        ' culture.
        If Not String.IsNullOrEmpty(tabla.Rows(0)("FechaRecepcion").ToString) Then
            fecha = Date.Parse(tabla.Rows(0)("FechaRecepcion").ToString)
        Else
            fecha = Nothing
        End If

        Return fecha
    End Function

#End Region

#Region "BUG: Validación en caso de que no busque códigos inexistentes"

    ''' <summary>
    ''' Boats marked ENGUARDERIA that have no FechaRecepcion.
    ''' </summary>
    Public Function GetEmbarcacionesConInconsistenciaEnFechaRecepcion() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT E.CodigoEmbarcacion AS Codigo, E.NombreEmbarcacion as Nombre, CE.NombreCategoriaEmbarcacion as Categoria")
            .AppendLine("     , E.Matricula, E.UtilizaCamaDeCortesia AS EnCortesia")
            .AppendLine("  FROM Embarcaciones E")
            ' The INNER JOIN leaves boats with an unknown category out of this check.
            .AppendLine(" INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' Situacion and FechaRecepcion carry no alias. They resolve to E only while
            ' CategoriasEmbarcaciones has no column of the same name.
            .AppendLine("  WHERE Situacion = 'ENGUARDERIA'")
            .AppendLine("    AND FechaRecepcion IS NULL")
            .AppendLine("  ORDER BY E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb)

    End Function

    ''' <summary>
    ''' Boats marked SALIDA that have no FechaRetiro.
    ''' </summary>
    Public Function GetEmbarcacionesConInconsistenciaEnFechaRetiro() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT E.CodigoEmbarcacion AS Codigo, E.NombreEmbarcacion as Nombre, CE.NombreCategoriaEmbarcacion as Categoria")
            .AppendLine("     , E.Matricula, E.UtilizaCamaDeCortesia AS EnCortesia")
            .AppendLine("  FROM Embarcaciones E")
            .AppendLine(" INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' Same check for exits: a boat in SALIDA with no FechaRetiro recorded.
            .AppendLine(" WHERE Situacion = 'SALIDA'")
            .AppendLine("   AND FechaRetiro IS NULL")
            .AppendLine(" ORDER BY E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb)
    End Function
#End Region

#Region "REQ0125: Informe Embarcaciones Sin Responsable de pago/cargos"

    ''' <summary>
    ''' Boats with no 'T' client marked ResponsableCargos. NOT IN returns no rows at all if the
    ''' subquery yields a NULL idembarcacion.
    ''' </summary>
    Public Function GetGetEmbarcacionesSinResponsableDeCargos() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT CodigoEmbarcacion AS Codigo, NombreEmbarcacion AS Nombre, Activo, Situacion, Estado")
            .AppendLine(" FROM Embarcaciones")
            ' A boat whose responsible links are all of Tipo 'A', or whose titular isn't marked
            ' ResponsableCargos, is still listed.
            .AppendLine(" WHERE idembarcacion NOT IN")
            .AppendLine(" (select idembarcacion from embarcacionesclientes")
            .AppendLine(" WHERE tipo='T' and responsablecargos='True')")
            ' Sorting by Situacion first groups boats of the same situation together, by name
            ' within each group.
            .AppendLine(" ORDER BY Situacion, NombreEmbarcacion")
        End With

        Return GetDataTable(stb)

    End Function
#End Region

#Region "AUDITORIA DE EMBARCACIONES"

    ''' <summary>
    ''' Audit rows from the start of fechaDesde to 23:59:59 of fechaHasta; the time of day in both
    ''' arguments is ignored. Modificado is a one-space column, the same on every row. The INNER
    ''' JOINs drop audit rows whose category, brand or model has no match.
    ''' </summary>
    Public Function GetAuditoriaEmbarcaciones(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder

        With stb
            .AppendLine("SELECT ' ' AS Modificado")
            .AppendLine("      ,AE.FechaAuditoria")
            .AppendLine("      ,AE.OperacionAuditoria")
            .AppendLine("      ,AE.UsuarioAuditoria")
            .AppendLine("      ,AE.CodigoEmbarcacion")
            .AppendLine("      ,AE.IdEmbarcacion")
            .AppendLine("      ,AE.NombreEmbarcacion")
            .AppendLine("      ,AE.IdCategoriaEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,AE.Matricula")
            .AppendLine("      ,AE.IdCama")
            .AppendLine("      ,Ca.CodigoCama")
            .AppendLine("      ,AE.IdMarcaEmbarcacion")
            .AppendLine("      ,MaE.NombreMarcaEmbarcacion")
            .AppendLine("      ,AE.IdModeloEmbarcacion")
            .AppendLine("      ,MoE.NombreModeloEmbarcacion")
            .AppendLine("      ,AE.Color")
            .AppendLine("      ,AE.Anio")
            .AppendLine("      ,AE.Eslora")
            .AppendLine("      ,AE.Manga")
            .AppendLine("      ,AE.Puntal")
            .AppendLine("      ,AE.AlturaTotal")
            .AppendLine("      ,ImporteAdicionalEslora")
            .AppendLine("      ,ImporteAdicionalAlturaTotal")
            .AppendLine("      ,AE.PorcDescExpensas")
            .AppendLine("      ,AE.PeriodoDesdeDescExpensas")
            .AppendLine("      ,AE.PeriodoHastaDescExpensas")
            .AppendLine("      ,AE.PorcDescAlquiler")
            .AppendLine("      ,AE.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,AE.PeriodoHastaDescAlquiler")
            .AppendLine("      ,AE.ImporteAlquiler")
            .AppendLine("      ,AE.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,AE.PeriodoHastaImpAlquiler")
            .AppendLine("      ,AE.PorcDescExtra")
            .AppendLine("      ,AE.PeriodoDesdeDescExtra")
            .AppendLine("      ,AE.PeriodoHastaDescExtra")
            .AppendLine("      ,AE.NumeroSerieCasco")
            .AppendLine("      ,AE.Observacion")
            .AppendLine("      ,AE.EnMantenimiento")
            .AppendLine("      ,AE.UtilizaCamaDeCortesia")
            .AppendLine("      ,AE.KilosEnSeco")
            .AppendLine("      ,AE.Situacion")
            .AppendLine("      ,AE.FechaRecepcion")
            .AppendLine("      ,AE.FechaRetiro")
            .AppendLine("      ,AE.Estado")
            .AppendLine("      ,AE.FechaAlta")
            .AppendLine("      ,AE.Activo")
            .AppendLine("           ,AE.FechaVtoMatricTramite")
            .AppendLine("           ,AE.DatosSeguro")
            .AppendLine("           ,AE.FechaVtoElemSeguridad")
            .AppendLine("      ,AE.BotadoRestringidoPrefectura")
            .AppendLine("  FROM AuditoriaEmbarcaciones AE")
            .AppendLine("  INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = AE.IdCategoriaEmbarcacion")
            .AppendLine("	INNER JOIN MarcasEmbarcaciones MaE ON AE.IdMarcaEmbarcacion = MaE.IdMarcaEmbarcacion")
            .AppendLine("	INNER JOIN ModelosEmbarcaciones MoE ON AE.IdModeloEmbarcacion = MoE.IdModeloEmbarcacion")
            .AppendLine("	LEFT OUTER JOIN Camas Ca ON AE.IdCama = Ca.IdCama")

            ' Whole days: from midnight of fechaDesde to 23:59:59 of fechaHasta.
            .AppendFormat("WHERE AE.FechaAuditoria >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            ' The upper bound is 23:59:59 of fechaHasta, so an audit at 23:59:59.5 that day falls
            ' outside.
            .AppendFormat("	 AND AE.FechaAuditoria <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))

            If idEmbarcacion > 0 Then .AppendLine("    AND AE.CodigoEmbarcacion = " & idEmbarcacion.ToString)

            ' Rows are ordered by boat and then by time, so each boat's changes read in sequence.
            .AppendLine("     ORDER BY AE.IdEmbarcacion, AE.FechaAuditoria")

        End With

        Return GetDataTable(stb)
    End Function

#End Region

#Region "REQ0124: INFORME ENTRADAS Y SALIDAS"

    ''' <summary>
    ''' Merges entries ('E', from Recepciones) and exits ('S', from Retiros) into one list. Both
    ''' SELECTs must keep the same column count and order for UNION ALL; entries carry NULL Tipo and
    ''' motivo. When a retiro type or motivo is given, entries are left out, since they have
    ''' neither. ORDER BY applies to the whole union.
    ''' </summary>
    Public Function GetRecepcionesYRetiros(ByVal Desde As Date, ByVal Hasta As Date, idCliente As Long, idEmbarcacion As Long, idTipoRetiro As String, idMotivoRetiro As Integer) As DataTable
        Dim stb As New StringBuilder
        With stb
            ' Entries are included only when the type is Nothing or empty and the motivo is
            ' exactly 0. A negative motivo therefore also leaves entries out, while adding no
            ' motivo filter to the exits below.
            If String.IsNullOrEmpty(idTipoRetiro) And idMotivoRetiro = 0 Then
                .AppendLine("SELECT  R." & Recepcion.Columnas.IdRecepcion.ToString & " AS IdEntradaSalida")
                .AppendLine("      , R." & Recepcion.Columnas.IdEmbarcacion.ToString)

                .AppendLine("      , R." & Recepcion.Columnas.Fecha.ToString)

                .AppendLine("      , R." & Recepcion.Columnas.IdUsuario.ToString)

                .AppendLine("      , R." & Recepcion.Columnas.Rayones.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.Parabrisas.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.CortaCorriente.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.Propela.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.Botazos.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.Lonas.ToString)
                .AppendLine("      , R." & Recepcion.Columnas.Otros.ToString)

                .AppendLine("      , 'E' AS Sentido ")
                ' These NULL placeholders match the exits' Tipo, IdMotivoRetiro and motivo name.
                ' UNION ALL takes its column names from the first SELECT, so with entries included
                ' the motivo name comes back as Motivo.
                .AppendLine("      , NULL AS Tipo")
                .AppendLine("      , NULL AS IdMotivoRetiro")
                .AppendLine("      , NULL AS Motivo")

                .AppendLine("      , C." & CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString)
                .AppendLine("      , E." & Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                .AppendLine("      , C." & CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)
                .AppendLine("      , E." & Embarcacion.Columnas.NombreEmbarcacion.ToString)

                .AppendLine(" FROM Recepciones R ")
                ' The LEFT JOINs keep an entry whose boat or client is missing. The client and
                ' boat filters below remove it when they are given.
                .AppendLine(" LEFT JOIN Embarcaciones E ON E.idEmbarcacion = R.idEmbarcacion ")
                .AppendLine(" LEFT JOIN Clientes C ON C.idCliente = R.idCliente ")

                .AppendLine(" WHERE " & Retiro.Columnas.Fecha.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                .AppendLine("   AND " & Retiro.Columnas.Fecha.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")

                If idCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = " & idCliente.ToString)
                If idEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)

                ' UNION ALL keeps both lists whole and doesn't remove identical rows.
                .AppendLine("UNION ALL")
            End If


            .AppendLine("SELECT  R." & Retiro.Columnas.IdRetiro.ToString & " AS IdEntradaSalida")
            .AppendLine("      , R." & Retiro.Columnas.IdEmbarcacion.ToString)

            .AppendLine("      , R." & Retiro.Columnas.Fecha.ToString)

            .AppendLine("      , R." & Retiro.Columnas.IdUsuario.ToString)

            .AppendLine("      , R." & Retiro.Columnas.Rayones.ToString)
            .AppendLine("      , R." & Retiro.Columnas.Parabrisas.ToString)
            .AppendLine("      , R." & Retiro.Columnas.CortaCorriente.ToString)
            .AppendLine("      , R." & Retiro.Columnas.Propela.ToString)
            .AppendLine("      , R." & Retiro.Columnas.Botazos.ToString)
            .AppendLine("      , R." & Retiro.Columnas.Lonas.ToString)
            .AppendLine("      , R." & Retiro.Columnas.Otros.ToString)

            .AppendLine("      , 'S' AS Sentido ")
            .AppendLine("      , R." & Retiro.Columnas.Tipo.ToString)
            .AppendLine("      , R." & Retiro.Columnas.idMotivoRetiro.ToString)
            .AppendLine("      , RM.NombreMotivoRetiro ")

            .AppendLine("      , C." & CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString)
            .AppendLine("      , E." & Embarcacion.Columnas.CodigoEmbarcacion.ToString)
            .AppendLine("      , C." & CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("      , E." & Embarcacion.Columnas.NombreEmbarcacion.ToString)

            .AppendLine(" FROM Retiros R ")
            ' MotivosRetiros is a LEFT JOIN, so an exit with no matching motivo shows NULL as the
            ' motivo name.
            .AppendLine(" LEFT JOIN MotivosRetiros RM ON RM.idMotivoRetiro = R.idMotivoRetiro ")
            .AppendLine(" LEFT JOIN Embarcaciones E ON E.idEmbarcacion = R.idEmbarcacion ")
            .AppendLine(" LEFT JOIN Clientes C ON C.idCliente = R.idCliente ")

            .AppendLine(" WHERE " & Retiro.Columnas.Fecha.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("   AND " & Retiro.Columnas.Fecha.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            ' AppendFormat leaves no line break, so the trailing space keeps the next AND apart
            ' from this condition.
            If Not String.IsNullOrEmpty(idTipoRetiro) Then .AppendFormat("   AND R.Tipo = '{0}' ", EscaparTexto(idTipoRetiro))
            If idMotivoRetiro > 0 Then .AppendFormat("   AND R.IdMotivoRetiro = {0} ", idMotivoRetiro)
            If idCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = " & idCliente.ToString)
            If idEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)

            .AppendLine(" ORDER BY " & Recepcion.Columnas.Fecha.ToString)
        End With


        Return GetDataTable(stb)
    End Function

#End Region

#Region "11. VENCIMIENTOS"

    ''' <summary>
    ''' One row per boat and client link. Only boats not in SALIDA and active clients with a
    ''' NumeroCarnetTimonel are included. A Nothing vencidos skips the date test. The cutoff is the
    ''' start of fechaVencimiento's day, so a date falling on that day counts as not expired.
    ''' </summary>
    Public Function GetInformeVencimientos(idCliente As Long,
                                           idEmbarcacion As Long,
                                           vencidos As Boolean?,
                                           fechaVencimiento As Date) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT  C.NombreCliente")
            .AppendLine("       ,CA.NombreCategoria")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("  	  ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("  	  ,E.Matricula")
            .AppendLine("       ,E.FechaVtoMatricTramite")
            .AppendLine("       ,C.FechaVtoCarnet")
            .AppendLine("       ,E.FechaVtoElemSeguridad")
            .AppendLine("       ,E.FechaVtoPoliza")
            .AppendLine("       FROM Embarcaciones E ")
            ' Joining through EmbarcacionesClientes gives one row per client link, whatever its
            ' Tipo.
            .AppendLine("       INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion ")
            .AppendLine("       INNER JOIN Clientes C ON C.IdCliente = EC.IdCliente ")
            .AppendLine("       INNER JOIN Categorias CA ON CA.IdCategoria = C.IdCategoria ")
            .AppendLine("       INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion ")
            ' A NULL Situacion fails the <> 'SALIDA' test too, so such boats are also left out.
            .AppendLine(" WHERE E.Situacion <> 'SALIDA' ")
            .AppendLine("   AND C.Activo = 'True' ")
            .AppendLine("   AND C.NumeroCarnetTimonel IS NOT NULL")
            If idCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = " & idCliente.ToString)
            If idEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)

            If vencidos.HasValue Then
                If vencidos.Value Then
                    ' Expired means any of the four dates is before the cutoff. A NULL date is
                    ' simply not counted here.
                    .AppendFormat("  AND (E.FechaVtoMatricTramite < '{0}' OR C.FechaVtoCarnet < '{0}' OR E.FechaVtoElemSeguridad < '{0}' OR E.FechaVtoPoliza< '{0}')", fechaVencimiento.Date.ToString("yyyyMMdd HH:mm:ss")).AppendLine()
                Else
                    ' Not expired needs all four dates on or after the cutoff. Only
                    ' FechaVtoMatricTramite may be NULL; a NULL in any other date drops the row.
                    .AppendFormat("  AND ((E.FechaVtoMatricTramite >= '{0}' OR E.FechaVtoMatricTramite IS NULL) AND C.FechaVtoCarnet >= '{0}' AND E.FechaVtoElemSeguridad >= '{0}' AND E.FechaVtoPoliza >= '{0}')", fechaVencimiento.Date.ToString("yyyyMMdd HH:mm:ss")).AppendLine()
                End If
            End If

            .AppendLine(" ORDER BY C.NombreCliente, E.NombreEmbarcacion")

        End With

        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' nombreCampo names the Embarcaciones date column that is shown and filtered. Contact columns
    ''' are added only when responsableCargos is Si or No, so the result's columns depend on that
    ''' argument.
    ''' </summary>
    Public Function GetEmbarcacionesPorTipoVencimineto(ByVal nombreCampo As String,
                                                       ByVal fechaDesde As Date?,
                                                       ByVal fechaHasta As Date,
                                                       Optional responsableCargos As CysaBex.Entidades.Publicos.SiNoTodos = CysaBex.Entidades.Publicos.SiNoTodos.Todos) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT  C.NombreCliente")
            If responsableCargos <> CysaBex.Entidades.Publicos.SiNoTodos.Todos Then
                .AppendLine("       ,C.CodigoCliente")
                .AppendLine("       ,C.Telefono")
                .AppendLine("       ,C.Celular")
                .AppendLine("       ,C.CorreoElectronico")
            End If
            .AppendLine("       ,CA.NombreCategoria")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("  	  ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("  	  ,E.Matricula")
            ' nombreCampo is bracket-quoted, so "FechaVtoPoliza" becomes E.[FechaVtoPoliza], shown
            ' as its own column.
            .AppendFormatLine("  	  ,E.{0}", CitarIdentificador(nombreCampo))
            .AppendLine("       FROM Embarcaciones E ")
            .AppendLine("       INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion ")
            .AppendLine("       INNER JOIN Clientes C ON C.IdCliente = EC.IdCliente ")
            .AppendLine("       INNER JOIN Categorias CA ON CA.IdCategoria = C.IdCategoria ")
            .AppendLine("       INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion ")
            .AppendLine(" WHERE E.Situacion <> 'SALIDA' ")
            .AppendLine("   AND C.Activo = 'True' ")
            .AppendLine("   AND C.NumeroCarnetTimonel IS NOT NULL")
            If responsableCargos <> CysaBex.Entidades.Publicos.SiNoTodos.Todos Then
                .AppendFormatLine("  AND EC.ResponsableCargos = {0}", If(responsableCargos = CysaBex.Entidades.Publicos.SiNoTodos.Si, 1, 0))
            End If
            If fechaDesde.HasValue Then
                ' The lower bound uses fechaDesde with its time of day, while the upper bound is
                ' stretched to the end of its day.
                .AppendFormat("     AND (E.{0} >= '{1}')", CitarIdentificador(nombreCampo), Comunes.ObtenerFecha(fechaDesde.Value, False, False)).AppendLine()
            End If
            ' fechaHasta is stretched to the last second of its day, so a hasta of day D keeps
            ' dates up to D 23:59:59. Without fechaDesde there is no lower bound.
            .AppendFormat("     AND (E.{0} <= '{1}')", CitarIdentificador(nombreCampo), Comunes.ObtenerFecha(fechaHasta.Date.AddDays(1).AddSeconds(-1), False, False)).AppendLine()
            .AppendLine(" ORDER BY C.NombreCliente, E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb)
    End Function

#End Region

#Region "PATH-BRIVITIA-006 - 11. ENVIO MASIVO DE NOTIFICACIONES DE VENCIMIENTOS"

    ''' <summary>
    ''' configMail picks which address comes back as CorreoElectronico. A value matching none of the
    ''' four options leaves that column out. The bit columns all start at 0 as placeholders to be
    ''' set on the returned rows.
    ''' </summary>
    Public Function GetInformeEnvioMasivoDeVencimientos(idCliente As Long,
                                                        idEmbarcacion As Long,
                                                        fechaVto As Date,
                                                        fechaVtoMatricula As Date,
                                                        fechaVtoCarnet As Date,
                                                        fechaVtoElemSeguridad As Date,
                                                        FechaVtoPoliza As Date,
                                                        configMail As String,
                                                        vencidos As Boolean?,
                                                        recibeNotificaciones As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT  C.IdCliente")
            .AppendLine("        ,C.CodigoCliente")
            .AppendLine("        ,C.NombreCliente")
            ' configMail is compared with the names of the ConfiguracionMail members through
            ' ToString, so the caller passes the member name as text.
            If configMail = Brivitia.Entidades.Cliente.ConfiguracionMail.CorreoElectronico.ToString Then
                .AppendLine("     ,C.CorreoElectronico")
            ElseIf configMail = Brivitia.Entidades.Cliente.ConfiguracionMail.CorreoAdministrativo.ToString Then
                .AppendLine("     ,C.CorreoAdministrativo AS CorreoElectronico")
            ElseIf configMail = Brivitia.Entidades.Cliente.ConfiguracionMail.CorreoElectronicoAndCorreoAdministrativo.ToString Then
                ' With '+', the joined address is NULL when either address is NULL under SQL
                ' Server's default CONCAT_NULL_YIELDS_NULL.
                .AppendLine("     ,C.CorreoElectronico + ';' + C.CorreoAdministrativo AS CorreoElectronico")
            ElseIf configMail = Brivitia.Entidades.Cliente.ConfiguracionMail.CorreoAdministrativoOrCorreoElectronico.ToString Then
                ' Administrative address, unless it is NULL or empty.
                .AppendLine("     ,CASE WHEN ISNULL(C.CorreoAdministrativo, '') = '' THEN C.CorreoElectronico ELSE C.CorreoAdministrativo END AS CorreoElectronico")
            End If
            .AppendLine("       ,CA.NombreCategoria")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("  	  ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("  	  ,E.Matricula")
            .AppendLine("       ,E.FechaVtoMatricTramite")
            .AppendLine("       ,C.FechaVtoCarnet")
            .AppendLine("       ,E.FechaVtoElemSeguridad")
            .AppendLine("       ,E.FechaVtoPoliza")
            ' FechaVencimientoMatricula is the EV date, NULL for boats with no unpaid item.
            .AppendLine("       ,EV.FechaVencimientoMatricula")
            ' Envio starts unchecked on every row.
            .AppendLine("       ,CONVERT(bit, 0) AS Envio")

            .AppendLine("       ,CONVERT(bit, 0) AS VencidoMET")
            .AppendLine("       ,CONVERT(bit, 0) AS AVencerMET")
            .AppendLine("       ,CONVERT(bit, 0) AS VencidoC  ")
            .AppendLine("       ,CONVERT(bit, 0) AS AVencerC  ")
            .AppendLine("       ,CONVERT(bit, 0) AS VencidoES ")
            .AppendLine("       ,CONVERT(bit, 0) AS AVencerES ")
            .AppendLine("       ,CONVERT(bit, 0) AS VencidoP  ")
            .AppendLine("       ,CONVERT(bit, 0) AS AVencerP  ")
            .AppendLine("       ,CONVERT(bit, 0) AS VencidoM  ")
            .AppendLine("       ,CONVERT(bit, 0) AS AVencerM  ")
            .AppendLine("       FROM Embarcaciones E ")
            .AppendLine("       INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion ")
            .AppendLine("       INNER JOIN Clientes C ON C.IdCliente = EC.IdCliente ")
            .AppendLine("       INNER JOIN Categorias CA ON CA.IdCategoria = C.IdCategoria ")
            .AppendLine("       INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion ")
            ' EV holds the earliest unpaid due date per boat and due-item type. A boat with unpaid
            ' items of two types gives two rows for each linked client.
            .AppendLine("       LEFT JOIN (SELECT IdEmbarcacion, IdTipoVencimientoEmbarcacion, CONVERT(DATE,MIN(FechaVencimiento)) FechaVencimientoMatricula")
            .AppendLine("         FROM EmbarcacionesVencimientos")
            .AppendLine("                   WHERE Pagado = 'False'")
            .AppendLine("                   GROUP BY IdEmbarcacion, IdTipoVencimientoEmbarcacion) EV ON EV.IdEmbarcacion = E.IdEmbarcacion")
            .AppendLine(" WHERE E.Situacion <> 'SALIDA' ")
            .AppendLine("   AND C.Activo = 'True' ")
            .AppendLine("   AND C.NumeroCarnetTimonel IS NOT NULL")

            If idCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = " & idCliente.ToString)
            If idEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)

            If vencidos.HasValue Then
                If vencidos.Value Then
                    ' fechaVto is used with its time of day, unlike GetInformeVencimientos, which
                    ' cuts to the start of the day. With fechaVto at 15:00, a due date at 10:00
                    ' that same day counts as expired.
                    .AppendFormat("  AND (E.FechaVtoMatricTramite < '{0}' OR C.FechaVtoCarnet < '{0}' OR E.FechaVtoElemSeguridad < '{0}' OR E.FechaVtoPoliza< '{0}')", fechaVto.ToString("yyyyMMdd HH:mm:ss")).AppendLine()
                Else
                    .AppendFormat("  AND ((E.FechaVtoMatricTramite >= '{0}' OR E.FechaVtoMatricTramite IS NULL) AND C.FechaVtoCarnet >= '{0}' AND E.FechaVtoElemSeguridad >= '{0}' AND E.FechaVtoPoliza >= '{0}')", fechaVto.ToString("yyyyMMdd HH:mm:ss")).AppendLine()
                End If
            End If
            If recibeNotificaciones <> "TODOS" Then
                .AppendFormat("  AND C.RecibeNotificaciones = '{0}'", If(recibeNotificaciones = "SI", 1, 0))
            End If

            .AppendLine(" ORDER BY C.NombreCliente, E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb)
    End Function

#End Region

#Region "PATH-BRIVITIA-006 - 05. INFORME EMBARCACIONES Y CLIENTES"

    Public Function GetInformeEmbarcacionesYClientes(ByVal idCliente As Long,
                                                     ByVal idEmbarcacion As Long,
                                                     ByVal clienteActivo As String,
                                                     ByVal idCategoriaCliente As Integer,
                                                     ByVal idCategoriaEmbarcacion As Integer,
                                                     ByVal embarcacionActivo As String,
                                                     ByVal situacion As String,
                                                     ByVal responsableDeCargos As String) As DataTable
        Dim stb As New StringBuilder

        With stb
            .AppendLine("SELECT  C.NombreCliente")
            .AppendLine("       ,C.Activo as ActivoCliente")
            .AppendLine("       ,C.Telefono")
            .AppendLine("       ,C.Celular")
            .AppendLine("       ,C.CorreoElectronico")
            .AppendLine("       ,C.TipoDocCliente")
            .AppendLine("       ,C.NroDocCliente")
            .AppendLine("       ,C.CUIT")
            .AppendLine("       ,C.Direccion")
            .AppendLine("       ,C.IdLocalidad")
            .AppendLine("       ,L.NombreLocalidad")
            .AppendLine("       ,EC.ResponsableCargos")
            .AppendLine("       ,CA.NombreCategoria")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("       ,E.Activo as ActivoEmbarcacion")
            .AppendLine("       ,E.Situacion")
            .AppendLine("       ,E.CodigoEmbarcacion")
            .AppendLine("  	  ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("  	  ,E.Matricula")
            .AppendLine("       ,E.Eslora")
            .AppendLine("       ,E.FechaRecepcion")
            .AppendLine("       FROM Embarcaciones E ")
            .AppendLine("       INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion ")
            .AppendLine("       INNER JOIN Clientes C ON C.IdCliente = EC.IdCliente ")
            .AppendLine("       INNER JOIN Categorias CA ON CA.IdCategoria = C.IdCategoria ")
            .AppendLine("       INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion ")
            .AppendLine("	     INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad ")
            .AppendLine(" WHERE 1 = 1")
            If idCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString & " = " & idCliente.ToString)
            If idEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & idEmbarcacion.ToString)
            If idCategoriaCliente > 0 Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.idCategoria.ToString & " = " & idCategoriaCliente.ToString)
            If idCategoriaEmbarcacion > 0 Then .AppendLine("   AND E." & Embarcacion.Columnas.IdCategoriaEmbarcacion.ToString & " = " & idCategoriaEmbarcacion.ToString)
            ' With clienteActivo "NO", (clienteActivo = "SI") is False, so the line reads C.Activo
            ' = 'False'.
            If clienteActivo <> "TODOS" Then .AppendLine("   AND C." & CysaBex.Entidades.Cliente.Columnas.Activo.ToString & " = '" & (clienteActivo = "SI").ToString & "'")
            If embarcacionActivo <> "TODOS" Then .AppendLine("   AND E." & Embarcacion.Columnas.Activo.ToString & " = '" & (embarcacionActivo = "SI").ToString & "'")
            If Not String.IsNullOrEmpty(situacion) Then .AppendLine("   AND E." & Embarcacion.Columnas.Situacion.ToString & " = '" & EscaparTexto(situacion) & "'")
            If responsableDeCargos <> "TODOS" Then .AppendLine("   AND EC." & EmbarcacionCliente.Columnas.ResponsableCargos.ToString & " = '" & (responsableDeCargos = "SI").ToString & "'")
            .AppendLine(" ORDER BY E.NombreEmbarcacion, C.NombreCliente")
        End With

        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Boats with that code through SelectTexto, with no ORDER BY.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigoEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, False)
        With stb
            .AppendFormat(" WHERE {0} = {1}", Embarcacion.Columnas.CodigoEmbarcacion.ToString, codigoEmbarcacion)
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Every boat on that cama: none, one or several rows.
    ''' </summary>
    Public Function GetPorCama(ByVal idCama As Long) As DataTable
        Dim stb As New StringBuilder
        SelectTexto(stb, False)
        With stb
            ' Boats without a cama hold NULL, which matches no idCama.
            .AppendFormat(" WHERE E.{0} = {1}", Embarcacion.Columnas.IdCama.ToString, idCama)
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Lists active boats in ENGUARDERIA with category, brand, model, insured currency, cama, nave
    ''' and nave type. TipoDeGuarda reads Cortesia only when UtilizaCamaDeCortesia is 'True'; any
    ''' other value, NULL included, reads Permanente. The INNER JOINs hide boats with an unknown
    ''' category, brand, model or currency. Cama, nave and nave type are LEFT JOINs and may be NULL.
    ''' </summary>
    Public Function GetGetInfEmbarcacionesEnGuarderia_Embarcaciones(ByVal filtros As FiltroGetGetInfEmbarcacionesEnGuarderia) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT E.IdEmbarcacion, E.CodigoEmbarcacion, E.NombreEmbarcacion, E.Matricula")
            .AppendFormatLine("     , E.IdCategoriaEmbarcacion, CE.NombreCategoriaEmbarcacion")
            .AppendFormatLine("     , E.IdMarcaEmbarcacion, ME.NombreMarcaEmbarcacion")
            .AppendFormatLine("     , E.IdModeloEmbarcacion, MoE.NombreModeloEmbarcacion")
            .AppendFormatLine("     , E.NumeroSerieCasco, E.DatosSeguro, E.ImporteAsegurado")
            .AppendFormatLine("     , E.IdMonedaImporteAsegurado, Mo.NombreMoneda NombreMonedaImporteAsegurado")
            .AppendFormatLine("     , CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 'Cortesia' ELSE 'Permanente' END TipoDeGuarda")
            .AppendFormatLine("     , E.FechaRecepcion")
            .AppendFormatLine("     , E.IdCama, C.CodigoCama, C.IdNave, N.NombreNave")
            .AppendFormatLine("     , N.IdTipoNave, TN.NombreTipoNave")
            .AppendFormatLine("  FROM Embarcaciones E")
            .AppendFormatLine(" INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendFormatLine(" INNER JOIN MarcasEmbarcaciones ME ON ME.IdMarcaEmbarcacion = E.IdMarcaEmbarcacion")
            ' Models are matched on model id alone, as in SelectTexto, not on brand and model
            ' together.
            .AppendFormatLine(" INNER JOIN ModelosEmbarcaciones MoE ON MoE.IdModeloEmbarcacion = E.IdModeloEmbarcacion")
            .AppendFormatLine(" INNER JOIN Monedas Mo ON Mo.IdMoneda = E.IdMonedaImporteAsegurado")
            ' EC is joined only when SoloResponsableCargos is set, so any condition on EC depends
            ' on that flag. The join by itself repeats the boat once per linked client.
            If filtros.SoloResponsableCargos Then
                .AppendFormatLine(" INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion")
            End If
            .AppendFormatLine("  LEFT JOIN Camas C ON C.IdCama = E.IdCama")
            .AppendFormatLine("  LEFT JOIN Naves N ON N.IdNave = C.IdNave")
            .AppendFormatLine("  LEFT JOIN TiposNaves TN ON TN.IdTipoNave = N.IdTipoNave")
            .AppendFormatLine(" WHERE E.Situacion = 'ENGUARDERIA'")
            .AppendFormatLine("   AND E.Activo = 'True'")
            ' Extra conditions go between the fixed WHERE and the ORDER BY, against alias E.
            filtros.AplicarFiltro(stb, "E")
            .AppendFormatLine(" ORDER BY E.NombreEmbarcacion")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' The INNER JOINs leave out boats with no motor and motors whose brand, model or fuel type has
    ''' no match. There is no ORDER BY, so row order is not fixed.
    ''' </summary>
    Public Function GetInfEmbarcacionesEnGuarderia_Motores(ByVal filtros As FiltroGetGetInfEmbarcacionesEnGuarderia) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT E.IdEmbarcacion, E.CodigoEmbarcacion, E.NombreEmbarcacion")
            .AppendFormatLine("     , EM.IdMarcaMotor, M.NombreMarcaMotor")
            .AppendFormatLine("     , EM.IdModeloMotor, Mo.NombreModeloMotor, EM.PotenciaMotor")
            .AppendFormatLine("     , EM.IdTipoCombustible, T.DescripcionTipoCombustible")
            .AppendFormatLine("     , EM.NumeroSerieMotor, EM.Anio")
            .AppendFormatLine("  FROM Embarcaciones E")
            .AppendFormatLine(" INNER JOIN EmbarcacionesMotores EM ON EM.IdEmbarcacion = E.IdEmbarcacion")
            .AppendFormatLine(" INNER JOIN MarcasMotores M ON M.IdMarcaMotor = em.IdMarcaMotor")
            .AppendFormatLine(" INNER JOIN ModelosMotores Mo ON Mo.IdModeloMotor = em.IdModeloMotor")
            .AppendFormatLine(" INNER JOIN TiposCombustibles T ON T.IdTipoCombustible = em.IdTipoCombustible")
            If filtros.SoloResponsableCargos Then
                ' This is the same optional join as in the boat list. With SoloResponsableCargos
                ' set, AplicarFiltro sees alias EC in all three methods.
                .AppendFormatLine(" INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion")
            End If
            .AppendFormatLine(" WHERE E.Situacion = 'ENGUARDERIA'")
            .AppendFormatLine("   AND E.Activo = 'True'")
            filtros.AplicarFiltro(stb, "E")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Only titular ('T') links. CUIT falls back to NroDocCliente. The address is NULL when either
    ''' Direccion or DireccionAdicional is NULL.
    ''' </summary>
    Public Function GetInfEmbarcacionesEnGuarderia_Clientes(ByVal filtros As FiltroGetGetInfEmbarcacionesEnGuarderia) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT E.IdEmbarcacion, E.CodigoEmbarcacion, E.NombreEmbarcacion")
            .AppendFormatLine("     , C.IdCliente, C.CodigoCliente, C.NombreCliente, ISNULL(C.CUIT, C.NroDocCliente) CUIT, EC.Tipo")
            .AppendFormatLine("     , C.Direccion + ' ' + C.DireccionAdicional Direccion, L.NombreLocalidad, L.IdLocalidad, Pv.NombreProvincia, C.CorreoElectronico, C.Telefono, C.Celular")
            .AppendFormatLine("  FROM Embarcaciones E")
            ' EC is always joined here, whatever SoloResponsableCargos holds.
            .AppendFormatLine(" INNER JOIN EmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion")
            .AppendFormatLine(" INNER JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            .AppendFormatLine(" INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendFormatLine(" INNER JOIN Provincias Pv ON Pv.IdProvincia = L.IdProvincia")
            .AppendFormatLine(" WHERE E.Situacion = 'ENGUARDERIA'")
            .AppendFormatLine("   AND E.Activo = 'True'")
            .AppendFormatLine("   AND EC.Tipo = 'T'")
            filtros.AplicarFiltro(stb, "E")
        End With
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' A Matricula starting with REY fills MATREY and leaves DEP empty; any other value fills DEP.
    ''' Only boats with a principal motor row appear, once per client link. A NumeroSerieMotor that
    ''' is empty or NULL shows as '-'. nombreFantasia is repeated as a literal on every row.
    ''' </summary>
    Public Function GetEmbarcacionPrefectura(ByVal idCliente As Long, ByVal idEmbarcacion As Long, ByVal nombreFantasia As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendLine("SELECT CONVERT(bit, 0) as Envio")
            ' A Matricula "REY123" gives an empty DEP and MATREY "REY123"; "B4567" gives DEP
            ' "B4567". A NULL Matricula fails both tests and leaves both columns empty.
            .AppendLine("      ,CASE WHEN SUBSTRING(EMB.Matricula,1,3) <> 'REY' THEN UPPER(EMB.Matricula) ELSE '' END AS DEP")
            .AppendFormatLine("      ,'{0}' AS GuarderiaNautico", EscaparTexto(nombreFantasia))
            .AppendLine("      ,CLI.NombreCliente AS Propietario")
            .AppendLine("      ,CLI.NroDocCliente AS DNI")
            .AppendLine("      ,EMB.NombreEmbarcacion AS NombreEmbarcacion")
            .AppendLine("      ,CASE WHEN SUBSTRING(EMB.Matricula,1,3) = 'REY' THEN UPPER(EMB.Matricula) ELSE '' END AS MATREY")
            .AppendLine("      ,CASE WHEN EMT.NumeroSerieMotor <> '' THEN EMT.NumeroSerieMotor ELSE '-' END AS MotorNro")
            .AppendLine("      ,EMB.Eslora AS Eslora")
            .AppendLine("      ,EMB.Manga AS Manga")
            .AppendLine("      ,EMB.Puntal AS Puntal")
            .AppendLine("      ,CLI.Direccion AS Direccion")
            .AppendLine("      ,CLI.Telefono AS Telefono")
            .AppendLine("      ,CLI.CorreoElectronico AS Email")
            .AppendLine("      ,MAE.NombreMarcaEmbarcacion AS NombreMarca")
            .AppendLine("      ,MOE.NombreModeloEmbarcacion AS NombreModelo")
            .AppendLine("      ,EMB.Observacion AS Observacion")
            .AppendLine("  FROM Embarcaciones AS EMB")
            .AppendLine("    INNER JOIN EmbarcacionesClientes AS ECL ON EMB.IdEmbarcacion = ECL.IdEmbarcacion")
            .AppendLine("    INNER JOIN Clientes AS CLI ON ECL.IdCliente = CLI.IdCliente")
            ' Principal = 1 in the INNER JOIN drops boats without a principal motor. Two principal
            ' motor rows would double the boat's rows.
            .AppendLine("    INNER JOIN EmbarcacionesMotores AS EMT ON EMB.IdEmbarcacion = EMT.IdEmbarcacion AND EMT.Principal = 1")
            .AppendLine("    INNER JOIN MarcasEmbarcaciones AS MAE ON EMB.IdMarcaEmbarcacion = MAE.IdMarcaEmbarcacion")
            .AppendLine("    INNER JOIN ModelosEmbarcaciones AS MOE ON EMB.IdModeloEmbarcacion = MOE.IdModeloEmbarcacion")
            .AppendLine(" WHERE 1 = 1")
            ' Zero means no filter. Any other value, negative included, adds the condition.
            If idCliente <> 0 Then
                .AppendLine("  AND CLI.IdCliente = " & idCliente.ToString)
            End If
            If idEmbarcacion <> 0 Then
                .AppendLine("  AND EMB.IdEmbarcacion = " & idEmbarcacion.ToString)
            End If
            .AppendLine(" ORDER BY EMB." & Embarcacion.Columnas.IdEmbarcacion.ToString & " ASC")
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

#Region "PATH-BRIVITIA-006 - 12. INFORME REGISTRO MENSUAL"

    ''' <summary>
    ''' WHERE 1 = 1 matches every row, so all boats are listed, active or not.
    ''' </summary>
    Public Function Embarcaciones_GA_Codigos() As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT IdEmbarcacion, CodigoEmbarcacion, NombreEmbarcacion, Activo")
            .AppendFormatLine("  FROM Embarcaciones")
            .AppendFormatLine(" WHERE 1 = 1")
            .AppendFormatLine(" ORDER BY NombreEmbarcacion")
        End With

        Return Me.GetDataTable(stb)
    End Function
#End Region

End Class
