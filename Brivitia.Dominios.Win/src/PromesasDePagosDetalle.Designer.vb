Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PromesasDePagosDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PromesasDePagosDetalle))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuota")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periodo")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAproximado")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9FechaCobro As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteCuota")
        Dim Appearance26FechaCobro As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumnFechaCobro As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaVencimiento")
        Dim Appearance27FechaCobro As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim Appearance21FechaCobro As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumnUsuario As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnInsertar = New Brivitia.Controles.Button()
        Me.grbPromesaDePago = New System.Windows.Forms.GroupBox()
        Me.ugvPromesaDePago = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.grbTipoDePromesa = New System.Windows.Forms.GroupBox()
        Me.rabOnline = New System.Windows.Forms.RadioButton()
        Me.rabPostal = New System.Windows.Forms.RadioButton()
        Me.txtNroCuotas = New Brivitia.Controles.TextBox()
        Me.lblNroCuota = New Brivitia.Controles.Label()
        Me.grbTenedorVehiculo = New System.Windows.Forms.GroupBox()
        Me.cmbLocalidad2 = New Brivitia.Controles.ComboBox()
        Me.lblLocalidad2 = New Brivitia.Controles.Label()
        Me.txtDomicilio2 = New Brivitia.Controles.TextBox()
        Me.lblDomicilio2 = New Brivitia.Controles.Label()
        Me.txtTelefono2 = New Brivitia.Controles.TextBox()
        Me.lblTelefono2 = New Brivitia.Controles.Label()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.grbDatosVehiculo = New System.Windows.Forms.GroupBox()
        Me.cmbTipoVehiculo = New Brivitia.Controles.ComboBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtTelefono2Tenedor = New Brivitia.Controles.TextBox()
        Me.lblTelefono2Tenedor = New Brivitia.Controles.Label()
        Me.txtAnioVehiculo = New Brivitia.Controles.TextBox()
        Me.lblAnioVehiculo = New Brivitia.Controles.Label()
        Me.txtCorreoElectronicoTenedor = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronicoTenedor = New Brivitia.Controles.Label()
        Me.txtPatente = New Brivitia.Controles.TextBox()
        Me.lblPatente = New Brivitia.Controles.Label()
        Me.txtMarcaModelo = New Brivitia.Controles.TextBox()
        Me.lblMarcaModelo = New Brivitia.Controles.Label()
        Me.grbPlanDePago = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPromedio = New System.Windows.Forms.TextBox()
        Me.txtSeleccionado = New System.Windows.Forms.TextBox()
        Me.txtPendiente = New System.Windows.Forms.TextBox()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.dgvPeriodosAdeudados = New Brivitia.Controles.DataGridView()
        Me.ppPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteAproximado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaUltimaModificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaLiquidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaActualizadoAl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDarDeBaja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppIdPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppLocalidad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpVencimiento = New System.Windows.Forms.GroupBox()
        Me.rabDiaFijo = New System.Windows.Forms.RadioButton()
        Me.rabFinDeMes = New System.Windows.Forms.RadioButton()
        Me.grbConfiguracion = New System.Windows.Forms.GroupBox()
        Me.grpCalculo = New System.Windows.Forms.GroupBox()
        Me.rabUnidad = New System.Windows.Forms.RadioButton()
        Me.rabMonto = New System.Windows.Forms.RadioButton()
        Me.txtPrimerVencimiento = New Brivitia.Controles.DateTimePicker()
        Me.lblPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.Label()
        Me.txtPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.TextBox()
        Me.lblCantPeriodos = New System.Windows.Forms.Label()
        Me.txtCantPeriodos = New System.Windows.Forms.TextBox()
        Me.lblRegistrosSeleccionados = New System.Windows.Forms.Label()
        Me.txtRegistrosSeleccionados = New System.Windows.Forms.TextBox()
        Me.grbPromesaDePago.SuspendLayout()
        CType(Me.ugvPromesaDePago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTipoDePromesa.SuspendLayout()
        Me.grbTenedorVehiculo.SuspendLayout()
        Me.grbDatosVehiculo.SuspendLayout()
        Me.grbPlanDePago.SuspendLayout()
        CType(Me.dgvPeriodosAdeudados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVencimiento.SuspendLayout()
        Me.grbConfiguracion.SuspendLayout()
        Me.grpCalculo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(430, 554)
        Me.btnAceptar.TabIndex = 18
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(523, 554)
        Me.btnCancelar.TabIndex = 19
        '
        'btnInsertar
        '
        Me.btnInsertar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsertar.Image = CType(resources.GetObject("btnInsertar.Image"), System.Drawing.Image)
        Me.btnInsertar.Location = New System.Drawing.Point(558, 11)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertar.TabIndex = 29
        Me.btnInsertar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertar.UseVisualStyleBackColor = True
        '
        'grbPromesaDePago
        '
        Me.grbPromesaDePago.Controls.Add(Me.ugvPromesaDePago)
        Me.grbPromesaDePago.Location = New System.Drawing.Point(5, 361)
        Me.grbPromesaDePago.Name = "grbPromesaDePago"
        Me.grbPromesaDePago.Size = New System.Drawing.Size(607, 187)
        Me.grbPromesaDePago.TabIndex = 28
        Me.grbPromesaDePago.TabStop = False
        Me.grbPromesaDePago.Text = "Detalle"
        '
        'ugvPromesaDePago
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugvPromesaDePago.DisplayLayout.Appearance = Appearance29
        Appearance28.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance28
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.Width = 47
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn14.CellAppearance = Appearance13
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.Width = 73
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance7
        UltraGridColumn17.Format = "N2"
        UltraGridColumn17.Header.Caption = "Importe Aprox."
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn17.Width = 90
        UltraGridColumn9FechaCobro.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance26FechaCobro.FontData.BoldAsString = "True"
        Appearance26FechaCobro.TextHAlignAsString = "Right"
        Appearance26FechaCobro.TextVAlignAsString = "Middle"
        UltraGridColumn9FechaCobro.CellAppearance = Appearance26FechaCobro
        UltraGridColumn9FechaCobro.Format = "N2"
        UltraGridColumn9FechaCobro.Header.Caption = "Por Cuota"
        UltraGridColumn9FechaCobro.Header.VisiblePosition = 3
        UltraGridColumn9FechaCobro.Width = 75
        Appearance27FechaCobro.TextHAlignAsString = "Center"
        UltraGridColumnFechaCobro.CellAppearance = Appearance27FechaCobro
        UltraGridColumnFechaCobro.Format = "dd/MM/yyyy"
        UltraGridColumnFechaCobro.Header.Caption = "Vencimiento"
        UltraGridColumnFechaCobro.Header.VisiblePosition = 4
        UltraGridColumnFechaCobro.Width = 80
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance21FechaCobro.TextHAlignAsString = "Center"
        UltraGridColumn16.CellAppearance = Appearance21FechaCobro
        UltraGridColumn16.Format = "dd/MM/yyyy"
        UltraGridColumn16.Header.Caption = "Pago"
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridColumn16.Width = 80
        UltraGridColumnUsuario.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnUsuario.Header.VisiblePosition = 6
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn14, UltraGridColumn17, UltraGridColumn9FechaCobro, UltraGridColumnFechaCobro, UltraGridColumn16, UltraGridColumnUsuario})
        Me.ugvPromesaDePago.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugvPromesaDePago.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugvPromesaDePago.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.ugvPromesaDePago.DisplayLayout.MaxColScrollRegions = 1
        Me.ugvPromesaDePago.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugvPromesaDePago.DisplayLayout.Override.CellAppearance = Appearance16
        Me.ugvPromesaDePago.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugvPromesaDePago.DisplayLayout.Override.CellPadding = 0
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.GroupByRowAppearance = Appearance19
        Appearance20.TextHAlignAsString = "Left"
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.ugvPromesaDePago.DisplayLayout.Override.RowAppearance = Appearance6
        Me.ugvPromesaDePago.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugvPromesaDePago.DisplayLayout.Override.TemplateAddRowAppearance = Appearance5
        Me.ugvPromesaDePago.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugvPromesaDePago.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugvPromesaDePago.Location = New System.Drawing.Point(9, 19)
        Me.ugvPromesaDePago.Name = "ugvPromesaDePago"
        Me.ugvPromesaDePago.Size = New System.Drawing.Size(595, 160)
        Me.ugvPromesaDePago.TabIndex = 4
        Me.ugvPromesaDePago.Text = "UltraGrid1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Primer Vencimiento"
        '
        'grbTipoDePromesa
        '
        Me.grbTipoDePromesa.Controls.Add(Me.rabOnline)
        Me.grbTipoDePromesa.Controls.Add(Me.rabPostal)
        Me.grbTipoDePromesa.Location = New System.Drawing.Point(90, 11)
        Me.grbTipoDePromesa.Name = "grbTipoDePromesa"
        Me.grbTipoDePromesa.Size = New System.Drawing.Size(112, 38)
        Me.grbTipoDePromesa.TabIndex = 25
        Me.grbTipoDePromesa.TabStop = False
        Me.grbTipoDePromesa.Text = "Tipo de Promesa"
        '
        'rabOnline
        '
        Me.rabOnline.AutoSize = True
        Me.rabOnline.Location = New System.Drawing.Point(59, 15)
        Me.rabOnline.Name = "rabOnline"
        Me.rabOnline.Size = New System.Drawing.Size(55, 17)
        Me.rabOnline.TabIndex = 1
        Me.rabOnline.Text = "Online"
        Me.rabOnline.UseVisualStyleBackColor = True
        '
        'rabPostal
        '
        Me.rabPostal.AutoSize = True
        Me.rabPostal.Checked = True
        Me.rabPostal.Location = New System.Drawing.Point(7, 15)
        Me.rabPostal.Name = "rabPostal"
        Me.rabPostal.Size = New System.Drawing.Size(54, 17)
        Me.rabPostal.TabIndex = 0
        Me.rabPostal.TabStop = True
        Me.rabPostal.Text = "Postal"
        Me.rabPostal.UseVisualStyleBackColor = True
        '
        'txtNroCuotas
        '
        Me.txtNroCuotas.BindearPropiedadControl = "Text"
        Me.txtNroCuotas.BindearPropiedadEntidad = "MotorVehiculo"
        Me.txtNroCuotas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroCuotas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroCuotas.Formato = ""
        Me.txtNroCuotas.IsDecimal = False
        Me.txtNroCuotas.IsNumber = True
        Me.txtNroCuotas.IsPK = False
        Me.txtNroCuotas.IsRequired = False
        Me.txtNroCuotas.Key = ""
        Me.txtNroCuotas.LabelAsoc = Me.lblNroCuota
        Me.txtNroCuotas.Location = New System.Drawing.Point(64, 20)
        Me.txtNroCuotas.MaxLength = 50
        Me.txtNroCuotas.Name = "txtNroCuotas"
        Me.txtNroCuotas.Size = New System.Drawing.Size(21, 20)
        Me.txtNroCuotas.TabIndex = 23
        Me.txtNroCuotas.Text = "0"
        Me.txtNroCuotas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroCuota
        '
        Me.lblNroCuota.AutoSize = True
        Me.lblNroCuota.Location = New System.Drawing.Point(6, 24)
        Me.lblNroCuota.Name = "lblNroCuota"
        Me.lblNroCuota.Size = New System.Drawing.Size(60, 13)
        Me.lblNroCuota.TabIndex = 24
        Me.lblNroCuota.Text = "Nro Cuotas"
        '
        'grbTenedorVehiculo
        '
        Me.grbTenedorVehiculo.Controls.Add(Me.cmbLocalidad2)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblLocalidad2)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtDomicilio2)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblDomicilio2)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtTelefono2)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblTelefono2)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtNombre)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblNombre)
        Me.grbTenedorVehiculo.Enabled = False
        Me.grbTenedorVehiculo.Location = New System.Drawing.Point(5, 4)
        Me.grbTenedorVehiculo.Name = "grbTenedorVehiculo"
        Me.grbTenedorVehiculo.Size = New System.Drawing.Size(602, 66)
        Me.grbTenedorVehiculo.TabIndex = 20
        Me.grbTenedorVehiculo.TabStop = False
        Me.grbTenedorVehiculo.Text = "Tenedor del Vehículo"
        '
        'cmbLocalidad2
        '
        Me.cmbLocalidad2.BindearPropiedadControl = "SelectedValue"
        Me.cmbLocalidad2.BindearPropiedadEntidad = "Localidad2.IdLocalidad"
        Me.cmbLocalidad2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidad2.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidad2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidad2.FormattingEnabled = True
        Me.cmbLocalidad2.IsPK = False
        Me.cmbLocalidad2.IsRequired = True
        Me.cmbLocalidad2.Key = Nothing
        Me.cmbLocalidad2.LabelAsoc = Me.lblLocalidad2
        Me.cmbLocalidad2.Location = New System.Drawing.Point(453, 39)
        Me.cmbLocalidad2.Name = "cmbLocalidad2"
        Me.cmbLocalidad2.Size = New System.Drawing.Size(142, 21)
        Me.cmbLocalidad2.TabIndex = 3
        '
        'lblLocalidad2
        '
        Me.lblLocalidad2.AutoSize = True
        Me.lblLocalidad2.Location = New System.Drawing.Point(389, 42)
        Me.lblLocalidad2.Name = "lblLocalidad2"
        Me.lblLocalidad2.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalidad2.TabIndex = 7
        Me.lblLocalidad2.Text = "Localidad"
        '
        'txtDomicilio2
        '
        Me.txtDomicilio2.BindearPropiedadControl = "Text"
        Me.txtDomicilio2.BindearPropiedadEntidad = "Domicilio2"
        Me.txtDomicilio2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDomicilio2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDomicilio2.Formato = ""
        Me.txtDomicilio2.IsDecimal = False
        Me.txtDomicilio2.IsNumber = False
        Me.txtDomicilio2.IsPK = False
        Me.txtDomicilio2.IsRequired = False
        Me.txtDomicilio2.Key = ""
        Me.txtDomicilio2.LabelAsoc = Me.lblDomicilio2
        Me.txtDomicilio2.Location = New System.Drawing.Point(57, 41)
        Me.txtDomicilio2.MaxLength = 50
        Me.txtDomicilio2.Name = "txtDomicilio2"
        Me.txtDomicilio2.Size = New System.Drawing.Size(320, 20)
        Me.txtDomicilio2.TabIndex = 2
        '
        'lblDomicilio2
        '
        Me.lblDomicilio2.AutoSize = True
        Me.lblDomicilio2.Location = New System.Drawing.Point(6, 45)
        Me.lblDomicilio2.Name = "lblDomicilio2"
        Me.lblDomicilio2.Size = New System.Drawing.Size(49, 13)
        Me.lblDomicilio2.TabIndex = 4
        Me.lblDomicilio2.Text = "Domicilio"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.BindearPropiedadControl = "Text"
        Me.txtTelefono2.BindearPropiedadEntidad = "Telefono2"
        Me.txtTelefono2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono2.Formato = ""
        Me.txtTelefono2.IsDecimal = False
        Me.txtTelefono2.IsNumber = False
        Me.txtTelefono2.IsPK = False
        Me.txtTelefono2.IsRequired = False
        Me.txtTelefono2.Key = ""
        Me.txtTelefono2.LabelAsoc = Me.lblTelefono2
        Me.txtTelefono2.Location = New System.Drawing.Point(453, 17)
        Me.txtTelefono2.MaxLength = 30
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(141, 20)
        Me.txtTelefono2.TabIndex = 1
        '
        'lblTelefono2
        '
        Me.lblTelefono2.AutoSize = True
        Me.lblTelefono2.Location = New System.Drawing.Point(390, 21)
        Me.lblTelefono2.Name = "lblTelefono2"
        Me.lblTelefono2.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono2.TabIndex = 2
        Me.lblTelefono2.Text = "Telefono"
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "Titular2"
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = False
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(57, 20)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(320, 20)
        Me.txtNombre.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNombre.Location = New System.Drawing.Point(6, 24)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 0
        Me.lblNombre.Text = "Nombre"
        '
        'grbDatosVehiculo
        '
        Me.grbDatosVehiculo.Controls.Add(Me.cmbTipoVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.Label1)
        Me.grbDatosVehiculo.Controls.Add(Me.txtTelefono2Tenedor)
        Me.grbDatosVehiculo.Controls.Add(Me.lblTelefono2Tenedor)
        Me.grbDatosVehiculo.Controls.Add(Me.txtAnioVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblAnioVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtCorreoElectronicoTenedor)
        Me.grbDatosVehiculo.Controls.Add(Me.lblCorreoElectronicoTenedor)
        Me.grbDatosVehiculo.Controls.Add(Me.txtPatente)
        Me.grbDatosVehiculo.Controls.Add(Me.lblPatente)
        Me.grbDatosVehiculo.Controls.Add(Me.txtMarcaModelo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblMarcaModelo)
        Me.grbDatosVehiculo.Enabled = False
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(4, 70)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(602, 63)
        Me.grbDatosVehiculo.TabIndex = 21
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Datos del Vehículo"
        '
        'cmbTipoVehiculo
        '
        Me.cmbTipoVehiculo.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoVehiculo.BindearPropiedadEntidad = "TipoVehiculo.IdTipoVehiculo"
        Me.cmbTipoVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoVehiculo.FormattingEnabled = True
        Me.cmbTipoVehiculo.IsPK = False
        Me.cmbTipoVehiculo.IsRequired = True
        Me.cmbTipoVehiculo.Key = Nothing
        Me.cmbTipoVehiculo.LabelAsoc = Me.Label1
        Me.cmbTipoVehiculo.Location = New System.Drawing.Point(471, 39)
        Me.cmbTipoVehiculo.Name = "cmbTipoVehiculo"
        Me.cmbTipoVehiculo.Size = New System.Drawing.Size(125, 21)
        Me.cmbTipoVehiculo.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(438, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Tipo"
        '
        'txtTelefono2Tenedor
        '
        Me.txtTelefono2Tenedor.BindearPropiedadControl = "Text"
        Me.txtTelefono2Tenedor.BindearPropiedadEntidad = "Dato.Telefono2Tenedor"
        Me.txtTelefono2Tenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono2Tenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono2Tenedor.Formato = ""
        Me.txtTelefono2Tenedor.IsDecimal = False
        Me.txtTelefono2Tenedor.IsNumber = False
        Me.txtTelefono2Tenedor.IsPK = False
        Me.txtTelefono2Tenedor.IsRequired = False
        Me.txtTelefono2Tenedor.Key = ""
        Me.txtTelefono2Tenedor.LabelAsoc = Me.lblTelefono2Tenedor
        Me.txtTelefono2Tenedor.Location = New System.Drawing.Point(268, 40)
        Me.txtTelefono2Tenedor.MaxLength = 50
        Me.txtTelefono2Tenedor.Name = "txtTelefono2Tenedor"
        Me.txtTelefono2Tenedor.Size = New System.Drawing.Size(153, 20)
        Me.txtTelefono2Tenedor.TabIndex = 4
        '
        'lblTelefono2Tenedor
        '
        Me.lblTelefono2Tenedor.AutoSize = True
        Me.lblTelefono2Tenedor.Location = New System.Drawing.Point(213, 44)
        Me.lblTelefono2Tenedor.Name = "lblTelefono2Tenedor"
        Me.lblTelefono2Tenedor.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono2Tenedor.TabIndex = 10
        Me.lblTelefono2Tenedor.Text = "Telefono"
        '
        'txtAnioVehiculo
        '
        Me.txtAnioVehiculo.BindearPropiedadControl = "Text"
        Me.txtAnioVehiculo.BindearPropiedadEntidad = "AnioVehiculo"
        Me.txtAnioVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAnioVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAnioVehiculo.Formato = ""
        Me.txtAnioVehiculo.IsDecimal = False
        Me.txtAnioVehiculo.IsNumber = True
        Me.txtAnioVehiculo.IsPK = False
        Me.txtAnioVehiculo.IsRequired = False
        Me.txtAnioVehiculo.Key = ""
        Me.txtAnioVehiculo.LabelAsoc = Me.lblAnioVehiculo
        Me.txtAnioVehiculo.Location = New System.Drawing.Point(547, 16)
        Me.txtAnioVehiculo.MaxLength = 50
        Me.txtAnioVehiculo.Name = "txtAnioVehiculo"
        Me.txtAnioVehiculo.Size = New System.Drawing.Size(47, 20)
        Me.txtAnioVehiculo.TabIndex = 2
        '
        'lblAnioVehiculo
        '
        Me.lblAnioVehiculo.AutoSize = True
        Me.lblAnioVehiculo.Location = New System.Drawing.Point(520, 20)
        Me.lblAnioVehiculo.Name = "lblAnioVehiculo"
        Me.lblAnioVehiculo.Size = New System.Drawing.Size(26, 13)
        Me.lblAnioVehiculo.TabIndex = 8
        Me.lblAnioVehiculo.Text = "Año"
        '
        'txtCorreoElectronicoTenedor
        '
        Me.txtCorreoElectronicoTenedor.BindearPropiedadControl = "Text"
        Me.txtCorreoElectronicoTenedor.BindearPropiedadEntidad = "Dato.CorreoElectronicoTenedor"
        Me.txtCorreoElectronicoTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoElectronicoTenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoElectronicoTenedor.Formato = ""
        Me.txtCorreoElectronicoTenedor.IsDecimal = False
        Me.txtCorreoElectronicoTenedor.IsNumber = False
        Me.txtCorreoElectronicoTenedor.IsPK = False
        Me.txtCorreoElectronicoTenedor.IsRequired = False
        Me.txtCorreoElectronicoTenedor.Key = ""
        Me.txtCorreoElectronicoTenedor.LabelAsoc = Me.lblCorreoElectronicoTenedor
        Me.txtCorreoElectronicoTenedor.Location = New System.Drawing.Point(41, 40)
        Me.txtCorreoElectronicoTenedor.MaxLength = 50
        Me.txtCorreoElectronicoTenedor.Name = "txtCorreoElectronicoTenedor"
        Me.txtCorreoElectronicoTenedor.Size = New System.Drawing.Size(159, 20)
        Me.txtCorreoElectronicoTenedor.TabIndex = 3
        '
        'lblCorreoElectronicoTenedor
        '
        Me.lblCorreoElectronicoTenedor.AutoSize = True
        Me.lblCorreoElectronicoTenedor.Location = New System.Drawing.Point(7, 44)
        Me.lblCorreoElectronicoTenedor.Name = "lblCorreoElectronicoTenedor"
        Me.lblCorreoElectronicoTenedor.Size = New System.Drawing.Size(38, 13)
        Me.lblCorreoElectronicoTenedor.TabIndex = 4
        Me.lblCorreoElectronicoTenedor.Text = "Correo"
        '
        'txtPatente
        '
        Me.txtPatente.BindearPropiedadControl = "Text"
        Me.txtPatente.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.txtPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPatente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPatente.Formato = ""
        Me.txtPatente.IsDecimal = False
        Me.txtPatente.IsNumber = False
        Me.txtPatente.IsPK = False
        Me.txtPatente.IsRequired = False
        Me.txtPatente.Key = ""
        Me.txtPatente.LabelAsoc = Me.lblPatente
        Me.txtPatente.Location = New System.Drawing.Point(430, 16)
        Me.txtPatente.MaxLength = 10
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.Size = New System.Drawing.Size(84, 20)
        Me.txtPatente.TabIndex = 1
        '
        'lblPatente
        '
        Me.lblPatente.AutoSize = True
        Me.lblPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatente.Location = New System.Drawing.Point(373, 20)
        Me.lblPatente.Name = "lblPatente"
        Me.lblPatente.Size = New System.Drawing.Size(51, 13)
        Me.lblPatente.TabIndex = 2
        Me.lblPatente.Text = "Patente"
        '
        'txtMarcaModelo
        '
        Me.txtMarcaModelo.BindearPropiedadControl = "Text"
        Me.txtMarcaModelo.BindearPropiedadEntidad = "MarcaVehiculo"
        Me.txtMarcaModelo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaModelo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaModelo.Formato = ""
        Me.txtMarcaModelo.IsDecimal = False
        Me.txtMarcaModelo.IsNumber = False
        Me.txtMarcaModelo.IsPK = False
        Me.txtMarcaModelo.IsRequired = False
        Me.txtMarcaModelo.Key = ""
        Me.txtMarcaModelo.LabelAsoc = Me.lblMarcaModelo
        Me.txtMarcaModelo.Location = New System.Drawing.Point(87, 17)
        Me.txtMarcaModelo.MaxLength = 50
        Me.txtMarcaModelo.Name = "txtMarcaModelo"
        Me.txtMarcaModelo.Size = New System.Drawing.Size(275, 20)
        Me.txtMarcaModelo.TabIndex = 0
        '
        'lblMarcaModelo
        '
        Me.lblMarcaModelo.AutoSize = True
        Me.lblMarcaModelo.Location = New System.Drawing.Point(6, 21)
        Me.lblMarcaModelo.Name = "lblMarcaModelo"
        Me.lblMarcaModelo.Size = New System.Drawing.Size(83, 13)
        Me.lblMarcaModelo.TabIndex = 0
        Me.lblMarcaModelo.Text = "Marca y Modelo"
        '
        'grbPlanDePago
        '
        Me.grbPlanDePago.Controls.Add(Me.lblRegistrosSeleccionados)
        Me.grbPlanDePago.Controls.Add(Me.txtRegistrosSeleccionados)
        Me.grbPlanDePago.Controls.Add(Me.Label5)
        Me.grbPlanDePago.Controls.Add(Me.Label4)
        Me.grbPlanDePago.Controls.Add(Me.Label3)
        Me.grbPlanDePago.Controls.Add(Me.txtPromedio)
        Me.grbPlanDePago.Controls.Add(Me.txtSeleccionado)
        Me.grbPlanDePago.Controls.Add(Me.txtPendiente)
        Me.grbPlanDePago.Controls.Add(Me.chbTodos)
        Me.grbPlanDePago.Controls.Add(Me.dgvPeriodosAdeudados)
        Me.grbPlanDePago.Location = New System.Drawing.Point(5, 134)
        Me.grbPlanDePago.Name = "grbPlanDePago"
        Me.grbPlanDePago.Size = New System.Drawing.Size(607, 158)
        Me.grbPlanDePago.TabIndex = 22
        Me.grbPlanDePago.TabStop = False
        Me.grbPlanDePago.Text = "Plan de Pago"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(299, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Pendiente"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(183, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Prom."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Seleccion"
        '
        'txtPromedio
        '
        Me.txtPromedio.Location = New System.Drawing.Point(220, 13)
        Me.txtPromedio.Name = "txtPromedio"
        Me.txtPromedio.ReadOnly = True
        Me.txtPromedio.Size = New System.Drawing.Size(73, 20)
        Me.txtPromedio.TabIndex = 5
        Me.txtPromedio.Text = "0.00"
        Me.txtPromedio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSeleccionado
        '
        Me.txtSeleccionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSeleccionado.Location = New System.Drawing.Point(73, 13)
        Me.txtSeleccionado.Name = "txtSeleccionado"
        Me.txtSeleccionado.ReadOnly = True
        Me.txtSeleccionado.Size = New System.Drawing.Size(73, 20)
        Me.txtSeleccionado.TabIndex = 4
        Me.txtSeleccionado.Text = "0.00"
        Me.txtSeleccionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPendiente
        '
        Me.txtPendiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPendiente.Location = New System.Drawing.Point(355, 13)
        Me.txtPendiente.Name = "txtPendiente"
        Me.txtPendiente.ReadOnly = True
        Me.txtPendiente.Size = New System.Drawing.Size(73, 20)
        Me.txtPendiente.TabIndex = 3
        Me.txtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbTodos
        '
        Me.chbTodos.BindearPropiedadControl = Nothing
        Me.chbTodos.BindearPropiedadEntidad = Nothing
        Me.chbTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodos.Image = CType(resources.GetObject("chbTodos.Image"), System.Drawing.Image)
        Me.chbTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodos.IsPK = False
        Me.chbTodos.IsRequired = False
        Me.chbTodos.Key = Nothing
        Me.chbTodos.LabelAsoc = Nothing
        Me.chbTodos.Location = New System.Drawing.Point(474, 11)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(122, 24)
        Me.chbTodos.TabIndex = 2
        Me.chbTodos.Text = "Chequear Todos"
        Me.chbTodos.UseVisualStyleBackColor = True
        '
        'dgvPeriodosAdeudados
        '
        Me.dgvPeriodosAdeudados.AllowUserToAddRows = False
        Me.dgvPeriodosAdeudados.AllowUserToDeleteRows = False
        Me.dgvPeriodosAdeudados.AllowUserToResizeRows = False
        Me.dgvPeriodosAdeudados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPeriodosAdeudados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ppPeriodo, Me.ppImporteAproximado, Me.ppFechaPago, Me.ppFechaCarta1, Me.ppFechaCarta2, Me.ppFechaCarta3, Me.ppFechaUltimaModificacion, Me.ppFechaLiquidacion, Me.ppFechaActualizadoAl, Me.ppFechaCobro, Me.ppImporteCobrado, Me.ppDarDeBaja, Me.ppIdPago, Me.ppDato, Me.ppLocalidad, Me.ppLocalidad2, Me.ppUsuario, Me.ppIdSucursal, Me.ppPassword, Me.ppDocumento, Me.ppFechaVencimiento})
        Me.dgvPeriodosAdeudados.Location = New System.Drawing.Point(9, 41)
        Me.dgvPeriodosAdeudados.Name = "dgvPeriodosAdeudados"
        Me.dgvPeriodosAdeudados.RowHeadersVisible = False
        Me.dgvPeriodosAdeudados.RowHeadersWidth = 10
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPeriodosAdeudados.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPeriodosAdeudados.RowTemplate.Height = 19
        Me.dgvPeriodosAdeudados.Size = New System.Drawing.Size(592, 109)
        Me.dgvPeriodosAdeudados.TabIndex = 0
        '
        'ppPeriodo
        '
        Me.ppPeriodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ppPeriodo.DefaultCellStyle = DataGridViewCellStyle3
        Me.ppPeriodo.HeaderText = "Periodo"
        Me.ppPeriodo.Name = "ppPeriodo"
        Me.ppPeriodo.ReadOnly = True
        Me.ppPeriodo.Width = 70
        '
        'ppImporteAproximado
        '
        Me.ppImporteAproximado.DataPropertyName = "ImporteAproximado"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ppImporteAproximado.DefaultCellStyle = DataGridViewCellStyle2
        Me.ppImporteAproximado.HeaderText = "Importe Aprox."
        Me.ppImporteAproximado.Name = "ppImporteAproximado"
        Me.ppImporteAproximado.ReadOnly = True
        '
        'ppFechaPago
        '
        Me.ppFechaPago.DataPropertyName = "FechaPago"
        Me.ppFechaPago.HeaderText = "Fecha Pago"
        Me.ppFechaPago.Name = "ppFechaPago"
        Me.ppFechaPago.Visible = False
        Me.ppFechaPago.Width = 95
        '
        'ppFechaCarta1
        '
        Me.ppFechaCarta1.DataPropertyName = "FechaCarta1"
        Me.ppFechaCarta1.HeaderText = "Carta 1"
        Me.ppFechaCarta1.Name = "ppFechaCarta1"
        Me.ppFechaCarta1.ReadOnly = True
        Me.ppFechaCarta1.Width = 115
        '
        'ppFechaCarta2
        '
        Me.ppFechaCarta2.DataPropertyName = "FechaCarta2"
        Me.ppFechaCarta2.HeaderText = "Carta 2"
        Me.ppFechaCarta2.Name = "ppFechaCarta2"
        Me.ppFechaCarta2.ReadOnly = True
        Me.ppFechaCarta2.Width = 115
        '
        'ppFechaCarta3
        '
        Me.ppFechaCarta3.DataPropertyName = "FechaCarta3"
        Me.ppFechaCarta3.HeaderText = "Carta 3"
        Me.ppFechaCarta3.Name = "ppFechaCarta3"
        Me.ppFechaCarta3.ReadOnly = True
        Me.ppFechaCarta3.Width = 115
        '
        'ppFechaUltimaModificacion
        '
        Me.ppFechaUltimaModificacion.DataPropertyName = "FechaUltimaModificacion"
        Me.ppFechaUltimaModificacion.HeaderText = "Ultima Modif."
        Me.ppFechaUltimaModificacion.Name = "ppFechaUltimaModificacion"
        Me.ppFechaUltimaModificacion.ReadOnly = True
        Me.ppFechaUltimaModificacion.Width = 115
        '
        'ppFechaLiquidacion
        '
        Me.ppFechaLiquidacion.DataPropertyName = "FechaLiquidacion"
        Me.ppFechaLiquidacion.HeaderText = "Fecha Liq."
        Me.ppFechaLiquidacion.Name = "ppFechaLiquidacion"
        Me.ppFechaLiquidacion.Width = 115
        '
        'ppFechaActualizadoAl
        '
        Me.ppFechaActualizadoAl.DataPropertyName = "FechaActualizadoAl"
        Me.ppFechaActualizadoAl.HeaderText = "Actualizado al"
        Me.ppFechaActualizadoAl.Name = "ppFechaActualizadoAl"
        Me.ppFechaActualizadoAl.ReadOnly = True
        Me.ppFechaActualizadoAl.Width = 115
        '
        'ppFechaCobro
        '
        Me.ppFechaCobro.DataPropertyName = "FechaCobro"
        Me.ppFechaCobro.HeaderText = "Fecha Cobro"
        Me.ppFechaCobro.Name = "ppFechaCobro"
        Me.ppFechaCobro.Visible = False
        '
        'ppImporteCobrado
        '
        Me.ppImporteCobrado.DataPropertyName = "ImporteCobrado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.ppImporteCobrado.DefaultCellStyle = DataGridViewCellStyle4
        Me.ppImporteCobrado.HeaderText = "Imp. Cobrado"
        Me.ppImporteCobrado.Name = "ppImporteCobrado"
        Me.ppImporteCobrado.Visible = False
        Me.ppImporteCobrado.Width = 95
        '
        'ppDarDeBaja
        '
        Me.ppDarDeBaja.DataPropertyName = "DarDeBaja"
        Me.ppDarDeBaja.HeaderText = "ppDarDeBaja"
        Me.ppDarDeBaja.Name = "ppDarDeBaja"
        Me.ppDarDeBaja.Visible = False
        '
        'ppIdPago
        '
        Me.ppIdPago.DataPropertyName = "IdPago"
        Me.ppIdPago.HeaderText = "ppIdPago"
        Me.ppIdPago.Name = "ppIdPago"
        Me.ppIdPago.Visible = False
        '
        'ppDato
        '
        Me.ppDato.DataPropertyName = "Dato"
        Me.ppDato.HeaderText = "ppDato"
        Me.ppDato.Name = "ppDato"
        Me.ppDato.Visible = False
        '
        'ppLocalidad
        '
        Me.ppLocalidad.DataPropertyName = "Localidad"
        Me.ppLocalidad.HeaderText = "ppLocalidad"
        Me.ppLocalidad.Name = "ppLocalidad"
        Me.ppLocalidad.Visible = False
        '
        'ppLocalidad2
        '
        Me.ppLocalidad2.DataPropertyName = "Localidad2"
        Me.ppLocalidad2.HeaderText = "ppLocalidad2"
        Me.ppLocalidad2.Name = "ppLocalidad2"
        Me.ppLocalidad2.Visible = False
        '
        'ppUsuario
        '
        Me.ppUsuario.DataPropertyName = "Usuario"
        Me.ppUsuario.HeaderText = "ppUsuario"
        Me.ppUsuario.Name = "ppUsuario"
        Me.ppUsuario.Visible = False
        '
        'ppIdSucursal
        '
        Me.ppIdSucursal.DataPropertyName = "IdSucursal"
        Me.ppIdSucursal.HeaderText = "ppIdSucursal"
        Me.ppIdSucursal.Name = "ppIdSucursal"
        Me.ppIdSucursal.Visible = False
        '
        'ppPassword
        '
        Me.ppPassword.DataPropertyName = "Password"
        Me.ppPassword.HeaderText = "ppPassword"
        Me.ppPassword.Name = "ppPassword"
        Me.ppPassword.Visible = False
        '
        'ppDocumento
        '
        Me.ppDocumento.DataPropertyName = "Documento"
        Me.ppDocumento.HeaderText = "ppDocumento"
        Me.ppDocumento.Name = "ppDocumento"
        Me.ppDocumento.Visible = False
        '
        'ppFechaVencimiento
        '
        Me.ppFechaVencimiento.DataPropertyName = "FechaVencimiento"
        Me.ppFechaVencimiento.HeaderText = "ppFechaVencimiento"
        Me.ppFechaVencimiento.Name = "ppFechaVencimiento"
        Me.ppFechaVencimiento.Visible = False
        '
        'grpVencimiento
        '
        Me.grpVencimiento.Controls.Add(Me.rabDiaFijo)
        Me.grpVencimiento.Controls.Add(Me.rabFinDeMes)
        Me.grpVencimiento.Location = New System.Drawing.Point(205, 11)
        Me.grpVencimiento.Name = "grpVencimiento"
        Me.grpVencimiento.Size = New System.Drawing.Size(113, 38)
        Me.grpVencimiento.TabIndex = 26
        Me.grpVencimiento.TabStop = False
        Me.grpVencimiento.Text = "Tipo de Venc"
        '
        'rabDiaFijo
        '
        Me.rabDiaFijo.AutoSize = True
        Me.rabDiaFijo.Location = New System.Drawing.Point(54, 15)
        Me.rabDiaFijo.Name = "rabDiaFijo"
        Me.rabDiaFijo.Size = New System.Drawing.Size(60, 17)
        Me.rabDiaFijo.TabIndex = 1
        Me.rabDiaFijo.Text = "Dia Fijo"
        Me.rabDiaFijo.UseVisualStyleBackColor = True
        '
        'rabFinDeMes
        '
        Me.rabFinDeMes.AutoSize = True
        Me.rabFinDeMes.Checked = True
        Me.rabFinDeMes.Location = New System.Drawing.Point(7, 15)
        Me.rabFinDeMes.Name = "rabFinDeMes"
        Me.rabFinDeMes.Size = New System.Drawing.Size(45, 17)
        Me.rabFinDeMes.TabIndex = 0
        Me.rabFinDeMes.TabStop = True
        Me.rabFinDeMes.Text = "Mes"
        Me.rabFinDeMes.UseVisualStyleBackColor = True
        '
        'grbConfiguracion
        '
        Me.grbConfiguracion.Controls.Add(Me.grpCalculo)
        Me.grbConfiguracion.Controls.Add(Me.txtPrimerVencimiento)
        Me.grbConfiguracion.Controls.Add(Me.btnInsertar)
        Me.grbConfiguracion.Controls.Add(Me.lblPromesaPagoPorcCalculoPorMonto)
        Me.grbConfiguracion.Controls.Add(Me.grpVencimiento)
        Me.grbConfiguracion.Controls.Add(Me.lblNroCuota)
        Me.grbConfiguracion.Controls.Add(Me.txtPromesaPagoPorcCalculoPorMonto)
        Me.grbConfiguracion.Controls.Add(Me.txtNroCuotas)
        Me.grbConfiguracion.Controls.Add(Me.grbTipoDePromesa)
        Me.grbConfiguracion.Controls.Add(Me.Label2)
        Me.grbConfiguracion.Location = New System.Drawing.Point(14, 302)
        Me.grbConfiguracion.Name = "grbConfiguracion"
        Me.grbConfiguracion.Size = New System.Drawing.Size(598, 53)
        Me.grbConfiguracion.TabIndex = 30
        Me.grbConfiguracion.TabStop = False
        Me.grbConfiguracion.Text = "Configuracion"
        '
        'grpCalculo
        '
        Me.grpCalculo.Controls.Add(Me.rabUnidad)
        Me.grpCalculo.Controls.Add(Me.rabMonto)
        Me.grpCalculo.Location = New System.Drawing.Point(413, 11)
        Me.grpCalculo.Name = "grpCalculo"
        Me.grpCalculo.Size = New System.Drawing.Size(113, 38)
        Me.grpCalculo.TabIndex = 34
        Me.grpCalculo.TabStop = False
        Me.grpCalculo.Text = "Calculo"
        '
        'rabUnidad
        '
        Me.rabUnidad.AutoSize = True
        Me.rabUnidad.Location = New System.Drawing.Point(56, 15)
        Me.rabUnidad.Name = "rabUnidad"
        Me.rabUnidad.Size = New System.Drawing.Size(59, 17)
        Me.rabUnidad.TabIndex = 1
        Me.rabUnidad.Text = "Unidad"
        Me.rabUnidad.UseVisualStyleBackColor = True
        '
        'rabMonto
        '
        Me.rabMonto.AutoSize = True
        Me.rabMonto.Checked = True
        Me.rabMonto.Location = New System.Drawing.Point(3, 15)
        Me.rabMonto.Name = "rabMonto"
        Me.rabMonto.Size = New System.Drawing.Size(55, 17)
        Me.rabMonto.TabIndex = 0
        Me.rabMonto.TabStop = True
        Me.rabMonto.Text = "Monto"
        Me.rabMonto.UseVisualStyleBackColor = True
        '
        'txtPrimerVencimiento
        '
        Me.txtPrimerVencimiento.BindearPropiedadControl = Nothing
        Me.txtPrimerVencimiento.BindearPropiedadEntidad = Nothing
        Me.txtPrimerVencimiento.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.txtPrimerVencimiento.CustomFormat = "MM/yyyy"
        Me.txtPrimerVencimiento.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPrimerVencimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPrimerVencimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPrimerVencimiento.IsPK = False
        Me.txtPrimerVencimiento.IsRequired = False
        Me.txtPrimerVencimiento.Key = ""
        Me.txtPrimerVencimiento.LabelAsoc = Me.Label2
        Me.txtPrimerVencimiento.Location = New System.Drawing.Point(322, 26)
        Me.txtPrimerVencimiento.Name = "txtPrimerVencimiento"
        Me.txtPrimerVencimiento.Size = New System.Drawing.Size(85, 20)
        Me.txtPrimerVencimiento.TabIndex = 31
        '
        'lblPromesaPagoPorcCalculoPorMonto
        '
        Me.lblPromesaPagoPorcCalculoPorMonto.Location = New System.Drawing.Point(528, 11)
        Me.lblPromesaPagoPorcCalculoPorMonto.Name = "lblPromesaPagoPorcCalculoPorMonto"
        Me.lblPromesaPagoPorcCalculoPorMonto.Size = New System.Drawing.Size(39, 13)
        Me.lblPromesaPagoPorcCalculoPorMonto.TabIndex = 33
        Me.lblPromesaPagoPorcCalculoPorMonto.Text = "Porc."
        '
        'txtPromesaPagoPorcCalculoPorMonto
        '
        Me.txtPromesaPagoPorcCalculoPorMonto.BindearPropiedadControl = "Text"
        Me.txtPromesaPagoPorcCalculoPorMonto.BindearPropiedadEntidad = "MotorVehiculo"
        Me.txtPromesaPagoPorcCalculoPorMonto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPromesaPagoPorcCalculoPorMonto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPromesaPagoPorcCalculoPorMonto.Formato = ""
        Me.txtPromesaPagoPorcCalculoPorMonto.IsDecimal = False
        Me.txtPromesaPagoPorcCalculoPorMonto.IsNumber = True
        Me.txtPromesaPagoPorcCalculoPorMonto.IsPK = False
        Me.txtPromesaPagoPorcCalculoPorMonto.IsRequired = False
        Me.txtPromesaPagoPorcCalculoPorMonto.Key = ""
        Me.txtPromesaPagoPorcCalculoPorMonto.LabelAsoc = Me.lblPromesaPagoPorcCalculoPorMonto
        Me.txtPromesaPagoPorcCalculoPorMonto.Location = New System.Drawing.Point(529, 26)
        Me.txtPromesaPagoPorcCalculoPorMonto.MaxLength = 50
        Me.txtPromesaPagoPorcCalculoPorMonto.Name = "txtPromesaPagoPorcCalculoPorMonto"
        Me.txtPromesaPagoPorcCalculoPorMonto.Size = New System.Drawing.Size(28, 20)
        Me.txtPromesaPagoPorcCalculoPorMonto.TabIndex = 32
        Me.txtPromesaPagoPorcCalculoPorMonto.Tag = "PROMESAPAGOPORCCALCULOPORMONTO"
        Me.txtPromesaPagoPorcCalculoPorMonto.Text = "0"
        Me.txtPromesaPagoPorcCalculoPorMonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCantPeriodos
        '
        Me.lblCantPeriodos.AutoSize = True
        Me.lblCantPeriodos.Location = New System.Drawing.Point(20, 563)
        Me.lblCantPeriodos.Name = "lblCantPeriodos"
        Me.lblCantPeriodos.Size = New System.Drawing.Size(48, 13)
        Me.lblCantPeriodos.TabIndex = 32
        Me.lblCantPeriodos.Text = "Periodos"
        '
        'txtCantPeriodos
        '
        Me.txtCantPeriodos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCantPeriodos.Location = New System.Drawing.Point(76, 560)
        Me.txtCantPeriodos.Name = "txtCantPeriodos"
        Me.txtCantPeriodos.ReadOnly = True
        Me.txtCantPeriodos.Size = New System.Drawing.Size(40, 20)
        Me.txtCantPeriodos.TabIndex = 31
        Me.txtCantPeriodos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRegistrosSeleccionados
        '
        Me.lblRegistrosSeleccionados.AutoSize = True
        Me.lblRegistrosSeleccionados.Location = New System.Drawing.Point(146, 17)
        Me.lblRegistrosSeleccionados.Name = "lblRegistrosSeleccionados"
        Me.lblRegistrosSeleccionados.Size = New System.Drawing.Size(12, 13)
        Me.lblRegistrosSeleccionados.TabIndex = 10
        Me.lblRegistrosSeleccionados.Text = "/"
        '
        'txtRegistrosSeleccionados
        '
        Me.txtRegistrosSeleccionados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRegistrosSeleccionados.Location = New System.Drawing.Point(156, 13)
        Me.txtRegistrosSeleccionados.Name = "txtRegistrosSeleccionados"
        Me.txtRegistrosSeleccionados.ReadOnly = True
        Me.txtRegistrosSeleccionados.Size = New System.Drawing.Size(19, 20)
        Me.txtRegistrosSeleccionados.TabIndex = 9
        Me.txtRegistrosSeleccionados.Text = "0"
        Me.txtRegistrosSeleccionados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PromesasDePagosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 587)
        Me.Controls.Add(Me.lblCantPeriodos)
        Me.Controls.Add(Me.txtCantPeriodos)
        Me.Controls.Add(Me.grbPromesaDePago)
        Me.Controls.Add(Me.grbTenedorVehiculo)
        Me.Controls.Add(Me.grbConfiguracion)
        Me.Controls.Add(Me.grbDatosVehiculo)
        Me.Controls.Add(Me.grbPlanDePago)
        Me.Name = "PromesasDePagosDetalle"
        Me.Text = "Promesa de Pago"
        Me.Controls.SetChildIndex(Me.grbPlanDePago, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVehiculo, 0)
        Me.Controls.SetChildIndex(Me.grbConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.grbTenedorVehiculo, 0)
        Me.Controls.SetChildIndex(Me.grbPromesaDePago, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.txtCantPeriodos, 0)
        Me.Controls.SetChildIndex(Me.lblCantPeriodos, 0)
        Me.grbPromesaDePago.ResumeLayout(False)
        CType(Me.ugvPromesaDePago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTipoDePromesa.ResumeLayout(False)
        Me.grbTipoDePromesa.PerformLayout()
        Me.grbTenedorVehiculo.ResumeLayout(False)
        Me.grbTenedorVehiculo.PerformLayout()
        Me.grbDatosVehiculo.ResumeLayout(False)
        Me.grbDatosVehiculo.PerformLayout()
        Me.grbPlanDePago.ResumeLayout(False)
        Me.grbPlanDePago.PerformLayout()
        CType(Me.dgvPeriodosAdeudados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVencimiento.ResumeLayout(False)
        Me.grpVencimiento.PerformLayout()
        Me.grbConfiguracion.ResumeLayout(False)
        Me.grbConfiguracion.PerformLayout()
        Me.grpCalculo.ResumeLayout(False)
        Me.grpCalculo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnInsertar As Brivitia.Controles.Button
    Friend WithEvents grbPromesaDePago As System.Windows.Forms.GroupBox
    Friend WithEvents ugvPromesaDePago As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents grbTipoDePromesa As System.Windows.Forms.GroupBox
    Friend WithEvents rabOnline As System.Windows.Forms.RadioButton
    Friend WithEvents rabPostal As System.Windows.Forms.RadioButton
    Friend WithEvents txtNroCuotas As Brivitia.Controles.TextBox
    Friend WithEvents lblNroCuota As Brivitia.Controles.Label
    Friend WithEvents grbTenedorVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidad2 As Brivitia.Controles.ComboBox
    Friend WithEvents lblLocalidad2 As Brivitia.Controles.Label
    Friend WithEvents txtDomicilio2 As Brivitia.Controles.TextBox
    Friend WithEvents lblDomicilio2 As Brivitia.Controles.Label
    Friend WithEvents txtTelefono2 As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono2 As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipoVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents lblTelefono2Tenedor As Brivitia.Controles.Label
    Friend WithEvents txtAnioVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblAnioVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtCorreoElectronicoTenedor As Brivitia.Controles.TextBox
    Friend WithEvents lblCorreoElectronicoTenedor As Brivitia.Controles.Label
    Friend WithEvents txtPatente As Brivitia.Controles.TextBox
    Friend WithEvents lblPatente As Brivitia.Controles.Label
    Friend WithEvents txtMarcaModelo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaModelo As Brivitia.Controles.Label
    Friend WithEvents grbPlanDePago As System.Windows.Forms.GroupBox
    Friend WithEvents dgvPeriodosAdeudados As Brivitia.Controles.DataGridView
    Friend WithEvents grpVencimiento As System.Windows.Forms.GroupBox
    Friend WithEvents rabDiaFijo As System.Windows.Forms.RadioButton
    Friend WithEvents rabFinDeMes As System.Windows.Forms.RadioButton
    Friend WithEvents grbConfiguracion As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrimerVencimiento As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
    Protected WithEvents txtTelefono2Tenedor As Brivitia.Controles.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPromedio As System.Windows.Forms.TextBox
    Friend WithEvents txtSeleccionado As System.Windows.Forms.TextBox
    Friend WithEvents txtPendiente As System.Windows.Forms.TextBox
    Friend WithEvents lblPromesaPagoPorcCalculoPorMonto As Brivitia.Controles.Label
    Friend WithEvents txtPromesaPagoPorcCalculoPorMonto As Brivitia.Controles.TextBox
    Friend WithEvents grpCalculo As System.Windows.Forms.GroupBox
    Friend WithEvents rabUnidad As System.Windows.Forms.RadioButton
    Friend WithEvents rabMonto As System.Windows.Forms.RadioButton
    Friend WithEvents ppPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteAproximado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaUltimaModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaLiquidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaActualizadoAl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDarDeBaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCantPeriodos As System.Windows.Forms.Label
    Friend WithEvents txtCantPeriodos As System.Windows.Forms.TextBox
    Friend WithEvents lblRegistrosSeleccionados As System.Windows.Forms.Label
    Friend WithEvents txtRegistrosSeleccionados As System.Windows.Forms.TextBox
End Class
End Namespace
