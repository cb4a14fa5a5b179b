Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AcuerdosDePagosMultasDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcuerdosDePagosMultasDetalle))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuota")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periodo")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAproximado")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteCuota")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaVencimiento")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnInsertar = New Brivitia.Controles.Button
        Me.grbPromesaDePago = New System.Windows.Forms.GroupBox
        Me.ugvPromesaDePago = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label2 = New Brivitia.Controles.Label
        Me.grbTipoDePromesa = New System.Windows.Forms.GroupBox
        Me.rabOnline = New System.Windows.Forms.RadioButton
        Me.rabPostal = New System.Windows.Forms.RadioButton
        Me.txtNroCuotas = New Brivitia.Controles.TextBox
        Me.lblNroCuota = New Brivitia.Controles.Label
        Me.grbPlanDePago = New System.Windows.Forms.GroupBox
        Me.lblRegistrosSeleccionados = New System.Windows.Forms.Label
        Me.txtRegistrosSeleccionados = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPromedio = New System.Windows.Forms.TextBox
        Me.txtSeleccionado = New System.Windows.Forms.TextBox
        Me.txtPendiente = New System.Windows.Forms.TextBox
        Me.chbTodos = New Brivitia.Controles.CheckBox
        Me.dgvPeriodosAdeudados = New Brivitia.Controles.DataGridView
        Me.IdMulta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImporteMulta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FechaHasta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Contado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuotas2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuotas3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuotas4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuotas5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuotas6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpVencimiento = New System.Windows.Forms.GroupBox
        Me.rabDiaFijo = New System.Windows.Forms.RadioButton
        Me.rabFinDeMes = New System.Windows.Forms.RadioButton
        Me.grbConfiguracion = New System.Windows.Forms.GroupBox
        Me.grpCalculo = New System.Windows.Forms.GroupBox
        Me.rabUnidad = New System.Windows.Forms.RadioButton
        Me.rabMonto = New System.Windows.Forms.RadioButton
        Me.txtPrimerVencimiento = New Brivitia.Controles.DateTimePicker
        Me.lblPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.Label
        Me.txtPromesaPagoPorcCalculoPorMonto = New Brivitia.Controles.TextBox
        Me.lblCantPeriodos = New System.Windows.Forms.Label
        Me.txtCantPeriodos = New System.Windows.Forms.TextBox
        Me.grbDatosTitular = New System.Windows.Forms.GroupBox
        Me.txtLocalidad = New Brivitia.Controles.TextBox
        Me.TextBox15 = New Brivitia.Controles.TextBox
        Me.Label16 = New Brivitia.Controles.Label
        Me.txtCalleNro = New Brivitia.Controles.TextBox
        Me.Label9 = New Brivitia.Controles.Label
        Me.TextBox7 = New Brivitia.Controles.TextBox
        Me.lblLocalidad = New Brivitia.Controles.Label
        Me.txtDomicilio = New Brivitia.Controles.TextBox
        Me.lblDomicilio = New Brivitia.Controles.Label
        Me.txtInfractor = New Brivitia.Controles.TextBox
        Me.lblTitular = New Brivitia.Controles.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNombreOrigen = New Brivitia.Controles.TextBox
        Me.Label1 = New Brivitia.Controles.Label
        Me.txtConstancia = New Brivitia.Controles.TextBox
        Me.Label17 = New Brivitia.Controles.Label
        Me.txtDominio = New Brivitia.Controles.TextBox
        Me.Label6 = New Brivitia.Controles.Label
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker
        Me.Label7 = New Brivitia.Controles.Label
        Me.txtActa = New Brivitia.Controles.TextBox
        Me.txtOrigen = New Brivitia.Controles.TextBox
        Me.Label8 = New Brivitia.Controles.Label
        Me.grbPromesaDePago.SuspendLayout()
        CType(Me.ugvPromesaDePago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTipoDePromesa.SuspendLayout()
        Me.grbPlanDePago.SuspendLayout()
        CType(Me.dgvPeriodosAdeudados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVencimiento.SuspendLayout()
        Me.grbConfiguracion.SuspendLayout()
        Me.grpCalculo.SuspendLayout()
        Me.grbDatosTitular.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance10
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 47
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance30.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance30
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 73
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance32
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.Caption = "Importe Cuota"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 90
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        UltraGridColumn8.CellAppearance = Appearance33
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.Caption = "Por Cuota"
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.Width = 75
        Appearance34.TextHAlignAsString = "Center"
        UltraGridColumn9.CellAppearance = Appearance34
        UltraGridColumn9.Format = "dd/MM/yyyy"
        UltraGridColumn9.Header.Caption = "Vencimiento"
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Width = 95
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn10.CellAppearance = Appearance35
        UltraGridColumn10.Format = "dd/MM/yyyy"
        UltraGridColumn10.Header.Caption = "Pago"
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn10.Width = 91
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridColumn11.Width = 155
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.ugvPromesaDePago.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugvPromesaDePago.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugvPromesaDePago.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.Appearance = Appearance31
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvPromesaDePago.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.ugvPromesaDePago.DisplayLayout.MaxColScrollRegions = 1
        Me.ugvPromesaDePago.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugvPromesaDePago.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugvPromesaDePago.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugvPromesaDePago.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ugvPromesaDePago.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugvPromesaDePago.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvPromesaDePago.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance22.TextHAlignAsString = "Left"
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugvPromesaDePago.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.ugvPromesaDePago.DisplayLayout.Override.RowAppearance = Appearance21
        Me.ugvPromesaDePago.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugvPromesaDePago.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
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
        Me.rabOnline.Location = New System.Drawing.Point(55, 15)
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
        Me.rabPostal.Location = New System.Drawing.Point(3, 15)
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
        Me.txtNroCuotas.Location = New System.Drawing.Point(64, 23)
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
        Me.lblNroCuota.Location = New System.Drawing.Point(3, 27)
        Me.lblNroCuota.Name = "lblNroCuota"
        Me.lblNroCuota.Size = New System.Drawing.Size(60, 13)
        Me.lblNroCuota.TabIndex = 24
        Me.lblNroCuota.Text = "Nro Cuotas"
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
        Me.lblRegistrosSeleccionados.Visible = False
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
        Me.txtRegistrosSeleccionados.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(299, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Pendiente"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(183, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Prom."
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Seleccion"
        Me.Label3.Visible = False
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
        Me.txtPromedio.Visible = False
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
        Me.txtSeleccionado.Visible = False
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
        Me.txtPendiente.Visible = False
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
        Me.chbTodos.Visible = False
        '
        'dgvPeriodosAdeudados
        '
        Me.dgvPeriodosAdeudados.AllowUserToAddRows = False
        Me.dgvPeriodosAdeudados.AllowUserToDeleteRows = False
        Me.dgvPeriodosAdeudados.AllowUserToResizeRows = False
        Me.dgvPeriodosAdeudados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPeriodosAdeudados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdMulta, Me.ImporteMulta, Me.FechaHasta, Me.Contado, Me.Cuotas2, Me.Cuotas3, Me.Cuotas4, Me.Cuotas5, Me.Cuotas6})
        Me.dgvPeriodosAdeudados.Location = New System.Drawing.Point(9, 19)
        Me.dgvPeriodosAdeudados.Name = "dgvPeriodosAdeudados"
        Me.dgvPeriodosAdeudados.RowHeadersVisible = False
        Me.dgvPeriodosAdeudados.RowHeadersWidth = 10
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPeriodosAdeudados.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPeriodosAdeudados.RowTemplate.Height = 19
        Me.dgvPeriodosAdeudados.Size = New System.Drawing.Size(592, 131)
        Me.dgvPeriodosAdeudados.TabIndex = 0
        '
        'IdMulta
        '
        Me.IdMulta.DataPropertyName = "IdMulta"
        Me.IdMulta.HeaderText = "IdMulta"
        Me.IdMulta.Name = "IdMulta"
        Me.IdMulta.Visible = False
        '
        'ImporteMulta
        '
        Me.ImporteMulta.DataPropertyName = "ImporteMulta"
        Me.ImporteMulta.HeaderText = "ImporteMulta"
        Me.ImporteMulta.Name = "ImporteMulta"
        '
        'FechaHasta
        '
        Me.FechaHasta.DataPropertyName = "FechaHasta"
        Me.FechaHasta.HeaderText = "Fecha Hasta"
        Me.FechaHasta.Name = "FechaHasta"
        '
        'Contado
        '
        Me.Contado.DataPropertyName = "Contado"
        Me.Contado.HeaderText = "Contado"
        Me.Contado.Name = "Contado"
        '
        'Cuotas2
        '
        Me.Cuotas2.DataPropertyName = "Cuotas2"
        Me.Cuotas2.HeaderText = "Cuotas2"
        Me.Cuotas2.Name = "Cuotas2"
        '
        'Cuotas3
        '
        Me.Cuotas3.DataPropertyName = "Cuotas3"
        Me.Cuotas3.HeaderText = "Cuotas3"
        Me.Cuotas3.Name = "Cuotas3"
        '
        'Cuotas4
        '
        Me.Cuotas4.DataPropertyName = "Cuotas4"
        Me.Cuotas4.HeaderText = "Cuotas4"
        Me.Cuotas4.Name = "Cuotas4"
        '
        'Cuotas5
        '
        Me.Cuotas5.DataPropertyName = "Cuotas5"
        Me.Cuotas5.HeaderText = "Cuotas5"
        Me.Cuotas5.Name = "Cuotas5"
        '
        'Cuotas6
        '
        Me.Cuotas6.DataPropertyName = "Cuotas6"
        Me.Cuotas6.HeaderText = "Cuotas6"
        Me.Cuotas6.Name = "Cuotas6"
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
        Me.rabDiaFijo.Location = New System.Drawing.Point(50, 15)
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
        Me.grpCalculo.Enabled = False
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
        Me.rabUnidad.Location = New System.Drawing.Point(54, 15)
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
        Me.lblCantPeriodos.Visible = False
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
        Me.txtCantPeriodos.Visible = False
        '
        'grbDatosTitular
        '
        Me.grbDatosTitular.Controls.Add(Me.txtLocalidad)
        Me.grbDatosTitular.Controls.Add(Me.TextBox15)
        Me.grbDatosTitular.Controls.Add(Me.Label16)
        Me.grbDatosTitular.Controls.Add(Me.txtCalleNro)
        Me.grbDatosTitular.Controls.Add(Me.Label9)
        Me.grbDatosTitular.Controls.Add(Me.TextBox7)
        Me.grbDatosTitular.Controls.Add(Me.lblLocalidad)
        Me.grbDatosTitular.Controls.Add(Me.txtDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.lblDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.txtInfractor)
        Me.grbDatosTitular.Controls.Add(Me.lblTitular)
        Me.grbDatosTitular.Location = New System.Drawing.Point(6, 7)
        Me.grbDatosTitular.Name = "grbDatosTitular"
        Me.grbDatosTitular.Size = New System.Drawing.Size(603, 60)
        Me.grbDatosTitular.TabIndex = 33
        Me.grbDatosTitular.TabStop = False
        Me.grbDatosTitular.Text = "Datos del Infractor"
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
        Me.txtLocalidad.LabelAsoc = Nothing
        Me.txtLocalidad.Location = New System.Drawing.Point(393, 37)
        Me.txtLocalidad.MaxLength = 50
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.Size = New System.Drawing.Size(202, 20)
        Me.txtLocalidad.TabIndex = 24
        '
        'TextBox15
        '
        Me.TextBox15.BindearPropiedadControl = "Text"
        Me.TextBox15.BindearPropiedadEntidad = "Monoblock"
        Me.TextBox15.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox15.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox15.Formato = ""
        Me.TextBox15.IsDecimal = False
        Me.TextBox15.IsNumber = False
        Me.TextBox15.IsPK = False
        Me.TextBox15.IsRequired = False
        Me.TextBox15.Key = ""
        Me.TextBox15.LabelAsoc = Me.Label16
        Me.TextBox15.Location = New System.Drawing.Point(703, 74)
        Me.TextBox15.MaxLength = 50
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(30, 20)
        Me.TextBox15.TabIndex = 22
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(645, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Monoblock"
        '
        'txtCalleNro
        '
        Me.txtCalleNro.BindearPropiedadControl = "Text"
        Me.txtCalleNro.BindearPropiedadEntidad = "CalleNro"
        Me.txtCalleNro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCalleNro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCalleNro.Formato = ""
        Me.txtCalleNro.IsDecimal = False
        Me.txtCalleNro.IsNumber = False
        Me.txtCalleNro.IsPK = False
        Me.txtCalleNro.IsRequired = False
        Me.txtCalleNro.Key = ""
        Me.txtCalleNro.LabelAsoc = Me.Label9
        Me.txtCalleNro.Location = New System.Drawing.Point(268, 37)
        Me.txtCalleNro.MaxLength = 50
        Me.txtCalleNro.Name = "txtCalleNro"
        Me.txtCalleNro.Size = New System.Drawing.Size(51, 20)
        Me.txtCalleNro.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(239, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Nro."
        '
        'TextBox7
        '
        Me.TextBox7.BindearPropiedadControl = "Text"
        Me.TextBox7.BindearPropiedadEntidad = "Torre"
        Me.TextBox7.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox7.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Formato = ""
        Me.TextBox7.IsDecimal = False
        Me.TextBox7.IsNumber = False
        Me.TextBox7.IsPK = False
        Me.TextBox7.IsRequired = False
        Me.TextBox7.Key = ""
        Me.TextBox7.LabelAsoc = Nothing
        Me.TextBox7.Location = New System.Drawing.Point(611, 74)
        Me.TextBox7.MaxLength = 50
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(30, 20)
        Me.TextBox7.TabIndex = 14
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Location = New System.Drawing.Point(341, 41)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalidad.TabIndex = 7
        Me.lblLocalidad.Text = "Localidad"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.BindearPropiedadControl = "Text"
        Me.txtDomicilio.BindearPropiedadEntidad = "Calle"
        Me.txtDomicilio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDomicilio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDomicilio.Formato = ""
        Me.txtDomicilio.IsDecimal = False
        Me.txtDomicilio.IsNumber = False
        Me.txtDomicilio.IsPK = False
        Me.txtDomicilio.IsRequired = False
        Me.txtDomicilio.Key = ""
        Me.txtDomicilio.LabelAsoc = Me.lblDomicilio
        Me.txtDomicilio.Location = New System.Drawing.Point(63, 37)
        Me.txtDomicilio.MaxLength = 50
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(165, 20)
        Me.txtDomicilio.TabIndex = 2
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(6, 41)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Size = New System.Drawing.Size(49, 13)
        Me.lblDomicilio.TabIndex = 4
        Me.lblDomicilio.Text = "Domicilio"
        '
        'txtInfractor
        '
        Me.txtInfractor.BindearPropiedadControl = "Text"
        Me.txtInfractor.BindearPropiedadEntidad = "Infractor"
        Me.txtInfractor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfractor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtInfractor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtInfractor.Formato = ""
        Me.txtInfractor.IsDecimal = False
        Me.txtInfractor.IsNumber = False
        Me.txtInfractor.IsPK = False
        Me.txtInfractor.IsRequired = False
        Me.txtInfractor.Key = ""
        Me.txtInfractor.LabelAsoc = Me.lblTitular
        Me.txtInfractor.Location = New System.Drawing.Point(63, 15)
        Me.txtInfractor.MaxLength = 50
        Me.txtInfractor.Name = "txtInfractor"
        Me.txtInfractor.Size = New System.Drawing.Size(308, 20)
        Me.txtInfractor.TabIndex = 0
        '
        'lblTitular
        '
        Me.lblTitular.AutoSize = True
        Me.lblTitular.Location = New System.Drawing.Point(6, 19)
        Me.lblTitular.Name = "lblTitular"
        Me.lblTitular.Size = New System.Drawing.Size(46, 13)
        Me.lblTitular.TabIndex = 0
        Me.lblTitular.Text = "Infractor"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNombreOrigen)
        Me.GroupBox1.Controls.Add(Me.txtConstancia)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtDominio)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtActa)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtOrigen)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(604, 64)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Infraccion"
        '
        'txtNombreOrigen
        '
        Me.txtNombreOrigen.BindearPropiedadControl = ""
        Me.txtNombreOrigen.BindearPropiedadEntidad = ""
        Me.txtNombreOrigen.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreOrigen.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreOrigen.Formato = ""
        Me.txtNombreOrigen.IsDecimal = False
        Me.txtNombreOrigen.IsNumber = False
        Me.txtNombreOrigen.IsPK = False
        Me.txtNombreOrigen.IsRequired = False
        Me.txtNombreOrigen.Key = ""
        Me.txtNombreOrigen.LabelAsoc = Me.Label1
        Me.txtNombreOrigen.Location = New System.Drawing.Point(104, 13)
        Me.txtNombreOrigen.MaxLength = 50
        Me.txtNombreOrigen.Name = "txtNombreOrigen"
        Me.txtNombreOrigen.ReadOnly = True
        Me.txtNombreOrigen.Size = New System.Drawing.Size(109, 20)
        Me.txtNombreOrigen.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nro. Acta"
        '
        'txtConstancia
        '
        Me.txtConstancia.BindearPropiedadControl = "Text"
        Me.txtConstancia.BindearPropiedadEntidad = "Rebeldia"
        Me.txtConstancia.ForeColorFocus = System.Drawing.Color.Red
        Me.txtConstancia.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtConstancia.Formato = ""
        Me.txtConstancia.IsDecimal = False
        Me.txtConstancia.IsNumber = False
        Me.txtConstancia.IsPK = False
        Me.txtConstancia.IsRequired = False
        Me.txtConstancia.Key = ""
        Me.txtConstancia.LabelAsoc = Me.Label17
        Me.txtConstancia.Location = New System.Drawing.Point(202, 40)
        Me.txtConstancia.MaxLength = 50
        Me.txtConstancia.Name = "txtConstancia"
        Me.txtConstancia.Size = New System.Drawing.Size(64, 20)
        Me.txtConstancia.TabIndex = 63
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(136, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Constancia"
        '
        'txtDominio
        '
        Me.txtDominio.BindearPropiedadControl = "Text"
        Me.txtDominio.BindearPropiedadEntidad = "Dominio"
        Me.txtDominio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDominio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDominio.Formato = ""
        Me.txtDominio.IsDecimal = False
        Me.txtDominio.IsNumber = False
        Me.txtDominio.IsPK = False
        Me.txtDominio.IsRequired = False
        Me.txtDominio.Key = ""
        Me.txtDominio.LabelAsoc = Me.Label6
        Me.txtDominio.Location = New System.Drawing.Point(467, 12)
        Me.txtDominio.MaxLength = 50
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Size = New System.Drawing.Size(129, 20)
        Me.txtDominio.TabIndex = 53
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(416, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Dominio"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = "Value"
        Me.dtpFechaDesde.BindearPropiedadEntidad = "FechaEmision"
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = False
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(312, 12)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 52
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(219, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Fecha Infracción"
        '
        'txtActa
        '
        Me.txtActa.BindearPropiedadControl = "Text"
        Me.txtActa.BindearPropiedadEntidad = "NumeroActa"
        Me.txtActa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtActa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtActa.Formato = ""
        Me.txtActa.IsDecimal = False
        Me.txtActa.IsNumber = False
        Me.txtActa.IsPK = False
        Me.txtActa.IsRequired = False
        Me.txtActa.Key = ""
        Me.txtActa.LabelAsoc = Me.Label1
        Me.txtActa.Location = New System.Drawing.Point(64, 39)
        Me.txtActa.MaxLength = 50
        Me.txtActa.Name = "txtActa"
        Me.txtActa.Size = New System.Drawing.Size(64, 20)
        Me.txtActa.TabIndex = 2
        '
        'txtOrigen
        '
        Me.txtOrigen.BindearPropiedadControl = "Text"
        Me.txtOrigen.BindearPropiedadEntidad = "IdOrigen"
        Me.txtOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigen.ForeColorFocus = System.Drawing.Color.Red
        Me.txtOrigen.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtOrigen.Formato = ""
        Me.txtOrigen.IsDecimal = False
        Me.txtOrigen.IsNumber = False
        Me.txtOrigen.IsPK = False
        Me.txtOrigen.IsRequired = False
        Me.txtOrigen.Key = ""
        Me.txtOrigen.LabelAsoc = Me.Label8
        Me.txtOrigen.Location = New System.Drawing.Point(64, 13)
        Me.txtOrigen.MaxLength = 50
        Me.txtOrigen.Name = "txtOrigen"
        Me.txtOrigen.Size = New System.Drawing.Size(34, 20)
        Me.txtOrigen.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Origen"
        '
        'AcuerdosDePagosMultasDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 587)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbDatosTitular)
        Me.Controls.Add(Me.lblCantPeriodos)
        Me.Controls.Add(Me.txtCantPeriodos)
        Me.Controls.Add(Me.grbPromesaDePago)
        Me.Controls.Add(Me.grbConfiguracion)
        Me.Controls.Add(Me.grbPlanDePago)
        Me.Name = "AcuerdosDePagosMultasDetalle"
        Me.Text = "Acuerdo de Pago de Multa"
        Me.Controls.SetChildIndex(Me.grbPlanDePago, 0)
        Me.Controls.SetChildIndex(Me.grbConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.grbPromesaDePago, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.txtCantPeriodos, 0)
        Me.Controls.SetChildIndex(Me.lblCantPeriodos, 0)
        Me.Controls.SetChildIndex(Me.grbDatosTitular, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.grbPromesaDePago.ResumeLayout(False)
        CType(Me.ugvPromesaDePago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTipoDePromesa.ResumeLayout(False)
        Me.grbTipoDePromesa.PerformLayout()
        Me.grbPlanDePago.ResumeLayout(False)
        Me.grbPlanDePago.PerformLayout()
        CType(Me.dgvPeriodosAdeudados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVencimiento.ResumeLayout(False)
        Me.grpVencimiento.PerformLayout()
        Me.grbConfiguracion.ResumeLayout(False)
        Me.grbConfiguracion.PerformLayout()
        Me.grpCalculo.ResumeLayout(False)
        Me.grpCalculo.PerformLayout()
        Me.grbDatosTitular.ResumeLayout(False)
        Me.grbDatosTitular.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents grbDatosTitular As System.Windows.Forms.GroupBox
    Friend WithEvents txtLocalidad As Brivitia.Controles.TextBox
    Friend WithEvents TextBox15 As Brivitia.Controles.TextBox
    Friend WithEvents Label16 As Brivitia.Controles.Label
    Friend WithEvents txtCalleNro As Brivitia.Controles.TextBox
    Friend WithEvents Label9 As Brivitia.Controles.Label
    Friend WithEvents TextBox7 As Brivitia.Controles.TextBox
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
    Friend WithEvents txtDomicilio As Brivitia.Controles.TextBox
    Friend WithEvents lblDomicilio As Brivitia.Controles.Label
    Friend WithEvents txtInfractor As Brivitia.Controles.TextBox
    Friend WithEvents lblTitular As Brivitia.Controles.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNombreOrigen As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtConstancia As Brivitia.Controles.TextBox
    Friend WithEvents Label17 As Brivitia.Controles.Label
    Friend WithEvents txtDominio As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label7 As Brivitia.Controles.Label
    Friend WithEvents txtActa As Brivitia.Controles.TextBox
    Friend WithEvents txtOrigen As Brivitia.Controles.TextBox
    Friend WithEvents Label8 As Brivitia.Controles.Label
    Friend WithEvents IdMulta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteMulta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaHasta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuotas2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuotas3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuotas4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuotas5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuotas6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
