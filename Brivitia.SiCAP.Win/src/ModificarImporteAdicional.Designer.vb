Namespace Brivitia.SiCAP.Win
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdInmueble", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Direccion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePropietario")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAdicional")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAdicional")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monto")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Check", 0)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.chbPersonalSeleccionarTodos = New Brivitia.Controles.CheckBox
        Me.ugvInmuebles = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.grpAdicionales = New System.Windows.Forms.GroupBox
        Me.chbActualizaImporte = New Brivitia.Controles.CheckBox
        Me.lblAdicional = New Brivitia.Controles.Label
        Me.bscIdAdicional = New Brivitia.Controles.Buscador
        Me.lblCodigoAdicional = New Brivitia.Controles.Label
        Me.bscNombreAdicional = New Brivitia.Controles.Buscador
        Me.lblNombreAdicional = New Brivitia.Controles.Label
        Me.btnModificarValor = New Brivitia.Controles.Button
        Me.tstBarra.SuspendLayout()
        CType(Me.ugvInmuebles, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tstBarra.TabIndex = 10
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
        'chbPersonalSeleccionarTodos
        '
        Me.chbPersonalSeleccionarTodos.AutoSize = True
        Me.chbPersonalSeleccionarTodos.BindearPropiedadControl = Nothing
        Me.chbPersonalSeleccionarTodos.BindearPropiedadEntidad = Nothing
        Me.chbPersonalSeleccionarTodos.Enabled = False
        Me.chbPersonalSeleccionarTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPersonalSeleccionarTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPersonalSeleccionarTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPersonalSeleccionarTodos.IsPK = False
        Me.chbPersonalSeleccionarTodos.IsRequired = False
        Me.chbPersonalSeleccionarTodos.Key = Nothing
        Me.chbPersonalSeleccionarTodos.LabelAsoc = Nothing
        Me.chbPersonalSeleccionarTodos.Location = New System.Drawing.Point(554, 22)
        Me.chbPersonalSeleccionarTodos.Name = "chbPersonalSeleccionarTodos"
        Me.chbPersonalSeleccionarTodos.Size = New System.Drawing.Size(109, 17)
        Me.chbPersonalSeleccionarTodos.TabIndex = 11
        Me.chbPersonalSeleccionarTodos.Text = "Seleccionar todos"
        Me.chbPersonalSeleccionarTodos.UseVisualStyleBackColor = True
        '
        'ugvInmuebles
        '
        Me.ugvInmuebles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugvInmuebles.DisplayLayout.Appearance = Appearance7
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.Caption = "Inmueble"
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(149, 0)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Width = 200
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.Caption = "Nombre Propietario"
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(156, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.Width = 250
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.Caption = "Adicional"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.Header.Caption = "Nombre Adicional"
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance6
        UltraGridColumn5.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn5.Format = "##,##0.00"
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.MaskInput = "{double:9.2}"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.DataType = GetType(Boolean)
        UltraGridColumn6.Header.Caption = ""
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(58, 0)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Width = 44
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn10, UltraGridColumn5, UltraGridColumn6})
        UltraGridBand1.SummaryFooterCaption = "Suma"
        Me.ugvInmuebles.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugvInmuebles.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvInmuebles.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvInmuebles.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1
        Me.ugvInmuebles.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugvInmuebles.DisplayLayout.GroupByBox.Hidden = True
        Me.ugvInmuebles.DisplayLayout.GroupByBox.Prompt = "Arrastre una columna aquí para agrupar."
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugvInmuebles.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.ugvInmuebles.DisplayLayout.MaxColScrollRegions = 1
        Me.ugvInmuebles.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugvInmuebles.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugvInmuebles.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ugvInmuebles.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugvInmuebles.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ugvInmuebles.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugvInmuebles.DisplayLayout.Override.CellAppearance = Appearance5
        Me.ugvInmuebles.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugvInmuebles.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ugvInmuebles.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.ugvInmuebles.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.ugvInmuebles.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugvInmuebles.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ugvInmuebles.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ugvInmuebles.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugvInmuebles.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugvInmuebles.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugvInmuebles.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugvInmuebles.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.ugvInmuebles.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugvInmuebles.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugvInmuebles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugvInmuebles.Location = New System.Drawing.Point(12, 124)
        Me.ugvInmuebles.Name = "ugvInmuebles"
        Me.ugvInmuebles.Size = New System.Drawing.Size(765, 290)
        Me.ugvInmuebles.TabIndex = 13
        Me.ugvInmuebles.Text = "Inmuebles - Adicional"
        '
        'grpAdicionales
        '
        Me.grpAdicionales.Controls.Add(Me.chbActualizaImporte)
        Me.grpAdicionales.Controls.Add(Me.lblAdicional)
        Me.grpAdicionales.Controls.Add(Me.bscIdAdicional)
        Me.grpAdicionales.Controls.Add(Me.lblCodigoAdicional)
        Me.grpAdicionales.Controls.Add(Me.chbPersonalSeleccionarTodos)
        Me.grpAdicionales.Controls.Add(Me.bscNombreAdicional)
        Me.grpAdicionales.Controls.Add(Me.lblNombreAdicional)
        Me.grpAdicionales.Controls.Add(Me.btnModificarValor)
        Me.grpAdicionales.Location = New System.Drawing.Point(12, 41)
        Me.grpAdicionales.Name = "grpAdicionales"
        Me.grpAdicionales.Size = New System.Drawing.Size(765, 77)
        Me.grpAdicionales.TabIndex = 12
        Me.grpAdicionales.TabStop = False
        Me.grpAdicionales.Text = "Seleccion de conceptos"
        '
        'chbActualizaImporte
        '
        Me.chbActualizaImporte.AutoSize = True
        Me.chbActualizaImporte.BindearPropiedadControl = Nothing
        Me.chbActualizaImporte.BindearPropiedadEntidad = Nothing
        Me.chbActualizaImporte.Enabled = False
        Me.chbActualizaImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbActualizaImporte.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActualizaImporte.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActualizaImporte.IsPK = False
        Me.chbActualizaImporte.IsRequired = False
        Me.chbActualizaImporte.Key = Nothing
        Me.chbActualizaImporte.LabelAsoc = Nothing
        Me.chbActualizaImporte.Location = New System.Drawing.Point(554, 45)
        Me.chbActualizaImporte.Name = "chbActualizaImporte"
        Me.chbActualizaImporte.Size = New System.Drawing.Size(152, 17)
        Me.chbActualizaImporte.TabIndex = 13
        Me.chbActualizaImporte.Text = "Actualizar importe adicional"
        Me.chbActualizaImporte.UseVisualStyleBackColor = True
        '
        'lblAdicional
        '
        Me.lblAdicional.AutoSize = True
        Me.lblAdicional.Location = New System.Drawing.Point(18, 42)
        Me.lblAdicional.Name = "lblAdicional"
        Me.lblAdicional.Size = New System.Drawing.Size(50, 13)
        Me.lblAdicional.TabIndex = 12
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
        Me.bscIdAdicional.Location = New System.Drawing.Point(85, 37)
        Me.bscIdAdicional.MaxLengh = "32767"
        Me.bscIdAdicional.Name = "bscIdAdicional"
        Me.bscIdAdicional.Permitido = True
        Me.bscIdAdicional.Selecciono = False
        Me.bscIdAdicional.Size = New System.Drawing.Size(98, 23)
        Me.bscIdAdicional.TabIndex = 2
        Me.bscIdAdicional.Titulo = Nothing
        '
        'lblCodigoAdicional
        '
        Me.lblCodigoAdicional.AutoSize = True
        Me.lblCodigoAdicional.Location = New System.Drawing.Point(90, 22)
        Me.lblCodigoAdicional.Name = "lblCodigoAdicional"
        Me.lblCodigoAdicional.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoAdicional.TabIndex = 0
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
        Me.bscNombreAdicional.Location = New System.Drawing.Point(185, 37)
        Me.bscNombreAdicional.Margin = New System.Windows.Forms.Padding(4)
        Me.bscNombreAdicional.MaxLengh = "32767"
        Me.bscNombreAdicional.Name = "bscNombreAdicional"
        Me.bscNombreAdicional.Permitido = True
        Me.bscNombreAdicional.Selecciono = False
        Me.bscNombreAdicional.Size = New System.Drawing.Size(217, 23)
        Me.bscNombreAdicional.TabIndex = 3
        Me.bscNombreAdicional.Titulo = Nothing
        '
        'lblNombreAdicional
        '
        Me.lblNombreAdicional.AutoSize = True
        Me.lblNombreAdicional.Location = New System.Drawing.Point(182, 22)
        Me.lblNombreAdicional.Name = "lblNombreAdicional"
        Me.lblNombreAdicional.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreAdicional.TabIndex = 2
        Me.lblNombreAdicional.Text = "Nombre"
        '
        'btnModificarValor
        '
        Me.btnModificarValor.Enabled = False
        Me.btnModificarValor.Image = CType(resources.GetObject("btnModificarValor.Image"), System.Drawing.Image)
        Me.btnModificarValor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificarValor.Location = New System.Drawing.Point(409, 22)
        Me.btnModificarValor.Name = "btnModificarValor"
        Me.btnModificarValor.Size = New System.Drawing.Size(118, 40)
        Me.btnModificarValor.TabIndex = 10
        Me.btnModificarValor.Text = "Modificar Valor"
        Me.btnModificarValor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnModificarValor.UseVisualStyleBackColor = True
        '
        'ModificarImporteAdicional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 463)
        Me.Controls.Add(Me.ugvInmuebles)
        Me.Controls.Add(Me.grpAdicionales)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "ModificarImporteAdicional"
        Me.Text = "Modificar Importe de Adicional"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugvInmuebles, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents chbPersonalSeleccionarTodos As Brivitia.Controles.CheckBox
    Friend WithEvents ugvInmuebles As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpAdicionales As System.Windows.Forms.GroupBox
    Friend WithEvents bscIdAdicional As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoAdicional As Brivitia.Controles.Label
    Friend WithEvents bscNombreAdicional As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreAdicional As Brivitia.Controles.Label
    Friend WithEvents btnModificarValor As Brivitia.Controles.Button
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents lblAdicional As Brivitia.Controles.Label
    Friend WithEvents chbActualizaImporte As Brivitia.Controles.CheckBox
End Class
End Namespace
