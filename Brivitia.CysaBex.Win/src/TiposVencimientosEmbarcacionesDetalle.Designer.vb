<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposVencimientosEmbarcacionesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoVencimientoEmbarcacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiaMes")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TiposVencimientosEmbarcacionesDetalle))
        Me.txtNombreTipoVencimientoEmbarcacion = New Brivitia.Controles.TextBox()
        Me.lblNombreTipoVencimientoEmbarcacion = New Brivitia.Controles.Label()
        Me.lblIdTipoVencimientoEmbarcacion = New Brivitia.Controles.Label()
        Me.txtIdTipoVencimientoEmbarcacion = New Brivitia.Controles.TextBox()
        Me.ugDias = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dtpDiaMes = New Brivitia.Controles.DateTimePicker()
        Me.lblDiaMes = New Brivitia.Controles.Label()
        Me.btnInsertar = New Brivitia.Controles.Button()
        Me.btnEliminar = New Brivitia.Controles.Button()
        Me.btnAgregar = New System.Windows.Forms.Button()
        CType(Me.ugDias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(220, 288)
        Me.btnAceptar.TabIndex = 9
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(313, 288)
        Me.btnCancelar.TabIndex = 10
        '
        'txtNombreTipoVencimientoEmbarcacion
        '
        Me.txtNombreTipoVencimientoEmbarcacion.BindearPropiedadControl = "Text"
        Me.txtNombreTipoVencimientoEmbarcacion.BindearPropiedadEntidad = "NombreTipoVencimientoEmbarcacion"
        Me.txtNombreTipoVencimientoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoVencimientoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoVencimientoEmbarcacion.Formato = ""
        Me.txtNombreTipoVencimientoEmbarcacion.IsDecimal = False
        Me.txtNombreTipoVencimientoEmbarcacion.IsNumber = False
        Me.txtNombreTipoVencimientoEmbarcacion.IsPK = False
        Me.txtNombreTipoVencimientoEmbarcacion.IsRequired = True
        Me.txtNombreTipoVencimientoEmbarcacion.Key = ""
        Me.txtNombreTipoVencimientoEmbarcacion.LabelAsoc = Me.lblNombreTipoVencimientoEmbarcacion
        Me.txtNombreTipoVencimientoEmbarcacion.Location = New System.Drawing.Point(104, 51)
        Me.txtNombreTipoVencimientoEmbarcacion.MaxLength = 20
        Me.txtNombreTipoVencimientoEmbarcacion.Name = "txtNombreTipoVencimientoEmbarcacion"
        Me.txtNombreTipoVencimientoEmbarcacion.Size = New System.Drawing.Size(178, 20)
        Me.txtNombreTipoVencimientoEmbarcacion.TabIndex = 3
        '
        'lblNombreTipoVencimientoEmbarcacion
        '
        Me.lblNombreTipoVencimientoEmbarcacion.AutoSize = True
        Me.lblNombreTipoVencimientoEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreTipoVencimientoEmbarcacion.Location = New System.Drawing.Point(54, 54)
        Me.lblNombreTipoVencimientoEmbarcacion.Name = "lblNombreTipoVencimientoEmbarcacion"
        Me.lblNombreTipoVencimientoEmbarcacion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreTipoVencimientoEmbarcacion.TabIndex = 2
        Me.lblNombreTipoVencimientoEmbarcacion.Text = "Nombre"
        '
        'lblIdTipoVencimientoEmbarcacion
        '
        Me.lblIdTipoVencimientoEmbarcacion.AutoSize = True
        Me.lblIdTipoVencimientoEmbarcacion.LabelAsoc = Nothing
        Me.lblIdTipoVencimientoEmbarcacion.Location = New System.Drawing.Point(54, 27)
        Me.lblIdTipoVencimientoEmbarcacion.Name = "lblIdTipoVencimientoEmbarcacion"
        Me.lblIdTipoVencimientoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblIdTipoVencimientoEmbarcacion.TabIndex = 0
        Me.lblIdTipoVencimientoEmbarcacion.Text = "Código"
        '
        'txtIdTipoVencimientoEmbarcacion
        '
        Me.txtIdTipoVencimientoEmbarcacion.BindearPropiedadControl = "Text"
        Me.txtIdTipoVencimientoEmbarcacion.BindearPropiedadEntidad = "IdTipoVencimientoEmbarcacion"
        Me.txtIdTipoVencimientoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTipoVencimientoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTipoVencimientoEmbarcacion.Formato = ""
        Me.txtIdTipoVencimientoEmbarcacion.IsDecimal = False
        Me.txtIdTipoVencimientoEmbarcacion.IsNumber = True
        Me.txtIdTipoVencimientoEmbarcacion.IsPK = True
        Me.txtIdTipoVencimientoEmbarcacion.IsRequired = True
        Me.txtIdTipoVencimientoEmbarcacion.Key = ""
        Me.txtIdTipoVencimientoEmbarcacion.LabelAsoc = Me.lblIdTipoVencimientoEmbarcacion
        Me.txtIdTipoVencimientoEmbarcacion.Location = New System.Drawing.Point(104, 24)
        Me.txtIdTipoVencimientoEmbarcacion.MaxLength = 1
        Me.txtIdTipoVencimientoEmbarcacion.Name = "txtIdTipoVencimientoEmbarcacion"
        Me.txtIdTipoVencimientoEmbarcacion.Size = New System.Drawing.Size(57, 20)
        Me.txtIdTipoVencimientoEmbarcacion.TabIndex = 1
        Me.txtIdTipoVencimientoEmbarcacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ugDias
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDias.DisplayLayout.Appearance = Appearance1
        Me.ugDias.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridColumn2.Format = "dd/MM"
        UltraGridColumn2.Header.Caption = "Día"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 135
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.ugDias.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDias.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDias.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.[Vertical]
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDias.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDias.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDias.DisplayLayout.GroupByBox.Hidden = True
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDias.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.ugDias.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDias.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDias.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDias.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.ugDias.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDias.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDias.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ugDias.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDias.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDias.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance10.TextHAlignAsString = "Left"
        Me.ugDias.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugDias.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDias.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.ugDias.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ugDias.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDias.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.ugDias.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDias.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDias.Location = New System.Drawing.Point(104, 122)
        Me.ugDias.Name = "ugDias"
        Me.ugDias.Size = New System.Drawing.Size(154, 145)
        Me.ugDias.TabIndex = 7
        Me.ugDias.Text = "Dias"
        '
        'dtpDiaMes
        '
        Me.dtpDiaMes.BindearPropiedadControl = ""
        Me.dtpDiaMes.BindearPropiedadEntidad = ""
        Me.dtpDiaMes.CustomFormat = "dd/MM"
        Me.dtpDiaMes.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDiaMes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDiaMes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDiaMes.IsPK = False
        Me.dtpDiaMes.IsRequired = False
        Me.dtpDiaMes.Key = ""
        Me.dtpDiaMes.LabelAsoc = Me.lblDiaMes
        Me.dtpDiaMes.Location = New System.Drawing.Point(169, 96)
        Me.dtpDiaMes.Name = "dtpDiaMes"
        Me.dtpDiaMes.ShowUpDown = True
        Me.dtpDiaMes.Size = New System.Drawing.Size(63, 20)
        Me.dtpDiaMes.TabIndex = 5
        '
        'lblDiaMes
        '
        Me.lblDiaMes.AutoSize = True
        Me.lblDiaMes.LabelAsoc = Nothing
        Me.lblDiaMes.Location = New System.Drawing.Point(132, 100)
        Me.lblDiaMes.Name = "lblDiaMes"
        Me.lblDiaMes.Size = New System.Drawing.Size(25, 13)
        Me.lblDiaMes.TabIndex = 4
        Me.lblDiaMes.Text = "Día"
        '
        'btnInsertar
        '
        Me.btnInsertar.Image = CType(resources.GetObject("btnInsertar.Image"), System.Drawing.Image)
        Me.btnInsertar.Location = New System.Drawing.Point(264, 90)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertar.TabIndex = 6
        Me.btnInsertar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertar.UseVisualStyleBackColor = True
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(264, 133)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminar.TabIndex = 8
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminar.UseVisualStyleBackColor = True
        '
        'btnAgregar
        '
        Me.btnAgregar.Image = My.Resources.Resources.date_time1
        Me.btnAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAgregar.Location = New System.Drawing.Point(43, 289)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(171, 34)
        Me.btnAgregar.TabIndex = 11
        Me.btnAgregar.Text = "Agregar Fechas a Periodo"
        Me.btnAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAgregar.UseVisualStyleBackColor = True
        '
        'TiposVencimientosEmbarcacionesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CierraAutomaticamente = True
        Me.ClientSize = New System.Drawing.Size(405, 324)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.btnInsertar)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.dtpDiaMes)
        Me.Controls.Add(Me.lblDiaMes)
        Me.Controls.Add(Me.ugDias)
        Me.Controls.Add(Me.txtNombreTipoVencimientoEmbarcacion)
        Me.Controls.Add(Me.lblNombreTipoVencimientoEmbarcacion)
        Me.Controls.Add(Me.lblIdTipoVencimientoEmbarcacion)
        Me.Controls.Add(Me.txtIdTipoVencimientoEmbarcacion)
        Me.Name = "TiposVencimientosEmbarcacionesDetalle"
        Me.Text = "Tipo Vencimiento de Embarcación"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtIdTipoVencimientoEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.lblIdTipoVencimientoEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.lblNombreTipoVencimientoEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoVencimientoEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.ugDias, 0)
        Me.Controls.SetChildIndex(Me.lblDiaMes, 0)
        Me.Controls.SetChildIndex(Me.dtpDiaMes, 0)
        Me.Controls.SetChildIndex(Me.btnEliminar, 0)
        Me.Controls.SetChildIndex(Me.btnInsertar, 0)
        Me.Controls.SetChildIndex(Me.btnAgregar, 0)
        CType(Me.ugDias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNombreTipoVencimientoEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreTipoVencimientoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblIdTipoVencimientoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents txtIdTipoVencimientoEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents ugDias As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dtpDiaMes As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDiaMes As Brivitia.Controles.Label
    Friend WithEvents btnInsertar As Brivitia.Controles.Button
    Friend WithEvents btnEliminar As Brivitia.Controles.Button
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
End Class
