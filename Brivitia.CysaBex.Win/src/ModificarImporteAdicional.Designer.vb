<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModificarImporteAdicional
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModificarImporteAdicional))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCama")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAdicionalLiquidacion")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAdicionalLiquidacion")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monto")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UsuarioEmbarcacion")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModificaImporte")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ModificaCantidad")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cantidad")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Check", 0)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.ugvCamas = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.grpAdicionales = New System.Windows.Forms.GroupBox()
        Me.txtMonto = New Brivitia.Controles.TextBox()
        Me.lblAdicional = New Brivitia.Controles.Label()
        Me.bscIdAdicional = New Brivitia.Controles.Buscador()
        Me.lblCodigoAdicional = New Brivitia.Controles.Label()
        Me.bscNombreAdicional = New Brivitia.Controles.Buscador()
        Me.lblNombreAdicional = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.btnActualizaImporte = New Brivitia.Controles.Button()
        Me.btnModificarValor = New Brivitia.Controles.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tstBarra.SuspendLayout()
        CType(Me.ugvCamas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAdicionales.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator2, Me.tsbGrabar, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(792, 29)
        Me.tstBarra.TabIndex = 0
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Image = CType(resources.GetObject("tsbGrabar.Image"), System.Drawing.Image)
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(68, 26)
        Me.tsbGrabar.Text = "&Grabar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ugvCamas
        '
        Me.ugvCamas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugvCamas.DisplayLayout.Appearance = Appearance1
        Me.ugvCamas.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.Caption = "Cama"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 82
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 74
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.Caption = "Cliente"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Width = 239
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.Header.Caption = "Adicional"
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Width = 175
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance6
        UltraGridColumn7.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.VisiblePosition = 8
        UltraGridColumn7.MaskInput = "{double:9.2}"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Width = 87
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.Header.VisiblePosition = 9
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.Header.VisiblePosition = 10
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 11
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.Width = 110
        UltraGridColumn11.Format = "N2"
        UltraGridColumn11.Header.VisiblePosition = 7
        UltraGridColumn11.Width = 70
        UltraGridColumn12.DataType = GetType(Boolean)
        UltraGridColumn12.Header.Caption = ""
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(58, 0)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Width = 36
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        UltraGridBand1.Override.HeaderCheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.WhenUsingCheckEditor
        UltraGridBand1.SummaryFooterCaption = "Suma"
        Me.ugvCamas.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugvCamas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvCamas.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvCamas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugvCamas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugvCamas.DisplayLayout.GroupByBox.Hidden = True
        Me.ugvCamas.DisplayLayout.GroupByBox.Prompt = "Arrastre una columna aquí para agrupar."
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvCamas.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugvCamas.DisplayLayout.MaxColScrollRegions = 1
        Me.ugvCamas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugvCamas.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugvCamas.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.ugvCamas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugvCamas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.ugvCamas.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugvCamas.DisplayLayout.Override.CellAppearance = Appearance9
        Me.ugvCamas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugvCamas.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvCamas.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.ugvCamas.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.ugvCamas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugvCamas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ugvCamas.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ugvCamas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugvCamas.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugvCamas.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugvCamas.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugvCamas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.ugvCamas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugvCamas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugvCamas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugvCamas.Location = New System.Drawing.Point(12, 124)
        Me.ugvCamas.Name = "ugvCamas"
        Me.ugvCamas.Size = New System.Drawing.Size(765, 327)
        Me.ugvCamas.TabIndex = 2
        Me.ugvCamas.Text = "Camas - Adicional"
        '
        'grpAdicionales
        '
        Me.grpAdicionales.Controls.Add(Me.txtMonto)
        Me.grpAdicionales.Controls.Add(Me.lblAdicional)
        Me.grpAdicionales.Controls.Add(Me.bscIdAdicional)
        Me.grpAdicionales.Controls.Add(Me.lblCodigoAdicional)
        Me.grpAdicionales.Controls.Add(Me.bscNombreAdicional)
        Me.grpAdicionales.Controls.Add(Me.Label1)
        Me.grpAdicionales.Controls.Add(Me.lblNombreAdicional)
        Me.grpAdicionales.Controls.Add(Me.btnActualizaImporte)
        Me.grpAdicionales.Controls.Add(Me.btnModificarValor)
        Me.grpAdicionales.Location = New System.Drawing.Point(12, 41)
        Me.grpAdicionales.Name = "grpAdicionales"
        Me.grpAdicionales.Size = New System.Drawing.Size(765, 77)
        Me.grpAdicionales.TabIndex = 1
        Me.grpAdicionales.TabStop = False
        Me.grpAdicionales.Text = "Seleccion de conceptos"
        '
        'txtMonto
        '
        Me.txtMonto.BindearPropiedadControl = "Text"
        Me.txtMonto.BindearPropiedadEntidad = "Monto"
        Me.txtMonto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMonto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMonto.Formato = "#,##0.00"
        Me.txtMonto.IsDecimal = True
        Me.txtMonto.IsNumber = True
        Me.txtMonto.IsPK = False
        Me.txtMonto.IsRequired = True
        Me.txtMonto.Key = ""
        Me.txtMonto.LabelAsoc = Nothing
        Me.txtMonto.Location = New System.Drawing.Point(386, 39)
        Me.txtMonto.MaxLength = 60
        Me.txtMonto.Name = "txtMonto"
        Me.txtMonto.ReadOnly = True
        Me.txtMonto.Size = New System.Drawing.Size(87, 20)
        Me.txtMonto.TabIndex = 8
        Me.txtMonto.TabStop = False
        Me.txtMonto.Text = "0.00"
        Me.txtMonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAdicional
        '
        Me.lblAdicional.AutoSize = True
        Me.lblAdicional.Location = New System.Drawing.Point(6, 42)
        Me.lblAdicional.Name = "lblAdicional"
        Me.lblAdicional.Size = New System.Drawing.Size(50, 13)
        Me.lblAdicional.TabIndex = 6
        Me.lblAdicional.Text = "Adicional"
        '
        'bscIdAdicional
        '
        Me.bscIdAdicional.AyudaAncho = 608
        Me.bscIdAdicional.BindearPropiedadControl = Nothing
        Me.bscIdAdicional.BindearPropiedadEntidad = Nothing
        Me.bscIdAdicional.ColumnasAlineacion = Nothing
        Me.bscIdAdicional.ColumnasAncho = Nothing
        Me.bscIdAdicional.ColumnasFormato = Nothing
        Me.bscIdAdicional.ColumnasOcultas = Nothing
        Me.bscIdAdicional.ColumnasTitulos = Nothing
        Me.bscIdAdicional.Datos = Nothing
        Me.bscIdAdicional.FilaDevuelta = Nothing
        Me.bscIdAdicional.ForeColorFocus = System.Drawing.Color.Red
        Me.bscIdAdicional.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscIdAdicional.IsDecimal = False
        Me.bscIdAdicional.IsNumber = True
        Me.bscIdAdicional.IsPK = False
        Me.bscIdAdicional.IsRequired = False
        Me.bscIdAdicional.Key = ""
        Me.bscIdAdicional.LabelAsoc = Me.lblCodigoAdicional
        Me.bscIdAdicional.Location = New System.Drawing.Point(62, 39)
        Me.bscIdAdicional.MaxLengh = "32767"
        Me.bscIdAdicional.Name = "bscIdAdicional"
        Me.bscIdAdicional.Permitido = True
        Me.bscIdAdicional.Selecciono = False
        Me.bscIdAdicional.Size = New System.Drawing.Size(98, 23)
        Me.bscIdAdicional.TabIndex = 0
        Me.bscIdAdicional.Titulo = Nothing
        '
        'lblCodigoAdicional
        '
        Me.lblCodigoAdicional.AutoSize = True
        Me.lblCodigoAdicional.Location = New System.Drawing.Point(67, 24)
        Me.lblCodigoAdicional.Name = "lblCodigoAdicional"
        Me.lblCodigoAdicional.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoAdicional.TabIndex = 4
        Me.lblCodigoAdicional.Text = "Codigo"
        '
        'bscNombreAdicional
        '
        Me.bscNombreAdicional.AutoSize = True
        Me.bscNombreAdicional.AyudaAncho = 608
        Me.bscNombreAdicional.BindearPropiedadControl = Nothing
        Me.bscNombreAdicional.BindearPropiedadEntidad = Nothing
        Me.bscNombreAdicional.ColumnasAlineacion = Nothing
        Me.bscNombreAdicional.ColumnasAncho = Nothing
        Me.bscNombreAdicional.ColumnasFormato = Nothing
        Me.bscNombreAdicional.ColumnasOcultas = Nothing
        Me.bscNombreAdicional.ColumnasTitulos = Nothing
        Me.bscNombreAdicional.Datos = Nothing
        Me.bscNombreAdicional.FilaDevuelta = Nothing
        Me.bscNombreAdicional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscNombreAdicional.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreAdicional.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreAdicional.IsDecimal = False
        Me.bscNombreAdicional.IsNumber = False
        Me.bscNombreAdicional.IsPK = False
        Me.bscNombreAdicional.IsRequired = False
        Me.bscNombreAdicional.Key = ""
        Me.bscNombreAdicional.LabelAsoc = Me.lblNombreAdicional
        Me.bscNombreAdicional.Location = New System.Drawing.Point(162, 39)
        Me.bscNombreAdicional.Margin = New System.Windows.Forms.Padding(4)
        Me.bscNombreAdicional.MaxLengh = "32767"
        Me.bscNombreAdicional.Name = "bscNombreAdicional"
        Me.bscNombreAdicional.Permitido = True
        Me.bscNombreAdicional.Selecciono = False
        Me.bscNombreAdicional.Size = New System.Drawing.Size(217, 23)
        Me.bscNombreAdicional.TabIndex = 1
        Me.bscNombreAdicional.Titulo = Nothing
        '
        'lblNombreAdicional
        '
        Me.lblNombreAdicional.AutoSize = True
        Me.lblNombreAdicional.Location = New System.Drawing.Point(159, 24)
        Me.lblNombreAdicional.Name = "lblNombreAdicional"
        Me.lblNombreAdicional.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreAdicional.TabIndex = 5
        Me.lblNombreAdicional.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(383, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Monto"
        '
        'btnActualizaImporte
        '
        Me.btnActualizaImporte.Enabled = False
        Me.btnActualizaImporte.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.money2
        Me.btnActualizaImporte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActualizaImporte.Location = New System.Drawing.Point(630, 22)
        Me.btnActualizaImporte.Name = "btnActualizaImporte"
        Me.btnActualizaImporte.Size = New System.Drawing.Size(129, 40)
        Me.btnActualizaImporte.TabIndex = 3
        Me.btnActualizaImporte.TabStop = False
        Me.btnActualizaImporte.Text = "Aplicar monto del adicional"
        Me.btnActualizaImporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnActualizaImporte, "Toma el monto del adicional y se lo aplica a todas las lineas seleccionadas")
        Me.btnActualizaImporte.UseVisualStyleBackColor = True
        '
        'btnModificarValor
        '
        Me.btnModificarValor.Enabled = False
        Me.btnModificarValor.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.view
        Me.btnModificarValor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificarValor.Location = New System.Drawing.Point(493, 22)
        Me.btnModificarValor.Name = "btnModificarValor"
        Me.btnModificarValor.Size = New System.Drawing.Size(131, 40)
        Me.btnModificarValor.TabIndex = 2
        Me.btnModificarValor.Text = "Consultar"
        Me.btnModificarValor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnModificarValor.UseVisualStyleBackColor = True
        '
        'ModificarImporteAdicional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 463)
        Me.Controls.Add(Me.ugvCamas)
        Me.Controls.Add(Me.grpAdicionales)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "ModificarImporteAdicional"
        Me.Text = "Modificar Importe de Adicional"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugvCamas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAdicionales.ResumeLayout(False)
        Me.grpAdicionales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugvCamas As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpAdicionales As System.Windows.Forms.GroupBox
    Friend WithEvents bscIdAdicional As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoAdicional As Brivitia.Controles.Label
    Friend WithEvents bscNombreAdicional As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreAdicional As Brivitia.Controles.Label
    Friend WithEvents btnModificarValor As Brivitia.Controles.Button
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents lblAdicional As Brivitia.Controles.Label
    Friend WithEvents btnActualizaImporte As Brivitia.Controles.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtMonto As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
End Class
