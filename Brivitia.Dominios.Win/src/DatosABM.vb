' Maintenance form for Dato records built on an inherited list form, whose base class calls these
' overrides to get a detail editor, the rules object, the selected entity and grid formatting. The
' entity comes from the row owning the first selected cell, so at least one cell must be selected.
' Printing opens a report viewer bound to dtDatos.
Imports Brivitia.Win
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

Namespace Brivitia.Dominios.Win
Public Class DatosABM

#Region " Ciclo de Vida de la Clase "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Configuro visibilidad de botones de navegación
        tsbNuevo.Visible = False
        tsbImprimir.Visible = False
        tsbBorrar.Visible = False
        CType(dgvDatos, DataGridView).RowHeadersWidth = 15

    End Sub
#End Region

#Region " Métodos Generales "

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.Win.BaseDetalle
        ' Update mode edits the selected row's entity; any other state starts from a new empty
        ' Dato.
        If estado = StateForm.Actualizacion Then
            Return New DatosDetalle(CType(GetEntidad(), Dato))
        Else
            Return New DatosDetalle(New Dato)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Dominios.Reglas.Base
        Return New Dominios.Reglas.Datos
    End Function

#End Region

    Protected Overrides Function GetEntidad() As Brivitia.Dominios.Entidades.Entidad
        Dim helper As New DatosHelper
        Return helper.GetEntidad(CType(dgvDatos, DataGridView).SelectedCells(0).OwningRow)
    End Function

    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        Try
            Cursor = Cursors.WaitCursor
            Dim vr As VisorReportes = New VisorReportes("Brivitia.Personal.Win.Datos.rdlc", "Dominios_Datos", dtDatos)
            vr.Text = ""
            vr.Show()
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on both paths, and an error is shown as an information message
            ' rather than thrown.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Sub FormatearGrilla()
        Dim helper As New DatosHelper
        helper.FormatearGrilla(Me.dgvDatos)
    End Sub
End Class
End Namespace
