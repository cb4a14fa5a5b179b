' Supplies the tariff-specific hooks of a list-and-detail form: the rules object, the grid layout
' and the detail form to open. For an update, GetDetalle takes the tariff from GetEntidad, which
' reloads it from the rules layer using the id in the selected row's first cell. Any other state
' opens the detail form on a new, empty Tarifa. Printing is hidden on load.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class ABMTarifas

#Region "Overrided methods"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Win.BaseDetalle

        ' Only Actualizar edits an existing tariff, so any other state value opens as a new
        ' record.
        If estado = StateForm.Actualizar Then
            Return New Win.ABMTarifasDetalle(CType(Me.GetEntidad, Entidades.Tarifa))
        Else
            Return New Win.ABMTarifasDetalle(New Entidades.Tarifa)
        End If

    End Function

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.Tarifas()
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        Dim oTarifa As New Entidades.Tarifa
        Dim oReglas As New Reglas.Tarifas
        Dim oRow As DataGridViewRow
        ' Uses the row of the first selected cell, so at least one cell must be selected or this
        ' indexing fails, and the first column must hold an integer id.
        oRow = Me.dgvDatos.SelectedCells(0).OwningRow
        'me asegure que exista
        oTarifa = oReglas.GetUna(Integer.Parse(oRow.Cells(0).Value.ToString))
        oRow = Nothing
        Return oTarifa
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos

            ' Columns are addressed partly by Columnas names and partly by position, so reordering
            ' the source columns changes what 3, 4, 5 and 6 refer to.
            .Columns(3).Visible = False
            'Tarifaid
            .Columns(Entidades.Tarifa.Columnas.idTarifa.ToString).HeaderText = "Cód Tarifa"
            .Columns(Entidades.Tarifa.Columnas.idTarifa.ToString).Width = 95
            .Columns(Entidades.Tarifa.Columnas.idTarifa.ToString).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleLeft
            'Cancha
            .Columns(6).HeaderText = "Cancha"
            .Columns(6).Width = 200
            .Columns(6).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleLeft
            ' Fill lets Cancha absorb the grid width that the fixed-width columns leave over.
            .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            'tdesde
            .Columns(Entidades.Tarifa.Columnas.horaDesde.ToString).HeaderText = "Hora Desde"
            .Columns(Entidades.Tarifa.Columnas.horaDesde.ToString).Width = 70
            .Columns(Entidades.Tarifa.Columnas.horaDesde.ToString).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleRight
            'tHasta
            .Columns(Entidades.Tarifa.Columnas.horaHasta.ToString).HeaderText = "Hora Hasta"
            .Columns(Entidades.Tarifa.Columnas.horaHasta.ToString).Width = 70
            .Columns(Entidades.Tarifa.Columnas.horaHasta.ToString).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleRight
            'monto socio
            .Columns(Entidades.Tarifa.Columnas.Monto.ToString).HeaderText = "Monto Socio"
            .Columns(Entidades.Tarifa.Columnas.Monto.ToString).Width = 70
            .Columns(Entidades.Tarifa.Columnas.Monto.ToString).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleRight
            ' ##0.00 always shows two decimals and at least one integer digit, so 5 displays as
            ' 5.00 and 1234.5 as 1234.50.
            .Columns(4).DefaultCellStyle.Format = "##0.00"
            'monto Visita
            .Columns(5).HeaderText = "Monto Visitante"
            .Columns(5).Width = 70
            .Columns(5).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Format = "##0.00"

        End With

    End Sub

#End Region

End Class
End Namespace
