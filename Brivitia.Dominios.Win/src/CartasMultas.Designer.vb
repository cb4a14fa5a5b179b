Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CartasMultas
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdMulta")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOrigen")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroActa")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEmision")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dominio")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Secuestro")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroSecuestro")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RetuvoLicencia")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operativo")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo1")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo2")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo3")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo4")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo5")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo6")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Infractor")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocInfractor")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocInfractor")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Calle")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CalleNro")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bis")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Piso")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dpto")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Torre")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monoblock")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Localidad")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rebeldia")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteMulta")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHasta")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Observaciones")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionOrigen")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt1")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt2")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt3")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt4")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt5")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt6")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pago")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono2")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono2")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorreoElectronico")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaRecepcion")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EsConstancia")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Check", 0)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartasMultas))
        Me.lblCarta = New Brivitia.Controles.Label()
        Me.cmbTipoCarta = New Brivitia.Controles.ComboBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbEmitirCartas = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbEnvio = New Brivitia.Controles.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.txtInfractor = New System.Windows.Forms.TextBox()
        Me.chbInfractor = New System.Windows.Forms.CheckBox()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.txtDominio = New System.Windows.Forms.TextBox()
        Me.chbDominio = New System.Windows.Forms.CheckBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.chbFecha = New System.Windows.Forms.CheckBox()
        Me.txtRebeldia = New System.Windows.Forms.TextBox()
        Me.chbRebeldia = New System.Windows.Forms.CheckBox()
        Me.txtNroActa = New System.Windows.Forms.TextBox()
        Me.chbNroActa = New System.Windows.Forms.CheckBox()
        Me.chbOrigen = New System.Windows.Forms.CheckBox()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.cmbOrigenes = New Brivitia.Controles.ComboBox()
        Me.chbfechaVencimiento = New System.Windows.Forms.CheckBox()
        Me.dtpFechaVto = New Brivitia.Controles.DateTimePicker()
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCarta
        '
        Me.lblCarta.AutoSize = True
        Me.lblCarta.Location = New System.Drawing.Point(14, 24)
        Me.lblCarta.Name = "lblCarta"
        Me.lblCarta.Size = New System.Drawing.Size(32, 13)
        Me.lblCarta.TabIndex = 16
        Me.lblCarta.Text = "Carta"
        '
        'cmbTipoCarta
        '
        Me.cmbTipoCarta.BindearPropiedadControl = Nothing
        Me.cmbTipoCarta.BindearPropiedadEntidad = Nothing
        Me.cmbTipoCarta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCarta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCarta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCarta.FormattingEnabled = True
        Me.cmbTipoCarta.IsPK = False
        Me.cmbTipoCarta.IsRequired = False
        Me.cmbTipoCarta.Key = Nothing
        Me.cmbTipoCarta.LabelAsoc = Nothing
        Me.cmbTipoCarta.Location = New System.Drawing.Point(52, 21)
        Me.cmbTipoCarta.Name = "cmbTipoCarta"
        Me.cmbTipoCarta.Size = New System.Drawing.Size(161, 21)
        Me.cmbTipoCarta.TabIndex = 0
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbEmitirCartas, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(982, 29)
        Me.tstBarra.TabIndex = 4
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tsbEmitirCartas
        '
        Me.tsbEmitirCartas.Image = Global.My.Resources.Resources.document_new
        Me.tsbEmitirCartas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirCartas.Name = "tsbEmitirCartas"
        Me.tsbEmitirCartas.Size = New System.Drawing.Size(100, 26)
        Me.tsbEmitirCartas.Text = "Emitir Cartas"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 549)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(982, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslInfo
        '
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.Size = New System.Drawing.Size(967, 17)
        Me.tslInfo.Spring = True
        Me.tslInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chbTodos
        '
        Me.chbTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chbTodos.BindearPropiedadControl = Nothing
        Me.chbTodos.BindearPropiedadEntidad = Nothing
        Me.chbTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodos.Image = Global.My.Resources.Resources.ok_24
        Me.chbTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodos.IsPK = False
        Me.chbTodos.IsRequired = False
        Me.chbTodos.Key = Nothing
        Me.chbTodos.LabelAsoc = Nothing
        Me.chbTodos.Location = New System.Drawing.Point(12, 528)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(119, 26)
        Me.chbTodos.TabIndex = 1
        Me.chbTodos.Text = "Chequear todos"
        Me.chbTodos.UseVisualStyleBackColor = True
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance2
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 47
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.Header.Caption = "Origen"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 44
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.Header.Caption = "Nro Acta"
        UltraGridColumn3.Header.VisiblePosition = 6
        UltraGridColumn3.Width = 69
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.Header.Caption = "Fecha Emision"
        UltraGridColumn4.Header.VisiblePosition = 8
        UltraGridColumn4.Width = 86
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.Header.VisiblePosition = 13
        UltraGridColumn5.Width = 68
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.Header.VisiblePosition = 14
        UltraGridColumn6.Width = 28
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn24.Header.Caption = "Nro Acta Sec"
        UltraGridColumn24.Header.VisiblePosition = 7
        UltraGridColumn24.Hidden = True
        UltraGridColumn24.Width = 60
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn25.Header.Caption = "Retuvo Licencia"
        UltraGridColumn25.Header.VisiblePosition = 15
        UltraGridColumn25.Width = 30
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn26.Header.VisiblePosition = 16
        UltraGridColumn26.Width = 30
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.Header.VisiblePosition = 18
        UltraGridColumn7.Width = 243
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.Header.VisiblePosition = 20
        UltraGridColumn8.Width = 291
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.Header.VisiblePosition = 22
        UltraGridColumn9.Width = 153
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.Header.VisiblePosition = 24
        UltraGridColumn10.Width = 117
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.Header.VisiblePosition = 26
        UltraGridColumn11.Width = 117
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.Header.VisiblePosition = 28
        UltraGridColumn12.Width = 106
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.Header.VisiblePosition = 9
        UltraGridColumn13.Width = 139
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.Header.Caption = "Tipo Doc "
        UltraGridColumn14.Header.VisiblePosition = 29
        UltraGridColumn14.Width = 33
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.Header.Caption = "Nro Doc"
        UltraGridColumn15.Header.VisiblePosition = 30
        UltraGridColumn15.Width = 71
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.Header.VisiblePosition = 31
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.Header.Caption = "Nro"
        UltraGridColumn17.Header.VisiblePosition = 32
        UltraGridColumn17.Width = 54
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.Header.VisiblePosition = 33
        UltraGridColumn18.Width = 28
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.Header.VisiblePosition = 34
        UltraGridColumn19.Width = 45
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.Header.VisiblePosition = 35
        UltraGridColumn20.Width = 40
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn21.Header.VisiblePosition = 36
        UltraGridColumn21.Width = 43
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn27.Header.VisiblePosition = 37
        UltraGridColumn27.Width = 65
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn28.Header.VisiblePosition = 38
        UltraGridColumn28.Width = 77
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn22.Header.Caption = "Rebel/Const"
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.Width = 70
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance5
        UltraGridColumn23.Format = "N2"
        UltraGridColumn23.Header.Caption = "Importe Multa"
        UltraGridColumn23.Header.VisiblePosition = 10
        UltraGridColumn23.Width = 79
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn29.CellAppearance = Appearance6
        UltraGridColumn29.Header.Caption = "Plazo Pagar"
        UltraGridColumn29.Header.VisiblePosition = 11
        UltraGridColumn29.Width = 75
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn30.Header.VisiblePosition = 39
        UltraGridColumn30.Width = 409
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn31.Header.VisiblePosition = 40
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn32.Header.VisiblePosition = 41
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn33.Header.VisiblePosition = 42
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn34.Header.Caption = "Descrip. Origen"
        UltraGridColumn34.Header.VisiblePosition = 3
        UltraGridColumn34.Width = 107
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn39.Header.VisiblePosition = 17
        UltraGridColumn39.Width = 56
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn38.Header.VisiblePosition = 19
        UltraGridColumn38.Width = 53
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn37.Header.VisiblePosition = 21
        UltraGridColumn37.Width = 55
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn36.Header.VisiblePosition = 23
        UltraGridColumn36.Width = 55
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn35.Header.VisiblePosition = 25
        UltraGridColumn35.Width = 56
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn40.Header.VisiblePosition = 27
        UltraGridColumn40.Width = 54
        UltraGridColumn41.Header.VisiblePosition = 43
        UltraGridColumn41.Hidden = True
        UltraGridColumn42.Header.VisiblePosition = 44
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.Caption = "Tipo Tel."
        UltraGridColumn43.Header.VisiblePosition = 45
        UltraGridColumn43.Width = 70
        UltraGridColumn44.Header.Caption = "Tipo Tel.2"
        UltraGridColumn44.Header.VisiblePosition = 47
        UltraGridColumn44.Width = 73
        UltraGridColumn45.Header.VisiblePosition = 46
        UltraGridColumn45.Width = 123
        UltraGridColumn46.Header.Caption = "Telefono 2"
        UltraGridColumn46.Header.VisiblePosition = 48
        UltraGridColumn46.Width = 113
        UltraGridColumn47.Header.Caption = "Correo Electronico"
        UltraGridColumn47.Header.VisiblePosition = 49
        UltraGridColumn47.Width = 192
        UltraGridColumn48.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn48.Header.Caption = "Fecha Recepcion"
        UltraGridColumn48.Header.VisiblePosition = 12
        UltraGridColumn49.Header.Caption = "Constancia"
        UltraGridColumn49.Header.VisiblePosition = 4
        UltraGridColumn49.Width = 68
        UltraGridColumn50.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn50.Header.VisiblePosition = 0
        UltraGridColumn50.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn50.Width = 27
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn27, UltraGridColumn28, UltraGridColumn22, UltraGridColumn23, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn39, UltraGridColumn38, UltraGridColumn37, UltraGridColumn36, UltraGridColumn35, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.ugDetalle.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 159)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(959, 363)
        Me.ugDetalle.TabIndex = 9
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chbfechaVencimiento)
        Me.GroupBox1.Controls.Add(Me.dtpFechaVto)
        Me.GroupBox1.Controls.Add(Me.cmbEnvio)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnConsultar)
        Me.GroupBox1.Controls.Add(Me.lblCarta)
        Me.GroupBox1.Controls.Add(Me.txtInfractor)
        Me.GroupBox1.Controls.Add(Me.chbInfractor)
        Me.GroupBox1.Controls.Add(Me.cmbTipoCarta)
        Me.GroupBox1.Controls.Add(Me.chkExpandAll)
        Me.GroupBox1.Controls.Add(Me.txtDominio)
        Me.GroupBox1.Controls.Add(Me.chbDominio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chbFecha)
        Me.GroupBox1.Controls.Add(Me.txtRebeldia)
        Me.GroupBox1.Controls.Add(Me.chbRebeldia)
        Me.GroupBox1.Controls.Add(Me.txtNroActa)
        Me.GroupBox1.Controls.Add(Me.chbNroActa)
        Me.GroupBox1.Controls.Add(Me.chbOrigen)
        Me.GroupBox1.Controls.Add(Me.dtpFechaHasta)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Controls.Add(Me.cmbOrigenes)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(959, 121)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtros"
        '
        'cmbEnvio
        '
        Me.cmbEnvio.BindearPropiedadControl = ""
        Me.cmbEnvio.BindearPropiedadEntidad = ""
        Me.cmbEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnvio.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEnvio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEnvio.FormattingEnabled = True
        Me.cmbEnvio.IsPK = False
        Me.cmbEnvio.IsRequired = False
        Me.cmbEnvio.Key = Nothing
        Me.cmbEnvio.LabelAsoc = Nothing
        Me.cmbEnvio.Location = New System.Drawing.Point(291, 21)
        Me.cmbEnvio.Name = "cmbEnvio"
        Me.cmbEnvio.Size = New System.Drawing.Size(125, 21)
        Me.cmbEnvio.TabIndex = 51
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(249, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Envío"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.Image = Global.My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(845, 43)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 49
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'txtInfractor
        '
        Me.txtInfractor.Enabled = False
        Me.txtInfractor.Location = New System.Drawing.Point(683, 53)
        Me.txtInfractor.Name = "txtInfractor"
        Me.txtInfractor.Size = New System.Drawing.Size(153, 20)
        Me.txtInfractor.TabIndex = 48
        '
        'chbInfractor
        '
        Me.chbInfractor.AutoSize = True
        Me.chbInfractor.Location = New System.Drawing.Point(618, 55)
        Me.chbInfractor.Name = "chbInfractor"
        Me.chbInfractor.Size = New System.Drawing.Size(65, 17)
        Me.chbInfractor.TabIndex = 47
        Me.chbInfractor.Text = "Infractor"
        Me.chbInfractor.UseVisualStyleBackColor = True
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(845, 94)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 42
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'txtDominio
        '
        Me.txtDominio.Enabled = False
        Me.txtDominio.Location = New System.Drawing.Point(521, 87)
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Size = New System.Drawing.Size(89, 20)
        Me.txtDominio.TabIndex = 46
        '
        'chbDominio
        '
        Me.chbDominio.AutoSize = True
        Me.chbDominio.Location = New System.Drawing.Point(450, 89)
        Me.chbDominio.Name = "chbDominio"
        Me.chbDominio.Size = New System.Drawing.Size(64, 17)
        Me.chbDominio.TabIndex = 45
        Me.chbDominio.Text = "Dominio"
        Me.chbDominio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(115, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Desde"
        '
        'chbFecha
        '
        Me.chbFecha.AutoSize = True
        Me.chbFecha.Location = New System.Drawing.Point(17, 55)
        Me.chbFecha.Name = "chbFecha"
        Me.chbFecha.Size = New System.Drawing.Size(98, 17)
        Me.chbFecha.TabIndex = 43
        Me.chbFecha.Text = "Fecha Emisión "
        Me.chbFecha.UseVisualStyleBackColor = True
        '
        'txtRebeldia
        '
        Me.txtRebeldia.Enabled = False
        Me.txtRebeldia.Location = New System.Drawing.Point(521, 53)
        Me.txtRebeldia.Name = "txtRebeldia"
        Me.txtRebeldia.Size = New System.Drawing.Size(89, 20)
        Me.txtRebeldia.TabIndex = 40
        '
        'chbRebeldia
        '
        Me.chbRebeldia.AutoSize = True
        Me.chbRebeldia.Location = New System.Drawing.Point(450, 55)
        Me.chbRebeldia.Name = "chbRebeldia"
        Me.chbRebeldia.Size = New System.Drawing.Size(68, 17)
        Me.chbRebeldia.TabIndex = 39
        Me.chbRebeldia.Text = "Rebeldia"
        Me.chbRebeldia.UseVisualStyleBackColor = True
        '
        'txtNroActa
        '
        Me.txtNroActa.Enabled = False
        Me.txtNroActa.Location = New System.Drawing.Point(350, 87)
        Me.txtNroActa.Name = "txtNroActa"
        Me.txtNroActa.Size = New System.Drawing.Size(89, 20)
        Me.txtNroActa.TabIndex = 35
        '
        'chbNroActa
        '
        Me.chbNroActa.AutoSize = True
        Me.chbNroActa.Location = New System.Drawing.Point(263, 89)
        Me.chbNroActa.Name = "chbNroActa"
        Me.chbNroActa.Size = New System.Drawing.Size(83, 17)
        Me.chbNroActa.TabIndex = 34
        Me.chbNroActa.Text = "Nro de Acta"
        Me.chbNroActa.UseVisualStyleBackColor = True
        '
        'chbOrigen
        '
        Me.chbOrigen.AutoSize = True
        Me.chbOrigen.Location = New System.Drawing.Point(17, 91)
        Me.chbOrigen.Name = "chbOrigen"
        Me.chbOrigen.Size = New System.Drawing.Size(99, 17)
        Me.chbOrigen.TabIndex = 33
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
        Me.dtpFechaHasta.Location = New System.Drawing.Point(299, 53)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaHasta.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(258, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 31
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
        Me.dtpFechaDesde.Location = New System.Drawing.Point(156, 53)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 30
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
        Me.cmbOrigenes.Location = New System.Drawing.Point(122, 89)
        Me.cmbOrigenes.Name = "cmbOrigenes"
        Me.cmbOrigenes.Size = New System.Drawing.Size(125, 21)
        Me.cmbOrigenes.TabIndex = 28
        '
        'chbfechaVencimiento
        '
        Me.chbfechaVencimiento.AutoSize = True
        Me.chbfechaVencimiento.Location = New System.Drawing.Point(450, 23)
        Me.chbfechaVencimiento.Name = "chbfechaVencimiento"
        Me.chbfechaVencimiento.Size = New System.Drawing.Size(132, 17)
        Me.chbfechaVencimiento.TabIndex = 53
        Me.chbfechaVencimiento.Text = "Fecha de Vencimiento"
        Me.chbfechaVencimiento.UseVisualStyleBackColor = True
        '
        'dtpFechaVto
        '
        Me.dtpFechaVto.BindearPropiedadControl = Nothing
        Me.dtpFechaVto.BindearPropiedadEntidad = Nothing
        Me.dtpFechaVto.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVto.Enabled = False
        Me.dtpFechaVto.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVto.IsPK = False
        Me.dtpFechaVto.IsRequired = False
        Me.dtpFechaVto.Key = ""
        Me.dtpFechaVto.LabelAsoc = Nothing
        Me.dtpFechaVto.Location = New System.Drawing.Point(595, 20)
        Me.dtpFechaVto.Name = "dtpFechaVto"
        Me.dtpFechaVto.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVto.TabIndex = 52
        '
        'CartasMultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 571)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.chbTodos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "CartasMultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emitir Cartas de Multas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTipoCarta As Brivitia.Controles.ComboBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
    Friend WithEvents lblCarta As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbEmitirCartas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInfractor As System.Windows.Forms.TextBox
    Friend WithEvents chbInfractor As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents cmbEnvio As Brivitia.Controles.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbfechaVencimiento As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaVto As Brivitia.Controles.DateTimePicker
End Class
End Namespace
