' Shows the payment promises of one account in a grid and lets the user break a selected promise,
' optionally scheduling a follow-up alert. The constructor stores the account's promise in
' _entidad, and OnLoad uses its account number to filter the grid. The added Quebrar button
' confirms the action, asks for a break reason, reloads the selected promise through GetEntidad,
' breaks it through the Acuerdos rules and refreshes the grid. GetDetalle and GetEntidad are the
' base form's hooks for opening the editor and for rebuilding the selected row as an entity.
Imports Infragistics.Win

Namespace Brivitia.Dominios.Win
Public Class AcuerdosABM
    Inherits BaseABM2
    Dim Acuerdo

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The given promise supplies the account context that OnLoad filters on and that GetEntidad
    ''' and GetDetalle depend on.
    ''' </summary>
    Public Sub New(ByVal entidad As Dominios.Entidades.Acuerdo)
        MyBase.New()

        InitializeComponent()
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        BotonImprimir.Visible = False
        tsbBorrar.Text = "Quebrar por Falta de Pago"
        ' The stock delete button stays hidden, and breaking goes through the inserted button,
        ' which reuses its image.
        tsbBorrar.Visible = False

        Dim tsbSoloQuebrar As New System.Windows.Forms.ToolStripButton("Quebrar", tsbBorrar.Image, AddressOf tsbSoloQuebrar_Click)
        ' Index 5 places the button among the toolbar items the base form has already created, so
        ' its position depends on that item order.
        tstBarra.Items.Insert(5, tsbSoloQuebrar)

        ' Without an account context, every editing action is disabled and the grid is left
        ' unfiltered.
        If (_entidad Is Nothing) Then
            tsbNuevo.Enabled = False
            tsbEditar.Enabled = False
            tsbBorrar.Enabled = False
            tsbSoloQuebrar.Enabled = False
        Else
            ' Setting the filter column and text and then simulating a click runs the base form's
            ' own filtering for this account number.
            tstColumnas.Text = "Cuenta"
            tstBuscar.Text = (CType(_entidad, Dominios.Entidades.Acuerdo)).Cuenta.Cuenta.ToString()
            tsbFiltrar.PerformClick()
        End If
    End Sub

    Private Sub tsbSoloQuebrar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' GetEntidad reads ActiveCell.Row, so a selected row with no active cell gets its
            ' first cell activated. Without this, a row-only selection would do nothing.
            If dgvDatos.ActiveCell Is Nothing AndAlso Not dgvDatos.ActiveRow Is Nothing Then
                dgvDatos.ActiveCell = dgvDatos.ActiveRow.Cells(0)
            End If
            If Not dgvDatos.ActiveCell Is Nothing Then
                If Windows.Forms.MessageBox.Show("¿Está seguro de Quebrar la Promesa?", Me.Text, Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim Reglas = New Dominios.Reglas.Acuerdos
                    ' _entidad is replaced by the selected promise. GetEntidad still copies the
                    ' account from the previous _entidad, so the account context survives.
                    _entidad = Me.GetEntidad()
                    Dim formMotivoQuiebre = New Brivitia.Dominios.Win.MotivoQuiebre
                    Dim idMotivoQuiebre = formMotivoQuiebre.Response()
                    ' Only a non-negative reason id goes ahead. A negative value leaves the
                    ' promise untouched and skips the refresh.
                    If idMotivoQuiebre >= 0 Then
                        _entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                        Reglas.Borrar(_entidad, idMotivoQuiebre)
                        'Crear Alerta
                        Dim motivo As New Brivitia.Dominios.Reglas.MotivosQuiebres
                        Dim datosMotivo As Brivitia.Dominios.Entidades.MotivoQuiebre
                        datosMotivo = motivo.GetUno(idMotivoQuiebre)
                        ' The alert is created only for reasons with a positive DiasAlerta. For
                        ' example, a DiasAlerta of 7 schedules an alert seven days from now,
                        ' titled with the reason name and keyed by account number, tax type and
                        ' municipality.
                        If datosMotivo.DiasAlerta > 0 Then
                            Dim alerta As New Brivitia.Dominios.Reglas.AlertasCuentas
                            alerta.Crear(Now.AddDays(datosMotivo.DiasAlerta), datosMotivo.NombreMotivoQuiebre, False, CType(_entidad, Dominios.Entidades.Acuerdo).Cuenta.Cuenta, CType(_entidad, Dominios.Entidades.Acuerdo).Cuenta.IdTipoImpuesto, CType(_entidad, Dominios.Entidades.Acuerdo).Cuenta.IdMunicipio, False, Brivitia.Dominios.Reglas.AlertasCuentas.TipoModulo.ReciboSinAcuerdo)
                        End If
                        RefreshGrid()
                    End If
                End If
            End If
        Catch ex As Exception
            ' The text matched is SQL Server's message for a foreign-key violation on DELETE, and
            ' it gets a friendly message. Any other error shows its raw message.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                Dim Mensaje As String = "No se puede eliminar porque esta siendo utilizado"
                Windows.Forms.MessageBox.Show(Mensaje, Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Else
                Windows.Forms.MessageBox.Show(ex.Message, Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new instance of the same runtime type through its parameterless constructor, then
    ''' copies the value of each writable public property. Reference-typed values are assigned, not
    ''' duplicated, so both objects share them afterwards.
    ''' </summary>
    Public Shared Function Clone_Control(ByVal OriginalControl As Object) As Object


        Dim ControlType As System.Type = OriginalControl.GetType
        Dim PropertyTypeCollection() As System.Reflection.PropertyInfo = ControlType.GetProperties()
        Dim NewControl As Object
        NewControl = ControlType.InvokeMember("", Reflection.BindingFlags.CreateInstance, Nothing, OriginalControl, Nothing)
        For Each myPropertyInfo As System.Reflection.PropertyInfo In PropertyTypeCollection
            If myPropertyInfo.CanWrite Then
                myPropertyInfo.SetValue(NewControl, myPropertyInfo.GetValue(OriginalControl, Nothing), Nothing)
            End If
        Next myPropertyInfo
        Return NewControl

    End Function

    ''' <summary>
    ''' Scans the grid rows in order and compares the IdPromesaDePago cell text with the id's text.
    ''' For example, id 42 matches a cell showing "42". It returns the first match's Estado, or
    ''' Nothing when the grid is empty or no row matches.
    ''' </summary>
    Private Function getEstadoFromDgv(ByVal idPromesa As Long) As String
        Dim estado As String = Nothing
        If dgvDatos.Rows.Count > 0 Then
            Dim rowsEnum As UltraWinGrid.RowEnumerator = dgvDatos.Rows.GetEnumerator()
            While rowsEnum.MoveNext()
                Dim rowActual As Infragistics.Win.UltraWinGrid.UltraGridRow = rowsEnum.Current()
                If rowActual.Cells(Dominios.Entidades.Acuerdo.Columnas.IdPromesaDePago.ToString()).Value.ToString() = idPromesa.ToString() Then
                    estado = rowActual.Cells(Dominios.Entidades.Acuerdo.Columnas.Estado.ToString()).Value.ToString()
                    Return estado
                End If
            End While
        End If
        Return estado
    End Function

    ''' <summary>
    ''' Refuses to open the editor without an account context. For a new promise it also refuses if
    ''' any listed promise is active, so an account keeps at most one active promise.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As BaseDetalle

        If _entidad Is Nothing Then
            Throw New Exception("Edite las promesas de pagos desde cada titular.")
        Else
            If estado = Brivitia.Win.StateForm.Nuevo Then
                Dim rowsEnum As UltraWinGrid.RowEnumerator = dgvDatos.Rows.GetEnumerator()
                While rowsEnum.MoveNext()
                    Dim rowActual As Infragistics.Win.UltraWinGrid.UltraGridRow = rowsEnum.Current()
                    ' The comparison is exact and case-sensitive, so only the literal "ACTIVA"
                    ' blocks a new promise.
                    If rowActual.Cells("Estado").Value.ToString() = "ACTIVA" Then
                        Throw New Exception("Solo puede haber una promesa de pago activa.")
                    End If
                End While
            End If
            Return New AcuerdosDetalle(CType(GetEntidad(), Dominios.Entidades.Acuerdo))
        End If

    End Function

    Protected Overrides Function GetReglas() As Dominios.Reglas.Base
        Return New Dominios.Reglas.Acuerdos()
    End Function

    ''' <summary>
    ''' With rows present, this takes the keys from the active cell's row, loads the account and
    ''' then the full promise from the rules layer. With an empty grid it returns a blank promise.
    ''' In both cases the account is finally taken from _entidad.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Dominios.Entidades.Entidad

        Dim entidadAcuerdo As New Dominios.Entidades.Acuerdo()

        If dgvDatos.Rows.Count > 0 Then
            MyBase.GetEntidad()
            ' The row comes from ActiveCell, so a caller must make sure a cell is active first, as
            ' tsbSoloQuebrar does.
            Dim rowActual As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.dgvDatos.ActiveCell.Row

            entidadAcuerdo.IdPromesaDePago = Integer.Parse(rowActual.Cells(Dominios.Entidades.Acuerdo.Columnas.IdPromesaDePago.ToString()).Value.ToString())

            entidadAcuerdo.Cuenta = New Dominios.Reglas.Cuentas().GetUno(Long.Parse(rowActual.Cells("Cuenta").Value.ToString()), Integer.Parse(rowActual.Cells("IdTipoImpuesto").Value.ToString()), Integer.Parse(rowActual.Cells("IdMunicipio").Value.ToString()))

            ' The local object is replaced outright, so the account loaded just above serves only
            ' to supply the lookup keys.
            entidadAcuerdo = New Dominios.Reglas.Acuerdos().GetUno(entidadAcuerdo.IdPromesaDePago, entidadAcuerdo.Cuenta.Cuenta, entidadAcuerdo.Cuenta.IdTipoImpuesto, entidadAcuerdo.Cuenta.IdMunicipio)

            rowActual = Nothing
        End If
        ' This gives a new promise on an empty grid the form's account, and it needs _entidad to
        ' be set.
        entidadAcuerdo.Cuenta = CType(_entidad, Dominios.Entidades.Acuerdo).Cuenta
        Return entidadAcuerdo
    End Function

    ''' <summary>
    ''' Sets captions, widths and alignment on the first band and hides the account and municipality
    ''' keys. Each column key is an enum member's name, so that name must match a column of the
    ''' bound data exactly.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim bndTitulares As UltraWinGrid.UltraGridBand = dgvDatos.DisplayLayout.Bands(0)
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdPromesaDePago.ToString()).Header.Caption = "Acuerdo"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdPromesaDePago.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdPromesaDePago.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.FechaCreacion.ToString()).Header.Caption = "Creado"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.FechaCreacion.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.FechaCreacion.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdUsuario.ToString()).Header.Caption = "Usuario"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdUsuario.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.Cuenta.ToString()).Hidden = True
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.IdMunicipio.ToString()).Hidden = True
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.Estado.ToString()).Header.Caption = "Estado"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.Estado.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadCuotas.ToString()).Header.Caption = "Cuotas"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadCuotas.ToString()).Width = 60
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadCuotas.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadPeriodos.ToString()).Header.Caption = "Periodos"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadPeriodos.ToString()).Width = 60
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.CantidadPeriodos.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.FormaVencimiento.ToString()).Header.Caption = "FormaVenc."
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.FormaVencimiento.ToString()).Width = 40
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.importeTotal.ToString()).Header.Caption = "Importe"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.importeTotal.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.importeTotal.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' The N2 format shows two decimals with group separators.
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.importeTotal.ToString()).Format = "N2"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.TipoPromesa.ToString()).Header.Caption = "Tipo"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.TipoPromesa.ToString()).Width = 40
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.TipoPromesa.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.PrimerVencimiento.ToString()).Header.Caption = "P.Vencimiento"
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.PrimerVencimiento.ToString()).Width = 80
        bndTitulares.Columns(Dominios.Entidades.Acuerdo.Columnas.PrimerVencimiento.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' The reason name column is keyed by a different entity's enum, so the bound data must
        ' include that column or this lookup fails.
        bndTitulares.Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString()).Header.Caption = "Motivo Quiebre"
        bndTitulares.Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString()).Width = 150
    End Sub

End Class
End Namespace
