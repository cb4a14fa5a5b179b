''' <summary>
''' Adapts the shared list-and-maintenance form from BaseABM2 to Ruta records by overriding its
''' hooks. The base class owns the grid dgvDatos and calls these overrides. GetReglas yields a
''' Reglas.Rutas object, GetEntidad uses it to reload the selected row by its IdRuta cell, and
''' GetDetalle opens RutasDetalle on either that record or a new Ruta. FormatearGrilla decides which
''' columns are shown, and ConfirmarBorrado adds a warning before deleting a route that still has
''' linked clients. GetEntidad and ConfirmarBorrado both need an active grid cell.
''' </summary>
Public Class RutasABM
    Inherits BaseABM2

#Region "Eventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        tsbImprimir.Visible = False
        ' The inline filter is added only on the NombreRuta column, so typing filters rows by
        ' route name alone.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, New String() {Entidades.Ruta.Columnas.NombreRuta.ToString()})
    End Sub

#End Region

#Region "Metodos Privados"

    Protected Overrides Function ConfirmarBorrado() As System.Windows.Forms.DialogResult

        ' Int32.Parse throws if there is no active cell or if the IdRuta value is not an integer.
        Dim idRuta As Integer = Int32.Parse(dgvDatos.ActiveCell.Row.Cells(Entidades.Ruta.Columnas.IdRuta.ToString).Value.ToString)
        Dim cantidadClientes As Integer

        ' Only the row count is used. For example, three returned rows produce a question
        ' mentioning 3 clientes.
        cantidadClientes = New Reglas.RutasClientes().GetPorVendedor(idRuta).Rows.Count

        If cantidadClientes > 0 Then
            Return ShowPregunta(String.Format("La ruta que desea eliminar aún tiene {0} clientes asociados. ¿Está seguro de eliminar la misma de todas maneras?", cantidadClientes))
        Else
            ' With zero rows, deletion falls back to the base class's plain confirmation.
            Return MyBase.ConfirmarBorrado()
        End If

    End Function

#End Region

#Region "Metodos Protegidos"

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        ' Only the Actualizar state edits the selected record. Every other state starts the detail
        ' form on an empty Ruta.
        If estado = StateForm.Actualizar Then
            Return New RutasDetalle(GetEntidad)
        Else
            Return New RutasDetalle(New Entidades.Ruta)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Rutas
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        MyBase.GetEntidad()

        Dim ruta As New Entidades.Ruta
        With dgvDatos.ActiveCell.Row
            ' The record is fetched again through the rules object by its id rather than built
            ' from grid cells, so the detail form gets the stored values.
            ruta = CType(GetReglas, Reglas.Rutas).GetUno(Int32.Parse(.Cells(Entidades.Ruta.Columnas.IdRuta.ToString).Value.ToString))
        End With

        Return ruta

    End Function

    Protected Overrides Sub FormatearGrilla()

        With dgvDatos.DisplayLayout.Bands(0)
            ' Hiding every column first means that only the columns formatted below stay visible.
            ' Any other column in the data source remains hidden.
            For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                columna.Hidden = True
            Next
            With .Columns(Entidades.Ruta.Columnas.IdRuta.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Código", 0, 70, Infragistics.Win.HAlign.Right)
            End With
            With .Columns(Entidades.Ruta.Columnas.NombreRuta.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Nombre Ruta", 1, 200, Infragistics.Win.HAlign.Default)
            End With

            With .Columns(Entidades.Ruta.Columnas.NroDocVendedor.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Vend.", 2, 70, Infragistics.Win.HAlign.Right)
            End With

            ' This column and nombreTransportista are looked up by literal key rather than through
            ' Entidades.Ruta.Columnas, so the grid's data source must contain columns with exactly
            ' these names.
            With .Columns("NombreVendedor")
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Nombre Vendedor", 3, 200, Infragistics.Win.HAlign.Default)
            End With
            With .Columns(Entidades.Ruta.Columnas.Habilitada.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Hab.", 4, 50, Infragistics.Win.HAlign.Center)
            End With

            With .Columns(Entidades.Ruta.Columnas.IdTransportista.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Id Transp.", 5, 60, Infragistics.Win.HAlign.Right)
            End With

            With .Columns("nombreTransportista")
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Transportista", 6, 200, Infragistics.Win.HAlign.Default)
            End With

            With .Columns(Entidades.Ruta.Columnas.PuedeModificarPrecio.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Modificar Precio", 7, 70, Infragistics.Win.HAlign.Center)
            End With

            With .Columns(Entidades.Ruta.Columnas.PrecioConImpuestos.ToString)
                Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Band.Columns(.Key), "Precio Con Impuestos", 7, 70, Infragistics.Win.HAlign.Center)
            End With

        End With
    End Sub

#End Region

End Class
