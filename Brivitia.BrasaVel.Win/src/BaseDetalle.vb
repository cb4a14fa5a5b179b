' Base form for a record's detail screen. On load it titles itself by StateForm and passes the
' controls it can reach to Configurar. On Aceptar it validates, saves _entidad through the rules
' object from GetReglas, and then clears the screen, prepares a copy, or closes. Binding,
' validating, clearing and setup all walk the same container shape to a fixed depth, not
' recursively: top-level controls, GroupBoxes, TabControl pages and GroupBoxes on those pages.
' StateForm must be set before the form loads, because OnLoad and Aceptar both read it to choose
' between insert and update.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Brivitia.Entidades
Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.Controles
Public Class BaseDetalle

    ''' <summary>
    ''' Insertar selects the "Nuevo" title and the insert path. Any other value selects the "Editar"
    ''' title and the update path.
    ''' </summary>
    Public StateForm As StateForm 'enumerado

    ''' <summary>
    ''' The entity that Aceptar stamps with the current user and passes to Insertar or Actualizar.
    ''' If it is Nothing once validation passes, the stamping line throws, and the general handler
    ''' shows the message and sets HayError.
    ''' </summary>
    Protected _entidad As Brivitia.BrasaVel.Entidades.Entidad
    Protected _tituloNuevo As String = "Nuevo"
    Protected _tituloEditar As String = "Editar"
    Protected _aceptarOk As Boolean = True
    ''' <summary>
    ''' True only while btnCopiar_Click runs Aceptar. A successful save then calls
    ''' LimpiaPantallaParaCopia instead of clearing or closing, and it also turns off the automatic
    ''' close.
    ''' </summary>
    Dim _esCopia As Boolean = False
    ''' <summary>
    ''' When True, a successful insert that is not a copy closes the form with DialogResult.OK
    ''' instead of clearing the controls.
    ''' </summary>
    Private _cierraAutomaticamente As Boolean = False

    Private _ultimaEntidadUsada As Brivitia.BrasaVel.Entidades.Entidad
    ''' <summary>
    ''' Created empty on each load. Its keys are meant to match the text before the dot in a
    ''' control's BindearPropiedadEntidad when it is passed to the dictionary overloads of
    ''' BindearControles and BindeaControl.
    ''' </summary>
    Protected _liSources As Dictionary(Of String, Brivitia.Entidades.Entidad)

    ''' <summary>
    ''' Reset at the start of every Aceptar and set on a validation failure or any caught exception.
    ''' The automatic close depends on it staying False, and callers can read it afterwards to learn
    ''' whether the save went through.
    ''' </summary>
    Public HayError As Boolean

#Region "Properties"
    Public Property CierraAutomaticamente() As Boolean
        Get
            Return _cierraAutomaticamente
        End Get
        Set(ByVal value As Boolean)
            _cierraAutomaticamente = value
        End Set
    End Property

    Public Property UltimaEntidadUsada() As Brivitia.BrasaVel.Entidades.Entidad
        Get
            Return _ultimaEntidadUsada
        End Get
        Set(ByVal value As Brivitia.BrasaVel.Entidades.Entidad)
            _ultimaEntidadUsada = value
        End Set
    End Property
#End Region

#Region "Metodos de Formularios"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' The title prefix is added to the designer text, so "Cliente" becomes "Nuevo Cliente" in
        ' Insertar and "Editar Cliente" in any other state. Running OnLoad a second time would
        ' prefix the title again.
        Me.Text = IIf(Me.StateForm = StateForm.Insertar, _tituloNuevo & " " & Me.Text, _tituloEditar & " " & Me.Text)

        _liSources = New Dictionary(Of String, Brivitia.Entidades.Entidad)
        ' Control setup runs after the title is set and depends on StateForm, so the mode has to
        ' be fixed before the form is shown.
        Me.SeteosDeControles() 'seteo todos los controles   
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Aceptar()
    End Sub

    Private Sub btnCopiar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopiar.Click
        Try
            ' The flag is raised only for the length of this one Aceptar call.
            _esCopia = True
            Me.Aceptar()
        Finally
            ' Finally puts the flag back even if Aceptar throws, so the next plain Aceptar click
            ' is handled as a normal save.
            _esCopia = False
        End Try
    End Sub

#End Region

#Region "Metodos Utilitarios"
    ''' <summary>
    ''' Only the five Brivitia control types are reset. Other controls keep their values.
    ''' </summary>
    Protected Sub LimpiarControl(ByVal control As Control)

        If TypeOf control Is Brivitia.Controles.TextBox _
        Or TypeOf control Is Brivitia.Controles.MaskedTextBox Then
            control.Text = ""
        End If

        If TypeOf control Is Brivitia.Controles.ComboBox Then
            With CType(control, Controles.ComboBox)
                ' Moving to index 0 before clearing SelectedItem and the texts resets any
                ' index-dependent state first, and the combo still ends with nothing selected.
                If .Items.Count > 0 Then .SelectedIndex = 0
                .Text = String.Empty
                .SelectedItem = Nothing
                .SelectedText = String.Empty
            End With
        End If

        If TypeOf control Is Brivitia.Controles.DateTimePicker Then
            ' Dates reset to the current moment, not to an empty value, because the picker always
            ' holds a date.
            CType(control, Brivitia.Controles.DateTimePicker).Value = DateTime.Now
        End If

        If TypeOf control Is Brivitia.Controles.CheckBox Then
            CType(control, Brivitia.Controles.CheckBox).Checked = False
        End If

    End Sub

    'Setea Todos los controles Como Dijite los meto al archivo de configuracion
    Protected Sub SeteosDeControles()

        Dim config As New Configurar

        ' A GroupBox or TabControl is never passed to SetearControl itself, only its contents.
        ' GroupBoxes nested inside a top-level GroupBox are not opened here, although the
        ' validation, binding and clearing walks do open them.
        For Each parent As Control In Me.Controls
            If TypeOf parent Is GroupBox Then
                For Each child As Control In parent.Controls
                    ' StateForm is passed on, so the same control can be set up differently for
                    ' insert and edit.
                    config.SetearControl(child, StateForm)
                Next
            ElseIf TypeOf parent Is TabControl Then
                For Each pageTab As Control In parent.Controls
                    If TypeOf pageTab Is TabPage Then
                        For Each ctrl As Control In pageTab.Controls
                            If TypeOf ctrl Is GroupBox Then
                                For Each child As Control In ctrl.Controls
                                    config.SetearControl(child, StateForm)
                                Next
                            Else
                                config.SetearControl(ctrl, StateForm)
                            End If

                        Next
                    End If
                Next
            Else
                config.SetearControl(parent, StateForm)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns the concatenation of every control's message from Configurar.ValidarControl, so an
    ''' empty string means every control passed. Aceptar trims the result before testing it. This
    ''' walk opens GroupBoxes two levels deep, both at the top level and on tab pages.
    ''' </summary>
    Protected Function ValidarControles() As String
        Dim mensajeError As String = ""
        Dim config As New Configurar
        For Each parent As Control In Me.Controls
            If TypeOf parent Is GroupBox Then
                For Each child As Control In parent.Controls
                    If TypeOf child Is GroupBox Then
                        For Each grandchild As Control In child.Controls
                            mensajeError += config.ValidarControl(grandchild)
                        Next
                    Else
                        mensajeError += config.ValidarControl(child)
                    End If
                Next
            ElseIf TypeOf parent Is TabControl Then
                For Each pageTab As Control In parent.Controls
                    If TypeOf pageTab Is TabPage Then
                        For Each ctrl As Control In pageTab.Controls
                            If TypeOf ctrl Is GroupBox Then
                                For Each child As Control In ctrl.Controls
                                    If TypeOf child Is GroupBox Then
                                        For Each grandchild As Control In child.Controls
                                            mensajeError += config.ValidarControl(grandchild)
                                        Next
                                    Else
                                        mensajeError += config.ValidarControl(child)
                                    End If
                                Next
                            Else
                                mensajeError += config.ValidarControl(ctrl)
                            End If
                        Next
                    End If
                Next
            Else
                mensajeError += config.ValidarControl(parent)
            End If
        Next
        Return mensajeError
    End Function

    ''' <summary>
    ''' Binds each reachable control through the dictionary overload of BindeaControl, so a dotted
    ''' property name can bind to a secondary entity instead of dataSource.
    ''' </summary>
    Public Sub BindearControles(ByVal dataSource As Brivitia.Entidades.Entidad, ByVal dataSources As Dictionary(Of String, Brivitia.Entidades.Entidad))

        For Each parent As Control In Me.Controls

            If TypeOf parent Is GroupBox Then
                For Each child As Control In parent.Controls
                    If TypeOf child Is GroupBox Then
                        For Each grandchild As Control In child.Controls
                            BindeaControl(grandchild, dataSource, dataSources)
                        Next
                    Else
                        BindeaControl(child, dataSource, dataSources)
                    End If
                Next
            ElseIf TypeOf parent Is TabControl Then
                For Each pageTab As Control In parent.Controls
                    If TypeOf pageTab Is TabPage Then
                        For Each ctrl As Control In pageTab.Controls
                            If TypeOf ctrl Is GroupBox Then
                                For Each child As Control In ctrl.Controls
                                    If TypeOf child Is GroupBox Then
                                        For Each grandchild As Control In child.Controls
                                            BindeaControl(grandchild, dataSource, dataSources)
                                        Next
                                    Else
                                        BindeaControl(child, dataSource, dataSources)
                                    End If

                                Next
                            Else
                                BindeaControl(ctrl, dataSource, dataSources)
                            End If
                        Next
                    End If
                Next
            Else
                BindeaControl(parent, dataSource, dataSources)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Follows the same walk as the dictionary overload, except that inside a GroupBox on a tab
    ''' page it binds only that GroupBox's direct children.
    ''' </summary>
    Public Sub BindearControles(ByVal dataSource As Brivitia.BrasaVel.Entidades.Entidad)

        For Each parent As Control In Me.Controls

            If TypeOf parent Is GroupBox Then
                For Each child As Control In parent.Controls
                    If TypeOf child Is GroupBox Then
                        For Each grandchild As Control In child.Controls
                            BindeaControl(grandchild, dataSource)
                        Next
                    Else
                        BindeaControl(child, dataSource)
                    End If
                Next
            ElseIf TypeOf parent Is TabControl Then
                For Each pageTab As Control In parent.Controls
                    If TypeOf pageTab Is TabPage Then
                        For Each ctrl As Control In pageTab.Controls
                            If TypeOf ctrl Is GroupBox Then
                                For Each child As Control In ctrl.Controls
                                    BindeaControl(child, dataSource)
                                Next
                            Else
                                BindeaControl(ctrl, dataSource)
                            End If

                        Next
                    End If
                Next
            Else
                BindeaControl(parent, dataSource)
            End If

        Next

    End Sub

    Public Sub BindeaControl(ByVal control As Control, ByVal dataSource As Brivitia.Entidades.Entidad)
        Dim bindeadoPor As String = String.Empty
        Try
            ' Controls that do not implement IBindeos are skipped without a message.
            If TypeOf control Is IBindeos Then
                Dim ctrl As IBindeos = control
                bindeadoPor = ctrl.BindearPropiedadEntidad
                ' The binding is skipped only when both names are Nothing. If just one of them is
                ' set, the Binding constructor receives the other as Nothing, and the resulting
                ' exception is reported by the handler below.
                If Not (ctrl.BindearPropiedadControl Is Nothing And ctrl.BindearPropiedadEntidad Is Nothing) Then
                    ' OnPropertyChanged writes each edit to the entity as it happens, so _entidad
                    ' already holds the screen values when Aceptar saves it. FormattingEnabled is set
                    ' again (Mono's constructor drops it), so an emptied Integer box leaves the entity as it is.
                    control.DataBindings.Add(New Binding(ctrl.BindearPropiedadControl, dataSource, ctrl.BindearPropiedadEntidad, True, DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                End If
            End If
        Catch ex As Exception
            ' Each control traps its own failure, for example a member name the entity lacks, so
            ' one bad binding shows a box captioned with the entity property name and the walk
            ' goes on to the next control.
            MessageBox.Show(ex.Message, "BINDEO " + bindeadoPor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Sub BindeaControl(ByVal control As Control, ByVal dataSource As Brivitia.Entidades.Entidad, ByVal dataSources As Dictionary(Of String, Brivitia.Entidades.Entidad))
        Dim bindeadoPor As String = String.Empty
        Try
            If TypeOf control Is IBindeos Then
                Dim ctrl As IBindeos = control

                bindeadoPor = ctrl.BindearPropiedadEntidad
                ' Unlike the single-entity overload, empty strings count as unset here as well as
                ' Nothing.
                If Not (String.IsNullOrEmpty(ctrl.BindearPropiedadControl) And String.IsNullOrEmpty(ctrl.BindearPropiedadEntidad)) Then

                    ' With "Cliente.Nombre", the control binds to dataSources("Cliente") on member
                    ' "Nombre". Only the first two segments are used. A missing key throws
                    ' KeyNotFoundException, which the handler shows as a message.
                    If ctrl.BindearPropiedadEntidad.IndexOf(".") <> -1 Then
                        Dim liDataBinding As String() = ctrl.BindearPropiedadEntidad.Split(".")
                        dataSource = dataSources(liDataBinding(0))
                        control.DataBindings.Add(New Binding(ctrl.BindearPropiedadControl, dataSource, liDataBinding(1), True, DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                    Else
                        control.DataBindings.Add(New Binding(ctrl.BindearPropiedadControl, dataSource, ctrl.BindearPropiedadEntidad, True, DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BINDEO " + bindeadoPor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Aceptar calls this once per save to get the object that runs Insertar or Actualizar.
    ''' Overriding it changes which rules apply.
    ''' </summary>
    Protected Overridable Function GetReglas() As Brivitia.BrasaVel.Reglas.Base
        Return New Brivitia.BrasaVel.Reglas.Base()
    End Function

    ''' <summary>
    ''' Form-level checks that run after the per-control ones. Any non-empty text blocks the save
    ''' and is appended to the control messages after a carriage return.
    ''' </summary>
    Protected Overridable Function ValidarDetalle() As String
        Return ""
    End Function

    ''' <summary>
    ''' Clears the same controls that ValidarControles visits. LimpiarControl resets only the
    ''' Brivitia control types it knows.
    ''' </summary>
    Protected Overridable Sub LimpiarControles()
        For Each parent As Control In Me.Controls

            If TypeOf parent Is GroupBox Then
                For Each child As Control In parent.Controls
                    If TypeOf child Is GroupBox Then
                        For Each grandchild As Control In child.Controls
                            LimpiarControl(grandchild)
                        Next
                    Else
                        LimpiarControl(child)
                    End If
                Next
            ElseIf TypeOf parent Is TabControl Then
                For Each pageTab As Control In parent.Controls
                    If TypeOf pageTab Is TabPage Then
                        For Each ctrl As Control In pageTab.Controls
                            If TypeOf ctrl Is GroupBox Then
                                For Each child As Control In ctrl.Controls
                                    If TypeOf child Is GroupBox Then
                                        For Each grandchild As Control In child.Controls
                                            LimpiarControl(grandchild)
                                        Next
                                    Else
                                        LimpiarControl(child)
                                    End If
                                Next
                            Else
                                LimpiarControl(ctrl)
                            End If
                        Next
                    End If
                Next
            Else
                LimpiarControl(parent)
            End If

        Next
    End Sub

    Protected Overridable Sub Aceptar()
        HayError = False
        Try
            ' Validation runs first, and nothing is saved unless the combined message is empty.
            Dim mensaje As String = ValidarControles().Trim
            ' ValidarDetalle is called again for each use of its text, so an override is expected
            ' to return the same message every time it is called during one Aceptar.
            If ValidarDetalle() <> "" Then
                If mensaje = "" Then
                    mensaje = ValidarDetalle()
                Else
                    mensaje += ControlChars.Cr + ValidarDetalle()
                End If
            End If

            If mensaje = "" Then
                Dim regla As Brivitia.BrasaVel.Reglas.Base = GetReglas()

                ' The current user's name is written onto the entity just before saving, whether
                ' it is an insert or an update.
                _entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                If Me.StateForm = StateForm.Insertar Then
                    regla.Insertar(_entidad)
                    MessageBox.Show("Se ingreso el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' In copy mode the form stays open with the saved entity passed to the hook,
                    ' and neither the clear below nor the automatic close runs.
                    If _esCopia Then
                        LimpiaPantallaParaCopia(_entidad)
                    Else
                        ' When the form is not about to close automatically, the controls are
                        ' cleared so another record can be entered.
                        If Not Me.HayError And Not Me.CierraAutomaticamente Then
                            LimpiarControles()
                        End If
                    End If

                Else
                    ' An update that is not a copy closes the form right away with
                    ' DialogResult.OK, whatever CierraAutomaticamente says.
                    regla.Actualizar(_entidad)
                    MessageBox.Show("Se actualizo el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If _esCopia Then
                        LimpiaPantallaParaCopia(_entidad)
                    Else
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                End If
            Else
                MessageBox.Show(mensaje, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.HayError = True
            End If
            ' The automatic close applies only to a successful save outside copy mode. After a
            ' validation failure the form stays open so the user can correct the input.
            If Not _esCopia And Not Me.HayError And Me.CierraAutomaticamente Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As System.Data.SqlClient.SqlException
            ' SQL Server errors are recognised by text: the English and Spanish duplicate-key
            ' messages both map to "code already exists", and the two timeout wordings map to
            ' "time expired". Any other SQL error is shown as it comes.
            If ex.Message.Contains("Cannot insert duplicate key in object") Then
                'Codigo duplicado
                MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ex.Message.Contains("No puede insertar valores duplicados") Then
                MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ex.Message.Contains("Expire time") Then
                MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ex.Message.Contains("Time out") Then
                MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Setting HayError leaves the form open and lets callers see that the save failed.
            Me.HayError = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Any other failure, such as an exception from the rules object or a Nothing _entidad,
            ' is shown as raw text and also marks the attempt as failed.
            Me.HayError = True
        End Try

    End Sub

    ''' <summary>
    ''' Empty by default. After a successful save in copy mode, Aceptar calls it with the just-saved
    ''' entity instead of clearing or closing, so an override decides how the screen is prepared for
    ''' the next copy.
    ''' </summary>
    Protected Overridable Sub LimpiaPantallaParaCopia(ByVal enActual As Brivitia.BrasaVel.Entidades.Entidad)
    End Sub

#End Region

End Class
