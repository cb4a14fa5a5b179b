<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservasDeBotado
    Inherits BaseForm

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoEmbarcacion")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipo")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BotadoRestringidoPrefectura")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdReserva")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadPasajeros")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraLlegada")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreDestino")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DestinoLibre")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTimonel")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EsEfectiva")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Activo")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCancelar = New System.Windows.Forms.ToolStripButton()
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbBorrar = New System.Windows.Forms.ToolStripButton()
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.grbCliente = New System.Windows.Forms.GroupBox()
        Me.lblSemaforoDeuda = New Brivitia.Controles.Label()
        Me.lblSemaforoColor = New Brivitia.Controles.Label()
        Me.bscNombreCliente = New Brivitia.Controles.Buscador2()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador2()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.grbEmbarcaciones = New System.Windows.Forms.GroupBox()
        Me.txtIdReserva = New Brivitia.Controles.TextBox()
        Me.lblIdReserva = New Brivitia.Controles.Label()
        Me.grbTimonel = New System.Windows.Forms.GroupBox()
        Me.bscNombreTimonel = New Brivitia.Controles.Buscador2()
        Me.bscCodigoTimonel = New Brivitia.Controles.Buscador2()
        Me.chbFechaVencimientoTimonel = New Brivitia.Controles.CheckBox()
        Me.dtpFechaVtoCarnet = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaHoraSalida = New Brivitia.Controles.Label()
        Me.txtNroCarnet = New Brivitia.Controles.TextBox()
        Me.txtTipoTimonel = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.chbEsEfectiva = New Brivitia.Controles.CheckBox()
        Me.cmbDestinos = New Brivitia.Controles.ComboBox()
        Me.lblDestino = New Brivitia.Controles.Label()
        Me.txtDestinoLibre = New Brivitia.Controles.TextBox()
        Me.lblFechaHoraLlegada = New Brivitia.Controles.Label()
        Me.dtpFechaHoraLlegada = New Brivitia.Controles.DateTimePicker()
        Me.txtCantidadPasajeros = New Brivitia.Controles.TextBox()
        Me.lblCantidadPasajeros = New Brivitia.Controles.Label()
        Me.dtpFechaHoraSalida = New Brivitia.Controles.DateTimePicker()
        Me.dgvEmbarcaciones = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dgvReservas = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tstBarra.SuspendLayout()
        Me.grbCliente.SuspendLayout()
        Me.grbEmbarcaciones.SuspendLayout()
        Me.grbTimonel.SuspendLayout()
        CType(Me.dgvEmbarcaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvReservas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbCancelar, Me.tss3, Me.tsbBorrar, Me.tss4, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(983, 29)
        Me.tstBarra.TabIndex = 4
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Enabled = False
        Me.tsbGrabar.Image = My.Resources.Resources.disk_blue
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(91, 26)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCancelar
        '
        Me.tsbCancelar.Enabled = False
        Me.tsbCancelar.Image = My.Resources.Resources.cancel_32
        Me.tsbCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelar.Name = "tsbCancelar"
        Me.tsbCancelar.Size = New System.Drawing.Size(79, 26)
        Me.tsbCancelar.Text = "Cance&lar"
        '
        'tss3
        '
        Me.tss3.Name = "tss3"
        Me.tss3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbBorrar
        '
        Me.tsbBorrar.Image = My.Resources.Resources.delete2
        Me.tsbBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBorrar.Name = "tsbBorrar"
        Me.tsbBorrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbBorrar.Text = "&Borrar"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'stsPie
        '
        Me.stsPie.Location = New System.Drawing.Point(0, 545)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(983, 22)
        Me.stsPie.TabIndex = 3
        Me.stsPie.Text = "StatusStrip1"
        '
        'grbCliente
        '
        Me.grbCliente.Controls.Add(Me.lblSemaforoDeuda)
        Me.grbCliente.Controls.Add(Me.lblSemaforoColor)
        Me.grbCliente.Controls.Add(Me.bscNombreCliente)
        Me.grbCliente.Controls.Add(Me.bscCodigoCliente)
        Me.grbCliente.Controls.Add(Me.lblNombreCliente)
        Me.grbCliente.Controls.Add(Me.lblCodigoCliente)
        Me.grbCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.grbCliente.Location = New System.Drawing.Point(4, 28)
        Me.grbCliente.Name = "grbCliente"
        Me.grbCliente.Size = New System.Drawing.Size(972, 60)
        Me.grbCliente.TabIndex = 0
        Me.grbCliente.TabStop = False
        Me.grbCliente.Text = "Cliente"
        '
        'lblSemaforoDeuda
        '
        Me.lblSemaforoDeuda.AutoSize = True
        Me.lblSemaforoDeuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblSemaforoDeuda.LabelAsoc = Nothing
        Me.lblSemaforoDeuda.Location = New System.Drawing.Point(507, 27)
        Me.lblSemaforoDeuda.Name = "lblSemaforoDeuda"
        Me.lblSemaforoDeuda.Size = New System.Drawing.Size(115, 17)
        Me.lblSemaforoDeuda.TabIndex = 5
        Me.lblSemaforoDeuda.Text = "Semaforo Deuda"
        '
        'lblSemaforoColor
        '
        Me.lblSemaforoColor.BackColor = System.Drawing.Color.Red
        Me.lblSemaforoColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSemaforoColor.LabelAsoc = Nothing
        Me.lblSemaforoColor.Location = New System.Drawing.Point(630, 15)
        Me.lblSemaforoColor.Name = "lblSemaforoColor"
        Me.lblSemaforoColor.Size = New System.Drawing.Size(146, 42)
        Me.lblSemaforoColor.TabIndex = 4
        '
        'bscNombreCliente
        '
        Me.bscNombreCliente.ActivarFiltroEnGrilla = True
        Me.bscNombreCliente.BindearPropiedadControl = Nothing
        Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
        Me.bscNombreCliente.ConfigBuscador = Nothing
        Me.bscNombreCliente.Datos = Nothing
        Me.bscNombreCliente.FilaDevuelta = Nothing
        Me.bscNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreCliente.IsDecimal = False
        Me.bscNombreCliente.IsNumber = False
        Me.bscNombreCliente.IsPK = False
        Me.bscNombreCliente.IsRequired = False
        Me.bscNombreCliente.Key = ""
        Me.bscNombreCliente.LabelAsoc = Me.lblNombreCliente
        Me.bscNombreCliente.Location = New System.Drawing.Point(134, 36)
        Me.bscNombreCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreCliente.MaxLengh = "32767"
        Me.bscNombreCliente.Name = "bscNombreCliente"
        Me.bscNombreCliente.Permitido = True
        Me.bscNombreCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscNombreCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscNombreCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscNombreCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscNombreCliente.Selecciono = False
        Me.bscNombreCliente.Size = New System.Drawing.Size(300, 23)
        Me.bscNombreCliente.TabIndex = 2
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(131, 16)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreCliente.TabIndex = 3
        Me.lblNombreCliente.Text = "Nombre"
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.ActivarFiltroEnGrilla = True
        Me.bscCodigoCliente.BindearPropiedadControl = Nothing
        Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
        Me.bscCodigoCliente.ConfigBuscador = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = False
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.bscCodigoCliente.Location = New System.Drawing.Point(9, 36)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(120, 23)
        Me.bscCodigoCliente.TabIndex = 0
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(6, 16)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoCliente.TabIndex = 1
        Me.lblCodigoCliente.Text = "Código"
        '
        'grbEmbarcaciones
        '
        Me.grbEmbarcaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbEmbarcaciones.Controls.Add(Me.txtIdReserva)
        Me.grbEmbarcaciones.Controls.Add(Me.lblIdReserva)
        Me.grbEmbarcaciones.Controls.Add(Me.grbTimonel)
        Me.grbEmbarcaciones.Controls.Add(Me.txtEstado)
        Me.grbEmbarcaciones.Controls.Add(Me.lblEstado)
        Me.grbEmbarcaciones.Controls.Add(Me.chbEsEfectiva)
        Me.grbEmbarcaciones.Controls.Add(Me.cmbDestinos)
        Me.grbEmbarcaciones.Controls.Add(Me.txtDestinoLibre)
        Me.grbEmbarcaciones.Controls.Add(Me.lblDestino)
        Me.grbEmbarcaciones.Controls.Add(Me.lblFechaHoraLlegada)
        Me.grbEmbarcaciones.Controls.Add(Me.dtpFechaHoraLlegada)
        Me.grbEmbarcaciones.Controls.Add(Me.lblFechaHoraSalida)
        Me.grbEmbarcaciones.Controls.Add(Me.txtCantidadPasajeros)
        Me.grbEmbarcaciones.Controls.Add(Me.lblCantidadPasajeros)
        Me.grbEmbarcaciones.Controls.Add(Me.dtpFechaHoraSalida)
        Me.grbEmbarcaciones.Controls.Add(Me.dgvEmbarcaciones)
        Me.grbEmbarcaciones.Enabled = False
        Me.grbEmbarcaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.grbEmbarcaciones.Location = New System.Drawing.Point(4, 93)
        Me.grbEmbarcaciones.Name = "grbEmbarcaciones"
        Me.grbEmbarcaciones.Size = New System.Drawing.Size(972, 245)
        Me.grbEmbarcaciones.TabIndex = 1
        Me.grbEmbarcaciones.TabStop = False
        '
        'txtIdReserva
        '
        Me.txtIdReserva.BindearPropiedadControl = "Text"
        Me.txtIdReserva.BindearPropiedadEntidad = "IdReserva"
        Me.txtIdReserva.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdReserva.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdReserva.Formato = ""
        Me.txtIdReserva.IsDecimal = False
        Me.txtIdReserva.IsNumber = False
        Me.txtIdReserva.IsPK = False
        Me.txtIdReserva.IsRequired = True
        Me.txtIdReserva.Key = ""
        Me.txtIdReserva.LabelAsoc = Me.lblIdReserva
        Me.txtIdReserva.Location = New System.Drawing.Point(860, 20)
        Me.txtIdReserva.MaxLength = 10
        Me.txtIdReserva.Name = "txtIdReserva"
        Me.txtIdReserva.ReadOnly = True
        Me.txtIdReserva.Size = New System.Drawing.Size(90, 21)
        Me.txtIdReserva.TabIndex = 14
        Me.txtIdReserva.Text = "0"
        Me.txtIdReserva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIdReserva.Visible = False
        '
        'lblIdReserva
        '
        Me.lblIdReserva.AutoSize = True
        Me.lblIdReserva.LabelAsoc = Nothing
        Me.lblIdReserva.Location = New System.Drawing.Point(797, 22)
        Me.lblIdReserva.Name = "lblIdReserva"
        Me.lblIdReserva.Size = New System.Drawing.Size(52, 15)
        Me.lblIdReserva.TabIndex = 15
        Me.lblIdReserva.Text = "Reserva"
        Me.lblIdReserva.Visible = False
        '
        'grbTimonel
        '
        Me.grbTimonel.Controls.Add(Me.bscNombreTimonel)
        Me.grbTimonel.Controls.Add(Me.bscCodigoTimonel)
        Me.grbTimonel.Controls.Add(Me.chbFechaVencimientoTimonel)
        Me.grbTimonel.Controls.Add(Me.dtpFechaVtoCarnet)
        Me.grbTimonel.Controls.Add(Me.txtNroCarnet)
        Me.grbTimonel.Controls.Add(Me.txtTipoTimonel)
        Me.grbTimonel.Controls.Add(Me.Label1)
        Me.grbTimonel.Controls.Add(Me.Label2)
        Me.grbTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.grbTimonel.Location = New System.Drawing.Point(410, 143)
        Me.grbTimonel.Name = "grbTimonel"
        Me.grbTimonel.Size = New System.Drawing.Size(542, 96)
        Me.grbTimonel.TabIndex = 13
        Me.grbTimonel.TabStop = False
        Me.grbTimonel.Text = "Timonel"
        '
        'bscNombreTimonel
        '
        Me.bscNombreTimonel.ActivarFiltroEnGrilla = True
        Me.bscNombreTimonel.BindearPropiedadControl = Nothing
        Me.bscNombreTimonel.BindearPropiedadEntidad = Nothing
        Me.bscNombreTimonel.ConfigBuscador = Nothing
        Me.bscNombreTimonel.Datos = Nothing
        Me.bscNombreTimonel.FilaDevuelta = Nothing
        Me.bscNombreTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreTimonel.IsDecimal = False
        Me.bscNombreTimonel.IsNumber = False
        Me.bscNombreTimonel.IsPK = False
        Me.bscNombreTimonel.IsRequired = False
        Me.bscNombreTimonel.Key = ""
        Me.bscNombreTimonel.LabelAsoc = Me.Label1
        Me.bscNombreTimonel.Location = New System.Drawing.Point(219, 26)
        Me.bscNombreTimonel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreTimonel.MaxLengh = "32767"
        Me.bscNombreTimonel.Name = "bscNombreTimonel"
        Me.bscNombreTimonel.Permitido = True
        Me.bscNombreTimonel.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscNombreTimonel.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscNombreTimonel.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscNombreTimonel.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscNombreTimonel.Selecciono = False
        Me.bscNombreTimonel.Size = New System.Drawing.Size(300, 23)
        Me.bscNombreTimonel.TabIndex = 6
        '
        'bscCodigoTimonel
        '
        Me.bscCodigoTimonel.ActivarFiltroEnGrilla = True
        Me.bscCodigoTimonel.BindearPropiedadControl = Nothing
        Me.bscCodigoTimonel.BindearPropiedadEntidad = Nothing
        Me.bscCodigoTimonel.ConfigBuscador = Nothing
        Me.bscCodigoTimonel.Datos = Nothing
        Me.bscCodigoTimonel.FilaDevuelta = Nothing
        Me.bscCodigoTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscCodigoTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoTimonel.IsDecimal = False
        Me.bscCodigoTimonel.IsNumber = False
        Me.bscCodigoTimonel.IsPK = False
        Me.bscCodigoTimonel.IsRequired = False
        Me.bscCodigoTimonel.Key = ""
        Me.bscCodigoTimonel.LabelAsoc = Me.Label2
        Me.bscCodigoTimonel.Location = New System.Drawing.Point(59, 26)
        Me.bscCodigoTimonel.MaxLengh = "32767"
        Me.bscCodigoTimonel.Name = "bscCodigoTimonel"
        Me.bscCodigoTimonel.Permitido = True
        Me.bscCodigoTimonel.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoTimonel.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoTimonel.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoTimonel.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoTimonel.Selecciono = False
        Me.bscCodigoTimonel.Size = New System.Drawing.Size(90, 23)
        Me.bscCodigoTimonel.TabIndex = 6
        '
        'chbFechaVencimientoTimonel
        '
        Me.chbFechaVencimientoTimonel.AutoSize = True
        Me.chbFechaVencimientoTimonel.BindearPropiedadControl = "Checked"
        Me.chbFechaVencimientoTimonel.BindearPropiedadEntidad = Nothing
        Me.chbFechaVencimientoTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.chbFechaVencimientoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbFechaVencimientoTimonel.IsPK = False
        Me.chbFechaVencimientoTimonel.IsRequired = False
        Me.chbFechaVencimientoTimonel.Key = Nothing
        Me.chbFechaVencimientoTimonel.LabelAsoc = Nothing
        Me.chbFechaVencimientoTimonel.Location = New System.Drawing.Point(359, 60)
        Me.chbFechaVencimientoTimonel.Name = "chbFechaVencimientoTimonel"
        Me.chbFechaVencimientoTimonel.Size = New System.Drawing.Size(80, 19)
        Me.chbFechaVencimientoTimonel.TabIndex = 16
        Me.chbFechaVencimientoTimonel.Text = "Fecha Vto"
        Me.chbFechaVencimientoTimonel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbFechaVencimientoTimonel.UseVisualStyleBackColor = True
        '
        'dtpFechaVtoCarnet
        '
        Me.dtpFechaVtoCarnet.BindearPropiedadControl = Nothing
        Me.dtpFechaVtoCarnet.BindearPropiedadEntidad = Nothing
        Me.dtpFechaVtoCarnet.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoCarnet.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoCarnet.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoCarnet.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoCarnet.IsPK = False
        Me.dtpFechaVtoCarnet.IsRequired = False
        Me.dtpFechaVtoCarnet.Key = ""
        Me.dtpFechaVtoCarnet.LabelAsoc = Me.lblFechaHoraSalida
        Me.dtpFechaVtoCarnet.Location = New System.Drawing.Point(445, 58)
        Me.dtpFechaVtoCarnet.Name = "dtpFechaVtoCarnet"
        Me.dtpFechaVtoCarnet.Size = New System.Drawing.Size(89, 21)
        Me.dtpFechaVtoCarnet.TabIndex = 19
        '
        'lblFechaHoraSalida
        '
        Me.lblFechaHoraSalida.AutoSize = True
        Me.lblFechaHoraSalida.LabelAsoc = Nothing
        Me.lblFechaHoraSalida.Location = New System.Drawing.Point(407, 44)
        Me.lblFechaHoraSalida.Name = "lblFechaHoraSalida"
        Me.lblFechaHoraSalida.Size = New System.Drawing.Size(113, 15)
        Me.lblFechaHoraSalida.TabIndex = 3
        Me.lblFechaHoraSalida.Text = "Fecha y hora salida"
        '
        'txtNroCarnet
        '
        Me.txtNroCarnet.BindearPropiedadControl = "Text"
        Me.txtNroCarnet.BindearPropiedadEntidad = Nothing
        Me.txtNroCarnet.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroCarnet.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroCarnet.Formato = ""
        Me.txtNroCarnet.IsDecimal = False
        Me.txtNroCarnet.IsNumber = False
        Me.txtNroCarnet.IsPK = False
        Me.txtNroCarnet.IsRequired = True
        Me.txtNroCarnet.Key = ""
        Me.txtNroCarnet.LabelAsoc = Me.lblIdReserva
        Me.txtNroCarnet.Location = New System.Drawing.Point(239, 58)
        Me.txtNroCarnet.MaxLength = 10
        Me.txtNroCarnet.Name = "txtNroCarnet"
        Me.txtNroCarnet.ReadOnly = True
        Me.txtNroCarnet.Size = New System.Drawing.Size(113, 21)
        Me.txtNroCarnet.TabIndex = 17
        Me.txtNroCarnet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTipoTimonel
        '
        Me.txtTipoTimonel.BindearPropiedadControl = "Text"
        Me.txtTipoTimonel.BindearPropiedadEntidad = Nothing
        Me.txtTipoTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoTimonel.Formato = ""
        Me.txtTipoTimonel.IsDecimal = False
        Me.txtTipoTimonel.IsNumber = False
        Me.txtTipoTimonel.IsPK = False
        Me.txtTipoTimonel.IsRequired = True
        Me.txtTipoTimonel.Key = ""
        Me.txtTipoTimonel.LabelAsoc = Me.lblIdReserva
        Me.txtTipoTimonel.Location = New System.Drawing.Point(9, 58)
        Me.txtTipoTimonel.MaxLength = 10
        Me.txtTipoTimonel.Name = "txtTipoTimonel"
        Me.txtTipoTimonel.ReadOnly = True
        Me.txtTipoTimonel.Size = New System.Drawing.Size(224, 21)
        Me.txtTipoTimonel.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(155, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nombre"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Código"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(540, 116)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(90, 21)
        Me.txtEstado.TabIndex = 10
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.LabelAsoc = Nothing
        Me.lblEstado.Location = New System.Drawing.Point(407, 119)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(45, 15)
        Me.lblEstado.TabIndex = 11
        Me.lblEstado.Text = "Estado"
        '
        'chbEsEfectiva
        '
        Me.chbEsEfectiva.AutoSize = True
        Me.chbEsEfectiva.BindearPropiedadControl = "Checked"
        Me.chbEsEfectiva.BindearPropiedadEntidad = "EsEfectiva"
        Me.chbEsEfectiva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbEsEfectiva.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEsEfectiva.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEsEfectiva.IsPK = False
        Me.chbEsEfectiva.IsRequired = False
        Me.chbEsEfectiva.Key = Nothing
        Me.chbEsEfectiva.LabelAsoc = Nothing
        Me.chbEsEfectiva.Location = New System.Drawing.Point(882, 91)
        Me.chbEsEfectiva.Name = "chbEsEfectiva"
        Me.chbEsEfectiva.Size = New System.Drawing.Size(68, 19)
        Me.chbEsEfectiva.TabIndex = 9
        Me.chbEsEfectiva.Text = "Efectiva"
        Me.chbEsEfectiva.UseVisualStyleBackColor = True
        '
        'cmbDestinos
        '
        Me.cmbDestinos.BindearPropiedadControl = Nothing
        Me.cmbDestinos.BindearPropiedadEntidad = Nothing
        Me.cmbDestinos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDestinos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbDestinos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbDestinos.FormattingEnabled = True
        Me.cmbDestinos.IsPK = False
        Me.cmbDestinos.IsRequired = False
        Me.cmbDestinos.Key = Nothing
        Me.cmbDestinos.LabelAsoc = Me.lblDestino
        Me.cmbDestinos.Location = New System.Drawing.Point(540, 89)
        Me.cmbDestinos.Name = "cmbDestinos"
        Me.cmbDestinos.Size = New System.Drawing.Size(150, 23)
        Me.cmbDestinos.TabIndex = 6
        '
        'lblDestino
        '
        Me.lblDestino.AutoSize = True
        Me.lblDestino.LabelAsoc = Nothing
        Me.lblDestino.Location = New System.Drawing.Point(407, 89)
        Me.lblDestino.Name = "lblDestino"
        Me.lblDestino.Size = New System.Drawing.Size(49, 15)
        Me.lblDestino.TabIndex = 7
        Me.lblDestino.Text = "Destino"
        '
        'txtDestinoLibre
        '
        Me.txtDestinoLibre.BindearPropiedadControl = Nothing
        Me.txtDestinoLibre.BindearPropiedadEntidad = Nothing
        Me.txtDestinoLibre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDestinoLibre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDestinoLibre.Formato = ""
        Me.txtDestinoLibre.IsDecimal = False
        Me.txtDestinoLibre.IsNumber = False
        Me.txtDestinoLibre.IsPK = False
        Me.txtDestinoLibre.IsRequired = False
        Me.txtDestinoLibre.Key = ""
        Me.txtDestinoLibre.LabelAsoc = Me.lblDestino
        Me.txtDestinoLibre.Location = New System.Drawing.Point(696, 89)
        Me.txtDestinoLibre.MaxLength = 50
        Me.txtDestinoLibre.Name = "txtDestinoLibre"
        Me.txtDestinoLibre.Size = New System.Drawing.Size(180, 21)
        Me.txtDestinoLibre.TabIndex = 8
        '
        'lblFechaHoraLlegada
        '
        Me.lblFechaHoraLlegada.AutoSize = True
        Me.lblFechaHoraLlegada.LabelAsoc = Nothing
        Me.lblFechaHoraLlegada.Location = New System.Drawing.Point(407, 68)
        Me.lblFechaHoraLlegada.Name = "lblFechaHoraLlegada"
        Me.lblFechaHoraLlegada.Size = New System.Drawing.Size(121, 15)
        Me.lblFechaHoraLlegada.TabIndex = 5
        Me.lblFechaHoraLlegada.Text = "Fecha y hora llegada"
        '
        'dtpFechaHoraLlegada
        '
        Me.dtpFechaHoraLlegada.BindearPropiedadControl = Nothing
        Me.dtpFechaHoraLlegada.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHoraLlegada.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaHoraLlegada.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHoraLlegada.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHoraLlegada.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHoraLlegada.IsPK = False
        Me.dtpFechaHoraLlegada.IsRequired = False
        Me.dtpFechaHoraLlegada.Key = ""
        Me.dtpFechaHoraLlegada.LabelAsoc = Me.lblFechaHoraLlegada
        Me.dtpFechaHoraLlegada.Location = New System.Drawing.Point(540, 65)
        Me.dtpFechaHoraLlegada.Name = "dtpFechaHoraLlegada"
        Me.dtpFechaHoraLlegada.Size = New System.Drawing.Size(135, 21)
        Me.dtpFechaHoraLlegada.TabIndex = 4
        '
        'txtCantidadPasajeros
        '
        Me.txtCantidadPasajeros.BindearPropiedadControl = Nothing
        Me.txtCantidadPasajeros.BindearPropiedadEntidad = Nothing
        Me.txtCantidadPasajeros.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantidadPasajeros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantidadPasajeros.Formato = ""
        Me.txtCantidadPasajeros.IsDecimal = False
        Me.txtCantidadPasajeros.IsNumber = True
        Me.txtCantidadPasajeros.IsPK = False
        Me.txtCantidadPasajeros.IsRequired = False
        Me.txtCantidadPasajeros.Key = ""
        Me.txtCantidadPasajeros.LabelAsoc = Me.lblCantidadPasajeros
        Me.txtCantidadPasajeros.Location = New System.Drawing.Point(540, 17)
        Me.txtCantidadPasajeros.MaxLength = 4
        Me.txtCantidadPasajeros.Name = "txtCantidadPasajeros"
        Me.txtCantidadPasajeros.Size = New System.Drawing.Size(49, 21)
        Me.txtCantidadPasajeros.TabIndex = 0
        Me.txtCantidadPasajeros.Text = "1"
        Me.txtCantidadPasajeros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantidadPasajeros
        '
        Me.lblCantidadPasajeros.AutoSize = True
        Me.lblCantidadPasajeros.LabelAsoc = Nothing
        Me.lblCantidadPasajeros.Location = New System.Drawing.Point(407, 20)
        Me.lblCantidadPasajeros.Name = "lblCantidadPasajeros"
        Me.lblCantidadPasajeros.Size = New System.Drawing.Size(130, 15)
        Me.lblCantidadPasajeros.TabIndex = 1
        Me.lblCantidadPasajeros.Text = "Cantidad de pasajeros"
        '
        'dtpFechaHoraSalida
        '
        Me.dtpFechaHoraSalida.BindearPropiedadControl = Nothing
        Me.dtpFechaHoraSalida.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHoraSalida.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaHoraSalida.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHoraSalida.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHoraSalida.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHoraSalida.IsPK = False
        Me.dtpFechaHoraSalida.IsRequired = False
        Me.dtpFechaHoraSalida.Key = ""
        Me.dtpFechaHoraSalida.LabelAsoc = Me.lblFechaHoraSalida
        Me.dtpFechaHoraSalida.Location = New System.Drawing.Point(540, 41)
        Me.dtpFechaHoraSalida.Name = "dtpFechaHoraSalida"
        Me.dtpFechaHoraSalida.Size = New System.Drawing.Size(135, 21)
        Me.dtpFechaHoraSalida.TabIndex = 2
        '
        'dgvEmbarcaciones
        '
        Me.dgvEmbarcaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvEmbarcaciones.DisplayLayout.Appearance = Appearance1
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance2
        UltraGridColumn1.Header.Caption = "Codigo"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 80
        UltraGridColumn2.Header.Caption = "Nombre"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 140
        UltraGridColumn3.Header.Caption = "Tipo"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 90
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn4.CellAppearance = Appearance3
        UltraGridColumn4.Header.Caption = "Restringido Prefectura"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 82
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        UltraGridBand1.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvEmbarcaciones.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.dgvEmbarcaciones.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.Appearance = Appearance12
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.dgvEmbarcaciones.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvEmbarcaciones.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvEmbarcaciones.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvEmbarcaciones.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.dgvEmbarcaciones.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvEmbarcaciones.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellAppearance = Appearance11
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance7.TextHAlignAsString = "Left"
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.dgvEmbarcaciones.DisplayLayout.Override.RowAppearance = Appearance8
        Me.dgvEmbarcaciones.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvEmbarcaciones.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.dgvEmbarcaciones.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvEmbarcaciones.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvEmbarcaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.dgvEmbarcaciones.Location = New System.Drawing.Point(4, 10)
        Me.dgvEmbarcaciones.Name = "dgvEmbarcaciones"
        Me.dgvEmbarcaciones.Size = New System.Drawing.Size(397, 229)
        Me.dgvEmbarcaciones.TabIndex = 12
        Me.dgvEmbarcaciones.Text = "Embarcaciones"
        '
        'dgvReservas
        '
        Me.dgvReservas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvReservas.DisplayLayout.Appearance = Appearance53
        Appearance54.TextHAlignAsString = "Right"
        UltraGridColumn74.CellAppearance = Appearance54
        UltraGridColumn74.Header.Caption = "Numero"
        UltraGridColumn74.Header.VisiblePosition = 0
        UltraGridColumn74.Width = 60
        UltraGridColumn75.Header.VisiblePosition = 1
        UltraGridColumn75.Hidden = True
        UltraGridColumn76.Header.Caption = "Cliente"
        UltraGridColumn76.Header.VisiblePosition = 2
        UltraGridColumn76.Width = 140
        Appearance55.TextHAlignAsString = "Right"
        UltraGridColumn77.CellAppearance = Appearance55
        UltraGridColumn77.Header.Caption = "Pax"
        UltraGridColumn77.Header.VisiblePosition = 3
        UltraGridColumn77.Width = 40
        Appearance56.TextHAlignAsString = "Center"
        UltraGridColumn78.CellAppearance = Appearance56
        UltraGridColumn78.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn78.Header.Caption = "Salida"
        UltraGridColumn78.Header.VisiblePosition = 4
        UltraGridColumn78.Width = 100
        Appearance57.TextHAlignAsString = "Center"
        UltraGridColumn79.CellAppearance = Appearance57
        UltraGridColumn79.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn79.Header.Caption = "Llegada"
        UltraGridColumn79.Header.VisiblePosition = 5
        UltraGridColumn79.Width = 100
        UltraGridColumn80.Header.Caption = "Destino"
        UltraGridColumn80.Header.VisiblePosition = 6
        UltraGridColumn80.Width = 100
        UltraGridColumn81.Header.Caption = "Destino Libre"
        UltraGridColumn81.Header.VisiblePosition = 7
        UltraGridColumn81.Width = 100
        UltraGridColumn82.Header.Caption = "Timonel"
        UltraGridColumn82.Header.VisiblePosition = 8
        UltraGridColumn82.Width = 120
        UltraGridColumn83.Header.Caption = "Efect."
        UltraGridColumn83.Header.VisiblePosition = 9
        UltraGridColumn83.Width = 40
        UltraGridColumn84.Header.VisiblePosition = 10
        UltraGridColumn84.Width = 90
        UltraGridColumn85.Header.VisiblePosition = 11
        UltraGridColumn85.Width = 45
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85})
        Me.dgvReservas.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.dgvReservas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvReservas.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvReservas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.dgvReservas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvReservas.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvReservas.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.dgvReservas.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvReservas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReservas.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvReservas.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.dgvReservas.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvReservas.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvReservas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvReservas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.dgvReservas.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvReservas.DisplayLayout.Override.CellAppearance = Appearance44
        Me.dgvReservas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvReservas.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvReservas.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.dgvReservas.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.dgvReservas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvReservas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.dgvReservas.DisplayLayout.Override.RowAppearance = Appearance47
        Me.dgvReservas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvReservas.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvReservas.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvReservas.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvReservas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.dgvReservas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvReservas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvReservas.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgvReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvReservas.Location = New System.Drawing.Point(4, 341)
        Me.dgvReservas.Name = "dgvReservas"
        Me.dgvReservas.Size = New System.Drawing.Size(972, 195)
        Me.dgvReservas.TabIndex = 2
        Me.dgvReservas.Text = "Reservas"
        '
        'ReservasDeBotado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 567)
        Me.Controls.Add(Me.dgvReservas)
        Me.Controls.Add(Me.grbEmbarcaciones)
        Me.Controls.Add(Me.grbCliente)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "ReservasDeBotado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reservas de Botado"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbCliente.ResumeLayout(False)
        Me.grbCliente.PerformLayout()
        Me.grbEmbarcaciones.ResumeLayout(False)
        Me.grbEmbarcaciones.PerformLayout()
        Me.grbTimonel.ResumeLayout(False)
        Me.grbTimonel.PerformLayout()
        CType(Me.dgvEmbarcaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvReservas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents grbCliente As System.Windows.Forms.GroupBox
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents lblCodigoCliente As Brivitia.Controles.Label
    Friend WithEvents grbEmbarcaciones As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombreCliente As Brivitia.Controles.Buscador2
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador2
    Friend WithEvents dgvEmbarcaciones As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgvReservas As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtDestinoLibre As Brivitia.Controles.TextBox
    Friend WithEvents lblDestino As Brivitia.Controles.Label
    Friend WithEvents lblFechaHoraLlegada As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraLlegada As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaHoraSalida As Brivitia.Controles.Label
    Friend WithEvents txtCantidadPasajeros As Brivitia.Controles.TextBox
    Friend WithEvents lblCantidadPasajeros As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraSalida As Brivitia.Controles.DateTimePicker
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbDestinos As Brivitia.Controles.ComboBox
    Friend WithEvents chbEsEfectiva As Brivitia.Controles.CheckBox
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents grbTimonel As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents tsbCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtIdReserva As Brivitia.Controles.TextBox
    Friend WithEvents lblIdReserva As Brivitia.Controles.Label
    Friend WithEvents lblSemaforoColor As Brivitia.Controles.Label
    Friend WithEvents lblSemaforoDeuda As Brivitia.Controles.Label
    Friend WithEvents txtTipoTimonel As Brivitia.Controles.TextBox
    Friend WithEvents txtNroCarnet As Brivitia.Controles.TextBox
    Friend WithEvents dtpFechaVtoCarnet As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbFechaVencimientoTimonel As Brivitia.Controles.CheckBox
    Friend WithEvents bscNombreTimonel As Brivitia.Controles.Buscador2
    Friend WithEvents bscCodigoTimonel As Brivitia.Controles.Buscador2
End Class
