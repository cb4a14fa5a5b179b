' Boat picker used as a dynamic field on novelty forms. It has two search boxes, one by code and
' one by name, that fill their result grids; on selection, both boxes show the chosen boat's code
' and name, and the code box's Tag keeps its id. IdEmbarcacion reads that Tag. When IdEmbarcacion
' is set above zero, it looks the boat up, puts its code in the code box and presses its search
' button. _publicosCysaBex is created in OnLoad and used by both search handlers to prepare their
' grids, so those handlers depend on the control having loaded first.
Imports Brivitia.Controles
Imports Brivitia.Entidades

Partial Public Class ucNovedadesClienteEmbarcaciones


    Protected Property _publicosCysaBex As Publicos

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicosCysaBex = New Publicos()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Buscadores"

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim reglasEmbarcaciones As Brivitia.CysaBex.Cliente.Embarcaciones = New Brivitia.CysaBex.Cliente.Embarcaciones()
            Dim vBuscar As Buscar = New Buscar()

            ' The grid layout is prepared before Datos is set; the lookup uses the code typed so
            ' far.
            _publicosCysaBex.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            vBuscar.Columna = ""

            bscCodigoEmbarcacion.Datos = reglasEmbarcaciones.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            ' A Nothing row leaves the boxes and Tag unchanged.
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim reglasEmbarcaciones As Brivitia.CysaBex.Cliente.Embarcaciones = New Brivitia.CysaBex.Cliente.Embarcaciones()
            _publicosCysaBex.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)

            bscNombreEmbarcacion.Datos = reglasEmbarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarEmbarcacion(dr As DataGridViewRow)
        ' Both search paths end here, which keeps code, name and id in step; the id is stored as
        ' text and parsed back by the IdEmbarcacion getter.
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString()
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString()
        bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value.ToString()
    End Sub

#End Region

    Public Property IdEmbarcacion As Int64
        Set(value As Int64)
            Try
                ' A value of zero or less does nothing, so setting 0 does not clear an earlier
                ' choice.
                If value > 0 Then
                    Dim reglasEnt = New Brivitia.CysaBex.Reglas.Embarcaciones()
                    bscCodigoEmbarcacion.Text = reglasEnt.GetUno(value, True).CodigoEmbarcacion.ToString()
                    ' The Tag is not set here; it changes only when a search selection reaches
                    ' CargarEmbarcacion.
                    bscCodigoEmbarcacion.PresionarBoton()
                End If
            Catch ex As Exception
                ' Any failure during the lookup clears all three, so the getter then returns 0.
                bscCodigoEmbarcacion.Text = String.Empty
                bscNombreEmbarcacion.Text = String.Empty
                bscCodigoEmbarcacion.Tag = Nothing
            End Try
        End Set

        Get
            Dim id As Int64 = 0
            ' A missing or non-numeric Tag yields 0, meaning no boat.
            If Not bscCodigoEmbarcacion.Tag Is Nothing AndAlso IsNumeric(bscCodigoEmbarcacion.Tag) Then
                id = Convert.ToInt64(bscCodigoEmbarcacion.Tag)
            End If
            Return id
        End Get
    End Property
End Class
