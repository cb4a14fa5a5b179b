' A list form for vehicle brands, built on BaseABM, that fills in the pieces the base class asks
' for. It supplies a MarcasVehiculos rules object and a MarcasVehiculosDetalle form for inserting
' or editing. For editing, it reloads the brand whose id is in the selected grid row. It also sets
' the grid's headers and widths, and prints the current data table through a report viewer.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas


Namespace Brivitia.SiCAP.Win
Public Class MarcasVehiculosABM
    Inherits BaseABM

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' In the Actualizar state, the detail form gets the brand reloaded from the selected row
    ''' through GetEntidad. Every other state gets a new, empty MarcaVehiculo.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.SiCAP.Win.BaseDetalle
        Dim frm As BaseDetalle
        If (estado = StateForm.Actualizar) Then
            frm = New MarcasVehiculosDetalle(CType(GetEntidad(), MarcaVehiculo))
        Else
            frm = New MarcasVehiculosDetalle(New MarcaVehiculo())
        End If

        Return frm
    End Function

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New MarcasVehiculos()
    End Function

    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        ' The wait cursor is reset on both the success and error paths. Any exception is shown in
        ' a message box instead of being passed up to the caller.
        Try
            Me.Cursor = Cursors.WaitCursor
            '<-- Seteo los titulos de los encabezados del REPORTE -->'
            Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))


            '<-- Invoco a la clase generica que se encarga de mostrar los reportes -->'

            Dim reporte As New VisorReportes("Brivitia.SiCAP.Win.MarcasVehiculos.rdlc", "SistemaDataSet_MarcasVehiculos", Me.dtDatos, parameters, True)
            reporte.Text = Me.Text
            reporte.Show()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first cell of the row that owns the first selected cell as an integer id and
    ''' fetches that brand. With no selected cell, or a first cell that isn't numeric, this throws.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        Dim marca As New MarcaVehiculo()
        Dim _dao As New MarcasVehiculos()
        Dim row As DataGridViewRow = dgvDatos.SelectedCells(0).OwningRow
        Dim entidad As MarcaVehiculo = _dao.GetUna(Integer.Parse(row.Cells(0).Value.ToString))
        row = Nothing
        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()
        With dgvDatos
            ' Columns are looked up by the names of the MarcaVehiculo.Columnas entries, so the
            ' grid's column names must match them.
            .Columns(MarcaVehiculo.Columnas.IdMarcaVehiculo.ToString()).HeaderText = "Numero"
            .Columns(MarcaVehiculo.Columnas.IdMarcaVehiculo.ToString()).Width = 70
            .Columns(MarcaVehiculo.Columnas.IdMarcaVehiculo.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(MarcaVehiculo.Columnas.NombreMarcaVehiculo.ToString()).HeaderText = "Descripcion Marca"
            .Columns(MarcaVehiculo.Columnas.NombreMarcaVehiculo.ToString()).Width = 250
            ' Column index 1 takes whatever width is left after the fixed widths.
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        End With
    End Sub
End Class
End Namespace
