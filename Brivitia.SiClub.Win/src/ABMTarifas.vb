' Tariff maintenance screen: BaseABM calls these overrides for the rules object, the selected
' record, the detail form and grid formatting. In edit mode GetDetalle calls GetEntidad, which
' reloads the selected row's tariff through Tarifas.GetUna using the integer key in that row's
' first cell. Any other state opens the detail form on a new empty Tarifa.
Imports System.Windows.Forms
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

Public Class ABMTarifas
    Inherits BaseABM

    ''' <summary>
    ''' The base load runs first, and the print button is hidden afterwards.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If Estado = StateForm.Modificacion Then
            Return New ABMTarifasDetalle(DirectCast(Me.GetEntidad(), Tarifa))
        Else
            Return New ABMTarifasDetalle(New Tarifa())
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Tarifas()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim oEntidad As New Tarifa()
        Dim oReglas As New Tarifas
        Dim drView As DataGridViewRow

        ' The row that owns the first selected cell is used, so selecting any cell picks its whole
        ' row; with nothing selected, SelectedCells(0) throws.
        drView = dgvDatos.SelectedCells(0).OwningRow
        ' Integer.Parse throws unless column 0 holds a whole number; for example, "12" loads
        ' tariff 12.
        oEntidad = oReglas.GetUna(Integer.Parse(drView.Cells(0).Value.ToString))
        drView = Nothing

        Return oEntidad
    End Function

    ''' <summary>
    ''' Columns are found both by position and by Tarifa.Columnas name, so reordering the bound
    ''' columns moves the settings made by position.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        With dgvDatos
            .Columns(3).Visible = False

            .Columns(Tarifa.Columnas.IdTarifa.ToString).HeaderText = "Cód Tarifa"
            .Columns(Tarifa.Columnas.IdTarifa.ToString).Width = 95
            .Columns(Tarifa.Columnas.IdTarifa.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(6).HeaderText = "Cancha"
            .Columns(6).Width = 200
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Fill gives this column whatever width the fixed-width columns leave.
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            .Columns(Tarifa.Columnas.HoraDesde.ToString).HeaderText = "Hora Desde"
            .Columns(Tarifa.Columnas.HoraDesde.ToString).Width = 70
            .Columns(Tarifa.Columnas.HoraDesde.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Tarifa.Columnas.HoraHasta.ToString).HeaderText = "Hora Hasta"
            .Columns(Tarifa.Columnas.HoraHasta.ToString).Width = 70
            .Columns(Tarifa.Columnas.HoraHasta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Tarifa.Columnas.monto.ToString).HeaderText = "Monto Socio"
            .Columns(Tarifa.Columnas.monto.ToString).Width = 70
            .Columns(Tarifa.Columnas.monto.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' This format is set on column 4 by position; "##0.00" shows 7.5 as 7.50.
            .Columns(4).DefaultCellStyle.Format = "##0.00"

            .Columns(5).HeaderText = "Monto Visitante"
            .Columns(5).Width = 70
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Format = "##0.00"
        End With
    End Sub

End Class
