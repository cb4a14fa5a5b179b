Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParametrosDelUsuario
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbcParametros = New System.Windows.Forms.TabControl()
        Me.tbpAccesos = New System.Windows.Forms.TabPage()
        Me.grpProveedorRequiere = New System.Windows.Forms.GroupBox()
        Me.chkProveedorRequiereFechaIndemnidad = New Brivitia.Controles.CheckBox()
        Me.chkProveedorRequiereFechaIndiceInc = New Brivitia.Controles.CheckBox()
        Me.chkProveedorRequiereFechaRes559 = New Brivitia.Controles.CheckBox()
        Me.chkProveedorRequiereFechaHigSeg = New Brivitia.Controles.CheckBox()
        Me.cmbAreasComunes = New Brivitia.Controles.ComboBox()
        Me.lblAreaComun = New Brivitia.Controles.Label()
        Me.chbModificaFechaHoraIngreso = New Brivitia.Controles.CheckBox()
        Me.txtAccesosMesesDeConsulta = New Brivitia.Controles.TextBox()
        Me.lblMesesDeConsulta = New Brivitia.Controles.Label()
        Me.txtDiasVencSeguroVehic = New Brivitia.Controles.TextBox()
        Me.lblDiasVencSeguroVehic = New Brivitia.Controles.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chbReciboSolicitaFecha = New Brivitia.Controles.CheckBox()
        Me.txtAlertaPropietariosSaldoCtaCte = New Brivitia.Controles.TextBox()
        Me.lblAlertaPropietariosSaldoCtaCte = New Brivitia.Controles.Label()
        Me.chbVisualizaRecibosAntesImprimir = New Brivitia.Controles.CheckBox()
        Me.lbltxtIndiceExpensasPorc = New Brivitia.Controles.Label()
        Me.txtIndiceExpensas = New Brivitia.Controles.TextBox()
        Me.lblIndiceExpensas = New Brivitia.Controles.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chbPoliticasSeguridadClaves = New Brivitia.Controles.CheckBox()
        Me.chbLevantaNovedades = New Brivitia.Controles.CheckBox()
        Me.chbLevantaTareas = New Brivitia.Controles.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSemaforoAmarilloFechaVtoInduccSeg = New Brivitia.Controles.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSemaforoRojoFechaVtoInduccSeg = New Brivitia.Controles.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSemaforoRojo = New System.Windows.Forms.Label()
        Me.txtSemaforoAmarillo = New Brivitia.Controles.TextBox()
        Me.lblSemaforoAmarillo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSemaforoRojo = New Brivitia.Controles.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblSeparadorIPPuerto = New Brivitia.Controles.Label()
        Me.cmbHuellasModo = New Brivitia.Controles.ComboBox()
        Me.lblHuellasModo = New Brivitia.Controles.Label()
        Me.chbUtilizaLectorHuellasDigitales = New Brivitia.Controles.CheckBox()
        Me.txtHuellasTimeZone = New Brivitia.Controles.TextBox()
        Me.lblHuellasTimeZone = New Brivitia.Controles.Label()
        Me.txtHuellasGrupo = New Brivitia.Controles.TextBox()
        Me.lblHuellasGrupo = New Brivitia.Controles.Label()
        Me.txtHuellasPort = New Brivitia.Controles.TextBox()
        Me.lblHuellasPuerto = New Brivitia.Controles.Label()
        Me.txtHuellasIPAddress = New Brivitia.Controles.TextBox()
        Me.lblHuellasIP = New Brivitia.Controles.Label()
        Me.tspFacturacion = New System.Windows.Forms.ToolStrip()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.chbMostrarNombreFantasiaComprobantes = New Brivitia.Controles.CheckBox()
        Me.tbcParametros.SuspendLayout()
        Me.tbpAccesos.SuspendLayout()
        Me.grpProveedorRequiere.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.tspFacturacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcParametros
        '
        Me.tbcParametros.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbcParametros.Controls.Add(Me.tbpAccesos)
        Me.tbcParametros.Controls.Add(Me.TabPage1)
        Me.tbcParametros.Controls.Add(Me.TabPage2)
        Me.tbcParametros.Controls.Add(Me.TabPage3)
        Me.tbcParametros.Controls.Add(Me.TabPage4)
        Me.tbcParametros.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbcParametros.HotTrack = True
        Me.tbcParametros.Location = New System.Drawing.Point(0, 48)
        Me.tbcParametros.Multiline = True
        Me.tbcParametros.Name = "tbcParametros"
        Me.tbcParametros.SelectedIndex = 0
        Me.tbcParametros.Size = New System.Drawing.Size(738, 354)
        Me.tbcParametros.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tbcParametros.TabIndex = 0
        '
        'tbpAccesos
        '
        Me.tbpAccesos.Controls.Add(Me.chbMostrarNombreFantasiaComprobantes)
        Me.tbpAccesos.Controls.Add(Me.grpProveedorRequiere)
        Me.tbpAccesos.Controls.Add(Me.cmbAreasComunes)
        Me.tbpAccesos.Controls.Add(Me.lblAreaComun)
        Me.tbpAccesos.Controls.Add(Me.chbModificaFechaHoraIngreso)
        Me.tbpAccesos.Controls.Add(Me.txtAccesosMesesDeConsulta)
        Me.tbpAccesos.Controls.Add(Me.lblMesesDeConsulta)
        Me.tbpAccesos.Controls.Add(Me.txtDiasVencSeguroVehic)
        Me.tbpAccesos.Controls.Add(Me.lblDiasVencSeguroVehic)
        Me.tbpAccesos.Location = New System.Drawing.Point(4, 25)
        Me.tbpAccesos.Name = "tbpAccesos"
        Me.tbpAccesos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAccesos.Size = New System.Drawing.Size(730, 325)
        Me.tbpAccesos.TabIndex = 3
        Me.tbpAccesos.Text = "Accesos"
        Me.tbpAccesos.UseVisualStyleBackColor = True
        '
        'grpProveedorRequiere
        '
        Me.grpProveedorRequiere.Controls.Add(Me.chkProveedorRequiereFechaIndemnidad)
        Me.grpProveedorRequiere.Controls.Add(Me.chkProveedorRequiereFechaIndiceInc)
        Me.grpProveedorRequiere.Controls.Add(Me.chkProveedorRequiereFechaRes559)
        Me.grpProveedorRequiere.Controls.Add(Me.chkProveedorRequiereFechaHigSeg)
        Me.grpProveedorRequiere.Location = New System.Drawing.Point(328, 19)
        Me.grpProveedorRequiere.Name = "grpProveedorRequiere"
        Me.grpProveedorRequiere.Size = New System.Drawing.Size(253, 132)
        Me.grpProveedorRequiere.TabIndex = 18
        Me.grpProveedorRequiere.TabStop = False
        Me.grpProveedorRequiere.Text = "Controlar Fecha de Entrega de Proveedores"
        '
        'chkProveedorRequiereFechaIndemnidad
        '
        Me.chkProveedorRequiereFechaIndemnidad.AutoSize = True
        Me.chkProveedorRequiereFechaIndemnidad.BindearPropiedadControl = Nothing
        Me.chkProveedorRequiereFechaIndemnidad.BindearPropiedadEntidad = Nothing
        Me.chkProveedorRequiereFechaIndemnidad.ForeColorFocus = System.Drawing.Color.Red
        Me.chkProveedorRequiereFechaIndemnidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkProveedorRequiereFechaIndemnidad.IsPK = False
        Me.chkProveedorRequiereFechaIndemnidad.IsRequired = False
        Me.chkProveedorRequiereFechaIndemnidad.Key = Nothing
        Me.chkProveedorRequiereFechaIndemnidad.LabelAsoc = Nothing
        Me.chkProveedorRequiereFechaIndemnidad.Location = New System.Drawing.Point(25, 98)
        Me.chkProveedorRequiereFechaIndemnidad.Name = "chkProveedorRequiereFechaIndemnidad"
        Me.chkProveedorRequiereFechaIndemnidad.Size = New System.Drawing.Size(81, 17)
        Me.chkProveedorRequiereFechaIndemnidad.TabIndex = 17
        Me.chkProveedorRequiereFechaIndemnidad.Tag = "PROVEEDORREQUIEREFECHAINDEMNIDAD"
        Me.chkProveedorRequiereFechaIndemnidad.Text = "Indemnidad"
        Me.chkProveedorRequiereFechaIndemnidad.UseVisualStyleBackColor = True
        '
        'chkProveedorRequiereFechaIndiceInc
        '
        Me.chkProveedorRequiereFechaIndiceInc.AutoSize = True
        Me.chkProveedorRequiereFechaIndiceInc.BindearPropiedadControl = Nothing
        Me.chkProveedorRequiereFechaIndiceInc.BindearPropiedadEntidad = Nothing
        Me.chkProveedorRequiereFechaIndiceInc.ForeColorFocus = System.Drawing.Color.Red
        Me.chkProveedorRequiereFechaIndiceInc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkProveedorRequiereFechaIndiceInc.IsPK = False
        Me.chkProveedorRequiereFechaIndiceInc.IsRequired = False
        Me.chkProveedorRequiereFechaIndiceInc.Key = Nothing
        Me.chkProveedorRequiereFechaIndiceInc.LabelAsoc = Nothing
        Me.chkProveedorRequiereFechaIndiceInc.Location = New System.Drawing.Point(25, 73)
        Me.chkProveedorRequiereFechaIndiceInc.Name = "chkProveedorRequiereFechaIndiceInc"
        Me.chkProveedorRequiereFechaIndiceInc.Size = New System.Drawing.Size(195, 17)
        Me.chkProveedorRequiereFechaIndiceInc.TabIndex = 16
        Me.chkProveedorRequiereFechaIndiceInc.Tag = "PROVEEDORREQUIEREFECHAINDICEINCIDENCIA"
        Me.chkProveedorRequiereFechaIndiceInc.Text = "Indice de Incidencia y Siniestralidad"
        Me.chkProveedorRequiereFechaIndiceInc.UseVisualStyleBackColor = True
        '
        'chkProveedorRequiereFechaRes559
        '
        Me.chkProveedorRequiereFechaRes559.AutoSize = True
        Me.chkProveedorRequiereFechaRes559.BindearPropiedadControl = Nothing
        Me.chkProveedorRequiereFechaRes559.BindearPropiedadEntidad = Nothing
        Me.chkProveedorRequiereFechaRes559.ForeColorFocus = System.Drawing.Color.Red
        Me.chkProveedorRequiereFechaRes559.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkProveedorRequiereFechaRes559.IsPK = False
        Me.chkProveedorRequiereFechaRes559.IsRequired = False
        Me.chkProveedorRequiereFechaRes559.Key = Nothing
        Me.chkProveedorRequiereFechaRes559.LabelAsoc = Nothing
        Me.chkProveedorRequiereFechaRes559.Location = New System.Drawing.Point(25, 48)
        Me.chkProveedorRequiereFechaRes559.Name = "chkProveedorRequiereFechaRes559"
        Me.chkProveedorRequiereFechaRes559.Size = New System.Drawing.Size(183, 17)
        Me.chkProveedorRequiereFechaRes559.TabIndex = 16
        Me.chkProveedorRequiereFechaRes559.Tag = "PROVEEDORREQUIEREFECHARESOLUCION559"
        Me.chkProveedorRequiereFechaRes559.Text = "Estado ante la resolución 559/09"
        Me.chkProveedorRequiereFechaRes559.UseVisualStyleBackColor = True
        '
        'chkProveedorRequiereFechaHigSeg
        '
        Me.chkProveedorRequiereFechaHigSeg.AutoSize = True
        Me.chkProveedorRequiereFechaHigSeg.BindearPropiedadControl = Nothing
        Me.chkProveedorRequiereFechaHigSeg.BindearPropiedadEntidad = Nothing
        Me.chkProveedorRequiereFechaHigSeg.ForeColorFocus = System.Drawing.Color.Red
        Me.chkProveedorRequiereFechaHigSeg.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkProveedorRequiereFechaHigSeg.IsPK = False
        Me.chkProveedorRequiereFechaHigSeg.IsRequired = False
        Me.chkProveedorRequiereFechaHigSeg.Key = Nothing
        Me.chkProveedorRequiereFechaHigSeg.LabelAsoc = Nothing
        Me.chkProveedorRequiereFechaHigSeg.Location = New System.Drawing.Point(25, 23)
        Me.chkProveedorRequiereFechaHigSeg.Name = "chkProveedorRequiereFechaHigSeg"
        Me.chkProveedorRequiereFechaHigSeg.Size = New System.Drawing.Size(188, 17)
        Me.chkProveedorRequiereFechaHigSeg.TabIndex = 16
        Me.chkProveedorRequiereFechaHigSeg.Tag = "PROVEEDORREQUIEREFECHAHIGIENEYSEGURIDAD"
        Me.chkProveedorRequiereFechaHigSeg.Text = "Requisitos de Higiene y Seguridad"
        Me.chkProveedorRequiereFechaHigSeg.UseVisualStyleBackColor = True
        '
        'cmbAreasComunes
        '
        Me.cmbAreasComunes.BindearPropiedadControl = "SelectedValue"
        Me.cmbAreasComunes.BindearPropiedadEntidad = "TipoAcceso.IdTipoAcceso"
        Me.cmbAreasComunes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreasComunes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAreasComunes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbAreasComunes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbAreasComunes.FormattingEnabled = True
        Me.cmbAreasComunes.IsPK = True
        Me.cmbAreasComunes.IsRequired = True
        Me.cmbAreasComunes.Key = Nothing
        Me.cmbAreasComunes.LabelAsoc = Nothing
        Me.cmbAreasComunes.Location = New System.Drawing.Point(155, 135)
        Me.cmbAreasComunes.Name = "cmbAreasComunes"
        Me.cmbAreasComunes.Size = New System.Drawing.Size(140, 21)
        Me.cmbAreasComunes.TabIndex = 17
        Me.cmbAreasComunes.Tag = "AREACOMUNACCESOS"
        '
        'lblAreaComun
        '
        Me.lblAreaComun.AutoSize = True
        Me.lblAreaComun.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAreaComun.LabelAsoc = Nothing
        Me.lblAreaComun.Location = New System.Drawing.Point(17, 138)
        Me.lblAreaComun.Name = "lblAreaComun"
        Me.lblAreaComun.Size = New System.Drawing.Size(122, 13)
        Me.lblAreaComun.TabIndex = 16
        Me.lblAreaComun.Text = "Area Comun por defecto"
        '
        'chbModificaFechaHoraIngreso
        '
        Me.chbModificaFechaHoraIngreso.AutoSize = True
        Me.chbModificaFechaHoraIngreso.BindearPropiedadControl = Nothing
        Me.chbModificaFechaHoraIngreso.BindearPropiedadEntidad = Nothing
        Me.chbModificaFechaHoraIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbModificaFechaHoraIngreso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbModificaFechaHoraIngreso.IsPK = False
        Me.chbModificaFechaHoraIngreso.IsRequired = False
        Me.chbModificaFechaHoraIngreso.Key = Nothing
        Me.chbModificaFechaHoraIngreso.LabelAsoc = Nothing
        Me.chbModificaFechaHoraIngreso.Location = New System.Drawing.Point(20, 102)
        Me.chbModificaFechaHoraIngreso.Name = "chbModificaFechaHoraIngreso"
        Me.chbModificaFechaHoraIngreso.Size = New System.Drawing.Size(199, 17)
        Me.chbModificaFechaHoraIngreso.TabIndex = 15
        Me.chbModificaFechaHoraIngreso.Tag = "MODIFICAFECHAHORAINGRESO"
        Me.chbModificaFechaHoraIngreso.Text = "Permite modificar fecha/hora ingreso"
        Me.chbModificaFechaHoraIngreso.UseVisualStyleBackColor = True
        '
        'txtAccesosMesesDeConsulta
        '
        Me.txtAccesosMesesDeConsulta.BindearPropiedadControl = Nothing
        Me.txtAccesosMesesDeConsulta.BindearPropiedadEntidad = Nothing
        Me.txtAccesosMesesDeConsulta.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAccesosMesesDeConsulta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAccesosMesesDeConsulta.Formato = ""
        Me.txtAccesosMesesDeConsulta.IsDecimal = False
        Me.txtAccesosMesesDeConsulta.IsNumber = True
        Me.txtAccesosMesesDeConsulta.IsPK = False
        Me.txtAccesosMesesDeConsulta.IsRequired = False
        Me.txtAccesosMesesDeConsulta.Key = ""
        Me.txtAccesosMesesDeConsulta.LabelAsoc = Me.lblMesesDeConsulta
        Me.txtAccesosMesesDeConsulta.Location = New System.Drawing.Point(208, 62)
        Me.txtAccesosMesesDeConsulta.MaxLength = 3
        Me.txtAccesosMesesDeConsulta.Name = "txtAccesosMesesDeConsulta"
        Me.txtAccesosMesesDeConsulta.Size = New System.Drawing.Size(35, 20)
        Me.txtAccesosMesesDeConsulta.TabIndex = 10
        Me.txtAccesosMesesDeConsulta.Tag = "ACCESOSMESESDECONSULTA"
        Me.txtAccesosMesesDeConsulta.Text = "1"
        Me.txtAccesosMesesDeConsulta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMesesDeConsulta
        '
        Me.lblMesesDeConsulta.AutoSize = True
        Me.lblMesesDeConsulta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMesesDeConsulta.LabelAsoc = Nothing
        Me.lblMesesDeConsulta.Location = New System.Drawing.Point(17, 65)
        Me.lblMesesDeConsulta.Name = "lblMesesDeConsulta"
        Me.lblMesesDeConsulta.Size = New System.Drawing.Size(97, 13)
        Me.lblMesesDeConsulta.TabIndex = 11
        Me.lblMesesDeConsulta.Text = "Meses de Consulta"
        '
        'txtDiasVencSeguroVehic
        '
        Me.txtDiasVencSeguroVehic.BindearPropiedadControl = Nothing
        Me.txtDiasVencSeguroVehic.BindearPropiedadEntidad = Nothing
        Me.txtDiasVencSeguroVehic.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiasVencSeguroVehic.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiasVencSeguroVehic.Formato = ""
        Me.txtDiasVencSeguroVehic.IsDecimal = False
        Me.txtDiasVencSeguroVehic.IsNumber = True
        Me.txtDiasVencSeguroVehic.IsPK = False
        Me.txtDiasVencSeguroVehic.IsRequired = False
        Me.txtDiasVencSeguroVehic.Key = ""
        Me.txtDiasVencSeguroVehic.LabelAsoc = Me.lblDiasVencSeguroVehic
        Me.txtDiasVencSeguroVehic.Location = New System.Drawing.Point(208, 24)
        Me.txtDiasVencSeguroVehic.MaxLength = 3
        Me.txtDiasVencSeguroVehic.Name = "txtDiasVencSeguroVehic"
        Me.txtDiasVencSeguroVehic.Size = New System.Drawing.Size(35, 20)
        Me.txtDiasVencSeguroVehic.TabIndex = 8
        Me.txtDiasVencSeguroVehic.Tag = "DIASVENCSEGUROVEHICULO"
        Me.txtDiasVencSeguroVehic.Text = "15"
        Me.txtDiasVencSeguroVehic.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiasVencSeguroVehic
        '
        Me.lblDiasVencSeguroVehic.AutoSize = True
        Me.lblDiasVencSeguroVehic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiasVencSeguroVehic.LabelAsoc = Nothing
        Me.lblDiasVencSeguroVehic.Location = New System.Drawing.Point(17, 27)
        Me.lblDiasVencSeguroVehic.Name = "lblDiasVencSeguroVehic"
        Me.lblDiasVencSeguroVehic.Size = New System.Drawing.Size(190, 13)
        Me.lblDiasVencSeguroVehic.TabIndex = 9
        Me.lblDiasVencSeguroVehic.Text = "Dias Vencimiento Seguro de Vehiculos"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chbReciboSolicitaFecha)
        Me.TabPage1.Controls.Add(Me.txtAlertaPropietariosSaldoCtaCte)
        Me.TabPage1.Controls.Add(Me.lblAlertaPropietariosSaldoCtaCte)
        Me.TabPage1.Controls.Add(Me.chbVisualizaRecibosAntesImprimir)
        Me.TabPage1.Controls.Add(Me.lbltxtIndiceExpensasPorc)
        Me.TabPage1.Controls.Add(Me.txtIndiceExpensas)
        Me.TabPage1.Controls.Add(Me.lblIndiceExpensas)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(730, 325)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Cta. Cte. Propietarios"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chbReciboSolicitaFecha
        '
        Me.chbReciboSolicitaFecha.BindearPropiedadControl = Nothing
        Me.chbReciboSolicitaFecha.BindearPropiedadEntidad = Nothing
        Me.chbReciboSolicitaFecha.ForeColorFocus = System.Drawing.Color.Red
        Me.chbReciboSolicitaFecha.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbReciboSolicitaFecha.IsPK = False
        Me.chbReciboSolicitaFecha.IsRequired = False
        Me.chbReciboSolicitaFecha.Key = Nothing
        Me.chbReciboSolicitaFecha.LabelAsoc = Nothing
        Me.chbReciboSolicitaFecha.Location = New System.Drawing.Point(362, 64)
        Me.chbReciboSolicitaFecha.Name = "chbReciboSolicitaFecha"
        Me.chbReciboSolicitaFecha.Size = New System.Drawing.Size(292, 24)
        Me.chbReciboSolicitaFecha.TabIndex = 38
        Me.chbReciboSolicitaFecha.Tag = "RECIBOSOLICITAFECHA"
        Me.chbReciboSolicitaFecha.Text = "Recibo Solicita la Fecha luego de Cargar el Propietario"
        Me.chbReciboSolicitaFecha.UseVisualStyleBackColor = True
        Me.chbReciboSolicitaFecha.Visible = False
        '
        'txtAlertaPropietariosSaldoCtaCte
        '
        Me.txtAlertaPropietariosSaldoCtaCte.BindearPropiedadControl = Nothing
        Me.txtAlertaPropietariosSaldoCtaCte.BindearPropiedadEntidad = Nothing
        Me.txtAlertaPropietariosSaldoCtaCte.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAlertaPropietariosSaldoCtaCte.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAlertaPropietariosSaldoCtaCte.Formato = ""
        Me.txtAlertaPropietariosSaldoCtaCte.IsDecimal = True
        Me.txtAlertaPropietariosSaldoCtaCte.IsNumber = True
        Me.txtAlertaPropietariosSaldoCtaCte.IsPK = False
        Me.txtAlertaPropietariosSaldoCtaCte.IsRequired = False
        Me.txtAlertaPropietariosSaldoCtaCte.Key = ""
        Me.txtAlertaPropietariosSaldoCtaCte.LabelAsoc = Me.lblAlertaPropietariosSaldoCtaCte
        Me.txtAlertaPropietariosSaldoCtaCte.Location = New System.Drawing.Point(200, 64)
        Me.txtAlertaPropietariosSaldoCtaCte.MaxLength = 5
        Me.txtAlertaPropietariosSaldoCtaCte.Name = "txtAlertaPropietariosSaldoCtaCte"
        Me.txtAlertaPropietariosSaldoCtaCte.Size = New System.Drawing.Size(60, 20)
        Me.txtAlertaPropietariosSaldoCtaCte.TabIndex = 15
        Me.txtAlertaPropietariosSaldoCtaCte.Tag = "ALERTAPROPIETARIOSSALDOCTACTE"
        Me.txtAlertaPropietariosSaldoCtaCte.Text = "0.00"
        Me.txtAlertaPropietariosSaldoCtaCte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAlertaPropietariosSaldoCtaCte
        '
        Me.lblAlertaPropietariosSaldoCtaCte.AutoSize = True
        Me.lblAlertaPropietariosSaldoCtaCte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAlertaPropietariosSaldoCtaCte.LabelAsoc = Nothing
        Me.lblAlertaPropietariosSaldoCtaCte.Location = New System.Drawing.Point(8, 69)
        Me.lblAlertaPropietariosSaldoCtaCte.Name = "lblAlertaPropietariosSaldoCtaCte"
        Me.lblAlertaPropietariosSaldoCtaCte.Size = New System.Drawing.Size(168, 13)
        Me.lblAlertaPropietariosSaldoCtaCte.TabIndex = 16
        Me.lblAlertaPropietariosSaldoCtaCte.Text = "Monto de Alerta Saldo en Cta.Cte."
        '
        'chbVisualizaRecibosAntesImprimir
        '
        Me.chbVisualizaRecibosAntesImprimir.BindearPropiedadControl = Nothing
        Me.chbVisualizaRecibosAntesImprimir.BindearPropiedadEntidad = Nothing
        Me.chbVisualizaRecibosAntesImprimir.ForeColorFocus = System.Drawing.Color.Red
        Me.chbVisualizaRecibosAntesImprimir.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbVisualizaRecibosAntesImprimir.IsPK = False
        Me.chbVisualizaRecibosAntesImprimir.IsRequired = False
        Me.chbVisualizaRecibosAntesImprimir.Key = Nothing
        Me.chbVisualizaRecibosAntesImprimir.LabelAsoc = Nothing
        Me.chbVisualizaRecibosAntesImprimir.Location = New System.Drawing.Point(362, 31)
        Me.chbVisualizaRecibosAntesImprimir.Name = "chbVisualizaRecibosAntesImprimir"
        Me.chbVisualizaRecibosAntesImprimir.Size = New System.Drawing.Size(228, 27)
        Me.chbVisualizaRecibosAntesImprimir.TabIndex = 14
        Me.chbVisualizaRecibosAntesImprimir.Tag = "VISUALIZARECIBO"
        Me.chbVisualizaRecibosAntesImprimir.Text = "Visualiza el Recibo antes de imprimir"
        Me.chbVisualizaRecibosAntesImprimir.UseVisualStyleBackColor = True
        Me.chbVisualizaRecibosAntesImprimir.Visible = False
        '
        'lbltxtIndiceExpensasPorc
        '
        Me.lbltxtIndiceExpensasPorc.AutoSize = True
        Me.lbltxtIndiceExpensasPorc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbltxtIndiceExpensasPorc.LabelAsoc = Nothing
        Me.lbltxtIndiceExpensasPorc.Location = New System.Drawing.Point(245, 34)
        Me.lbltxtIndiceExpensasPorc.Name = "lbltxtIndiceExpensasPorc"
        Me.lbltxtIndiceExpensasPorc.Size = New System.Drawing.Size(15, 13)
        Me.lbltxtIndiceExpensasPorc.TabIndex = 12
        Me.lbltxtIndiceExpensasPorc.Text = "%"
        '
        'txtIndiceExpensas
        '
        Me.txtIndiceExpensas.BindearPropiedadControl = Nothing
        Me.txtIndiceExpensas.BindearPropiedadEntidad = Nothing
        Me.txtIndiceExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIndiceExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIndiceExpensas.Formato = ""
        Me.txtIndiceExpensas.IsDecimal = True
        Me.txtIndiceExpensas.IsNumber = True
        Me.txtIndiceExpensas.IsPK = False
        Me.txtIndiceExpensas.IsRequired = False
        Me.txtIndiceExpensas.Key = ""
        Me.txtIndiceExpensas.LabelAsoc = Me.lblIndiceExpensas
        Me.txtIndiceExpensas.Location = New System.Drawing.Point(202, 31)
        Me.txtIndiceExpensas.MaxLength = 5
        Me.txtIndiceExpensas.Name = "txtIndiceExpensas"
        Me.txtIndiceExpensas.Size = New System.Drawing.Size(39, 20)
        Me.txtIndiceExpensas.TabIndex = 10
        Me.txtIndiceExpensas.Tag = "INDICEMENSUALEXPENSAS"
        Me.txtIndiceExpensas.Text = "0"
        Me.txtIndiceExpensas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIndiceExpensas
        '
        Me.lblIndiceExpensas.AutoSize = True
        Me.lblIndiceExpensas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIndiceExpensas.LabelAsoc = Nothing
        Me.lblIndiceExpensas.Location = New System.Drawing.Point(8, 34)
        Me.lblIndiceExpensas.Name = "lblIndiceExpensas"
        Me.lblIndiceExpensas.Size = New System.Drawing.Size(191, 13)
        Me.lblIndiceExpensas.TabIndex = 11
        Me.lblIndiceExpensas.Text = "Indice Mesual de recargo de Expensas"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chbPoliticasSeguridadClaves)
        Me.TabPage2.Controls.Add(Me.chbLevantaNovedades)
        Me.TabPage2.Controls.Add(Me.chbLevantaTareas)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(730, 325)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Principal"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chbPoliticasSeguridadClaves
        '
        Me.chbPoliticasSeguridadClaves.BindearPropiedadControl = Nothing
        Me.chbPoliticasSeguridadClaves.BindearPropiedadEntidad = Nothing
        Me.chbPoliticasSeguridadClaves.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPoliticasSeguridadClaves.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPoliticasSeguridadClaves.IsPK = False
        Me.chbPoliticasSeguridadClaves.IsRequired = False
        Me.chbPoliticasSeguridadClaves.Key = Nothing
        Me.chbPoliticasSeguridadClaves.LabelAsoc = Nothing
        Me.chbPoliticasSeguridadClaves.Location = New System.Drawing.Point(22, 93)
        Me.chbPoliticasSeguridadClaves.Name = "chbPoliticasSeguridadClaves"
        Me.chbPoliticasSeguridadClaves.Size = New System.Drawing.Size(228, 27)
        Me.chbPoliticasSeguridadClaves.TabIndex = 17
        Me.chbPoliticasSeguridadClaves.Tag = "POLITICASSEGURIDADCLAVES"
        Me.chbPoliticasSeguridadClaves.Text = "Politicas de Seguridad en las Claves"
        Me.chbPoliticasSeguridadClaves.UseVisualStyleBackColor = True
        '
        'chbLevantaNovedades
        '
        Me.chbLevantaNovedades.BindearPropiedadControl = Nothing
        Me.chbLevantaNovedades.BindearPropiedadEntidad = Nothing
        Me.chbLevantaNovedades.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLevantaNovedades.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLevantaNovedades.IsPK = False
        Me.chbLevantaNovedades.IsRequired = False
        Me.chbLevantaNovedades.Key = Nothing
        Me.chbLevantaNovedades.LabelAsoc = Nothing
        Me.chbLevantaNovedades.Location = New System.Drawing.Point(22, 27)
        Me.chbLevantaNovedades.Name = "chbLevantaNovedades"
        Me.chbLevantaNovedades.Size = New System.Drawing.Size(228, 27)
        Me.chbLevantaNovedades.TabIndex = 16
        Me.chbLevantaNovedades.Tag = "LEVANTANOVEDADES"
        Me.chbLevantaNovedades.Text = "Levanta Novedades"
        Me.chbLevantaNovedades.UseVisualStyleBackColor = True
        '
        'chbLevantaTareas
        '
        Me.chbLevantaTareas.BindearPropiedadControl = Nothing
        Me.chbLevantaTareas.BindearPropiedadEntidad = Nothing
        Me.chbLevantaTareas.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLevantaTareas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLevantaTareas.IsPK = False
        Me.chbLevantaTareas.IsRequired = False
        Me.chbLevantaTareas.Key = Nothing
        Me.chbLevantaTareas.LabelAsoc = Nothing
        Me.chbLevantaTareas.Location = New System.Drawing.Point(22, 60)
        Me.chbLevantaTareas.Name = "chbLevantaTareas"
        Me.chbLevantaTareas.Size = New System.Drawing.Size(228, 27)
        Me.chbLevantaTareas.TabIndex = 15
        Me.chbLevantaTareas.Tag = "LEVANTATAREAS"
        Me.chbLevantaTareas.Text = "Levanta Tareas"
        Me.chbLevantaTareas.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(730, 325)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "Contratistas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtSemaforoAmarilloFechaVtoInduccSeg)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtSemaforoRojoFechaVtoInduccSeg)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(316, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(334, 125)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fecha Vto Inducción Seguridad"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Semaforo Rojo Vto Inducción Seguridad"
        '
        'txtSemaforoAmarilloFechaVtoInduccSeg
        '
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.BindearPropiedadControl = Nothing
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.BindearPropiedadEntidad = Nothing
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Formato = ""
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.IsDecimal = False
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.IsNumber = True
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.IsPK = False
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.IsRequired = False
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Key = ""
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.LabelAsoc = Nothing
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Location = New System.Drawing.Point(239, 77)
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.MaxLength = 5
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Name = "txtSemaforoAmarilloFechaVtoInduccSeg"
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Size = New System.Drawing.Size(47, 20)
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.TabIndex = 8
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Tag = "SEMAFOROAMARILLOVTOINDUCCSEG"
        Me.txtSemaforoAmarilloFechaVtoInduccSeg.Text = "4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Semaforo Amarillo Vto Inducción Seguridad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(292, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "dias"
        '
        'txtSemaforoRojoFechaVtoInduccSeg
        '
        Me.txtSemaforoRojoFechaVtoInduccSeg.BindearPropiedadControl = Nothing
        Me.txtSemaforoRojoFechaVtoInduccSeg.BindearPropiedadEntidad = Nothing
        Me.txtSemaforoRojoFechaVtoInduccSeg.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSemaforoRojoFechaVtoInduccSeg.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSemaforoRojoFechaVtoInduccSeg.Formato = ""
        Me.txtSemaforoRojoFechaVtoInduccSeg.IsDecimal = False
        Me.txtSemaforoRojoFechaVtoInduccSeg.IsNumber = True
        Me.txtSemaforoRojoFechaVtoInduccSeg.IsPK = False
        Me.txtSemaforoRojoFechaVtoInduccSeg.IsRequired = False
        Me.txtSemaforoRojoFechaVtoInduccSeg.Key = ""
        Me.txtSemaforoRojoFechaVtoInduccSeg.LabelAsoc = Nothing
        Me.txtSemaforoRojoFechaVtoInduccSeg.Location = New System.Drawing.Point(239, 35)
        Me.txtSemaforoRojoFechaVtoInduccSeg.MaxLength = 5
        Me.txtSemaforoRojoFechaVtoInduccSeg.Name = "txtSemaforoRojoFechaVtoInduccSeg"
        Me.txtSemaforoRojoFechaVtoInduccSeg.Size = New System.Drawing.Size(47, 20)
        Me.txtSemaforoRojoFechaVtoInduccSeg.TabIndex = 5
        Me.txtSemaforoRojoFechaVtoInduccSeg.Tag = "SEMAFOROROJOVTOINDUCCSEG"
        Me.txtSemaforoRojoFechaVtoInduccSeg.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(292, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "dias"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSemaforoRojo)
        Me.GroupBox2.Controls.Add(Me.txtSemaforoAmarillo)
        Me.GroupBox2.Controls.Add(Me.lblSemaforoAmarillo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtSemaforoRojo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(232, 125)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Documentos"
        '
        'lblSemaforoRojo
        '
        Me.lblSemaforoRojo.AutoSize = True
        Me.lblSemaforoRojo.Location = New System.Drawing.Point(25, 39)
        Me.lblSemaforoRojo.Name = "lblSemaforoRojo"
        Me.lblSemaforoRojo.Size = New System.Drawing.Size(75, 13)
        Me.lblSemaforoRojo.TabIndex = 0
        Me.lblSemaforoRojo.Text = "Semaforo rojo "
        '
        'txtSemaforoAmarillo
        '
        Me.txtSemaforoAmarillo.BindearPropiedadControl = Nothing
        Me.txtSemaforoAmarillo.BindearPropiedadEntidad = Nothing
        Me.txtSemaforoAmarillo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSemaforoAmarillo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSemaforoAmarillo.Formato = ""
        Me.txtSemaforoAmarillo.IsDecimal = False
        Me.txtSemaforoAmarillo.IsNumber = True
        Me.txtSemaforoAmarillo.IsPK = False
        Me.txtSemaforoAmarillo.IsRequired = False
        Me.txtSemaforoAmarillo.Key = ""
        Me.txtSemaforoAmarillo.LabelAsoc = Nothing
        Me.txtSemaforoAmarillo.Location = New System.Drawing.Point(121, 78)
        Me.txtSemaforoAmarillo.MaxLength = 5
        Me.txtSemaforoAmarillo.Name = "txtSemaforoAmarillo"
        Me.txtSemaforoAmarillo.Size = New System.Drawing.Size(47, 20)
        Me.txtSemaforoAmarillo.TabIndex = 8
        Me.txtSemaforoAmarillo.Tag = "SEMAFOROAMARILLO"
        Me.txtSemaforoAmarillo.Text = "4"
        '
        'lblSemaforoAmarillo
        '
        Me.lblSemaforoAmarillo.AutoSize = True
        Me.lblSemaforoAmarillo.Location = New System.Drawing.Point(25, 81)
        Me.lblSemaforoAmarillo.Name = "lblSemaforoAmarillo"
        Me.lblSemaforoAmarillo.Size = New System.Drawing.Size(90, 13)
        Me.lblSemaforoAmarillo.TabIndex = 2
        Me.lblSemaforoAmarillo.Text = "Semaforo amarillo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(184, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "dias"
        '
        'txtSemaforoRojo
        '
        Me.txtSemaforoRojo.BindearPropiedadControl = Nothing
        Me.txtSemaforoRojo.BindearPropiedadEntidad = Nothing
        Me.txtSemaforoRojo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSemaforoRojo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSemaforoRojo.Formato = ""
        Me.txtSemaforoRojo.IsDecimal = False
        Me.txtSemaforoRojo.IsNumber = True
        Me.txtSemaforoRojo.IsPK = False
        Me.txtSemaforoRojo.IsRequired = False
        Me.txtSemaforoRojo.Key = ""
        Me.txtSemaforoRojo.LabelAsoc = Nothing
        Me.txtSemaforoRojo.Location = New System.Drawing.Point(121, 36)
        Me.txtSemaforoRojo.MaxLength = 5
        Me.txtSemaforoRojo.Name = "txtSemaforoRojo"
        Me.txtSemaforoRojo.Size = New System.Drawing.Size(47, 20)
        Me.txtSemaforoRojo.TabIndex = 5
        Me.txtSemaforoRojo.Tag = "SEMAFOROROJO"
        Me.txtSemaforoRojo.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(184, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "dias"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lblSeparadorIPPuerto)
        Me.TabPage4.Controls.Add(Me.cmbHuellasModo)
        Me.TabPage4.Controls.Add(Me.lblHuellasModo)
        Me.TabPage4.Controls.Add(Me.chbUtilizaLectorHuellasDigitales)
        Me.TabPage4.Controls.Add(Me.txtHuellasTimeZone)
        Me.TabPage4.Controls.Add(Me.lblHuellasTimeZone)
        Me.TabPage4.Controls.Add(Me.txtHuellasGrupo)
        Me.TabPage4.Controls.Add(Me.lblHuellasGrupo)
        Me.TabPage4.Controls.Add(Me.txtHuellasPort)
        Me.TabPage4.Controls.Add(Me.lblHuellasPuerto)
        Me.TabPage4.Controls.Add(Me.txtHuellasIPAddress)
        Me.TabPage4.Controls.Add(Me.lblHuellasIP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(730, 325)
        Me.TabPage4.TabIndex = 7
        Me.TabPage4.Text = "Huellas Digitales"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblSeparadorIPPuerto
        '
        Me.lblSeparadorIPPuerto.AutoSize = True
        Me.lblSeparadorIPPuerto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSeparadorIPPuerto.LabelAsoc = Nothing
        Me.lblSeparadorIPPuerto.Location = New System.Drawing.Point(123, 83)
        Me.lblSeparadorIPPuerto.Name = "lblSeparadorIPPuerto"
        Me.lblSeparadorIPPuerto.Size = New System.Drawing.Size(10, 13)
        Me.lblSeparadorIPPuerto.TabIndex = 3
        Me.lblSeparadorIPPuerto.Text = ":"
        '
        'cmbHuellasModo
        '
        Me.cmbHuellasModo.BindearPropiedadControl = "SelectedValue"
        Me.cmbHuellasModo.BindearPropiedadEntidad = "TipoAcceso.IdTipoAcceso"
        Me.cmbHuellasModo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHuellasModo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHuellasModo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbHuellasModo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbHuellasModo.FormattingEnabled = True
        Me.cmbHuellasModo.IsPK = True
        Me.cmbHuellasModo.IsRequired = True
        Me.cmbHuellasModo.Key = Nothing
        Me.cmbHuellasModo.LabelAsoc = Me.lblHuellasModo
        Me.cmbHuellasModo.Location = New System.Drawing.Point(293, 78)
        Me.cmbHuellasModo.Name = "cmbHuellasModo"
        Me.cmbHuellasModo.Size = New System.Drawing.Size(116, 21)
        Me.cmbHuellasModo.TabIndex = 11
        Me.cmbHuellasModo.Tag = "AREACOMUNACCESOS"
        '
        'lblHuellasModo
        '
        Me.lblHuellasModo.AutoSize = True
        Me.lblHuellasModo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHuellasModo.LabelAsoc = Nothing
        Me.lblHuellasModo.Location = New System.Drawing.Point(293, 63)
        Me.lblHuellasModo.Name = "lblHuellasModo"
        Me.lblHuellasModo.Size = New System.Drawing.Size(34, 13)
        Me.lblHuellasModo.TabIndex = 10
        Me.lblHuellasModo.Text = "Modo"
        '
        'chbUtilizaLectorHuellasDigitales
        '
        Me.chbUtilizaLectorHuellasDigitales.BindearPropiedadControl = Nothing
        Me.chbUtilizaLectorHuellasDigitales.BindearPropiedadEntidad = Nothing
        Me.chbUtilizaLectorHuellasDigitales.ForeColorFocus = System.Drawing.Color.Red
        Me.chbUtilizaLectorHuellasDigitales.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbUtilizaLectorHuellasDigitales.IsPK = False
        Me.chbUtilizaLectorHuellasDigitales.IsRequired = False
        Me.chbUtilizaLectorHuellasDigitales.Key = Nothing
        Me.chbUtilizaLectorHuellasDigitales.LabelAsoc = Nothing
        Me.chbUtilizaLectorHuellasDigitales.Location = New System.Drawing.Point(26, 34)
        Me.chbUtilizaLectorHuellasDigitales.Name = "chbUtilizaLectorHuellasDigitales"
        Me.chbUtilizaLectorHuellasDigitales.Size = New System.Drawing.Size(194, 27)
        Me.chbUtilizaLectorHuellasDigitales.TabIndex = 0
        Me.chbUtilizaLectorHuellasDigitales.Tag = "INGRESOSEGRESOSUTILIZAHUELLA"
        Me.chbUtilizaLectorHuellasDigitales.Text = "Utiliza Lector de Huella Digital"
        Me.chbUtilizaLectorHuellasDigitales.UseVisualStyleBackColor = True
        '
        'txtHuellasTimeZone
        '
        Me.txtHuellasTimeZone.BindearPropiedadControl = Nothing
        Me.txtHuellasTimeZone.BindearPropiedadEntidad = Nothing
        Me.txtHuellasTimeZone.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHuellasTimeZone.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHuellasTimeZone.Formato = ""
        Me.txtHuellasTimeZone.IsDecimal = False
        Me.txtHuellasTimeZone.IsNumber = True
        Me.txtHuellasTimeZone.IsPK = False
        Me.txtHuellasTimeZone.IsRequired = False
        Me.txtHuellasTimeZone.Key = ""
        Me.txtHuellasTimeZone.LabelAsoc = Me.lblHuellasTimeZone
        Me.txtHuellasTimeZone.Location = New System.Drawing.Point(190, 79)
        Me.txtHuellasTimeZone.MaxLength = 3
        Me.txtHuellasTimeZone.Name = "txtHuellasTimeZone"
        Me.txtHuellasTimeZone.Size = New System.Drawing.Size(55, 20)
        Me.txtHuellasTimeZone.TabIndex = 7
        Me.txtHuellasTimeZone.Tag = "HUELLASDIGITALESTIMEZONE"
        Me.txtHuellasTimeZone.Text = "1"
        Me.txtHuellasTimeZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHuellasTimeZone
        '
        Me.lblHuellasTimeZone.AutoSize = True
        Me.lblHuellasTimeZone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHuellasTimeZone.LabelAsoc = Nothing
        Me.lblHuellasTimeZone.Location = New System.Drawing.Point(187, 63)
        Me.lblHuellasTimeZone.Name = "lblHuellasTimeZone"
        Me.lblHuellasTimeZone.Size = New System.Drawing.Size(58, 13)
        Me.lblHuellasTimeZone.TabIndex = 6
        Me.lblHuellasTimeZone.Text = "Time Zone"
        '
        'txtHuellasGrupo
        '
        Me.txtHuellasGrupo.BindearPropiedadControl = Nothing
        Me.txtHuellasGrupo.BindearPropiedadEntidad = Nothing
        Me.txtHuellasGrupo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHuellasGrupo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHuellasGrupo.Formato = ""
        Me.txtHuellasGrupo.IsDecimal = False
        Me.txtHuellasGrupo.IsNumber = True
        Me.txtHuellasGrupo.IsPK = False
        Me.txtHuellasGrupo.IsRequired = False
        Me.txtHuellasGrupo.Key = ""
        Me.txtHuellasGrupo.LabelAsoc = Me.lblHuellasGrupo
        Me.txtHuellasGrupo.Location = New System.Drawing.Point(251, 79)
        Me.txtHuellasGrupo.MaxLength = 3
        Me.txtHuellasGrupo.Name = "txtHuellasGrupo"
        Me.txtHuellasGrupo.Size = New System.Drawing.Size(36, 20)
        Me.txtHuellasGrupo.TabIndex = 9
        Me.txtHuellasGrupo.Tag = "HUELLASDIGITALESGROUP"
        Me.txtHuellasGrupo.Text = "1"
        Me.txtHuellasGrupo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHuellasGrupo
        '
        Me.lblHuellasGrupo.AutoSize = True
        Me.lblHuellasGrupo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHuellasGrupo.LabelAsoc = Nothing
        Me.lblHuellasGrupo.Location = New System.Drawing.Point(251, 63)
        Me.lblHuellasGrupo.Name = "lblHuellasGrupo"
        Me.lblHuellasGrupo.Size = New System.Drawing.Size(36, 13)
        Me.lblHuellasGrupo.TabIndex = 8
        Me.lblHuellasGrupo.Text = "Grupo"
        '
        'txtHuellasPort
        '
        Me.txtHuellasPort.BindearPropiedadControl = Nothing
        Me.txtHuellasPort.BindearPropiedadEntidad = Nothing
        Me.txtHuellasPort.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHuellasPort.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHuellasPort.Formato = ""
        Me.txtHuellasPort.IsDecimal = False
        Me.txtHuellasPort.IsNumber = True
        Me.txtHuellasPort.IsPK = False
        Me.txtHuellasPort.IsRequired = False
        Me.txtHuellasPort.Key = ""
        Me.txtHuellasPort.LabelAsoc = Me.lblHuellasPuerto
        Me.txtHuellasPort.Location = New System.Drawing.Point(133, 79)
        Me.txtHuellasPort.MaxLength = 5
        Me.txtHuellasPort.Name = "txtHuellasPort"
        Me.txtHuellasPort.Size = New System.Drawing.Size(51, 20)
        Me.txtHuellasPort.TabIndex = 5
        Me.txtHuellasPort.Tag = "HUELLASDIGITALESPORT"
        Me.txtHuellasPort.Text = "4370"
        Me.txtHuellasPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHuellasPuerto
        '
        Me.lblHuellasPuerto.AutoSize = True
        Me.lblHuellasPuerto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHuellasPuerto.LabelAsoc = Nothing
        Me.lblHuellasPuerto.Location = New System.Drawing.Point(130, 63)
        Me.lblHuellasPuerto.Name = "lblHuellasPuerto"
        Me.lblHuellasPuerto.Size = New System.Drawing.Size(38, 13)
        Me.lblHuellasPuerto.TabIndex = 4
        Me.lblHuellasPuerto.Text = "Puerto"
        '
        'txtHuellasIPAddress
        '
        Me.txtHuellasIPAddress.BindearPropiedadControl = Nothing
        Me.txtHuellasIPAddress.BindearPropiedadEntidad = Nothing
        Me.txtHuellasIPAddress.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHuellasIPAddress.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHuellasIPAddress.Formato = ""
        Me.txtHuellasIPAddress.IsDecimal = False
        Me.txtHuellasIPAddress.IsNumber = False
        Me.txtHuellasIPAddress.IsPK = False
        Me.txtHuellasIPAddress.IsRequired = False
        Me.txtHuellasIPAddress.Key = ""
        Me.txtHuellasIPAddress.LabelAsoc = Me.lblHuellasIP
        Me.txtHuellasIPAddress.Location = New System.Drawing.Point(26, 79)
        Me.txtHuellasIPAddress.MaxLength = 15
        Me.txtHuellasIPAddress.Name = "txtHuellasIPAddress"
        Me.txtHuellasIPAddress.Size = New System.Drawing.Size(97, 20)
        Me.txtHuellasIPAddress.TabIndex = 2
        Me.txtHuellasIPAddress.Tag = "HUELLASDIGITALESIP"
        Me.txtHuellasIPAddress.Text = "192.168.1.201"
        Me.txtHuellasIPAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHuellasIP
        '
        Me.lblHuellasIP.AutoSize = True
        Me.lblHuellasIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHuellasIP.LabelAsoc = Nothing
        Me.lblHuellasIP.Location = New System.Drawing.Point(23, 63)
        Me.lblHuellasIP.Name = "lblHuellasIP"
        Me.lblHuellasIP.Size = New System.Drawing.Size(58, 13)
        Me.lblHuellasIP.TabIndex = 1
        Me.lblHuellasIP.Text = "IP Address"
        '
        'tspFacturacion
        '
        Me.tspFacturacion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbGrabar, Me.tsbSalir})
        Me.tspFacturacion.Location = New System.Drawing.Point(0, 0)
        Me.tspFacturacion.Name = "tspFacturacion"
        Me.tspFacturacion.Size = New System.Drawing.Size(738, 25)
        Me.tspFacturacion.TabIndex = 1
        Me.tspFacturacion.Text = "ToolStrip1"
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Image = My.Resources.Resources.disk_blue
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(85, 22)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(59, 22)
        Me.tsbSalir.Text = "&Cerrar"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'chbMostrarNombreFantasiaComprobantes
        '
        Me.chbMostrarNombreFantasiaComprobantes.BindearPropiedadControl = Nothing
        Me.chbMostrarNombreFantasiaComprobantes.BindearPropiedadEntidad = Nothing
        Me.chbMostrarNombreFantasiaComprobantes.ForeColorFocus = System.Drawing.Color.Red
        Me.chbMostrarNombreFantasiaComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbMostrarNombreFantasiaComprobantes.IsPK = False
        Me.chbMostrarNombreFantasiaComprobantes.IsRequired = False
        Me.chbMostrarNombreFantasiaComprobantes.Key = Nothing
        Me.chbMostrarNombreFantasiaComprobantes.LabelAsoc = Nothing
        Me.chbMostrarNombreFantasiaComprobantes.Location = New System.Drawing.Point(20, 175)
        Me.chbMostrarNombreFantasiaComprobantes.Name = "chbMostrarNombreFantasiaComprobantes"
        Me.chbMostrarNombreFantasiaComprobantes.Size = New System.Drawing.Size(256, 20)
        Me.chbMostrarNombreFantasiaComprobantes.TabIndex = 21
        Me.chbMostrarNombreFantasiaComprobantes.Tag = "MOSTRARNOMBREFANTASIAENCOMPROBANTES"
        Me.chbMostrarNombreFantasiaComprobantes.Text = "Mostrar Nombre Fantasía en Comprobantes"
        Me.chbMostrarNombreFantasiaComprobantes.UseVisualStyleBackColor = True
        '
        'ParametrosDelUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 402)
        Me.Controls.Add(Me.tspFacturacion)
        Me.Controls.Add(Me.tbcParametros)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParametrosDelUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametros"
        Me.tbcParametros.ResumeLayout(False)
        Me.tbpAccesos.ResumeLayout(False)
        Me.tbpAccesos.PerformLayout()
        Me.grpProveedorRequiere.ResumeLayout(False)
        Me.grpProveedorRequiere.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.tspFacturacion.ResumeLayout(False)
        Me.tspFacturacion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbcParametros As System.Windows.Forms.TabControl
    Friend WithEvents tspFacturacion As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbpAccesos As System.Windows.Forms.TabPage
    Friend WithEvents txtDiasVencSeguroVehic As Brivitia.Controles.TextBox
    Friend WithEvents lblDiasVencSeguroVehic As Brivitia.Controles.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lbltxtIndiceExpensasPorc As Brivitia.Controles.Label
    Friend WithEvents txtIndiceExpensas As Brivitia.Controles.TextBox
    Friend WithEvents lblIndiceExpensas As Brivitia.Controles.Label
    Friend WithEvents chbVisualizaRecibosAntesImprimir As Brivitia.Controles.CheckBox
    Friend WithEvents txtAlertaPropietariosSaldoCtaCte As Brivitia.Controles.TextBox
    Friend WithEvents lblAlertaPropietariosSaldoCtaCte As Brivitia.Controles.Label
    Friend WithEvents chbReciboSolicitaFecha As Brivitia.Controles.CheckBox
    Friend WithEvents txtAccesosMesesDeConsulta As Brivitia.Controles.TextBox
    Friend WithEvents lblMesesDeConsulta As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chbLevantaNovedades As Brivitia.Controles.CheckBox
    Friend WithEvents chbLevantaTareas As Brivitia.Controles.CheckBox
    Friend WithEvents chbModificaFechaHoraIngreso As Brivitia.Controles.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtSemaforoAmarillo As Brivitia.Controles.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSemaforoRojo As Brivitia.Controles.TextBox
    Friend WithEvents lblSemaforoAmarillo As System.Windows.Forms.Label
    Friend WithEvents lblSemaforoRojo As System.Windows.Forms.Label
    Friend WithEvents chbPoliticasSeguridadClaves As Brivitia.Controles.CheckBox
    Friend WithEvents lblAreaComun As Brivitia.Controles.Label
    Friend WithEvents cmbAreasComunes As Brivitia.Controles.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSemaforoAmarilloFechaVtoInduccSeg As Brivitia.Controles.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSemaforoRojoFechaVtoInduccSeg As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtHuellasTimeZone As Brivitia.Controles.TextBox
    Friend WithEvents lblHuellasTimeZone As Brivitia.Controles.Label
    Friend WithEvents txtHuellasGrupo As Brivitia.Controles.TextBox
    Friend WithEvents lblHuellasGrupo As Brivitia.Controles.Label
    Friend WithEvents txtHuellasPort As Brivitia.Controles.TextBox
    Friend WithEvents lblHuellasPuerto As Brivitia.Controles.Label
    Friend WithEvents txtHuellasIPAddress As Brivitia.Controles.TextBox
    Friend WithEvents lblHuellasIP As Brivitia.Controles.Label
    Friend WithEvents chbUtilizaLectorHuellasDigitales As Brivitia.Controles.CheckBox
    Friend WithEvents grpProveedorRequiere As System.Windows.Forms.GroupBox
    Friend WithEvents chkProveedorRequiereFechaIndiceInc As Brivitia.Controles.CheckBox
    Friend WithEvents chkProveedorRequiereFechaRes559 As Brivitia.Controles.CheckBox
    Friend WithEvents chkProveedorRequiereFechaHigSeg As Brivitia.Controles.CheckBox
    Friend WithEvents chkProveedorRequiereFechaIndemnidad As Brivitia.Controles.CheckBox
    Friend WithEvents lblSeparadorIPPuerto As Brivitia.Controles.Label
    Friend WithEvents cmbHuellasModo As Brivitia.Controles.ComboBox
    Friend WithEvents lblHuellasModo As Brivitia.Controles.Label
    Friend WithEvents chbMostrarNombreFantasiaComprobantes As Brivitia.Controles.CheckBox

End Class
End Namespace
