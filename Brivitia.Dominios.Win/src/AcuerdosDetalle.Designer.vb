Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcuerdosDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcuerdosDetalle))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuota")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periodo")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAproximado")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteCuota")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaVencimiento")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnInsertar = New Brivitia.Controles.Button()
        Me.grbPromesaDePago = New System.Windows.Forms.GroupBox()
        Me.ugvPromesaDePago = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.grbTipoDePromesa = New System.Windows.Forms.GroupBox()
        Me.rabPostal = New System.Windows.Forms.RadioButton()
        Me.rabOnline = New System.Windows.Forms.RadioButton()
        Me.txtNroCuotas = New Brivitia.Controles.TextBox()
        Me.lblNroCuota = New Brivitia.Controles.Label()
        Me.grbTenedorVehiculo = New System.Windows.Forms.GroupBox()
        Me.txtLocalidad = New Brivitia.Controles.TextBox()
        Me.lblTelefono2 = New Brivitia.Controles.Label()
        Me.lblLocalidad2 = New Brivitia.Controles.Label()
        Me.txtDomicilio2 = New Brivitia.Controles.TextBox()
        Me.lblDomicilio2 = New Brivitia.Controles.Label()
        Me.txtTelefono2 = New Brivitia.Controles.TextBox()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.grbDatosVehiculo = New System.Windows.Forms.GroupBox()
        Me.txtUbicacion = New Brivitia.Controles.TextBox()
        Me.Label9 = New Brivitia.Controles.Label()
        Me.txtNomCatastral = New Brivitia.Controles.TextBox()
        Me.lblAnioVehiculo = New Brivitia.Controles.Label()
        Me.txtFila = New Brivitia.Controles.TextBox()
        Me.Label7 = New Brivitia.Controles.Label()
        Me.txtSeccion = New Brivitia.Controles.TextBox()
        Me.Label17 = New Brivitia.Controles.Label()
        Me.txtNro = New Brivitia.Controles.TextBox()
        Me.Label6 = New Brivitia.Controles.Label()
        Me.txtCuenta = New Brivitia.Controles.TextBox()
        Me.Label8 = New Brivitia.Controles.Label()
        Me.txtTipoSepultura = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.grbPlanDePago = New System.Windows.Forms.GroupBox()
        Me.lblRegistrosSeleccionados = New System.Windows.Forms.Label()
        Me.txtRegistrosSeleccionados = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPromedio = New System.Windows.Forms.TextBox()
        Me.txtSeleccionado = New System.Windows.Forms.TextBox()
        Me.txtPendiente = New System.Windows.Forms.TextBox()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.dgvPeriodosAdeudados = New Brivitia.Controles.DataGridView()
        Me.grpVencimiento = New System.Windows.Forms.GroupBox()
        Me.rabFinDeMes = New System.Windows.Forms.RadioButton()
        Me.rabDiaFijo = New System.Windows.Forms.RadioButton()
        Me.grbConfiguracion = New System.Windows.Forms.GroupBox()
        Me.grpCalculo = New System.Windows.Forms.GroupBox()
        Me.rabUnidad = New System.Windows.Forms.RadioButton()
        Me.rabMonto = New System.Windows.Forms.RadioButton()
        Me.lblPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.Label()
        Me.txtPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.TextBox()
        Me.txtPrimerVencimiento = New Brivitia.Controles.DateTimePicker()
        Me.lblCantPeriodos = New System.Windows.Forms.Label()
        Me.txtCantPeriodos = New System.Windows.Forms.TextBox()
        Me.ppPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteAproximado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Accion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMunicipio = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugvPromesaDePago.DisplayLayout.Appearance = Appearance2
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance13
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 47
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn9.CellAppearance = Appearance7
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.Width = 73
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance14
        UltraGridColumn10.Format = "N2"
        UltraGridColumn10.Header.Caption = "Importe Aprox."
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.Width = 90
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        UltraGridColumn11.CellAppearance = Appearance10
        UltraGridColumn11.Format = "N2"
        UltraGridColumn11.Header.Caption = "Por Cuota"
        UltraGridColumn11.Header.VisiblePosition = 3
        UltraGridColumn11.Width = 75
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance6
        UltraGridColumn5.Format = "dd/MM/yyyy"
        UltraGridColumn5.Header.Caption = "Vencimiento"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 80
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance9
        UltraGridColumn7.Format = "dd/MM/yyyy"
        UltraGridColumn7.Header.Caption = "Pago"
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridColumn7.Width = 80
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn5, UltraGridColumn7, UltraGridColumn8})
        Me.ugvPromesaDePago.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugvPromesaDePago.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugvPromesaDePago.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugvPromesaDePago.DisplayLayout.MaxColScrollRegions = 1
        Me.ugvPromesaDePago.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugvPromesaDePago.DisplayLayout.Override.CellAppearance = Appearance12
        Me.ugvPromesaDePago.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugvPromesaDePago.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance16.TextHAlignAsString = "Left"
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugvPromesaDePago.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugvPromesaDePago.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugvPromesaDePago.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.ugvPromesaDePago.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugvPromesaDePago.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugvPromesaDePago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.grbTipoDePromesa.Controls.Add(Me.rabPostal)
        Me.grbTipoDePromesa.Controls.Add(Me.rabOnline)
        Me.grbTipoDePromesa.Location = New System.Drawing.Point(89, 11)
        Me.grbTipoDePromesa.Name = "grbTipoDePromesa"
        Me.grbTipoDePromesa.Size = New System.Drawing.Size(116, 38)
        Me.grbTipoDePromesa.TabIndex = 25
        Me.grbTipoDePromesa.TabStop = False
        Me.grbTipoDePromesa.Text = "Tipo de Promesa"
        '
        'rabPostal
        '
        Me.rabPostal.AutoSize = True
        Me.rabPostal.Checked = True
        Me.rabPostal.Location = New System.Drawing.Point(5, 15)
        Me.rabPostal.Name = "rabPostal"
        Me.rabPostal.Size = New System.Drawing.Size(54, 17)
        Me.rabPostal.TabIndex = 0
        Me.rabPostal.TabStop = True
        Me.rabPostal.Text = "Postal"
        Me.rabPostal.UseVisualStyleBackColor = True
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
        Me.lblNroCuota.Location = New System.Drawing.Point(3, 24)
        Me.lblNroCuota.Name = "lblNroCuota"
        Me.lblNroCuota.Size = New System.Drawing.Size(60, 13)
        Me.lblNroCuota.TabIndex = 24
        Me.lblNroCuota.Text = "Nro Cuotas"
        '
        'grbTenedorVehiculo
        '
        Me.grbTenedorVehiculo.Controls.Add(Me.txtLocalidad)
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
        Me.grbTenedorVehiculo.Text = "Titular"
        '
        'txtLocalidad
        '
        Me.txtLocalidad.BindearPropiedadControl = "Text"
        Me.txtLocalidad.BindearPropiedadEntidad = "Localidad"
        Me.txtLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtLocalidad.Formato = ""
        Me.txtLocalidad.IsDecimal = False
        Me.txtLocalidad.IsNumber = False
        Me.txtLocalidad.IsPK = False
        Me.txtLocalidad.IsRequired = False
        Me.txtLocalidad.Key = ""
        Me.txtLocalidad.LabelAsoc = Me.lblLocalidad2
        Me.txtLocalidad.Location = New System.Drawing.Point(453, 40)
        Me.txtLocalidad.MaxLength = 30
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.Size = New System.Drawing.Size(141, 20)
        Me.txtLocalidad.TabIndex = 8
        '
        'lblTelefono2
        '
        Me.lblTelefono2.AutoSize = True
        Me.lblTelefono2.Location = New System.Drawing.Point(390, 21)
        Me.lblTelefono2.Name = "lblTelefono2"
        Me.lblTelefono2.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono2.TabIndex = 2
        Me.lblTelefono2.Text = "Telefono"
        Me.lblTelefono2.Visible = False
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
        Me.txtTelefono2.Location = New System.Drawing.Point(453, 18)
        Me.txtTelefono2.MaxLength = 30
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(141, 20)
        Me.txtTelefono2.TabIndex = 1
        Me.txtTelefono2.Visible = False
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
        Me.grbDatosVehiculo.Controls.Add(Me.txtUbicacion)
        Me.grbDatosVehiculo.Controls.Add(Me.Label9)
        Me.grbDatosVehiculo.Controls.Add(Me.txtNomCatastral)
        Me.grbDatosVehiculo.Controls.Add(Me.lblAnioVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtFila)
        Me.grbDatosVehiculo.Controls.Add(Me.Label7)
        Me.grbDatosVehiculo.Controls.Add(Me.txtSeccion)
        Me.grbDatosVehiculo.Controls.Add(Me.Label17)
        Me.grbDatosVehiculo.Controls.Add(Me.txtNro)
        Me.grbDatosVehiculo.Controls.Add(Me.Label6)
        Me.grbDatosVehiculo.Controls.Add(Me.txtCuenta)
        Me.grbDatosVehiculo.Controls.Add(Me.Label8)
        Me.grbDatosVehiculo.Controls.Add(Me.txtTipoSepultura)
        Me.grbDatosVehiculo.Controls.Add(Me.Label1)
        Me.grbDatosVehiculo.Enabled = False
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(4, 70)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(602, 63)
        Me.grbDatosVehiculo.TabIndex = 21
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Cuenta"
        '
        'txtUbicacion
        '
        Me.txtUbicacion.BindearPropiedadControl = "Text"
        Me.txtUbicacion.BindearPropiedadEntidad = "Calle"
        Me.txtUbicacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtUbicacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtUbicacion.Formato = ""
        Me.txtUbicacion.IsDecimal = False
        Me.txtUbicacion.IsNumber = True
        Me.txtUbicacion.IsPK = False
        Me.txtUbicacion.IsRequired = False
        Me.txtUbicacion.Key = ""
        Me.txtUbicacion.LabelAsoc = Me.Label9
        Me.txtUbicacion.Location = New System.Drawing.Point(91, 36)
        Me.txtUbicacion.MaxLength = 50
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.ReadOnly = True
        Me.txtUbicacion.Size = New System.Drawing.Size(427, 20)
        Me.txtUbicacion.TabIndex = 86
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "Ubicación"
        '
        'txtNomCatastral
        '
        Me.txtNomCatastral.BindearPropiedadControl = "Text"
        Me.txtNomCatastral.BindearPropiedadEntidad = "NomCatastral"
        Me.txtNomCatastral.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNomCatastral.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNomCatastral.Formato = ""
        Me.txtNomCatastral.IsDecimal = False
        Me.txtNomCatastral.IsNumber = True
        Me.txtNomCatastral.IsPK = False
        Me.txtNomCatastral.IsRequired = False
        Me.txtNomCatastral.Key = ""
        Me.txtNomCatastral.LabelAsoc = Me.lblAnioVehiculo
        Me.txtNomCatastral.Location = New System.Drawing.Point(268, 13)
        Me.txtNomCatastral.MaxLength = 50
        Me.txtNomCatastral.Name = "txtNomCatastral"
        Me.txtNomCatastral.ReadOnly = True
        Me.txtNomCatastral.Size = New System.Drawing.Size(132, 20)
        Me.txtNomCatastral.TabIndex = 84
        '
        'lblAnioVehiculo
        '
        Me.lblAnioVehiculo.AutoSize = True
        Me.lblAnioVehiculo.Location = New System.Drawing.Point(186, 17)
        Me.lblAnioVehiculo.Name = "lblAnioVehiculo"
        Me.lblAnioVehiculo.Size = New System.Drawing.Size(76, 13)
        Me.lblAnioVehiculo.TabIndex = 85
        Me.lblAnioVehiculo.Text = "Nom. Catastral"
        '
        'txtFila
        '
        Me.txtFila.BindearPropiedadControl = "Text"
        Me.txtFila.BindearPropiedadEntidad = "Fila"
        Me.txtFila.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFila.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFila.Formato = ""
        Me.txtFila.IsDecimal = False
        Me.txtFila.IsNumber = False
        Me.txtFila.IsPK = False
        Me.txtFila.IsRequired = False
        Me.txtFila.Key = ""
        Me.txtFila.LabelAsoc = Me.Label7
        Me.txtFila.Location = New System.Drawing.Point(418, 37)
        Me.txtFila.MaxLength = 50
        Me.txtFila.Name = "txtFila"
        Me.txtFila.Size = New System.Drawing.Size(75, 20)
        Me.txtFila.TabIndex = 82
        Me.txtFila.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(392, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Fila"
        Me.Label7.Visible = False
        '
        'txtSeccion
        '
        Me.txtSeccion.BindearPropiedadControl = "Text"
        Me.txtSeccion.BindearPropiedadEntidad = "Seccion"
        Me.txtSeccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSeccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSeccion.Formato = ""
        Me.txtSeccion.IsDecimal = False
        Me.txtSeccion.IsNumber = False
        Me.txtSeccion.IsPK = False
        Me.txtSeccion.IsRequired = False
        Me.txtSeccion.Key = ""
        Me.txtSeccion.LabelAsoc = Me.Label17
        Me.txtSeccion.Location = New System.Drawing.Point(292, 36)
        Me.txtSeccion.MaxLength = 50
        Me.txtSeccion.Name = "txtSeccion"
        Me.txtSeccion.Size = New System.Drawing.Size(96, 20)
        Me.txtSeccion.TabIndex = 80
        Me.txtSeccion.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(243, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 81
        Me.Label17.Text = "Seccion"
        Me.Label17.Visible = False
        '
        'txtNro
        '
        Me.txtNro.BindearPropiedadControl = "Text"
        Me.txtNro.BindearPropiedadEntidad = "Numero"
        Me.txtNro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNro.Formato = ""
        Me.txtNro.IsDecimal = False
        Me.txtNro.IsNumber = False
        Me.txtNro.IsPK = False
        Me.txtNro.IsRequired = False
        Me.txtNro.Key = ""
        Me.txtNro.LabelAsoc = Me.Label6
        Me.txtNro.Location = New System.Drawing.Point(546, 36)
        Me.txtNro.MaxLength = 50
        Me.txtNro.Name = "txtNro"
        Me.txtNro.Size = New System.Drawing.Size(49, 20)
        Me.txtNro.TabIndex = 78
        Me.txtNro.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(501, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Numero"
        Me.Label6.Visible = False
        '
        'txtCuenta
        '
        Me.txtCuenta.BindearPropiedadControl = "Text"
        Me.txtCuenta.BindearPropiedadEntidad = "Cuenta"
        Me.txtCuenta.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCuenta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCuenta.Formato = ""
        Me.txtCuenta.IsDecimal = False
        Me.txtCuenta.IsNumber = False
        Me.txtCuenta.IsPK = False
        Me.txtCuenta.IsRequired = False
        Me.txtCuenta.Key = ""
        Me.txtCuenta.LabelAsoc = Me.Label8
        Me.txtCuenta.Location = New System.Drawing.Point(91, 13)
        Me.txtCuenta.MaxLength = 50
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(68, 20)
        Me.txtCuenta.TabIndex = 76
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Cuenta"
        '
        'txtTipoSepultura
        '
        Me.txtTipoSepultura.BindearPropiedadControl = "Text"
        Me.txtTipoSepultura.BindearPropiedadEntidad = "TipoSepultura"
        Me.txtTipoSepultura.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoSepultura.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoSepultura.Formato = ""
        Me.txtTipoSepultura.IsDecimal = False
        Me.txtTipoSepultura.IsNumber = False
        Me.txtTipoSepultura.IsPK = False
        Me.txtTipoSepultura.IsRequired = False
        Me.txtTipoSepultura.Key = ""
        Me.txtTipoSepultura.LabelAsoc = Me.Label1
        Me.txtTipoSepultura.Location = New System.Drawing.Point(91, 36)
        Me.txtTipoSepultura.MaxLength = 50
        Me.txtTipoSepultura.Name = "txtTipoSepultura"
        Me.txtTipoSepultura.Size = New System.Drawing.Size(149, 20)
        Me.txtTipoSepultura.TabIndex = 74
        Me.txtTipoSepultura.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Tipo Sepultura"
        Me.Label1.Visible = False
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
        Me.txtRegistrosSeleccionados.Location = New System.Drawing.Point(158, 13)
        Me.txtRegistrosSeleccionados.Name = "txtRegistrosSeleccionados"
        Me.txtRegistrosSeleccionados.ReadOnly = True
        Me.txtRegistrosSeleccionados.Size = New System.Drawing.Size(19, 20)
        Me.txtRegistrosSeleccionados.TabIndex = 9
        Me.txtRegistrosSeleccionados.Text = "0"
        Me.txtRegistrosSeleccionados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.dgvPeriodosAdeudados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ppPeriodo, Me.Importe1, Me.ppImporteAproximado, Me.Actualizacion1, Me.Observaciones, Me.Actualizacion2, Me.Importe2, Me.Actualizacion3, Me.Importe3, Me.Actualizacion4, Me.Importe4, Me.Actualizacion5, Me.Importe5, Me.Actualizacion6, Me.Importe6, Me.Actualizacion7, Me.Importe7, Me.Actualizacion8, Me.Importe8, Me.Actualizacion9, Me.Importe9, Me.Actualizacion10, Me.Importe10, Me.Actualizacion11, Me.Importe11, Me.Actualizacion12, Me.Importe12, Me.ppFechaPago, Me.ppFechaCarta1, Me.ppFechaCarta2, Me.ppFechaCarta3, Me.ppFechaUltimaModificacion, Me.ppFechaLiquidacion, Me.ppFechaActualizadoAl, Me.ppFechaCobro, Me.ppImporteCobrado, Me.ppDarDeBaja, Me.ppIdPago, Me.ppDato, Me.ppLocalidad, Me.ppLocalidad2, Me.ppUsuario, Me.ppIdSucursal, Me.ppPassword, Me.ppDocumento, Me.ppFechaVencimiento, Me.Accion, Me.Importa, Me.Cuenta, Me.IdTipoImpuesto, Me.IdMunicipio})
        Me.dgvPeriodosAdeudados.Location = New System.Drawing.Point(7, 39)
        Me.dgvPeriodosAdeudados.Name = "dgvPeriodosAdeudados"
        Me.dgvPeriodosAdeudados.RowHeadersVisible = False
        Me.dgvPeriodosAdeudados.RowHeadersWidth = 10
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPeriodosAdeudados.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPeriodosAdeudados.RowTemplate.Height = 19
        Me.dgvPeriodosAdeudados.Size = New System.Drawing.Size(592, 109)
        Me.dgvPeriodosAdeudados.TabIndex = 0
        '
        'grpVencimiento
        '
        Me.grpVencimiento.Controls.Add(Me.rabFinDeMes)
        Me.grpVencimiento.Controls.Add(Me.rabDiaFijo)
        Me.grpVencimiento.Location = New System.Drawing.Point(207, 11)
        Me.grpVencimiento.Name = "grpVencimiento"
        Me.grpVencimiento.Size = New System.Drawing.Size(113, 38)
        Me.grpVencimiento.TabIndex = 26
        Me.grpVencimiento.TabStop = False
        Me.grpVencimiento.Text = "Tipo de Venc"
        '
        'rabFinDeMes
        '
        Me.rabFinDeMes.AutoSize = True
        Me.rabFinDeMes.Checked = True
        Me.rabFinDeMes.Location = New System.Drawing.Point(6, 15)
        Me.rabFinDeMes.Name = "rabFinDeMes"
        Me.rabFinDeMes.Size = New System.Drawing.Size(45, 17)
        Me.rabFinDeMes.TabIndex = 0
        Me.rabFinDeMes.TabStop = True
        Me.rabFinDeMes.Text = "Mes"
        Me.rabFinDeMes.UseVisualStyleBackColor = True
        '
        'rabDiaFijo
        '
        Me.rabDiaFijo.AutoSize = True
        Me.rabDiaFijo.Location = New System.Drawing.Point(51, 15)
        Me.rabDiaFijo.Name = "rabDiaFijo"
        Me.rabDiaFijo.Size = New System.Drawing.Size(60, 17)
        Me.rabDiaFijo.TabIndex = 1
        Me.rabDiaFijo.Text = "Dia Fijo"
        Me.rabDiaFijo.UseVisualStyleBackColor = True
        '
        'grbConfiguracion
        '
        Me.grbConfiguracion.Controls.Add(Me.grpCalculo)
        Me.grbConfiguracion.Controls.Add(Me.grpVencimiento)
        Me.grbConfiguracion.Controls.Add(Me.btnInsertar)
        Me.grbConfiguracion.Controls.Add(Me.lblPromesaPagoPorcCalculoPorMonto)
        Me.grbConfiguracion.Controls.Add(Me.lblNroCuota)
        Me.grbConfiguracion.Controls.Add(Me.txtPromesaPagoPorcCalculoPorMonto)
        Me.grbConfiguracion.Controls.Add(Me.txtNroCuotas)
        Me.grbConfiguracion.Controls.Add(Me.grbTipoDePromesa)
        Me.grbConfiguracion.Controls.Add(Me.txtPrimerVencimiento)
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
        Me.rabUnidad.Checked = True
        Me.rabUnidad.Location = New System.Drawing.Point(56, 15)
        Me.rabUnidad.Name = "rabUnidad"
        Me.rabUnidad.Size = New System.Drawing.Size(59, 17)
        Me.rabUnidad.TabIndex = 1
        Me.rabUnidad.TabStop = True
        Me.rabUnidad.Text = "Unidad"
        Me.rabUnidad.UseVisualStyleBackColor = True
        '
        'rabMonto
        '
        Me.rabMonto.AutoSize = True
        Me.rabMonto.Location = New System.Drawing.Point(3, 15)
        Me.rabMonto.Name = "rabMonto"
        Me.rabMonto.Size = New System.Drawing.Size(55, 17)
        Me.rabMonto.TabIndex = 0
        Me.rabMonto.Text = "Monto"
        Me.rabMonto.UseVisualStyleBackColor = True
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
        Me.txtPrimerVencimiento.Location = New System.Drawing.Point(324, 26)
        Me.txtPrimerVencimiento.Name = "txtPrimerVencimiento"
        Me.txtPrimerVencimiento.Size = New System.Drawing.Size(85, 20)
        Me.txtPrimerVencimiento.TabIndex = 31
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
        'ppPeriodo
        '
        Me.ppPeriodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ppPeriodo.DefaultCellStyle = DataGridViewCellStyle1
        Me.ppPeriodo.HeaderText = "Periodo"
        Me.ppPeriodo.Name = "ppPeriodo"
        Me.ppPeriodo.ReadOnly = True
        Me.ppPeriodo.Width = 70
        '
        'Importe1
        '
        Me.Importe1.DataPropertyName = "Importe1"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.Importe1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Importe1.HeaderText = "Importe"
        Me.Importe1.Name = "Importe1"
        Me.Importe1.Width = 80
        '
        'ppImporteAproximado
        '
        Me.ppImporteAproximado.DataPropertyName = "ImporteAproximado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.ppImporteAproximado.DefaultCellStyle = DataGridViewCellStyle4
        Me.ppImporteAproximado.HeaderText = "Importe Aprox."
        Me.ppImporteAproximado.Name = "ppImporteAproximado"
        Me.ppImporteAproximado.ReadOnly = True
        Me.ppImporteAproximado.Visible = False
        '
        'Actualizacion1
        '
        Me.Actualizacion1.DataPropertyName = "Actualizacion1"
        Me.Actualizacion1.HeaderText = "Vto 1"
        Me.Actualizacion1.Name = "Actualizacion1"
        Me.Actualizacion1.Visible = False
        Me.Actualizacion1.Width = 80
        '
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.Width = 200
        '
        'Actualizacion2
        '
        Me.Actualizacion2.DataPropertyName = "Actualizacion2"
        Me.Actualizacion2.HeaderText = "Vto 2"
        Me.Actualizacion2.Name = "Actualizacion2"
        Me.Actualizacion2.Visible = False
        Me.Actualizacion2.Width = 80
        '
        'Importe2
        '
        Me.Importe2.DataPropertyName = "Importe2"
        Me.Importe2.HeaderText = "Imp 2"
        Me.Importe2.Name = "Importe2"
        Me.Importe2.Visible = False
        Me.Importe2.Width = 80
        '
        'Actualizacion3
        '
        Me.Actualizacion3.DataPropertyName = "Actualizacion3"
        Me.Actualizacion3.HeaderText = "Vto 3"
        Me.Actualizacion3.Name = "Actualizacion3"
        Me.Actualizacion3.Visible = False
        Me.Actualizacion3.Width = 80
        '
        'Importe3
        '
        Me.Importe3.DataPropertyName = "Importe3"
        Me.Importe3.HeaderText = "Imp 3"
        Me.Importe3.Name = "Importe3"
        Me.Importe3.Visible = False
        Me.Importe3.Width = 80
        '
        'Actualizacion4
        '
        Me.Actualizacion4.DataPropertyName = "Actualizacion4"
        Me.Actualizacion4.HeaderText = "Vto 4"
        Me.Actualizacion4.Name = "Actualizacion4"
        Me.Actualizacion4.Visible = False
        Me.Actualizacion4.Width = 80
        '
        'Importe4
        '
        Me.Importe4.DataPropertyName = "Importe4"
        Me.Importe4.HeaderText = "Imp 4"
        Me.Importe4.Name = "Importe4"
        Me.Importe4.Visible = False
        Me.Importe4.Width = 80
        '
        'Actualizacion5
        '
        Me.Actualizacion5.DataPropertyName = "Actualizacion5"
        Me.Actualizacion5.HeaderText = "Vto 5"
        Me.Actualizacion5.Name = "Actualizacion5"
        Me.Actualizacion5.Visible = False
        '
        'Importe5
        '
        Me.Importe5.DataPropertyName = "Importe5"
        Me.Importe5.HeaderText = "Importe 5"
        Me.Importe5.Name = "Importe5"
        Me.Importe5.Visible = False
        '
        'Actualizacion6
        '
        Me.Actualizacion6.DataPropertyName = "Actualizacion6"
        Me.Actualizacion6.HeaderText = "Vto 6"
        Me.Actualizacion6.Name = "Actualizacion6"
        Me.Actualizacion6.Visible = False
        '
        'Importe6
        '
        Me.Importe6.DataPropertyName = "Importe6"
        Me.Importe6.HeaderText = "Importe 6"
        Me.Importe6.Name = "Importe6"
        Me.Importe6.Visible = False
        '
        'Actualizacion7
        '
        Me.Actualizacion7.DataPropertyName = "Actualizacion7"
        Me.Actualizacion7.HeaderText = "Vto 7"
        Me.Actualizacion7.Name = "Actualizacion7"
        Me.Actualizacion7.Visible = False
        '
        'Importe7
        '
        Me.Importe7.DataPropertyName = "Importe7"
        Me.Importe7.HeaderText = "Importe 7"
        Me.Importe7.Name = "Importe7"
        Me.Importe7.Visible = False
        '
        'Actualizacion8
        '
        Me.Actualizacion8.DataPropertyName = "Actualizacion8"
        Me.Actualizacion8.HeaderText = "Vto 8"
        Me.Actualizacion8.Name = "Actualizacion8"
        Me.Actualizacion8.Visible = False
        '
        'Importe8
        '
        Me.Importe8.DataPropertyName = "Importe8"
        Me.Importe8.HeaderText = "Importe 8"
        Me.Importe8.Name = "Importe8"
        Me.Importe8.Visible = False
        '
        'Actualizacion9
        '
        Me.Actualizacion9.DataPropertyName = "Actualizacion9"
        Me.Actualizacion9.HeaderText = "Vto 9"
        Me.Actualizacion9.Name = "Actualizacion9"
        Me.Actualizacion9.Visible = False
        '
        'Importe9
        '
        Me.Importe9.DataPropertyName = "Importe9"
        Me.Importe9.HeaderText = "Importe 9"
        Me.Importe9.Name = "Importe9"
        Me.Importe9.Visible = False
        '
        'Actualizacion10
        '
        Me.Actualizacion10.DataPropertyName = "Actualizacion10"
        Me.Actualizacion10.HeaderText = "Vto 10"
        Me.Actualizacion10.Name = "Actualizacion10"
        Me.Actualizacion10.Visible = False
        '
        'Importe10
        '
        Me.Importe10.DataPropertyName = "Importe10"
        Me.Importe10.HeaderText = "Importe 10"
        Me.Importe10.Name = "Importe10"
        Me.Importe10.Visible = False
        '
        'Actualizacion11
        '
        Me.Actualizacion11.DataPropertyName = "Actualizacion11"
        Me.Actualizacion11.HeaderText = "Vto 11"
        Me.Actualizacion11.Name = "Actualizacion11"
        Me.Actualizacion11.Visible = False
        '
        'Importe11
        '
        Me.Importe11.DataPropertyName = "Importe11"
        Me.Importe11.HeaderText = "Importe 11"
        Me.Importe11.Name = "Importe11"
        Me.Importe11.Visible = False
        '
        'Actualizacion12
        '
        Me.Actualizacion12.DataPropertyName = "Actualizacion12"
        Me.Actualizacion12.HeaderText = "Vto 12"
        Me.Actualizacion12.Name = "Actualizacion12"
        Me.Actualizacion12.Visible = False
        '
        'Importe12
        '
        Me.Importe12.DataPropertyName = "Importe12"
        Me.Importe12.HeaderText = "Importe 12"
        Me.Importe12.Name = "Importe12"
        Me.Importe12.Visible = False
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ppImporteCobrado.DefaultCellStyle = DataGridViewCellStyle5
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
        Me.ppIdPago.DataPropertyName = "IdPromesaDePago"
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
        'Accion
        '
        Me.Accion.DataPropertyName = "Accion"
        Me.Accion.HeaderText = "Accion"
        Me.Accion.Name = "Accion"
        Me.Accion.Visible = False
        '
        'Importa
        '
        Me.Importa.DataPropertyName = "Importa"
        Me.Importa.HeaderText = "Importa"
        Me.Importa.Name = "Importa"
        Me.Importa.Visible = False
        '
        'Cuenta
        '
        Me.Cuenta.DataPropertyName = "Cuenta"
        Me.Cuenta.HeaderText = "Cuenta"
        Me.Cuenta.Name = "Cuenta"
        Me.Cuenta.Visible = False
        '
        'IdTipoImpuesto
        '
        Me.IdTipoImpuesto.DataPropertyName = "IdTipoImpuesto"
        Me.IdTipoImpuesto.HeaderText = "IdTipoImpuesto"
        Me.IdTipoImpuesto.Name = "IdTipoImpuesto"
        Me.IdTipoImpuesto.Visible = False
        '
        'IdMunicipio
        '
        Me.IdMunicipio.DataPropertyName = "IdMunicipio"
        Me.IdMunicipio.HeaderText = "IdMunicipio"
        Me.IdMunicipio.Name = "IdMunicipio"
        Me.IdMunicipio.Visible = False
        '
        'AcuerdosDetalle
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
        Me.Name = "AcuerdosDetalle"
        Me.Text = "Acuerdo de Pago"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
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
    Friend WithEvents lblLocalidad2 As Brivitia.Controles.Label
    Friend WithEvents txtDomicilio2 As Brivitia.Controles.TextBox
    Friend WithEvents lblDomicilio2 As Brivitia.Controles.Label
    Friend WithEvents txtTelefono2 As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono2 As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents grbPlanDePago As System.Windows.Forms.GroupBox
    Friend WithEvents dgvPeriodosAdeudados As Brivitia.Controles.DataGridView
    Friend WithEvents grpVencimiento As System.Windows.Forms.GroupBox
    Friend WithEvents rabDiaFijo As System.Windows.Forms.RadioButton
    Friend WithEvents rabFinDeMes As System.Windows.Forms.RadioButton
    Friend WithEvents grbConfiguracion As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrimerVencimiento As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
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
    Friend WithEvents lblCantPeriodos As System.Windows.Forms.Label
    Friend WithEvents txtCantPeriodos As System.Windows.Forms.TextBox
    Friend WithEvents lblRegistrosSeleccionados As System.Windows.Forms.Label
    Friend WithEvents txtRegistrosSeleccionados As System.Windows.Forms.TextBox
    Friend WithEvents txtCuenta As Brivitia.Controles.TextBox
    Friend WithEvents Label8 As Brivitia.Controles.Label
    Friend WithEvents txtTipoSepultura As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtNro As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents txtFila As Brivitia.Controles.TextBox
    Friend WithEvents Label7 As Brivitia.Controles.Label
    Friend WithEvents txtSeccion As Brivitia.Controles.TextBox
    Friend WithEvents Label17 As Brivitia.Controles.Label
    Friend WithEvents txtLocalidad As Brivitia.Controles.TextBox
    Friend WithEvents txtNomCatastral As Brivitia.Controles.TextBox
    Friend WithEvents lblAnioVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtUbicacion As Brivitia.Controles.TextBox
    Friend WithEvents Label9 As Brivitia.Controles.Label
    Friend WithEvents ppPeriodo As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteAproximado As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observaciones As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaPago As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaUltimaModificacion As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaLiquidacion As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaActualizadoAl As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCobro As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteCobrado As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDarDeBaja As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdPago As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDato As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppUsuario As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdSucursal As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppPassword As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDocumento As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaVencimiento As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Accion As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importa As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuenta As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoImpuesto As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMunicipio As Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
