Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' What the vehicle lists share: the vehicle of a list row, and the list's columns as the
    ''' vehicle screens show them.
    ''' </summary>
    Public Class DatosHelper

        ''' <summary>The vehicle (with its holder, periods, gestiones and alerts) of the row's IdDato.</summary>
        Public Function GetEntidad(ByVal fila As DataGridViewRow) As Dato
            Return New Brivitia.Dominios.Reglas.Datos().GetUno(Long.Parse(fila.Cells("IdDato").Value.ToString))
        End Function

        ''' <summary>Hides the keys and titles the columns that the vehicle lists show.</summary>
        Public Sub FormatearGrilla(ByVal dgv As DataGridView)
            Dim titulos As New Dictionary(Of String, String) From {
                {"PatenteVehiculo", "Dominio"}, {"Titular", "Titular"}, {"Documento", "Documento"}, {"Domicilio", "Domicilio"},
                {"NombreLocalidad", "Localidad"}, {"MarcaVehiculo", "Marca"}, {"AnioVehiculo", "Año"}, {"NombreTipoVehiculo", "Tipo"},
                {"DescripcionEstadoRegistro", "Estado"}, {"TotalDeuda", "Deuda"}}
            For Each columna As DataGridViewColumn In dgv.Columns
                columna.Visible = titulos.ContainsKey(columna.Name)
                If columna.Visible Then columna.HeaderText = titulos(columna.Name)
            Next
            If dgv.Columns.Contains("TotalDeuda") Then
                dgv.Columns("TotalDeuda").DefaultCellStyle.Format = "N2"
                dgv.Columns("TotalDeuda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        End Sub

    End Class
End Namespace
