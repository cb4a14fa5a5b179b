<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposVencimientosEmbarcacionesDetalleAgregar
    Inherits Brivitia.CysaBex.Win.BaseForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TiposVencimientosEmbarcacionesDetalleAgregar))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoVencimientoEmbarcacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiaMes")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblQueHacer = New Brivitia.Controles.Label
        Me.txtAnio = New Brivitia.Controles.TextBox
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnVerificar = New System.Windows.Forms.Button
        Me.ugDias = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.pnlError = New System.Windows.Forms.Panel
        Me.lblWarningMerge = New Brivitia.Controles.Label
        Me.radMerge = New System.Windows.Forms.RadioButton
        Me.lblWarningEliminar = New Brivitia.Controles.Label
        Me.radEliminar = New System.Windows.Forms.RadioButton
        Me.lblExistenFechas = New Brivitia.Controles.Label
        Me.lblDias = New Brivitia.Controles.Label
        CType(Me.ugDias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlError.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblQueHacer
        '
        Me.lblQueHacer.LabelAsoc = Nothing
        Me.lblQueHacer.Location = New System.Drawing.Point(0, 45)
        Me.lblQueHacer.Name = "lblQueHacer"
        Me.lblQueHacer.Size = New System.Drawing.Size(200, 19)
        Me.lblQueHacer.TabIndex = 1
        Me.lblQueHacer.Text = "¿Qué desea hacer?"
        Me.lblQueHacer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtAnio
        '
        Me.txtAnio.BindearPropiedadControl = "Text"
        Me.txtAnio.BindearPropiedadEntidad = "IdTipoVencimientoEmbarcacion"
        Me.txtAnio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAnio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAnio.Formato = ""
        Me.txtAnio.IsDecimal = False
        Me.txtAnio.IsNumber = True
        Me.txtAnio.IsPK = True
        Me.txtAnio.IsRequired = True
        Me.txtAnio.Key = ""
        Me.txtAnio.LabelAsoc = Me.lblQueHacer
        Me.txtAnio.Location = New System.Drawing.Point(223, 27)
        Me.txtAnio.MaxLength = 4
        Me.txtAnio.Name = "txtAnio"
        Me.txtAnio.Size = New System.Drawing.Size(57, 20)
        Me.txtAnio.TabIndex = 1
        Me.txtAnio.Text = "0"
        Me.txtAnio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "check2.ico")
        Me.imageList1.Images.SetKeyName(1, "delete2.ico")
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(188, 245)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = My.Resources.Resources.close_b_321
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(281, 245)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnVerificar
        '
        Me.btnVerificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerificar.Image = My.Resources.Resources.note_view
        Me.btnVerificar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerificar.Location = New System.Drawing.Point(286, 19)
        Me.btnVerificar.Name = "btnVerificar"
        Me.btnVerificar.Size = New System.Drawing.Size(90, 35)
        Me.btnVerificar.TabIndex = 2
        Me.btnVerificar.Text = "&Verificar"
        Me.btnVerificar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerificar.UseVisualStyleBackColor = True
        '
        'ugDias
        '
        Me.ugDias.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDias.DisplayLayout.Appearance = Appearance1
        Me.ugDias.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.Format = "dd/MM/yyyy"
        UltraGridColumn2.Header.Caption = "Día"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 135
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.ugDias.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDias.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDias.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDias.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.ugDias.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDias.DisplayLayout.GroupByBox.Hidden = True
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDias.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.ugDias.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDias.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDias.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDias.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.ugDias.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDias.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDias.DisplayLayout.Override.CellAppearance = Appearance7
        Me.ugDias.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDias.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance12.TextHAlignAsString = "Left"
        Me.ugDias.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ugDias.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDias.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.ugDias.DisplayLayout.Override.RowAppearance = Appearance8
        Me.ugDias.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDias.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.ugDias.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDias.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDias.Location = New System.Drawing.Point(3, 3)
        Me.ugDias.Name = "ugDias"
        Me.ugDias.Size = New System.Drawing.Size(152, 171)
        Me.ugDias.TabIndex = 0
        Me.ugDias.Text = "Dias"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.ugDias, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlError, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 62)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(364, 177)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'pnlError
        '
        Me.pnlError.Controls.Add(Me.lblWarningMerge)
        Me.pnlError.Controls.Add(Me.radMerge)
        Me.pnlError.Controls.Add(Me.lblWarningEliminar)
        Me.pnlError.Controls.Add(Me.radEliminar)
        Me.pnlError.Controls.Add(Me.lblQueHacer)
        Me.pnlError.Controls.Add(Me.lblExistenFechas)
        Me.pnlError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlError.Location = New System.Drawing.Point(161, 3)
        Me.pnlError.Name = "pnlError"
        Me.pnlError.Size = New System.Drawing.Size(200, 171)
        Me.pnlError.TabIndex = 10
        Me.pnlError.Visible = False
        '
        'lblWarningMerge
        '
        Me.lblWarningMerge.ForeColor = System.Drawing.Color.Red
        Me.lblWarningMerge.LabelAsoc = Nothing
        Me.lblWarningMerge.Location = New System.Drawing.Point(0, 141)
        Me.lblWarningMerge.Name = "lblWarningMerge"
        Me.lblWarningMerge.Size = New System.Drawing.Size(200, 26)
        Me.lblWarningMerge.TabIndex = 5
        Me.lblWarningMerge.Text = "Se ignorarán las fechas que se dupliquen"
        Me.lblWarningMerge.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWarningMerge.Visible = False
        '
        'radMerge
        '
        Me.radMerge.Location = New System.Drawing.Point(0, 115)
        Me.radMerge.Name = "radMerge"
        Me.radMerge.Size = New System.Drawing.Size(200, 24)
        Me.radMerge.TabIndex = 4
        Me.radMerge.TabStop = True
        Me.radMerge.Text = "Agregar nuevas fechas"
        Me.radMerge.UseVisualStyleBackColor = True
        '
        'lblWarningEliminar
        '
        Me.lblWarningEliminar.ForeColor = System.Drawing.Color.Red
        Me.lblWarningEliminar.LabelAsoc = Nothing
        Me.lblWarningEliminar.Location = New System.Drawing.Point(0, 88)
        Me.lblWarningEliminar.Name = "lblWarningEliminar"
        Me.lblWarningEliminar.Size = New System.Drawing.Size(200, 29)
        Me.lblWarningEliminar.TabIndex = 3
        Me.lblWarningEliminar.Text = "Se perderan todos los pagos ya registrados"
        Me.lblWarningEliminar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWarningEliminar.Visible = False
        '
        'radEliminar
        '
        Me.radEliminar.Location = New System.Drawing.Point(0, 64)
        Me.radEliminar.Name = "radEliminar"
        Me.radEliminar.Size = New System.Drawing.Size(200, 24)
        Me.radEliminar.TabIndex = 2
        Me.radEliminar.TabStop = True
        Me.radEliminar.Text = "Eliminar fechas existentes"
        Me.radEliminar.UseVisualStyleBackColor = True
        '
        'lblExistenFechas
        '
        Me.lblExistenFechas.ForeColor = System.Drawing.Color.Red
        Me.lblExistenFechas.LabelAsoc = Nothing
        Me.lblExistenFechas.Location = New System.Drawing.Point(0, 0)
        Me.lblExistenFechas.Name = "lblExistenFechas"
        Me.lblExistenFechas.Size = New System.Drawing.Size(200, 45)
        Me.lblExistenFechas.TabIndex = 0
        Me.lblExistenFechas.Text = "El período seleccionado posee fechas ya cargadas"
        Me.lblExistenFechas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDias
        '
        Me.lblDias.AutoSize = True
        Me.lblDias.LabelAsoc = Nothing
        Me.lblDias.Location = New System.Drawing.Point(12, 30)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Size = New System.Drawing.Size(198, 13)
        Me.lblDias.TabIndex = 0
        Me.lblDias.Text = "Periodo donde desea agregar las fechas"
        Me.lblDias.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDias.Visible = False
        '
        'TiposVencimientosEmbarcacionesDetalleAgregar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 292)
        Me.Controls.Add(Me.lblDias)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnVerificar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.txtAnio)
        Me.Name = "TiposVencimientosEmbarcacionesDetalleAgregar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agregar Fechas a Periodo"
        CType(Me.ugDias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlError.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblQueHacer As Brivitia.Controles.Label
    Friend WithEvents txtAnio As Brivitia.Controles.TextBox
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Protected WithEvents btnVerificar As System.Windows.Forms.Button
    Friend WithEvents ugDias As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlError As System.Windows.Forms.Panel
    Friend WithEvents lblExistenFechas As Brivitia.Controles.Label
    Friend WithEvents lblWarningMerge As Brivitia.Controles.Label
    Friend WithEvents radMerge As System.Windows.Forms.RadioButton
    Friend WithEvents lblWarningEliminar As Brivitia.Controles.Label
    Friend WithEvents radEliminar As System.Windows.Forms.RadioButton
    Friend WithEvents lblDias As Brivitia.Controles.Label
End Class
