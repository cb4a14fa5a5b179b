Option Strict On
Option Explicit On
Option Infer Off

Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Imports Brivitia.Controles

Namespace Brivitia.SiCAP.Win
Public Class ABMCanchas
    Inherits BaseABM

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        MyBase.OnLoad(e)

        tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle

        If estado = StateForm.Actualizar Then
            Return New ABMCanchasDetalle(CType(Me.GetEntidad(), Cancha))
        Else
            Return New ABMCanchasDetalle(New Cancha())
        End If

    End Function
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.Canchas()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        Dim CanchaElegida As Integer
        Dim entidad As New Brivitia.SiCAP.Entidades.Cancha()
        Dim regla As Brivitia.SiCAP.Reglas.Canchas = New Brivitia.SiCAP.Reglas.Canchas()
        ' Needs at least one selected cell, and the id is read from column 0 of that cell's row.
        Dim filaActual As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow
        CanchaElegida = Integer.Parse(filaActual.Cells(0).Value.ToString)
        ' Reloads the court through the rules layer, so the edit screen gets stored data rather
        ' than the grid's cell values.
        entidad = regla.GetUna(CanchaElegida)
        filaActual = Nothing
        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()

        ' Columns are looked up by the Cancha.Columnas member names, so those names must match the
        ' grid's column names.
        With Me.dgvDatos
            '-- Cód. Cancha
            .Columns((Cancha.Columnas.IdCancha).ToString()).HeaderText = "Cód. Cancha"
            .Columns((Cancha.Columnas.IdCancha).ToString()).Width = 95
            .Columns((Cancha.Columnas.IdCancha).ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            '-- Descripcion Cancha
            .Columns((Cancha.Columnas.NombreCancha).ToString()).HeaderText = "Descripción Cancha"
            .Columns((Cancha.Columnas.NombreCancha).ToString()).Width = 150
            '-- Capacidad
            .Columns((Cancha.Columnas.Capacidad).ToString()).HeaderText = "Capacidad"
            .Columns((Cancha.Columnas.Capacidad).ToString()).Width = 90
            .Columns((Cancha.Columnas.Capacidad).ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            '--Habilitada
            .Columns((Cancha.Columnas.Habilitada).ToString()).HeaderText = "Habilitada"
            .Columns((Cancha.Columnas.Habilitada).ToString()).Width = 90
            .Columns((Cancha.Columnas.Habilitada).ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '-- Hora uso desde
            .Columns((Cancha.Columnas.horausoDesde).ToString()).HeaderText = "Hora Uso Desde"
            .Columns((Cancha.Columnas.horausoDesde).ToString()).Width = 90
            .Columns((Cancha.Columnas.horausoDesde).ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '-- Hora uso hasta
            .Columns((Cancha.Columnas.horausoHasta).ToString()).HeaderText = "Hora Uso Hasta"
            .Columns((Cancha.Columnas.horausoHasta).ToString()).Width = 90
            .Columns((Cancha.Columnas.horausoHasta).ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '-- Tipo Cancha
            .Columns((Cancha.Columnas.NombreTipoCancha).ToString()).HeaderText = "Tipo Cancha"
            .Columns((Cancha.Columnas.NombreTipoCancha).ToString()).Width = 150
            ' The column is picked by position, not by name, so reordering the columns changes
            ' which one stretches to fill the leftover width.
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With

    End Sub

    ''' <summary>
    ''' Returns True when the court has bookings, so True means the delete must be blocked.
    ''' </summary>
    Private Function ValidarDelete(ByVal idCancha As Integer) As Boolean
        Return New Brivitia.SiCAP.Reglas.Canchas().TieneTurnosAsociados(idCancha)
    End Function

    Protected Overrides Sub Borrar()
        Dim IdCancha As Integer
        ' Reads the id from column 0 of the selected row, as GetEntidad does.
        IdCancha = CInt(Me.dgvDatos.SelectedCells(0).OwningRow.Cells(0).Value)
        ' The booking check runs before MyBase.Borrar, so a court with bookings never reaches the
        ' base delete.
        If ValidarDelete(IdCancha) Then
            MessageBox.Show("Esta cancha tiene turnos asociados. No se puede eliminar", "Canchas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MyBase.Borrar()
        End If
    End Sub
End Class
End Namespace
