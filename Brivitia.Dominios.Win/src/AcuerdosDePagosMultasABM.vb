' Lists the payment agreements of one fine and lets the user add, edit or break them, on top of
' BaseABM2, which supplies the grid, toolbar and filtering. When the form is built with an
' agreement, loading filters the grid to that agreement's fine. Without one, every action is
' disabled. GetEntidad turns the active grid row into a full agreement fetched through the rules
' layer, and both GetDetalle and the break action build on it. The _entidad field is shared state:
' it is set by the constructor, replaced by the break action, and its Multa must stay set because
' filtering, new agreements and fetches all read it.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports System.Linq
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.Dominios.Win
Public Class AcuerdosDePagosMultasABM : Inherits BaseABM2

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The agreement passed in only supplies its Multa, which later drives the filter, the parent
    ''' of new agreements and the lookups in GetEntidad.
    ''' </summary>
    Public Sub New(entidad As Dominios.Entidades.AcuerdoMulta)
        InitializeComponent()
        Me._entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.BotonImprimir.Visible = False

        ' The inherited delete button is relabelled and hidden, and a new button takes over its
        ' image and breaks an agreement through tsbSoloQuebrar_Click.
        Me.tsbBorrar.Text = "Quebrar por Falta de Pago"
        Me.tsbBorrar.Visible = False
        Dim tsbQuebrar As New ToolStripButton("Quebrar", Me.tsbBorrar.Image, AddressOf tsbSoloQuebrar_Click)
        Me.tstBarra.Items.Insert(5, tsbQuebrar)

        ' With no agreement there is no fine to filter by or attach to, so the actions are
        ' disabled and the early return also skips the filter below.
        If _entidad Is Nothing Then
            Me.tsbNuevo.Enabled = False
            Me.tsbEditar.Enabled = False
            Me.tsbBorrar.Enabled = False
            tsbQuebrar.Enabled = False
            Return
        End If

        ' Sets the search column and text, then clicks Filtrar so the grid shows only the
        ' agreements of this fine.
        Me.tstColumnas.Text = "IdMulta"
        Me.tstBuscar.Text = CType(_entidad, Dominios.Entidades.AcuerdoMulta).Multa.IdMulta.ToString
        Me.tsbFiltrar.PerformClick()
    End Sub

    Private Sub tsbSoloQuebrar_Click(sender As Object, e As EventArgs)
        Try
            ' GetEntidad reads ActiveCell.Row, so a selected row with no active cell falls back to
            ' its first cell.
            If Me.dgvDatos.ActiveCell Is Nothing AndAlso Me.dgvDatos.ActiveRow IsNot Nothing Then Me.dgvDatos.ActiveCell = Me.dgvDatos.ActiveRow.Cells(0)
            If Me.dgvDatos.ActiveCell Is Nothing Then Return
            If MessageBox.Show("¿Está seguro de Quebrar la Promesa?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim r As New AcuerdosMultas
                Me._entidad = GetEntidad()
                Dim selmotivo As New MotivoQuiebre
                ' A negative response skips the whole break, so nothing is written.
                Dim idmotivoQ = selmotivo.Response
                If idmotivoQ >= 0 Then
                    ' The current user's name is stamped on the agreement before it is handed to
                    ' Borrar together with the chosen reason.
                    Me._entidad.Usuario = Usuario.Actual.Nombre
                    r.Borrar(Me._entidad, idmotivoQ)
                    'si el motivo quiebre genera alerta:
                    Dim datosMotivo As Dominios.Entidades.MotivoQuiebre = New Dominios.Reglas.MotivosQuiebres().GetUno(idmotivoQ)
                    ' An alert is created only when the reason has DiasAlerta above zero. For
                    ' example, 3 gives an alert due three days from now, titled with the reason
                    ' name and linked to the fine.
                    If datosMotivo.DiasAlerta > 0 Then
                        'enviamos 9 => 9- Acuerdos de multas
                        Call New Dominios.Reglas.AlertasMultas().Crear(Now.AddDays(datosMotivo.DiasAlerta), datosMotivo.NombreMotivoQuiebre, False, DirectCast(Me._entidad, Dominios.Entidades.AcuerdoMulta).Multa.IdMulta, False, 9)
                    End If
                    ' Reloads the grid so the broken agreement's new state and reason are shown.
                    Me.RefreshGrid()
                End If

            End If
        Catch ex As Exception
            ' A foreign-key conflict is recognised only by this English message text, and any
            ' other error shows its raw message.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                MessageBox.Show("No se puede eliminar porque esta siendo utilizado", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new instance of the same type through its parameterless constructor, then assigns
    ''' every writable public property the value read from the original, so reference-typed values
    ''' end up shared between both objects.
    ''' </summary>
    Public Shared Function Clone_Control(ByVal OriginalControl As Object) As Object
        Dim controlType As Type = OriginalControl.GetType
        Dim piControl() As System.Reflection.PropertyInfo = controlType.GetProperties()
        Dim NewControl As Object = controlType.InvokeMember("", System.Reflection.BindingFlags.CreateInstance, Nothing, OriginalControl, Nothing)

        For Each PropertyToCopy In piControl
            If PropertyToCopy.CanWrite Then PropertyToCopy.SetValue(NewControl, PropertyToCopy.GetValue(OriginalControl, Nothing), Nothing)
        Next
        Return NewControl
    End Function

    ''' <summary>
    ''' Scans the grid rows in order, comparing ids as strings, and returns the Estado of the first
    ''' match, or Nothing when the grid is empty or no row matches.
    ''' </summary>
    Private Function getEstadoFromDgv(idPromesa As Long) As String
        Dim estado As String = Nothing
        If dgvDatos.Rows.Count > 0 Then
            Dim rows As RowEnumerator = dgvDatos.Rows.GetEnumerator
            Dim row As UltraGridRow
            Do While rows.MoveNext
                row = CType(rows.Current, UltraGridRow)
                If CType(row.Cells(Dominios.Entidades.AcuerdoMulta.Columnas.IdPromesaDePago.ToString).Value, String) = idPromesa.ToString Then
                    estado = CStr(row.Cells(Dominios.Entidades.AcuerdoMulta.Columnas.Estado.ToString).Value)
                    Return estado
                End If
            Loop
        End If
        Return estado
    End Function

    ''' <summary>
    ''' For a new agreement, any grid row whose Estado is ACTIVA blocks creation, so a fine keeps at
    ''' most one active agreement. This depends on the grid being filtered to the fine. Otherwise
    ''' the detail edits the agreement loaded from the active row.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Dominios.Win.BaseDetalle
        If Me._entidad Is Nothing Then Throw New Exception("Edite las promesas de pagos desde cada titular.")
        If estado = Brivitia.Win.StateForm.Alta Then
            Dim rows As RowEnumerator = dgvDatos.Rows.GetEnumerator()
            Dim row As UltraGridRow
            Do While rows.MoveNext
                row = CType(rows.Current, UltraGridRow)
                If row.Cells("Estado").Value.ToString = "ACTIVA" Then
                    Throw New Exception("Solo puede haber una promesa de pago activa.")
                End If
            Loop
            ' The new agreement starts empty except for the fine it belongs to.
            Dim nuevo As New Dominios.Entidades.AcuerdoMulta
            nuevo.Multa = DirectCast(Me._entidad, Dominios.Entidades.AcuerdoMulta).Multa
            Return New AcuerdosDePagosMultasDetalle(nuevo)
        End If
        Return New AcuerdosDePagosMultasDetalle(DirectCast(Me.GetEntidad(), Dominios.Entidades.AcuerdoMulta))
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Dominios.Reglas.Base
        Return New Dominios.Reglas.AcuerdosMultas
    End Function

    ''' <summary>
    ''' With rows present, the id is parsed from the active cell's row and the agreement is reloaded
    ''' by id and fine. With an empty grid, the result is a blank agreement carrying only the fine.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.Dominios.Entidades.Entidad
        Dim entidad As New Dominios.Entidades.AcuerdoMulta
        If Me.dgvDatos.Rows.Count > 0 Then
            MyBase.GetEntidad()
            Dim fila As UltraGridRow = Me.dgvDatos.ActiveCell.Row
            entidad.IdPromesaDePago = Integer.Parse(CType(fila.Cells(Dominios.Entidades.AcuerdoMulta.Columnas.IdPromesaDePago.ToString).Value, String))
            entidad = New Dominios.Reglas.AcuerdosMultas().GetUno(entidad.IdPromesaDePago, DirectCast(Me._entidad, Dominios.Entidades.AcuerdoMulta).Multa.IdMulta)
            fila = Nothing
        End If
        ' Reassigned after the fetch so the returned agreement always carries the form's own fine
        ' object.
        entidad.Multa = DirectCast(Me._entidad, Dominios.Entidades.AcuerdoMulta).Multa
        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()

        Dim Band As UltraGridBand = dgvDatos.DisplayLayout.Bands(0)

        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.IdPromesaDePago.ToString).Header.Caption = "Código"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.IdPromesaDePago.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.IdPromesaDePago.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.FechaCreacion.ToString).Header.Caption = "Creado"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.FechaCreacion.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.FechaCreacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.IdUsuario.ToString).Header.Caption = "Usuario"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.IdUsuario.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.Estado.ToString).Header.Caption = "Estado"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.Estado.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.CantidadCuotas.ToString).Header.Caption = "Cuotas"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.CantidadCuotas.ToString).Width = 60
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.CantidadCuotas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.FormaVencimiento.ToString).Header.Caption = "FormaVenc."
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.FormaVencimiento.ToString).Width = 40
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.importeTotal.ToString).Header.Caption = "Importe"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.importeTotal.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.importeTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' N2 shows two decimals with group separators, such as 1234.5 as 1,234.50, with the
        ' symbols taken from the current culture.
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.importeTotal.ToString).Format = "N2"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.TipoPromesa.ToString).Header.Caption = "Tipo"

        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.TipoPromesa.ToString).Width = 40
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.TipoPromesa.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.PrimerVencimiento.ToString).Header.Caption = "P.Vencimiento"
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.PrimerVencimiento.ToString).Width = 80
        Band.Columns(Dominios.Entidades.AcuerdoMulta.Columnas.PrimerVencimiento.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' This column's key comes from the MotivoQuiebre enum, so the grid's data source must
        ' include the reason name next to the agreement columns.
        Band.Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Header.Caption = "Motivo Quiebre"
        Band.Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Width = 150


    End Sub

End Class
End Namespace
