' Lists document control types in a grid and opens a TiposDocumentosControlDetalle form to add or
' edit one. In update mode it reloads the selected row's entity through the rules class, using the
' integer in the row's first cell as its id. In any other mode it starts from an empty entity.
' Printing sends dtDatos and the company name to an RDLC report viewer.
Namespace Brivitia.SiCAP.Win
Public Class TiposDocumentosControlABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) _
    As BaseDetalle

        ' Only update mode edits an existing record; every other state gets a new, empty entity to
        ' insert.
        If estado = StateForm.Actualizar Then
            GetDetalle = New TiposDocumentosControlDetalle(DirectCast(GetEntidad, Entidades.TipoDocumentoControl))
        Else
            GetDetalle = New TiposDocumentosControlDetalle(New Entidades.TipoDocumentoControl())
        End If

    End Function

    Protected Overrides Function GetReglas() As Reglas.Base

        Return New Reglas.TiposDocumentosControl()

    End Function

    Protected Overrides Sub Imprimir()

        MyBase.Imprimir()

        Try

            Me.Cursor = Cursors.WaitCursor


            Dim parametros As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            ' The report is fed the form's dtDatos table under the dataset name the RDLC expects,
            ' plus the single NombreEmpresa parameter.
            Dim form As New VisorReportes("Brivitia.SiCAP.Win.TiposDocumentos.rdlc", "SistemaDataSet_TiposDocumentosControl", dtDatos, parametros, True)
            form.Text = Me.Text
            form.Show()

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' The cursor is reset on the error path too, so a failed report does not leave the
            ' wait cursor showing.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Protected Overrides Function GetEntidad() As Entidades.Entidad

        'La asigno para evitar el Warning
        Dim entidad As New Entidades.TipoDocumentoControl()

        'Algoritmo para obtener UNA entidad cualquiera
        Dim reglasTipos As New Reglas.TiposDocumentosControl()
        ' At least one cell must be selected, or SelectedCells(0) throws.
        Dim dgvrowT As DataGridViewRow = DirectCast(dgvDatos, DataGridView).SelectedCells(0).OwningRow

        ' The first cell must hold an integer id, or Integer.Parse throws.
        GetEntidad = reglasTipos.GetUna(Integer.Parse(dgvrowT.Cells(0).Value.ToString()))

        dgvrowT = Nothing

    End Function

    Protected Overrides Sub FormatearGrilla()

        With dgvDatos

            .Columns(Entidades.TipoDocumentoControl.Columnas.IdTipoDocumentoControl.ToString).HeaderText = "Numero"
            .Columns(Entidades.TipoDocumentoControl.Columnas.IdTipoDocumentoControl.ToString).Width = 70
            .Columns(Entidades.TipoDocumentoControl.Columnas.IdTipoDocumentoControl.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Entidades.TipoDocumentoControl.Columnas.NombreTipoDocumentoControl.ToString).HeaderText = "Descripcion Tipos Documentos"
            .Columns(Entidades.TipoDocumentoControl.Columnas.NombreTipoDocumentoControl.ToString).Width = 250

            ' The column at index 1 stretches to take up the width left in the grid.
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With

    End Sub

End Class
End Namespace
