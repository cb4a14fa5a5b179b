Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionMultas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim IdMulta As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdMulta")
        Dim IdOrigen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOrigen")
        Dim NumeroActa As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroActa")
        Dim FechaEmision As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEmision")
        Dim Dominio As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dominio")
        Dim Secuestro As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Secuestro")
        Dim NroSecuestro As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroSecuestro")
        Dim RetuvoLicencia As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RetuvoLicencia")
        Dim Operativo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operativo")
        Dim Articulo1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo1")
        Dim Articulo2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo2")
        Dim Articulo3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo3")
        Dim Articulo4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo4")
        Dim Articulo5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo5")
        Dim Articulo6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo6")
        Dim Infractor As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Infractor")
        Dim TipoDocInfractor As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocInfractor")
        Dim NroDocInfractor As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocInfractor")
        Dim Calle As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Calle")
        Dim CalleNro As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CalleNro")
        Dim Bis As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bis")
        Dim Piso As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Piso")
        Dim Dpto As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dpto")
        Dim Torre As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Torre")
        Dim Monoblock As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monoblock")
        Dim Localidad As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Localidad")
        Dim Rebeldia As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rebeldia")
        Dim ImporteMulta As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteMulta")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FechaPlazoPago As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHasta")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Observaciones As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Observaciones")
        Dim IdSucursal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal")
        Dim Password As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Dim Usuario As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim DescripcionOrigen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionOrigen")
        Dim CodArt1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt1")
        Dim CodArt2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt2")
        Dim CodArt3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt3")
        Dim CodArt4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt4")
        Dim CodArt5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt5")
        Dim CodArt6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt6")
        Dim Pago As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pago")
        Dim FechaPago As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim TipoTelefono As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono")
        Dim TipoTelefono2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono2")
        Dim Telefono As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim Telefono2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono2")
        Dim CorreoElectronico As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorreoElectronico")
        Dim FechaRecepcion As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaRecepcion")
        Dim Contado As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Contado")
        Dim Cuotas2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas2")
        Dim Cuotas3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas3")
        Dim Cuotas4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas4")
        Dim Cuotas5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas5")
        Dim Cuotas6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas6")
        Dim EsConstancia As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EsConstancia")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionMultas))
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGestion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New Brivitia.Controles.Label
        Me.chbFechaPago = New System.Windows.Forms.CheckBox
        Me.dtpFechaPagoHasta = New Brivitia.Controles.DateTimePicker
        Me.Label5 = New Brivitia.Controles.Label
        Me.dtpFechaPagoDesde = New Brivitia.Controles.DateTimePicker
        Me.cmbActas = New Brivitia.Controles.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.txtInfractor = New System.Windows.Forms.TextBox
        Me.chbInfractor = New System.Windows.Forms.CheckBox
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.txtDominio = New System.Windows.Forms.TextBox
        Me.chbDominio = New System.Windows.Forms.CheckBox
        Me.Label1 = New Brivitia.Controles.Label
        Me.chbFecha = New System.Windows.Forms.CheckBox
        Me.txtRebeldia = New System.Windows.Forms.TextBox
        Me.chbRebeldia = New System.Windows.Forms.CheckBox
        Me.txtNroActa = New System.Windows.Forms.TextBox
        Me.chbNroActa = New System.Windows.Forms.CheckBox
        Me.chbOrigen = New System.Windows.Forms.CheckBox
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker
        Me.Label2 = New Brivitia.Controles.Label
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker
        Me.cmbOrigenes = New Brivitia.Controles.ComboBox
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.tstBarra.SuspendLayout()
        Me.grbPendientes.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbGestion, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGestion
        '
        Me.tsbGestion.Image = Global.My.Resources.Resources.folder_edit
        Me.tsbGestion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGestion.Name = "tsbGestion"
        Me.tsbGestion.Size = New System.Drawing.Size(63, 26)
        Me.tsbGestion.Text = "&Editar"
        Me.tsbGestion.ToolTipText = "Gestión de Multas"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = Global.My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.GroupBox1)
        Me.grbPendientes.Controls.Add(Me.btnConsultar)
        Me.grbPendientes.Controls.Add(Me.txtInfractor)
        Me.grbPendientes.Controls.Add(Me.chbInfractor)
        Me.grbPendientes.Controls.Add(Me.chkExpandAll)
        Me.grbPendientes.Controls.Add(Me.txtDominio)
        Me.grbPendientes.Controls.Add(Me.chbDominio)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.chbFecha)
        Me.grbPendientes.Controls.Add(Me.txtRebeldia)
        Me.grbPendientes.Controls.Add(Me.chbRebeldia)
        Me.grbPendientes.Controls.Add(Me.txtNroActa)
        Me.grbPendientes.Controls.Add(Me.chbNroActa)
        Me.grbPendientes.Controls.Add(Me.chbOrigen)
        Me.grbPendientes.Controls.Add(Me.dtpFechaHasta)
        Me.grbPendientes.Controls.Add(Me.Label2)
        Me.grbPendientes.Controls.Add(Me.dtpFechaDesde)
        Me.grbPendientes.Controls.Add(Me.cmbOrigenes)
        Me.grbPendientes.Location = New System.Drawing.Point(7, 32)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(965, 138)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chbFechaPago)
        Me.GroupBox1.Controls.Add(Me.dtpFechaPagoHasta)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpFechaPagoDesde)
        Me.GroupBox1.Controls.Add(Me.cmbActas)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(446, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 80)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Desde"
        '
        'chbFechaPago
        '
        Me.chbFechaPago.AutoSize = True
        Me.chbFechaPago.Location = New System.Drawing.Point(8, 53)
        Me.chbFechaPago.Name = "chbFechaPago"
        Me.chbFechaPago.Size = New System.Drawing.Size(84, 17)
        Me.chbFechaPago.TabIndex = 1
        Me.chbFechaPago.Text = "Fecha Pago"
        Me.chbFechaPago.UseVisualStyleBackColor = True
        '
        'dtpFechaPagoHasta
        '
        Me.dtpFechaPagoHasta.BindearPropiedadControl = Nothing
        Me.dtpFechaPagoHasta.BindearPropiedadEntidad = Nothing
        Me.dtpFechaPagoHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaPagoHasta.Enabled = False
        Me.dtpFechaPagoHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaPagoHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaPagoHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaPagoHasta.IsPK = False
        Me.dtpFechaPagoHasta.IsRequired = False
        Me.dtpFechaPagoHasta.Key = ""
        Me.dtpFechaPagoHasta.LabelAsoc = Nothing
        Me.dtpFechaPagoHasta.Location = New System.Drawing.Point(290, 51)
        Me.dtpFechaPagoHasta.Name = "dtpFechaPagoHasta"
        Me.dtpFechaPagoHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaPagoHasta.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(249, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Hasta"
        '
        'dtpFechaPagoDesde
        '
        Me.dtpFechaPagoDesde.BindearPropiedadControl = Nothing
        Me.dtpFechaPagoDesde.BindearPropiedadEntidad = Nothing
        Me.dtpFechaPagoDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaPagoDesde.Enabled = False
        Me.dtpFechaPagoDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaPagoDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaPagoDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaPagoDesde.IsPK = False
        Me.dtpFechaPagoDesde.IsRequired = False
        Me.dtpFechaPagoDesde.Key = ""
        Me.dtpFechaPagoDesde.LabelAsoc = Nothing
        Me.dtpFechaPagoDesde.Location = New System.Drawing.Point(147, 51)
        Me.dtpFechaPagoDesde.Name = "dtpFechaPagoDesde"
        Me.dtpFechaPagoDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaPagoDesde.TabIndex = 3
        '
        'cmbActas
        '
        Me.cmbActas.BindearPropiedadControl = ""
        Me.cmbActas.BindearPropiedadEntidad = ""
        Me.cmbActas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbActas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbActas.FormattingEnabled = True
        Me.cmbActas.IsPK = False
        Me.cmbActas.IsRequired = False
        Me.cmbActas.Key = Nothing
        Me.cmbActas.LabelAsoc = Nothing
        Me.cmbActas.Location = New System.Drawing.Point(57, 19)
        Me.cmbActas.Name = "cmbActas"
        Me.cmbActas.Size = New System.Drawing.Size(125, 21)
        Me.cmbActas.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Pago"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.Image = Global.My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(852, 61)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 13
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'txtInfractor
        '
        Me.txtInfractor.Enabled = False
        Me.txtInfractor.Location = New System.Drawing.Point(513, 27)
        Me.txtInfractor.Name = "txtInfractor"
        Me.txtInfractor.Size = New System.Drawing.Size(321, 20)
        Me.txtInfractor.TabIndex = 12
        '
        'chbInfractor
        '
        Me.chbInfractor.AutoSize = True
        Me.chbInfractor.Location = New System.Drawing.Point(448, 29)
        Me.chbInfractor.Name = "chbInfractor"
        Me.chbInfractor.Size = New System.Drawing.Size(65, 17)
        Me.chbInfractor.TabIndex = 5
        Me.chbInfractor.Text = "Infractor"
        Me.chbInfractor.UseVisualStyleBackColor = True
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(852, 115)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 14
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'txtDominio
        '
        Me.txtDominio.Enabled = False
        Me.txtDominio.Location = New System.Drawing.Point(348, 103)
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Size = New System.Drawing.Size(89, 20)
        Me.txtDominio.TabIndex = 11
        '
        'chbDominio
        '
        Me.chbDominio.AutoSize = True
        Me.chbDominio.Location = New System.Drawing.Point(261, 105)
        Me.chbDominio.Name = "chbDominio"
        Me.chbDominio.Size = New System.Drawing.Size(64, 17)
        Me.chbDominio.TabIndex = 4
        Me.chbDominio.Text = "Dominio"
        Me.chbDominio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(113, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Desde"
        '
        'chbFecha
        '
        Me.chbFecha.AutoSize = True
        Me.chbFecha.Location = New System.Drawing.Point(15, 29)
        Me.chbFecha.Name = "chbFecha"
        Me.chbFecha.Size = New System.Drawing.Size(98, 17)
        Me.chbFecha.TabIndex = 0
        Me.chbFecha.Text = "Fecha Emisión "
        Me.chbFecha.UseVisualStyleBackColor = True
        '
        'txtRebeldia
        '
        Me.txtRebeldia.Enabled = False
        Me.txtRebeldia.Location = New System.Drawing.Point(120, 103)
        Me.txtRebeldia.Name = "txtRebeldia"
        Me.txtRebeldia.Size = New System.Drawing.Size(89, 20)
        Me.txtRebeldia.TabIndex = 9
        '
        'chbRebeldia
        '
        Me.chbRebeldia.AutoSize = True
        Me.chbRebeldia.Location = New System.Drawing.Point(15, 106)
        Me.chbRebeldia.Name = "chbRebeldia"
        Me.chbRebeldia.Size = New System.Drawing.Size(68, 17)
        Me.chbRebeldia.TabIndex = 2
        Me.chbRebeldia.Text = "Rebeldia"
        Me.chbRebeldia.UseVisualStyleBackColor = True
        '
        'txtNroActa
        '
        Me.txtNroActa.Enabled = False
        Me.txtNroActa.Location = New System.Drawing.Point(348, 65)
        Me.txtNroActa.Name = "txtNroActa"
        Me.txtNroActa.Size = New System.Drawing.Size(89, 20)
        Me.txtNroActa.TabIndex = 10
        '
        'chbNroActa
        '
        Me.chbNroActa.AutoSize = True
        Me.chbNroActa.Location = New System.Drawing.Point(261, 67)
        Me.chbNroActa.Name = "chbNroActa"
        Me.chbNroActa.Size = New System.Drawing.Size(83, 17)
        Me.chbNroActa.TabIndex = 3
        Me.chbNroActa.Text = "Nro de Acta"
        Me.chbNroActa.UseVisualStyleBackColor = True
        '
        'chbOrigen
        '
        Me.chbOrigen.AutoSize = True
        Me.chbOrigen.Location = New System.Drawing.Point(15, 69)
        Me.chbOrigen.Name = "chbOrigen"
        Me.chbOrigen.Size = New System.Drawing.Size(99, 17)
        Me.chbOrigen.TabIndex = 1
        Me.chbOrigen.Text = "Origen del Acta"
        Me.chbOrigen.UseVisualStyleBackColor = True
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = Nothing
        Me.dtpFechaHasta.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaHasta.Enabled = False
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = False
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(297, 27)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaHasta.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(256, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = Nothing
        Me.dtpFechaDesde.BindearPropiedadEntidad = Nothing
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.Enabled = False
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = False
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(154, 27)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 6
        '
        'cmbOrigenes
        '
        Me.cmbOrigenes.BindearPropiedadControl = ""
        Me.cmbOrigenes.BindearPropiedadEntidad = ""
        Me.cmbOrigenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrigenes.Enabled = False
        Me.cmbOrigenes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbOrigenes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbOrigenes.FormattingEnabled = True
        Me.cmbOrigenes.IsPK = False
        Me.cmbOrigenes.IsRequired = False
        Me.cmbOrigenes.Key = Nothing
        Me.cmbOrigenes.LabelAsoc = Nothing
        Me.cmbOrigenes.Location = New System.Drawing.Point(120, 67)
        Me.cmbOrigenes.Name = "cmbOrigenes"
        Me.cmbOrigenes.Size = New System.Drawing.Size(125, 21)
        Me.cmbOrigenes.TabIndex = 8
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance4
        UltraGridBand1.ColHeaderLines = 2
        IdMulta.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IdMulta.Header.VisiblePosition = 0
        IdMulta.Hidden = True
        IdMulta.Width = 47
        IdOrigen.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IdOrigen.Header.Caption = "Origen"
        IdOrigen.Header.VisiblePosition = 1
        IdOrigen.Width = 44
        NumeroActa.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NumeroActa.Header.Caption = "Nro Acta"
        NumeroActa.Header.VisiblePosition = 5
        NumeroActa.Width = 69
        FechaEmision.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        FechaEmision.Header.Caption = "Fecha Emision"
        FechaEmision.Header.VisiblePosition = 7
        FechaEmision.Width = 86
        Dominio.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Dominio.Header.VisiblePosition = 12
        Dominio.Width = 68
        Secuestro.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Secuestro.Header.VisiblePosition = 13
        Secuestro.Width = 28
        NroSecuestro.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NroSecuestro.Header.Caption = "Nro Acta Sec"
        NroSecuestro.Header.VisiblePosition = 6
        NroSecuestro.Hidden = True
        NroSecuestro.Width = 60
        RetuvoLicencia.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        RetuvoLicencia.Header.Caption = "Retuvo Licencia"
        RetuvoLicencia.Header.VisiblePosition = 14
        RetuvoLicencia.Width = 30
        Operativo.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Operativo.Header.VisiblePosition = 15
        Operativo.Width = 30
        Articulo1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo1.Header.VisiblePosition = 17
        Articulo1.Width = 243
        Articulo2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo2.Header.VisiblePosition = 19
        Articulo2.Width = 291
        Articulo3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo3.Header.VisiblePosition = 21
        Articulo3.Width = 153
        Articulo4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo4.Header.VisiblePosition = 23
        Articulo4.Width = 117
        Articulo5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo5.Header.VisiblePosition = 25
        Articulo5.Width = 117
        Articulo6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Articulo6.Header.VisiblePosition = 27
        Articulo6.Width = 106
        Infractor.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Infractor.Header.VisiblePosition = 8
        Infractor.Width = 139
        TipoDocInfractor.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TipoDocInfractor.Header.Caption = "Tipo Doc "
        TipoDocInfractor.Header.VisiblePosition = 28
        TipoDocInfractor.Width = 33
        NroDocInfractor.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NroDocInfractor.Header.Caption = "Nro Doc"
        NroDocInfractor.Header.VisiblePosition = 29
        NroDocInfractor.Width = 71
        Calle.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Calle.Header.VisiblePosition = 30
        CalleNro.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CalleNro.Header.Caption = "Nro"
        CalleNro.Header.VisiblePosition = 31
        CalleNro.Width = 54
        Bis.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Bis.Header.VisiblePosition = 32
        Bis.Width = 28
        Piso.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Piso.Header.VisiblePosition = 33
        Piso.Width = 45
        Dpto.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Dpto.Header.VisiblePosition = 34
        Dpto.Width = 40
        Torre.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Torre.Header.VisiblePosition = 35
        Torre.Width = 43
        Monoblock.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Monoblock.Header.VisiblePosition = 36
        Monoblock.Width = 65
        Localidad.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Localidad.Header.VisiblePosition = 37
        Localidad.Width = 77
        Rebeldia.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Rebeldia.Header.Caption = "Rebel/Const"
        Rebeldia.Header.VisiblePosition = 4
        Rebeldia.Width = 75
        ImporteMulta.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.TextHAlignAsString = "Right"
        ImporteMulta.CellAppearance = Appearance2
        ImporteMulta.Format = "N2"
        ImporteMulta.Header.Caption = "Importe Multa"
        ImporteMulta.Header.VisiblePosition = 9
        ImporteMulta.Width = 79
        FechaPlazoPago.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance1.TextHAlignAsString = "Center"
        FechaPlazoPago.CellAppearance = Appearance1
        FechaPlazoPago.Header.Caption = "Plazo Pagar"
        FechaPlazoPago.Header.VisiblePosition = 10
        FechaPlazoPago.Width = 75
        Observaciones.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Observaciones.Header.VisiblePosition = 38
        Observaciones.Width = 409
        IdSucursal.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IdSucursal.Header.VisiblePosition = 39
        IdSucursal.Hidden = True
        Password.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Password.Header.VisiblePosition = 40
        Password.Hidden = True
        Usuario.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Usuario.Header.VisiblePosition = 41
        Usuario.Hidden = True
        DescripcionOrigen.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        DescripcionOrigen.Header.Caption = "Descrip. Origen"
        DescripcionOrigen.Header.VisiblePosition = 2
        DescripcionOrigen.Width = 107
        CodArt1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt1.Header.VisiblePosition = 16
        CodArt1.Width = 56
        CodArt2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt2.Header.VisiblePosition = 18
        CodArt2.Width = 53
        CodArt3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt3.Header.VisiblePosition = 20
        CodArt3.Width = 55
        CodArt4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt4.Header.VisiblePosition = 22
        CodArt4.Width = 55
        CodArt5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt5.Header.VisiblePosition = 24
        CodArt5.Width = 56
        CodArt6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        CodArt6.Header.VisiblePosition = 26
        CodArt6.Width = 54
        Pago.Header.VisiblePosition = 42
        Pago.Width = 40
        FechaPago.Header.Caption = "Fecha Pago"
        FechaPago.Header.VisiblePosition = 43
        FechaPago.Width = 77
        TipoTelefono.Header.Caption = "Tipo Tel."
        TipoTelefono.Header.VisiblePosition = 44
        TipoTelefono.Width = 60
        TipoTelefono2.Header.Caption = "Tipo Tel.2"
        TipoTelefono2.Header.VisiblePosition = 46
        TipoTelefono2.Width = 65
        Telefono.Header.VisiblePosition = 45
        Telefono.Width = 166
        Telefono2.Header.Caption = "Telefono 2"
        Telefono2.Header.VisiblePosition = 47
        Telefono2.Width = 154
        CorreoElectronico.Header.Caption = "Correo Electronico"
        CorreoElectronico.Header.VisiblePosition = 48
        CorreoElectronico.Width = 279
        FechaRecepcion.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        FechaRecepcion.Header.Caption = "Fecha Recepcion"
        FechaRecepcion.Header.VisiblePosition = 11
        FechaRecepcion.Width = 79
        Contado.Header.VisiblePosition = 49
        Cuotas2.Header.Caption = "2 Cuotas"
        Cuotas2.Header.VisiblePosition = 50
        Cuotas3.Header.Caption = "3 Cuotas"
        Cuotas3.Header.VisiblePosition = 51
        Cuotas4.Header.Caption = "4 Cuotas"
        Cuotas4.Header.VisiblePosition = 52
        Cuotas5.Header.Caption = "5 Cuotas"
        Cuotas5.Header.VisiblePosition = 53
        Cuotas6.Header.Caption = "6 Cuotas"
        Cuotas6.Header.VisiblePosition = 54
        EsConstancia.Header.Caption = "Constancia"
        EsConstancia.Header.VisiblePosition = 3
        EsConstancia.Width = 71
        UltraGridBand1.Columns.AddRange(New Object() {IdMulta, IdOrigen, NumeroActa, FechaEmision, Dominio, Secuestro, NroSecuestro, RetuvoLicencia, Operativo, Articulo1, Articulo2, Articulo3, Articulo4, Articulo5, Articulo6, Infractor, TipoDocInfractor, NroDocInfractor, Calle, CalleNro, Bis, Piso, Dpto, Torre, Monoblock, Localidad, Rebeldia, ImporteMulta, FechaPlazoPago, Observaciones, IdSucursal, Password, Usuario, DescripcionOrigen, CodArt1, CodArt2, CodArt3, CodArt4, CodArt5, CodArt6, Pago, FechaPago, TipoTelefono, TipoTelefono2, Telefono, Telefono2, CorreoElectronico, FechaRecepcion, Contado, Cuotas2, Cuotas3, Cuotas4, Cuotas5, Cuotas6, EsConstancia})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.ugDetalle.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance14
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(7, 176)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(965, 361)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslInfo
        '
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.Size = New System.Drawing.Size(969, 17)
        Me.tslInfo.Spring = True
        Me.tslInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GestionMultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GestionMultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestionar Multas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents txtInfractor As System.Windows.Forms.TextBox
    Friend WithEvents chbInfractor As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents txtDominio As System.Windows.Forms.TextBox
    Friend WithEvents chbDominio As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents chbFecha As System.Windows.Forms.CheckBox
    Friend WithEvents txtRebeldia As System.Windows.Forms.TextBox
    Friend WithEvents chbRebeldia As System.Windows.Forms.CheckBox
    Friend WithEvents txtNroActa As System.Windows.Forms.TextBox
    Friend WithEvents chbNroActa As System.Windows.Forms.CheckBox
    Friend WithEvents chbOrigen As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents cmbOrigenes As Brivitia.Controles.ComboBox
    Public WithEvents tsbGestion As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmbActas As Brivitia.Controles.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents chbFechaPago As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaPagoHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaPagoDesde As Brivitia.Controles.DateTimePicker

End Class
End Namespace
