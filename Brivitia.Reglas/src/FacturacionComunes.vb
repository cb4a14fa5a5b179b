Imports Brivitia.Entidades

''' <summary>
''' What the invoicing screens and processes share: the retentions and perceptions of a voucher,
''' kept as its table of various taxes (ImpuestosVarios).
''' </summary>
Public Class FacturacionComunes

    Public Property ImpuestosVarios As DataTable

    ''' <summary>
    ''' Fills ImpuestosVarios with one row per perception (jurisdiction, rate, taxable base and
    ''' amount), after the retentions table given (or an empty one).
    ''' </summary>
    Public Sub CargarRetenciones(ByVal retenciones As DataTable, ByVal percepciones As List(Of PercepcionVentaCalculo), ByVal totalRetenciones As Decimal, ByVal totalPercepciones As Decimal)
        Dim dt As DataTable = If(retenciones, New DataTable("ImpuestosVarios"))
        If Not dt.Columns.Contains("IdProvincia") Then
            dt.Columns.Add("IdProvincia", GetType(String))
            dt.Columns.Add("Alicuota", GetType(Decimal))
            dt.Columns.Add("BaseImponible", GetType(Decimal))
            dt.Columns.Add("Importe", GetType(Decimal))
        End If
        If percepciones IsNot Nothing Then
            For Each p As PercepcionVentaCalculo In percepciones
                dt.Rows.Add(p.IdProvincia, p.Alicuota, p.BaseImponible, Math.Round(p.Monto, 2))
            Next
        End If
        ImpuestosVarios = dt
    End Sub

End Class
