' Overrides the base list form's hooks for MotivoIngreso records shown in an Infragistics grid.
' GetReglas supplies the rules object, GetDetalle builds the edit form and GetEntidad loads the
' selected row's record by its id. Imprimir sends the listed data to a local report.
Namespace Brivitia.SiCAP.Win
Public Class MotivosIngresoABM

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' In update state the edit form receives the record loaded from the selected row; any other
    ''' state gets a new empty MotivoIngreso.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New MotivosIngresoDetalle(CType(GetEntidad, Entidades.MotivoIngreso))
        Else
            Return New MotivosIngresoDetalle(New Entidades.MotivoIngreso)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.MotivosIngreso
    End Function

    ''' <summary>
    ''' The base printing step runs first; errors are shown as a message instead of thrown, and
    ''' Finally restores the cursor.
    ''' </summary>
    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        Try
            Cursor = Cursors.WaitCursor
            Dim _ListParam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            _ListParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            ' Renders the embedded rdlc report over dtDatos through the
            ' SistemaDataSet_MotivosIngreso data source, with the company name as its one
            ' parameter.
            Dim frm As New VisorReportes("Brivitia.SiCAP.Win.MotivosIngreso.rdlc", "SistemaDataSet_MotivosIngreso", dtDatos, _ListParam, True)
            frm.Text = Me.Text
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the record through the rules layer instead of copying grid cells; a grid cell must
    ''' be active.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim MotivoIngreso As New Entidades.MotivoIngreso
        Dim MotivoIngresoRN As New Reglas.MotivosIngreso
        With dgvDatos.ActiveCell.Row

            ' The id cell is addressed by the Columnas enum value as index, and its text is parsed
            ' back to Int32.
            MotivoIngreso = MotivoIngresoRN.GetUna(Int32.Parse(.Cells.Item(CInt(Entidades.MotivoIngreso.Columnas.IdMotivoIngreso)).Value.ToString))
        End With

        Return MotivoIngreso
    End Function

    ''' <summary>
    ''' Columns are indexed by Columnas enum values, so the enum order must match band 0's column
    ''' order.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()

        With Me.dgvDatos.DisplayLayout.Bands(0)

            .Columns(CType(Entidades.MotivoIngreso.Columnas.IdMotivoIngreso, Integer)).Header.Caption = "Numero"
            .Columns(CType(Entidades.MotivoIngreso.Columnas.IdMotivoIngreso, Integer)).Width = 70
            .Columns(CType(Entidades.MotivoIngreso.Columnas.IdMotivoIngreso, Integer)).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(CType(Entidades.MotivoIngreso.Columnas.NombreMotivoIngreso, Integer)).Header.Caption = "Descripcion Marca"
            .Columns(CType(Entidades.MotivoIngreso.Columnas.NombreMotivoIngreso, Integer)).Width = 150

            .Columns(CType(Entidades.MotivoIngreso.Columnas.SolicitaEmpleado, Integer)).Header.Caption = "Solicita Empleado"
            .Columns(CType(Entidades.MotivoIngreso.Columnas.SolicitaEmpleado, Integer)).Width = 100


        End With
    End Sub

#End Region
End Class
End Namespace
