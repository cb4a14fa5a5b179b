' Extends a query under construction with optional filters for boats in storage. Each filter value
' that is set appends one line to the StringBuilder. Every line begins with AND, so the caller's
' text must already contain a WHERE clause. Columns are qualified by the alias passed in
' prefijoEmbarcaciones.
Imports System.Text
Imports Brivitia.Entidades.Extensiones.StringBuilderExtensions
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.Filtros

Module FiltroGetGetInfEmbarcacionesEnGuarderiaExtensions

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    <System.Runtime.CompilerServices.Extension()> _
    Public Sub AplicarFiltro(ByVal filtro As FiltroGetGetInfEmbarcacionesEnGuarderia, ByVal stb As StringBuilder, ByVal prefijoEmbarcaciones As String)

        ' Both reception date bounds are inclusive, and either can be given without the other.
        ' Dates are formatted by Comunes.ObtenerFecha and quoted as literals.
        If filtro.FechaRecepcionDesde.HasValue Then
            stb.AppendFormatLine("   AND {0}.FechaRecepcion >= '{1}'", prefijoEmbarcaciones, Comunes.ObtenerFecha(filtro.FechaRecepcionDesde.Value, True, False))
        End If

        If filtro.FechaRecepcionHasta.HasValue Then
            stb.AppendFormatLine("   AND {0}.FechaRecepcion <= '{1}'", prefijoEmbarcaciones, Comunes.ObtenerFecha(filtro.FechaRecepcionHasta.Value, True, False))
        End If

        If filtro.IdEmbarcacion.HasValue Then
            stb.AppendFormatLine("   AND {0}.IdEmbarcacion = '{1}'", prefijoEmbarcaciones, filtro.IdEmbarcacion.Value)
        End If

        ' EXISTS matches a boat once however many client links it has, so rows are not multiplied
        ' by the join.
        If filtro.IdCliente.HasValue Then
            stb.AppendFormatLine("   AND EXISTS(SELECT 1 FROM EmbarcacionesClientes EC WHERE EC.IdEmbarcacion = {0}.IdEmbarcacion AND EC.IdCliente = {1})", prefijoEmbarcaciones, filtro.IdCliente.Value)
        End If

        If filtro.SoloResponsableCargos Then
            stb.AppendFormatLine("   AND EC.ResponsableCargos = '{1}'", prefijoEmbarcaciones, filtro.SoloResponsableCargos)
        End If

    End Sub

End Module
