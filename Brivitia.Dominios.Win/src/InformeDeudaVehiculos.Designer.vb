Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeDeudaVehiculos
    Inherits Brivitia.Win.BaseForm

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculo")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Titular")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MarcaVehiculo")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnioVehiculo")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadPeriodos")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Deuda")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DeudaPeriodo")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeDeudaVehiculos))
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.stsPie = New System.Windows.Forms.StatusStrip
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.txtLetraHasta = New System.Windows.Forms.TextBox
        Me.txtPeriodoHasta = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnBuscar2 = New Brivitia.Controles.Button
        Me.txtLetra = New System.Windows.Forms.TextBox
        Me.txtPeriodo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chbLocalidades = New System.Windows.Forms.CheckBox
        Me.cmbFiltrosPeriodos = New Brivitia.Controles.ComboBox
        Me.lblPeriodo = New System.Windows.Forms.Label
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox
        Me.lblTipoDeVehiculo = New System.Windows.Forms.Label
        Me.cmbDeuda = New Brivitia.Controles.ComboBox
        Me.lblDeuda = New System.Windows.Forms.Label
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox
        Me.chbHasta = New System.Windows.Forms.CheckBox
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tstBarra.SuspendLayout()
        Me.stsPie.SuspendLayout()
        Me.grbPendientes.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(981, 29)
        Me.tstBarra.TabIndex = 15
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = My.Resources.Resources.printer
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir el informe"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 540)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(981, 22)
        Me.stsPie.TabIndex = 17
        Me.stsPie.Text = "StatusStrip1"
        '
        'tssPie
        '
        Me.tssPie.Name = "tssPie"
        Me.tssPie.Size = New System.Drawing.Size(0, 17)
        Me.tssPie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssTotal
        '
        Me.tssTotal.Name = "tssTotal"
        Me.tssTotal.Size = New System.Drawing.Size(0, 17)
        Me.tssTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.txtLetraHasta)
        Me.grbPendientes.Controls.Add(Me.txtPeriodoHasta)
        Me.grbPendientes.Controls.Add(Me.Label3)
        Me.grbPendientes.Controls.Add(Me.btnBuscar2)
        Me.grbPendientes.Controls.Add(Me.txtLetra)
        Me.grbPendientes.Controls.Add(Me.txtPeriodo)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.chbLocalidades)
        Me.grbPendientes.Controls.Add(Me.cmbFiltrosPeriodos)
        Me.grbPendientes.Controls.Add(Me.lblPeriodo)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.cmbDeuda)
        Me.grbPendientes.Controls.Add(Me.lblDeuda)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.chbHasta)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(972, 66)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'txtLetraHasta
        '
        Me.txtLetraHasta.Enabled = False
        Me.txtLetraHasta.Location = New System.Drawing.Point(836, 35)
        Me.txtLetraHasta.Name = "txtLetraHasta"
        Me.txtLetraHasta.Size = New System.Drawing.Size(25, 20)
        Me.txtLetraHasta.TabIndex = 33
        '
        'txtPeriodoHasta
        '
        Me.txtPeriodoHasta.Enabled = False
        Me.txtPeriodoHasta.Location = New System.Drawing.Point(782, 35)
        Me.txtPeriodoHasta.Name = "txtPeriodoHasta"
        Me.txtPeriodoHasta.Size = New System.Drawing.Size(43, 20)
        Me.txtPeriodoHasta.TabIndex = 32
        Me.txtPeriodoHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(826, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "-"
        '
        'btnBuscar2
        '
        Me.btnBuscar2.Image = My.Resources.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(866, 16)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 31
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
        '
        'txtLetra
        '
        Me.txtLetra.Location = New System.Drawing.Point(690, 35)
        Me.txtLetra.Name = "txtLetra"
        Me.txtLetra.Size = New System.Drawing.Size(25, 20)
        Me.txtLetra.TabIndex = 29
        '
        'txtPeriodo
        '
        Me.txtPeriodo.Location = New System.Drawing.Point(636, 35)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Size = New System.Drawing.Size(43, 20)
        Me.txtPeriodo.TabIndex = 28
        Me.txtPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(680, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "-"
        '
        'chbLocalidades
        '
        Me.chbLocalidades.AutoSize = True
        Me.chbLocalidades.Checked = True
        Me.chbLocalidades.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbLocalidades.Location = New System.Drawing.Point(15, 15)
        Me.chbLocalidades.Name = "chbLocalidades"
        Me.chbLocalidades.Size = New System.Drawing.Size(83, 17)
        Me.chbLocalidades.TabIndex = 27
        Me.chbLocalidades.Text = "Localidades"
        Me.chbLocalidades.UseVisualStyleBackColor = True
        '
        'cmbFiltrosPeriodos
        '
        Me.cmbFiltrosPeriodos.BindearPropiedadControl = Nothing
        Me.cmbFiltrosPeriodos.BindearPropiedadEntidad = Nothing
        Me.cmbFiltrosPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltrosPeriodos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbFiltrosPeriodos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbFiltrosPeriodos.FormattingEnabled = True
        Me.cmbFiltrosPeriodos.IsPK = False
        Me.cmbFiltrosPeriodos.IsRequired = False
        Me.cmbFiltrosPeriodos.Key = Nothing
        Me.cmbFiltrosPeriodos.LabelAsoc = Nothing
        Me.cmbFiltrosPeriodos.Location = New System.Drawing.Point(582, 34)
        Me.cmbFiltrosPeriodos.Name = "cmbFiltrosPeriodos"
        Me.cmbFiltrosPeriodos.Size = New System.Drawing.Size(44, 21)
        Me.cmbFiltrosPeriodos.TabIndex = 26
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodo.Location = New System.Drawing.Point(532, 38)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(49, 13)
        Me.lblPeriodo.TabIndex = 25
        Me.lblPeriodo.Text = "Periodo :"
        '
        'cmbTipoDeVehiculo
        '
        Me.cmbTipoDeVehiculo.BindearPropiedadControl = Nothing
        Me.cmbTipoDeVehiculo.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDeVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDeVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDeVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDeVehiculo.FormattingEnabled = True
        Me.cmbTipoDeVehiculo.IsPK = False
        Me.cmbTipoDeVehiculo.IsRequired = False
        Me.cmbTipoDeVehiculo.Key = Nothing
        Me.cmbTipoDeVehiculo.LabelAsoc = Nothing
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(367, 34)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 2
        '
        'lblTipoDeVehiculo
        '
        Me.lblTipoDeVehiculo.AutoSize = True
        Me.lblTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDeVehiculo.Location = New System.Drawing.Point(364, 16)
        Me.lblTipoDeVehiculo.Name = "lblTipoDeVehiculo"
        Me.lblTipoDeVehiculo.Size = New System.Drawing.Size(93, 13)
        Me.lblTipoDeVehiculo.TabIndex = 18
        Me.lblTipoDeVehiculo.Text = "Tipo de Vehiculo :"
        '
        'cmbDeuda
        '
        Me.cmbDeuda.BindearPropiedadControl = Nothing
        Me.cmbDeuda.BindearPropiedadEntidad = Nothing
        Me.cmbDeuda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeuda.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbDeuda.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbDeuda.FormattingEnabled = True
        Me.cmbDeuda.IsPK = False
        Me.cmbDeuda.IsRequired = False
        Me.cmbDeuda.Key = Nothing
        Me.cmbDeuda.LabelAsoc = Nothing
        Me.cmbDeuda.Location = New System.Drawing.Point(197, 34)
        Me.cmbDeuda.Name = "cmbDeuda"
        Me.cmbDeuda.Size = New System.Drawing.Size(159, 21)
        Me.cmbDeuda.TabIndex = 1
        '
        'lblDeuda
        '
        Me.lblDeuda.AutoSize = True
        Me.lblDeuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeuda.Location = New System.Drawing.Point(194, 16)
        Me.lblDeuda.Name = "lblDeuda"
        Me.lblDeuda.Size = New System.Drawing.Size(45, 13)
        Me.lblDeuda.TabIndex = 12
        Me.lblDeuda.Text = "Deuda :"
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = True
        Me.cmbLocalidades.IsPK = False
        Me.cmbLocalidades.IsRequired = False
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(15, 34)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(174, 21)
        Me.cmbLocalidades.TabIndex = 0
        '
        'chbHasta
        '
        Me.chbHasta.AutoSize = True
        Me.chbHasta.Location = New System.Drawing.Point(730, 37)
        Me.chbHasta.Name = "chbHasta"
        Me.chbHasta.Size = New System.Drawing.Size(54, 17)
        Me.chbHasta.TabIndex = 35
        Me.chbHasta.TabStop = False
        Me.chbHasta.Text = "Hasta"
        Me.chbHasta.UseVisualStyleBackColor = True
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridColumn2.Header.Caption = "Localidad"
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Width = 150
        UltraGridColumn3.Header.Caption = "Patente"
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.Width = 73
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Width = 219
        UltraGridColumn5.Header.Caption = "Vehiculo"
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridColumn5.Width = 231
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance11
        UltraGridColumn6.Header.Caption = "Modelo"
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridColumn6.Width = 65
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance13
        UltraGridColumn17.Header.Caption = "Periodos"
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn17.Width = 70
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance14
        UltraGridColumn18.Format = "N2"
        UltraGridColumn18.Header.VisiblePosition = 6
        UltraGridColumn18.Width = 100
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance16
        UltraGridColumn20.Format = "N2"
        UltraGridColumn20.Header.Caption = "Deuda Período"
        UltraGridColumn20.Header.VisiblePosition = 7
        UltraGridColumn20.Hidden = True
        UltraGridColumn20.Width = 100
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn17, UltraGridColumn18, UltraGridColumn20})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Location = New System.Drawing.Point(4, 105)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(971, 432)
        Me.ugDetalle.TabIndex = 18
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'InformeDeudaVehiculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 562)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeDeudaVehiculos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Deuda de Vehiculos"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsPie.ResumeLayout(False)
        Me.stsPie.PerformLayout()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tssPie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Public WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbDeuda As Brivitia.Controles.ComboBox
    Friend WithEvents lblDeuda As System.Windows.Forms.Label
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDeVehiculo As System.Windows.Forms.Label
    Friend WithEvents cmbFiltrosPeriodos As Brivitia.Controles.ComboBox
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents chbLocalidades As System.Windows.Forms.CheckBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtLetra As System.Windows.Forms.TextBox
    Friend WithEvents txtPeriodo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button
    Friend WithEvents txtLetraHasta As System.Windows.Forms.TextBox
    Friend WithEvents txtPeriodoHasta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbHasta As System.Windows.Forms.CheckBox
End Class
End Namespace
