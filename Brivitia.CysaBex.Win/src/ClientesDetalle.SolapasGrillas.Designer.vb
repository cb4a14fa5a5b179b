Partial Class ClientesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientesDetalle))
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        lblTipoTimonel.Name = "lblTipoTimonel"
        lblTipoTimonel.Size = New System.Drawing.Size(28, 13)
        lblTipoTimonel.TabIndex = 1
        lblTipoTimonel.Text = "Tipo"
        '
        'chbTimonel
        '
        Me.chbTimonel.AutoSize = True
        Me.chbTimonel.BindearPropiedadControl = ""
        Me.chbTimonel.BindearPropiedadEntidad = ""
        Me.chbTimonel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTimonel.IsPK = False
        Me.chbTimonel.IsRequired = False
        Me.chbTimonel.Key = Nothing
        Me.chbTimonel.LabelAsoc = Nothing
        Me.chbTimonel.Location = New System.Drawing.Point(13, 63)
        Me.chbTimonel.Name = "chbTimonel"
        Me.chbTimonel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbTimonel.Size = New System.Drawing.Size(63, 17)
        Me.chbTimonel.TabIndex = 0
        Me.chbTimonel.Text = "Timonel"
        Me.chbTimonel.UseVisualStyleBackColor = True
        '
        'txtNotificacion
        '
        Me.txtNotificacion.BindearPropiedadControl = "Text"
        Me.txtNotificacion.BindearPropiedadEntidad = "Notificacion"
        Me.txtNotificacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNotificacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNotificacion.Formato = ""
        Me.txtNotificacion.IsDecimal = False
        Me.txtNotificacion.IsNumber = False
        Me.txtNotificacion.IsPK = False
        Me.txtNotificacion.IsRequired = False
        Me.txtNotificacion.Key = ""
        Me.txtNotificacion.LabelAsoc = Me.lblNotificacion
        Me.txtNotificacion.Location = New System.Drawing.Point(89, 232)
        Me.txtNotificacion.MaxLength = 200
        Me.txtNotificacion.Multiline = True
        Me.txtNotificacion.Name = "txtNotificacion"
        Me.txtNotificacion.Size = New System.Drawing.Size(407, 61)
        Me.txtNotificacion.TabIndex = 8
        '
        'lblNotificacion
        '
        Me.lblNotificacion.AutoSize = True
        Me.lblNotificacion.LabelAsoc = Nothing
        Me.lblNotificacion.Location = New System.Drawing.Point(17, 234)
        Me.lblNotificacion.Name = "lblNotificacion"
        Me.lblNotificacion.Size = New System.Drawing.Size(63, 13)
        Me.lblNotificacion.TabIndex = 7
        Me.lblNotificacion.Text = "Notificación"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(89, 144)
        Me.txtObservacion.MaxLength = 1000
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(407, 61)
        Me.txtObservacion.TabIndex = 6
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(17, 146)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 5
        Me.lblObservacion.Text = "Observación"
        '
        'tbpFoto
        '
        Me.tbpFoto.BackColor = System.Drawing.SystemColors.Control
        Me.tbpFoto.Controls.Add(Me.ToolStrip2)
        Me.tbpFoto.Controls.Add(Me.Panel1)
        Me.tbpFoto.Controls.Add(Me.pcbFoto)
        Me.tbpFoto.Controls.Add(Me.btnLimpiarImagen)
        Me.tbpFoto.Controls.Add(Me.btnBuscarImagen)
        Me.tbpFoto.Location = New System.Drawing.Point(4, 22)
        Me.tbpFoto.Name = "tbpFoto"
        Me.tbpFoto.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpFoto.Size = New System.Drawing.Size(617, 408)
        Me.tbpFoto.TabIndex = 6
        Me.tbpFoto.Text = "Foto"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbImprimirCredencial})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 38)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(611, 31)
        Me.ToolStrip2.TabIndex = 10
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbImprimirCredencial
        '
        Me.tsbImprimirCredencial.Image = My.Resources.Resources.id_card
        Me.tsbImprimirCredencial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimirCredencial.Name = "tsbImprimirCredencial"
        Me.tsbImprimirCredencial.Size = New System.Drawing.Size(140, 28)
        Me.tsbImprimirCredencial.Text = "Imprimir Credencial"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpFechaVtoCredencial)
        Me.Panel1.Controls.Add(Me.chbFechaVtoCredencial)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(611, 35)
        Me.Panel1.TabIndex = 11
        '
        'dtpFechaVtoCredencial
        '
        Me.dtpFechaVtoCredencial.BindearPropiedadControl = "Value"
        Me.dtpFechaVtoCredencial.BindearPropiedadEntidad = "FechaVtoCredencial"
        Me.dtpFechaVtoCredencial.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoCredencial.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoCredencial.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoCredencial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoCredencial.IsPK = False
        Me.dtpFechaVtoCredencial.IsRequired = False
        Me.dtpFechaVtoCredencial.Key = ""
        Me.dtpFechaVtoCredencial.LabelAsoc = Me.chbFechaVtoCredencial
        Me.dtpFechaVtoCredencial.Location = New System.Drawing.Point(203, 7)
        Me.dtpFechaVtoCredencial.Name = "dtpFechaVtoCredencial"
        Me.dtpFechaVtoCredencial.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVtoCredencial.TabIndex = 5
        '
        'chbFechaVtoCredencial
        '
        Me.chbFechaVtoCredencial.AutoSize = True
        Me.chbFechaVtoCredencial.BindearPropiedadControl = ""
        Me.chbFechaVtoCredencial.BindearPropiedadEntidad = ""
        Me.chbFechaVtoCredencial.ForeColorFocus = System.Drawing.Color.Red
        Me.chbFechaVtoCredencial.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbFechaVtoCredencial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbFechaVtoCredencial.IsPK = False
        Me.chbFechaVtoCredencial.IsRequired = False
        Me.chbFechaVtoCredencial.Key = Nothing
        Me.chbFechaVtoCredencial.LabelAsoc = Nothing
        Me.chbFechaVtoCredencial.Location = New System.Drawing.Point(12, 9)
        Me.chbFechaVtoCredencial.Name = "chbFechaVtoCredencial"
        Me.chbFechaVtoCredencial.Size = New System.Drawing.Size(185, 17)
        Me.chbFechaVtoCredencial.TabIndex = 4
        Me.chbFechaVtoCredencial.Text = "Fecha de Vencimiento Credencial"
        Me.chbFechaVtoCredencial.UseVisualStyleBackColor = True
        '
        'pcbFoto
        '
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(153, 78)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(237, 175)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 9
        Me.pcbFoto.TabStop = False
        '
        'btnLimpiarImagen
        '
        Me.btnLimpiarImagen.Location = New System.Drawing.Point(15, 220)
        Me.btnLimpiarImagen.Name = "btnLimpiarImagen"
        Me.btnLimpiarImagen.Size = New System.Drawing.Size(111, 33)
        Me.btnLimpiarImagen.TabIndex = 8
        Me.btnLimpiarImagen.Text = "&Limpiar imagen"
        Me.btnLimpiarImagen.UseVisualStyleBackColor = True
        '
        'btnBuscarImagen
        '
        Me.btnBuscarImagen.Location = New System.Drawing.Point(15, 182)
        Me.btnBuscarImagen.Name = "btnBuscarImagen"
        Me.btnBuscarImagen.Size = New System.Drawing.Size(111, 33)
        Me.btnBuscarImagen.TabIndex = 7
        Me.btnBuscarImagen.Text = "&Buscar imagen"
        Me.btnBuscarImagen.UseVisualStyleBackColor = True
        '
        'tbpEmbarcacion
        '
        Me.tbpEmbarcacion.Controls.Add(Me.tspMenuEmbarcaciones)
        Me.tbpEmbarcacion.Controls.Add(Me.dgvEmbarcaciones)
        Me.tbpEmbarcacion.Location = New System.Drawing.Point(4, 22)
        Me.tbpEmbarcacion.Name = "tbpEmbarcacion"
        Me.tbpEmbarcacion.Size = New System.Drawing.Size(617, 408)
        Me.tbpEmbarcacion.TabIndex = 10
        Me.tbpEmbarcacion.Text = "Embarcaciones"
        Me.tbpEmbarcacion.UseVisualStyleBackColor = True
        '
        'tspMenuEmbarcaciones
        '
        Me.tspMenuEmbarcaciones.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuEmbarcaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarEmbarcacion, Me.tsbEliminarEmbarcacion})
        Me.tspMenuEmbarcaciones.Location = New System.Drawing.Point(0, 0)
        Me.tspMenuEmbarcaciones.Name = "tspMenuEmbarcaciones"
        Me.tspMenuEmbarcaciones.Size = New System.Drawing.Size(617, 31)
        Me.tspMenuEmbarcaciones.TabIndex = 0
        Me.tspMenuEmbarcaciones.Text = "ToolStrip2"
        '
        'tsbAgregarEmbarcacion
        '
        Me.tsbAgregarEmbarcacion.Image = My.Resources.Resources.add_24
        Me.tsbAgregarEmbarcacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarEmbarcacion.Name = "tsbAgregarEmbarcacion"
        Me.tsbAgregarEmbarcacion.Size = New System.Drawing.Size(149, 28)
        Me.tsbAgregarEmbarcacion.Text = "Agregar Embarcación"
        Me.tsbAgregarEmbarcacion.ToolTipText = "Agregar Embarcación"
        '
        'tsbEliminarEmbarcacion
        '
        Me.tsbEliminarEmbarcacion.Image = My.Resources.Resources.delete_24
        Me.tsbEliminarEmbarcacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarEmbarcacion.Name = "tsbEliminarEmbarcacion"
        Me.tsbEliminarEmbarcacion.Size = New System.Drawing.Size(150, 28)
        Me.tsbEliminarEmbarcacion.Text = "Eliminar Embarcación"
        Me.tsbEliminarEmbarcacion.ToolTipText = "Eliminar Embarcación"
        '
        'dgvEmbarcaciones
        '
        Me.dgvEmbarcaciones.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvEmbarcaciones.DisplayLayout.Appearance = Appearance37
        Me.dgvEmbarcaciones.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvEmbarcaciones.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvEmbarcaciones.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.dgvEmbarcaciones.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvEmbarcaciones.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvEmbarcaciones.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvEmbarcaciones.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.dgvEmbarcaciones.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvEmbarcaciones.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellAppearance = Appearance44
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvEmbarcaciones.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvEmbarcaciones.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvEmbarcaciones.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.dgvEmbarcaciones.DisplayLayout.Override.RowAppearance = Appearance47
        Me.dgvEmbarcaciones.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvEmbarcaciones.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvEmbarcaciones.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.dgvEmbarcaciones.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvEmbarcaciones.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvEmbarcaciones.Location = New System.Drawing.Point(3, 39)
        Me.dgvEmbarcaciones.Name = "dgvEmbarcaciones"
        Me.dgvEmbarcaciones.Size = New System.Drawing.Size(608, 285)
        Me.dgvEmbarcaciones.TabIndex = 1
        Me.dgvEmbarcaciones.Text = "Asociadas"
        '
        'tbpAccion
        '
        Me.tbpAccion.Controls.Add(Me.tspMenuAcciones)
        Me.tbpAccion.Controls.Add(Me.dgvAcciones)
        Me.tbpAccion.Location = New System.Drawing.Point(4, 22)
        Me.tbpAccion.Name = "tbpAccion"
        Me.tbpAccion.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAccion.Size = New System.Drawing.Size(617, 408)
        Me.tbpAccion.TabIndex = 11
        Me.tbpAccion.Text = "Acciones"
        Me.tbpAccion.UseVisualStyleBackColor = True
        '
        'tspMenuAcciones
        '
        Me.tspMenuAcciones.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuAcciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarAccion, Me.tsbEliminarAccion})
        Me.tspMenuAcciones.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuAcciones.Name = "tspMenuAcciones"
        Me.tspMenuAcciones.Size = New System.Drawing.Size(611, 31)
        Me.tspMenuAcciones.TabIndex = 3
        Me.tspMenuAcciones.Text = "ToolStrip2"
        '
        'tsbAgregarAccion
        '
        Me.tsbAgregarAccion.Image = My.Resources.Resources.add_24
        Me.tsbAgregarAccion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarAccion.Name = "tsbAgregarAccion"
        Me.tsbAgregarAccion.Size = New System.Drawing.Size(117, 28)
        Me.tsbAgregarAccion.Text = "Agregar Acción"
        Me.tsbAgregarAccion.ToolTipText = "Agregar Embarcación"
        '
        'tsbEliminarAccion
        '
        Me.tsbEliminarAccion.Image = My.Resources.Resources.delete_24
        Me.tsbEliminarAccion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarAccion.Name = "tsbEliminarAccion"
        Me.tsbEliminarAccion.Size = New System.Drawing.Size(118, 28)
        Me.tsbEliminarAccion.Text = "Eliminar Acción"
        Me.tsbEliminarAccion.ToolTipText = "Eliminar Embarcación"
        '
        'dgvAcciones
        '
        Me.dgvAcciones.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvAcciones.DisplayLayout.Appearance = Appearance49
        Me.dgvAcciones.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvAcciones.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvAcciones.DisplayLayout.GroupByBox.Appearance = Appearance50
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvAcciones.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
        Me.dgvAcciones.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvAcciones.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
        Me.dgvAcciones.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvAcciones.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAcciones.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvAcciones.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.dgvAcciones.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvAcciones.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvAcciones.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Me.dgvAcciones.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvAcciones.DisplayLayout.Override.CellAppearance = Appearance56
        Me.dgvAcciones.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvAcciones.DisplayLayout.Override.CellPadding = 0
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvAcciones.DisplayLayout.Override.GroupByRowAppearance = Appearance57
        Appearance58.TextHAlignAsString = "Left"
        Me.dgvAcciones.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.dgvAcciones.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvAcciones.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.dgvAcciones.DisplayLayout.Override.RowAppearance = Appearance59
        Me.dgvAcciones.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvAcciones.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvAcciones.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvAcciones.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvAcciones.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
        Me.dgvAcciones.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvAcciones.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvAcciones.Location = New System.Drawing.Point(6, 42)
        Me.dgvAcciones.Name = "dgvAcciones"
        Me.dgvAcciones.Size = New System.Drawing.Size(605, 279)
        Me.dgvAcciones.TabIndex = 2
        Me.dgvAcciones.Text = "Asociadas"
        '
        'tbpCama
        '
        Me.tbpCama.Controls.Add(Me.ToolStrip1)
        Me.tbpCama.Controls.Add(Me.dgvCamas)
        Me.tbpCama.Location = New System.Drawing.Point(4, 22)
        Me.tbpCama.Name = "tbpCama"
        Me.tbpCama.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCama.Size = New System.Drawing.Size(617, 408)
        Me.tbpCama.TabIndex = 13
        Me.tbpCama.Text = "Camas"
        Me.tbpCama.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarCama, Me.tsbEliminarCama})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(611, 31)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip2"
        '
        'tsbAgregarCama
        '
        Me.tsbAgregarCama.Image = My.Resources.Resources.add_24
        Me.tsbAgregarCama.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarCama.Name = "tsbAgregarCama"
        Me.tsbAgregarCama.Size = New System.Drawing.Size(111, 28)
        Me.tsbAgregarCama.Text = "Agregar Cama"
        Me.tsbAgregarCama.ToolTipText = "Agregar Embarcación"
        '
        'tsbEliminarCama
        '
        Me.tsbEliminarCama.Image = My.Resources.Resources.delete_24
        Me.tsbEliminarCama.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarCama.Name = "tsbEliminarCama"
        Me.tsbEliminarCama.Size = New System.Drawing.Size(112, 28)
        Me.tsbEliminarCama.Text = "Eliminar Cama"
        Me.tsbEliminarCama.ToolTipText = "Eliminar Embarcación"
        '
        'dgvCamas
        '
        Me.dgvCamas.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvCamas.DisplayLayout.Appearance = Appearance61
        Me.dgvCamas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvCamas.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvCamas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.dgvCamas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvCamas.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.dgvCamas.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvCamas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCamas.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvCamas.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.dgvCamas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvCamas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvCamas.DisplayLayout.Override.CellAppearance = Appearance68
        Me.dgvCamas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvCamas.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.dgvCamas.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.dgvCamas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvCamas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.dgvCamas.DisplayLayout.Override.RowAppearance = Appearance71
        Me.dgvCamas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvCamas.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvCamas.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvCamas.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvCamas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.dgvCamas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvCamas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvCamas.Location = New System.Drawing.Point(6, 44)
        Me.dgvCamas.Name = "dgvCamas"
        Me.dgvCamas.Size = New System.Drawing.Size(605, 279)
        Me.dgvCamas.TabIndex = 4
        Me.dgvCamas.Text = "Asociadas"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "row_add.ico")
        Me.ImageList1.Images.SetKeyName(1, "row_delete.ico")
        Me.ImageList1.Images.SetKeyName(2, "disk_blue.ico")
        Me.ImageList1.Images.SetKeyName(3, "document_find.ico")
        Me.ImageList1.Images.SetKeyName(4, "product2.ico")
        Me.ImageList1.Images.SetKeyName(5, "documents.ico")
        Me.ImageList1.Images.SetKeyName(6, "refresh.ico")
        Me.ImageList1.Images.SetKeyName(7, "money2.ico")
        '
        'grbClave
        '
        Me.grbClave.Controls.Add(Me.chbActivo)
        Me.grbClave.Controls.Add(Me.lblCodigoCliente)
        Me.grbClave.Controls.Add(Me.txtCodigoCliente)
        Me.grbClave.Controls.Add(Me.lblNombre)
        Me.grbClave.Controls.Add(Me.txtNombre)
        Me.grbClave.Location = New System.Drawing.Point(12, 5)
        Me.grbClave.Name = "grbClave"
        Me.grbClave.Size = New System.Drawing.Size(615, 50)
        Me.grbClave.TabIndex = 0
        Me.grbClave.TabStop = False
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.Checked = True
        Me.chbActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(506, 26)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 4
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.BindearPropiedadControl = "Text"
        Me.txtCodigoCliente.BindearPropiedadEntidad = "CodigoCliente"
        Me.txtCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoCliente.Formato = ""
        Me.txtCodigoCliente.IsDecimal = False
        Me.txtCodigoCliente.IsNumber = True
        Me.txtCodigoCliente.IsPK = False
        Me.txtCodigoCliente.IsRequired = True
        Me.txtCodigoCliente.Key = ""
        Me.txtCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.txtCodigoCliente.Location = New System.Drawing.Point(19, 26)
        Me.txtCodigoCliente.MaxLength = 12
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Size = New System.Drawing.Size(92, 20)
        Me.txtCodigoCliente.TabIndex = 0
        Me.txtCodigoCliente.Text = "0"
        Me.txtCodigoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "Archivos jpg|*.jpg|Archivos png|*.png"
        '
        'chbEsClienteGenerico
        '
        Me.chbEsClienteGenerico.AutoSize = True
        Me.chbEsClienteGenerico.BindearPropiedadControl = "Checked"
        Me.chbEsClienteGenerico.BindearPropiedadEntidad = "EsClienteGenerico"
        Me.chbEsClienteGenerico.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEsClienteGenerico.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEsClienteGenerico.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbEsClienteGenerico.IsPK = False
        Me.chbEsClienteGenerico.IsRequired = False
        Me.chbEsClienteGenerico.Key = Nothing
        Me.chbEsClienteGenerico.LabelAsoc = Nothing
        Me.chbEsClienteGenerico.Location = New System.Drawing.Point(16, 511)
        Me.chbEsClienteGenerico.Name = "chbEsClienteGenerico"
        Me.chbEsClienteGenerico.Size = New System.Drawing.Size(103, 17)
        Me.chbEsClienteGenerico.TabIndex = 2
        Me.chbEsClienteGenerico.Text = "Cliente Eventual"
        Me.chbEsClienteGenerico.UseVisualStyleBackColor = True
        '
        'chbRecibeNotificaciones
        '
        Me.chbRecibeNotificaciones.AutoSize = True
        Me.chbRecibeNotificaciones.BindearPropiedadControl = "Checked"
        Me.chbRecibeNotificaciones.BindearPropiedadEntidad = "RecibeNotificaciones"
        Me.chbRecibeNotificaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.chbRecibeNotificaciones.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbRecibeNotificaciones.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbRecibeNotificaciones.IsPK = False
        Me.chbRecibeNotificaciones.IsRequired = False
        Me.chbRecibeNotificaciones.Key = Nothing
        Me.chbRecibeNotificaciones.LabelAsoc = Nothing
        Me.chbRecibeNotificaciones.Location = New System.Drawing.Point(125, 511)
        Me.chbRecibeNotificaciones.Name = "chbRecibeNotificaciones"
        Me.chbRecibeNotificaciones.Size = New System.Drawing.Size(130, 17)
        Me.chbRecibeNotificaciones.TabIndex = 3
        Me.chbRecibeNotificaciones.Text = "Recibe Notificaciones"
        Me.chbRecibeNotificaciones.UseVisualStyleBackColor = True
        '
        'chbPublicarEnWeb
        '
        Me.chbPublicarEnWeb.AutoSize = True
        Me.chbPublicarEnWeb.BindearPropiedadControl = "Checked"
        Me.chbPublicarEnWeb.BindearPropiedadEntidad = "PublicarEnWeb"
        Me.chbPublicarEnWeb.Checked = True
        Me.chbPublicarEnWeb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbPublicarEnWeb.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPublicarEnWeb.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPublicarEnWeb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbPublicarEnWeb.IsPK = False
        Me.chbPublicarEnWeb.IsRequired = False
        Me.chbPublicarEnWeb.Key = Nothing
        Me.chbPublicarEnWeb.LabelAsoc = Nothing
        Me.chbPublicarEnWeb.Location = New System.Drawing.Point(261, 511)
        Me.chbPublicarEnWeb.Name = "chbPublicarEnWeb"
        Me.chbPublicarEnWeb.Size = New System.Drawing.Size(105, 17)
        Me.chbPublicarEnWeb.TabIndex = 4
        Me.chbPublicarEnWeb.Text = "Publicar en Web"
        Me.chbPublicarEnWeb.UseVisualStyleBackColor = True
        '
        'ClientesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(645, 544)
        Me.Controls.Add(Me.chbPublicarEnWeb)
        Me.Controls.Add(Me.chbRecibeNotificaciones)
        Me.Controls.Add(Me.chbEsClienteGenerico)
        Me.Controls.Add(Me.grbClave)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ClientesDetalle"
        Me.Text = "Cliente"
        Me.Controls.SetChildIndex(Me.tbcDetalle, 0)
        Me.Controls.SetChildIndex(Me.grbClave, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.chbEsClienteGenerico, 0)
        Me.Controls.SetChildIndex(Me.chbRecibeNotificaciones, 0)
        Me.Controls.SetChildIndex(Me.chbPublicarEnWeb, 0)
        Me.grbUbicacion.ResumeLayout(False)
        Me.grbUbicacion.PerformLayout()
        Me.grbDatosPersonales.ResumeLayout(False)
        Me.grbDatosPersonales.PerformLayout()
        Me.grbCuentaBancaria.ResumeLayout(False)
        Me.grbCuentaBancaria.PerformLayout()
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpDatos.ResumeLayout(False)
        Me.tbpDatos.PerformLayout()
        Me.grpContabilidad.ResumeLayout(False)
        Me.tbpTPFisica.ResumeLayout(False)
        Me.grbTPFisica.ResumeLayout(False)
        Me.grbTPFisica.PerformLayout()
        Me.grbConyuge.ResumeLayout(False)
        Me.grbConyuge.PerformLayout()
        Me.tbpTPJuridica.ResumeLayout(False)
        Me.grbTPJuridica.ResumeLayout(False)
        Me.grbTPJuridica.PerformLayout()
        Me.tbpUbicacion.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tbpImpuestos.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpbTiposDeExension.ResumeLayout(False)
        Me.gpbTiposDeExension.PerformLayout()
        Me.gpbActividades.ResumeLayout(False)
        Me.gpbActividades.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpOtros.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.grbOtros.ResumeLayout(False)
        Me.grbOtros.PerformLayout()
        Me.tbpFoto.ResumeLayout(False)
        Me.tbpFoto.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpEmbarcacion.ResumeLayout(False)
        Me.tbpEmbarcacion.PerformLayout()
        Me.tspMenuEmbarcaciones.ResumeLayout(False)
        Me.tspMenuEmbarcaciones.PerformLayout()
        CType(Me.dgvEmbarcaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpAccion.ResumeLayout(False)
        Me.tbpAccion.PerformLayout()
        Me.tspMenuAcciones.ResumeLayout(False)
        Me.tspMenuAcciones.PerformLayout()
        CType(Me.dgvAcciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpCama.ResumeLayout(False)
        Me.tbpCama.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvCamas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbClave.ResumeLayout(False)
        Me.grbClave.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
