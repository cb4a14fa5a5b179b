' Lets the user search Camas records through the bscCama control and confirm one. A search click
' prepares the grid and loads it from Camas.GetPorCodigoYEstado. Accept closes with OK only once a
' row is selected, and Cancel closes with Cancel.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Controles

Public Class CamasDLG
#Region "Atributos"

    Private _publicos As Brivitia.CysaBex.Win.Publicos

#End Region

#Region " Entidad "
    Public StateForm As StateForm

#End Region

#Region "Metodos Generados"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Must exist before any search click, since the search handler uses it without a check.
        _publicos = New Brivitia.CysaBex.Win.Publicos

        MyBase.OnLoad(e)

    End Sub

    Private Sub bscCama_BuscadorClick() Handles bscCama.BuscadorClick

        Try
            _publicos.PreparaGrillaCamas(bscCama)
            Dim camas As New Brivitia.CysaBex.Reglas.Camas
            ' Filters by the typed text and the literal "ALTA". On any exception a message is
            ' shown and Datos is not assigned.
            bscCama.Datos = camas.GetPorCodigoYEstado(bscCama.Text, "ALTA", 0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCama_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCama.BuscadorSeleccion
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' With no selection the dialog stays open, so a caller that gets OK can rely on a chosen
        ' row.
        If Not bscCama.Selecciono Then
            MessageBox.Show("Debe seleccionar una cama.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Set before Close so ShowDialog returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
