' A base Windows Forms dialog that creates or edits one entity, with the mode taken from
' StateForm. On load it prefixes the title by mode, recreates the sources dictionary and has
' Configurar set up each control for that mode. Controls that implement IBindeos are bound two-way
' to an entity, or to a named entity from a dictionary when the property name is dotted. Aceptar
' joins Configurar's per-control validation messages with the derived ValidarDetalle text. It then
' passes _entidad to the BaseCliente from GetReglas to insert or update, reporting the outcome in
' message boxes and in HayError.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Entidades
Imports Brivitia.Controles

Public Class BaseDetalle

    ''' <summary>
    ''' Chooses the title prefix, the mode passed to Configurar, and whether Aceptar inserts or
    ''' updates. Set it before the form loads, because OnLoad reads it once.
    ''' </summary>
    Public StateForm As StateForm
    ''' <summary>
    ''' The entity that Aceptar stamps with the user name and sends to Insertar or Actualizar.
    ''' Derived forms must assign it before Aceptar runs.
    ''' </summary>
    Protected _entidad As Entidades.Entidad
    ''' <summary>
    ''' Prepended with a space to the designer title in insert mode, so a form titled "Cliente"
    ''' shows "Nuevo Cliente".
    ''' </summary>
    Protected _tituloNuevo As String = "Nuevo"
    Protected _tituloEditar As String = "Editar"
    Protected _aceptarOk As Boolean = True
    ''' <summary>
    ''' Replaced with a new empty dictionary on every load, so anything stored in it earlier is
    ''' dropped.
    ''' </summary>
    Protected _liSources As Dictionary(Of String, Brivitia.Entidades.Entidad)
    ''' <summary>
    ''' Reset to False at the start of Aceptar and set to True on a failed validation or any caught
    ''' exception, so callers can read the outcome after Aceptar returns.
    ''' </summary>
    Public HayError As Boolean
    ''' <summary>
    ''' When True, a successful insert closes the form with OK instead of clearing it for the next
    ''' record.
    ''' </summary>
    Private _cierraAutomaticamente As Boolean = False
    Private _ultimaEntidadUsada As Entidades.Entidad

#Region "Funciones y Metodos Generales"
    Public Property CierraAutomaticamente() As Boolean
        Get
            Return _cierraAutomaticamente
        End Get
        Set(ByVal value As Boolean)
            _cierraAutomaticamente = value
        End Set
    End Property

    Public Property UltimaEntidadUsada() As Entidades.Entidad
        Get
            Return _ultimaEntidadUsada
        End Get
        Set(ByVal value As Entidades.Entidad)
            _ultimaEntidadUsada = value
        End Set
    End Property

    ''' <summary>
    ''' MyBase.OnLoad raises the Load event first, so derived Load handlers run before the title
    ''' change, before _liSources is recreated and before the controls are set up.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
            Me.Text = _tituloNuevo & " " & Me.Text
        Else
            Me.Text = _tituloEditar & " " & Me.Text
        End If
        _liSources = New Dictionary(Of String, Brivitia.Entidades.Entidad)

        SeteosDeControles()
    End Sub

    ''' <summary>
    ''' The form closes without setting DialogResult, so a modal caller gets Cancel.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Aceptar is overridable, so derived forms can replace the whole accept flow.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Aceptar()

    End Sub

    ''' <summary>
    ''' Only text boxes, masked text boxes, combo boxes, date pickers and check boxes are reset; any
    ''' other control is left as it is.
    ''' </summary>
    Protected Sub LimpiarControl(ByVal control As System.Windows.Forms.Control)
        If TypeOf control Is TextBox Or TypeOf control Is MaskedTextBox Then
            control.Text = ""
        End If

        ' The combo box ends with no selected item and empty text. Briefly selecting the first
        ' item still raises the selection-change events.
        If TypeOf control Is ComboBox Then
            Dim _cbo As ComboBox = CType(control, ComboBox)
            If _cbo.Items.Count > 0 Then
                _cbo.SelectedIndex = 0
            Else
                _cbo.SelectedIndex = -1
            End If
            _cbo.Text = String.Empty
            _cbo.SelectedItem = Nothing
            _cbo.SelectedText = String.Empty
        End If

        If TypeOf control Is DateTimePicker Then
            ' A date picker resets to the current date and time, not to an empty value.
            CType(control, DateTimePicker).Value = DateTime.Now
        End If

        If TypeOf control Is CheckBox Then
            CType(control, CheckBox).Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Only a fixed depth of the control tree is visited: top-level controls, the children of a
    ''' GroupBox, and the children of each TabPage or of a GroupBox inside one. A nested GroupBox,
    ''' or any other container such as a Panel, is passed to SetearControl as a single control.
    ''' </summary>
    Protected Sub SeteosDeControles()
        Dim config As New Configurar
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each ct As Control In c.Controls
                    config.SetearControl(ct, Me.StateForm)
                Next
            ElseIf TypeOf c Is TabControl Then
                For Each tp As Control In c.Controls
                    If TypeOf tp Is TabPage Then
                        For Each ctp As Control In tp.Controls
                            If TypeOf ctp Is GroupBox Then
                                For Each gc As Control In ctp.Controls
                                    config.SetearControl(gc, Me.StateForm)
                                Next
                            Else
                                config.SetearControl(ctp, Me.StateForm)
                            End If

                        Next
                    End If
                Next
            Else
                config.SetearControl(c, Me.StateForm)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Concatenates whatever ValidarControl returns for each control with no separator added here,
    ''' so an empty result means every visited control passed. It descends one GroupBox level deeper
    ''' than SeteosDeControles.
    ''' </summary>
    Protected Function ValidarControles() As String
        ValidarControles = ""
        Dim config As New Configurar
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each ct As Control In c.Controls
                    If TypeOf ct Is GroupBox Then
                        For Each cg As Control In ct.Controls
                            ValidarControles &= config.ValidarControl(cg)
                        Next

                    Else
                        ValidarControles &= config.ValidarControl(ct)
                    End If

                Next
            ElseIf TypeOf c Is TabControl Then
                For Each tp As Control In c.Controls
                    If TypeOf tp Is TabPage Then
                        For Each ctp As Control In tp.Controls
                            If TypeOf ctp Is GroupBox Then
                                For Each gc As Control In ctp.Controls
                                    If TypeOf gc Is GroupBox Then
                                        For Each gp As Control In gc.Controls
                                            ValidarControles &= config.ValidarControl(gp)
                                        Next
                                    Else
                                        ValidarControles &= config.ValidarControl(gc)
                                    End If

                                Next
                            Else
                                ValidarControles &= config.ValidarControl(ctp)
                            End If

                        Next
                    End If
                Next
            Else
                ValidarControles &= config.ValidarControl(c)
            End If
        Next

    End Function

    ''' <summary>
    ''' Walks the same levels as ValidarControles. Each IBindeos control goes to the overload that
    ''' looks up dotted entity names in dataSources.
    ''' </summary>
    Public Sub BindearControles(ByVal dataSource As Entidades.Entidad, ByVal dataSources As Dictionary(Of String, Brivitia.Entidades.Entidad))
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each ct As Control In c.Controls
                    If TypeOf ct Is GroupBox Then
                        For Each ctb As Control In ct.Controls
                            BindeaControl(ctb, dataSource, dataSources)
                        Next
                    Else
                        BindeaControl(ct, dataSource, dataSources)
                    End If

                Next
            ElseIf TypeOf c Is TabControl Then
                For Each tp As Control In c.Controls
                    If TypeOf tp Is TabPage Then
                        For Each ctp As Control In tp.Controls
                            If TypeOf ctp Is GroupBox Then
                                For Each gc As Control In ctp.Controls
                                    If TypeOf gc Is GroupBox Then
                                        For Each gp As Control In gc.Controls
                                            BindeaControl(gp, dataSource, dataSources)
                                        Next
                                    Else
                                        BindeaControl(gc, dataSource, dataSources)
                                    End If

                                Next
                            Else
                                BindeaControl(ctp, dataSource, dataSources)
                            End If

                        Next
                    End If
                Next
            Else
                BindeaControl(c, dataSource, dataSources)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every bound control is bound to the one dataSource, with its entity property name passed to
    ''' the Binding unchanged.
    ''' </summary>
    Public Sub BindearControles(ByVal dataSource As Entidades.Entidad)
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each ct As Control In c.Controls
                    If TypeOf ct Is GroupBox Then
                        For Each ctb As Control In ct.Controls
                            BindeaControl(ctb, dataSource)
                        Next
                    Else
                        BindeaControl(ct, dataSource)
                    End If

                Next
            ElseIf TypeOf c Is TabControl Then
                For Each tp As Control In c.Controls
                    If TypeOf tp Is TabPage Then
                        For Each ctp As Control In tp.Controls
                            If TypeOf ctp Is GroupBox Then
                                For Each gc As Control In ctp.Controls
                                    If TypeOf gc Is GroupBox Then
                                        For Each gp As Control In gc.Controls
                                            BindeaControl(gp, dataSource)
                                        Next
                                    Else
                                        BindeaControl(gc, dataSource)
                                    End If
                                Next
                            Else
                                BindeaControl(ctp, dataSource)
                            End If

                        Next
                    End If
                Next
            Else
                BindeaControl(c, dataSource)
            End If
        Next
    End Sub

    ''' <summary>
    ''' _nombreDataMember is read before the binding is created, so the error caption can name the
    ''' entity property that failed.
    ''' </summary>
    Public Sub BindeaControl(ByVal control As System.Windows.Forms.Control, ByVal dataSource As Brivitia.Entidades.Entidad)
        Dim _nombreDataMember As String = String.Empty
        Try
            If TypeOf control Is IBindeos Then
                Dim _contBindeos As IBindeos = CType(control, Controles.IBindeos)
                _nombreDataMember = _contBindeos.BindearPropiedadEntidad

                ' The binding is skipped when both names are Nothing, or when the control's property is empty (a
                ' binding to no property binds nothing on .NET; Mono refuses it). Any other error is shown in the catch.
                If Not ((_contBindeos.BindearPropiedadControl Is Nothing) And (_contBindeos.BindearPropiedadEntidad Is Nothing)) AndAlso _contBindeos.BindearPropiedadControl <> "" Then
                    ' Updates reach the entity on every property change, so _entidad already holds
                    ' the edits when Aceptar runs. Adding a second binding to the same control
                    ' property throws, and that error is caught below, so bind once per form.
                    ' FormattingEnabled is set again because Mono's constructor drops it: without it, a value the
                    ' control can't take (an unset date in a date picker) throws instead of leaving the control as it is.
                    control.DataBindings.Add(New Binding(_contBindeos.BindearPropiedadControl, dataSource, _contBindeos.BindearPropiedadEntidad, True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                End If
            End If
        Catch ex As Exception
            ' The error is only shown, so the form keeps loading and the other controls still get
            ' bound.
            MessageBox.Show(ex.Message, "BINDEO " & _nombreDataMember, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Binding is skipped only when both names are null or empty.
    ''' </summary>
    Public Sub BindeaControl(ByVal control As System.Windows.Forms.Control, ByVal dataSource As Brivitia.Entidades.Entidad, ByVal dataSources As Dictionary(Of String, Brivitia.Entidades.Entidad))
        Dim _nombreDataMember As String = String.Empty
        Try
            If TypeOf control Is IBindeos Then
                Dim _contBindeos As IBindeos = CType(control, Controles.IBindeos)
                _nombreDataMember = _contBindeos.BindearPropiedadEntidad

                If Not (String.IsNullOrEmpty(_contBindeos.BindearPropiedadControl) And String.IsNullOrEmpty(_contBindeos.BindearPropiedadEntidad)) Then
                    ' A dotted name selects an entity from the dictionary. For example,
                    ' "Cliente.Nombre" binds the control to property "Nombre" of
                    ' dataSources("Cliente"). Only the first two parts are used, and a missing key
                    ' throws, which the catch shows under "BINDEO Cliente.Nombre".
                    If _contBindeos.BindearPropiedadEntidad.IndexOf(".") <> -1 Then
                        Dim npropertyEntidad() As String = _contBindeos.BindearPropiedadEntidad.Split("."c)

                        ' dataSource is passed ByVal, so reassigning it here does not change the
                        ' caller's entity.
                        dataSource = dataSources(npropertyEntidad(0))
                        control.DataBindings.Add(New Binding(_contBindeos.BindearPropiedadControl, dataSource, npropertyEntidad(1), True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                    Else
                        control.DataBindings.Add(New Binding(_contBindeos.BindearPropiedadControl, dataSource, _contBindeos.BindearPropiedadEntidad, True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing) With {.FormattingEnabled = True})
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BINDEO " & _nombreDataMember, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'todos los hijos deben de devolver el que corresponda
    Protected Overridable Function GetReglas() As BaseCliente
        ' Aceptar calls Insertar or Actualizar on whatever this returns, so a derived form
        ' supplies the client that saves its entity.
        Return New BaseCliente
    End Function

    'todos lo hijos deben de validar sus propios controles
    Protected Overridable Function ValidarDetalle() As String
        ' Aceptar may call this up to three times, so overrides should have no side effects and
        ' return the same text on each call.
        Return ""
    End Function

    ''' <summary>
    ''' Visits the same levels as ValidarControles. Aceptar calls it after a successful insert when
    ''' the form stays open.
    ''' </summary>
    Protected Overridable Sub LimpiarControles()
        For Each c As Control In Me.Controls
            If TypeOf c Is GroupBox Then
                For Each ct As Control In c.Controls
                    If TypeOf ct Is GroupBox Then
                        For Each ctb As Control In ct.Controls
                            LimpiarControl(ctb)
                        Next
                    Else
                        LimpiarControl(ct)
                    End If

                Next
            ElseIf TypeOf c Is TabControl Then
                For Each tp As Control In c.Controls
                    If TypeOf tp Is TabPage Then
                        For Each ctp As Control In tp.Controls
                            If TypeOf ctp Is GroupBox Then
                                For Each gc As Control In ctp.Controls
                                    If TypeOf gc Is GroupBox Then
                                        For Each gp As Control In gc.Controls
                                            LimpiarControl(gp)
                                        Next
                                    Else
                                        LimpiarControl(gc)
                                    End If

                                Next
                            Else
                                LimpiarControl(ctp)
                            End If

                        Next
                    End If
                Next
            Else
                LimpiarControl(c)
            End If
        Next
    End Sub

    Protected Overridable Sub Aceptar()
        ' Reset first, so a failure from an earlier click does not stop the form from closing or
        ' clearing on this one.
        Me.HayError = False

        Try
            Dim _mensaje As String = ValidarControles().Trim
            ' When both checks fail, for example "Falta nombre" from the controls and "Fecha
            ' inválida" from ValidarDetalle, the box shows those two texts joined by a carriage
            ' return.
            If Not ValidarDetalle() = "" Then
                If _mensaje = "" Then
                    _mensaje = ValidarDetalle()
                Else
                    ' Message parts are separated by a carriage return, so each group
                    ' starts on its own line.
                    _mensaje &= ControlChars.Cr & ValidarDetalle()
                End If
            End If

            If _mensaje = "" Then
                Dim _bc As BaseCliente = GetReglas()

                ' The current user's name is written to the entity on both insert and update, just
                ' before it is saved.
                _entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
                    _bc.Insertar(_entidad)
                    MessageBox.Show("Se ingreso el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)


                    ' HayError is still False at this point, so only CierraAutomaticamente
                    ' decides. When _entidad is the bound entity, clearing the controls also
                    ' writes the empty values into it through the OnPropertyChanged bindings.
                    If Not Me.HayError And Not Me.CierraAutomaticamente Then
                        LimpiarControles()
                    End If
                Else
                    ' A successful update always closes the form with OK, whatever
                    ' CierraAutomaticamente holds.
                    _bc.Actualizar(_entidad)
                    MessageBox.Show("Se actualizo el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else
                MessageBox.Show(_mensaje, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Validation failures leave the form open with its values as entered.
                Me.HayError = True
            End If

            ' This applies mainly to inserts, since a successful update has already closed the
            ' form above.
            If Not Me.HayError And Me.CierraAutomaticamente Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As SqlClient.SqlException
            ' Errors are told apart by their message text, so these branches depend on the
            ' server's language; the English and the Spanish duplicate-key texts get the same box.
            If Not ex.Message.Contains("Cannot insert duplicate key in object") Then
                ' Expired-time and timeout texts get the same "Expiro el tiempo." box.
                If ex.Message.Contains("No puede insertar valores duplicados") Then
                    MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf ex.Message.Contains("Expire time") Then
                    MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf ex.Message.Contains("Time out") Then
                    MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Any other SQL error shows the server's own message text.
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Every SQL error marks HayError, so the form stays open and the controls keep the
            ' user's input.
            Me.HayError = True

        Catch ex As Exception
            ' Other exceptions, such as an unset _entidad or a failure inside a derived override,
            ' are shown with no caption.
            MessageBox.Show(ex.Message)
            Me.HayError = True
        End Try
    End Sub

    ''' <summary>
    ''' For use in a derived form's KeyDown handler: Enter moves focus to the next control in tab
    ''' order. The event is not marked handled, so the focused control still receives the key.
    ''' </summary>
    Protected Sub PresionarTab(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    ''' <summary>
    ''' The KeyPress version of the same behavior: the Enter key arrives as a carriage return
    ''' character.
    ''' </summary>
    Protected Sub PresionarTab(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then
            Me.ProcessTabKey(True)
        End If
    End Sub

#End Region

End Class
