<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbarcacionesClientes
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
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.grbSocio = New System.Windows.Forms.GroupBox()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.dgvAsociadas = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnQuitar = New Brivitia.Controles.Button()
        Me.bscNroDoc = New Brivitia.Controles.Buscador()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.lblTipo = New Brivitia.Controles.Label()
        Me.cmbTipo = New Brivitia.Controles.ComboBox()
        Me.btnAsociar = New Brivitia.Controles.Button()
        Me.pcbFotoCliente = New System.Windows.Forms.PictureBox()
        Me.bscNombreCliente = New Brivitia.Controles.Buscador()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.tstBarra.SuspendLayout()
        Me.grbSocio.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAsociadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcbFotoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator6, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(641, 29)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'grbSocio
        '
        Me.grbSocio.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.grbSocio.Controls.Add(Me.lblMatricula)
        Me.grbSocio.Controls.Add(Me.pcbFoto)
        Me.grbSocio.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbSocio.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.grbSocio.Controls.Add(Me.lblNombreEmbarcacion)
        Me.grbSocio.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbSocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.grbSocio.Location = New System.Drawing.Point(12, 33)
        Me.grbSocio.Name = "grbSocio"
        Me.grbSocio.Size = New System.Drawing.Size(610, 129)
        Me.grbSocio.TabIndex = 0
        Me.grbSocio.TabStop = False
        Me.grbSocio.Text = "Embarcación"
        '
        'bscMatriculaEmbarcacion
        '
        Me.bscMatriculaEmbarcacion.AyudaAncho = 608
        Me.bscMatriculaEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscMatriculaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAncho = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasFormato = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasOcultas = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasTitulos = Nothing
        Me.bscMatriculaEmbarcacion.Datos = Nothing
        Me.bscMatriculaEmbarcacion.FilaDevuelta = Nothing
        Me.bscMatriculaEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscMatriculaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscMatriculaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscMatriculaEmbarcacion.IsDecimal = False
        Me.bscMatriculaEmbarcacion.IsNumber = False
        Me.bscMatriculaEmbarcacion.IsPK = False
        Me.bscMatriculaEmbarcacion.IsRequired = False
        Me.bscMatriculaEmbarcacion.Key = ""
        Me.bscMatriculaEmbarcacion.LabelAsoc = Me.lblMatricula
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(13, 93)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(262, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 5
        Me.bscMatriculaEmbarcacion.Titulo = Nothing
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblMatricula.LabelAsoc = Nothing
        Me.lblMatricula.Location = New System.Drawing.Point(10, 72)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(65, 17)
        Me.lblMatricula.TabIndex = 4
        Me.lblMatricula.Text = "Matricula"
        '
        'pcbFoto
        '
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(426, 16)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(170, 107)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 10
        Me.pcbFoto.TabStop = False
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.AyudaAncho = 608
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscNombreEmbarcacion.ColumnasAncho = Nothing
        Me.bscNombreEmbarcacion.ColumnasFormato = Nothing
        Me.bscNombreEmbarcacion.ColumnasOcultas = Nothing
        Me.bscNombreEmbarcacion.ColumnasTitulos = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(148, 41)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreEmbarcacion.TabIndex = 3
        Me.bscNombreEmbarcacion.Titulo = Nothing
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(145, 21)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreEmbarcacion.TabIndex = 2
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.AyudaAncho = 608
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAncho = Nothing
        Me.bscCodigoEmbarcacion.ColumnasFormato = Nothing
        Me.bscCodigoEmbarcacion.ColumnasOcultas = Nothing
        Me.bscCodigoEmbarcacion.ColumnasTitulos = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(9, 41)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 1
        Me.bscCodigoEmbarcacion.Titulo = Nothing
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(6, 21)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoEmbarcacion.TabIndex = 0
        Me.lblCodigoEmbarcacion.Text = "Código"
        '
        'dgvAsociadas
        '
        Me.dgvAsociadas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvAsociadas.DisplayLayout.Appearance = Appearance61
        Me.dgvAsociadas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvAsociadas.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvAsociadas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.dgvAsociadas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvAsociadas.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.dgvAsociadas.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvAsociadas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAsociadas.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvAsociadas.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.dgvAsociadas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvAsociadas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.dgvAsociadas.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvAsociadas.DisplayLayout.Override.CellAppearance = Appearance68
        Me.dgvAsociadas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvAsociadas.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvAsociadas.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.dgvAsociadas.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.dgvAsociadas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvAsociadas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.dgvAsociadas.DisplayLayout.Override.RowAppearance = Appearance71
        Me.dgvAsociadas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvAsociadas.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvAsociadas.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvAsociadas.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvAsociadas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.dgvAsociadas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvAsociadas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvAsociadas.Location = New System.Drawing.Point(12, 427)
        Me.dgvAsociadas.Name = "dgvAsociadas"
        Me.dgvAsociadas.Size = New System.Drawing.Size(611, 171)
        Me.dgvAsociadas.TabIndex = 2
        Me.dgvAsociadas.Text = "Asociadas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtObservacion)
        Me.GroupBox1.Controls.Add(Me.lblObservacion)
        Me.GroupBox1.Controls.Add(Me.btnQuitar)
        Me.GroupBox1.Controls.Add(Me.bscNroDoc)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDoc)
        Me.GroupBox1.Controls.Add(Me.lblTipoDoc)
        Me.GroupBox1.Controls.Add(Me.lblNroDoc)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.lblDireccion)
        Me.GroupBox1.Controls.Add(Me.lblTipo)
        Me.GroupBox1.Controls.Add(Me.cmbTipo)
        Me.GroupBox1.Controls.Add(Me.btnAsociar)
        Me.GroupBox1.Controls.Add(Me.pcbFotoCliente)
        Me.GroupBox1.Controls.Add(Me.bscNombreCliente)
        Me.GroupBox1.Controls.Add(Me.bscCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.lblNombreCliente)
        Me.GroupBox1.Controls.Add(Me.lblCodigoCliente)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 259)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cliente"
        '
        'btnQuitar
        '
        Me.btnQuitar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnQuitar.Image = My.Resources.Resources.delete_24
        Me.btnQuitar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuitar.Location = New System.Drawing.Point(476, 210)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(120, 35)
        Me.btnQuitar.TabIndex = 13
        Me.btnQuitar.Text = "Quitar..."
        Me.btnQuitar.UseVisualStyleBackColor = True
        '
        'bscNroDoc
        '
        Me.bscNroDoc.AyudaAncho = 608
        Me.bscNroDoc.BindearPropiedadControl = Nothing
        Me.bscNroDoc.BindearPropiedadEntidad = Nothing
        Me.bscNroDoc.ColumnasAlineacion = Nothing
        Me.bscNroDoc.ColumnasAncho = Nothing
        Me.bscNroDoc.ColumnasFormato = Nothing
        Me.bscNroDoc.ColumnasOcultas = Nothing
        Me.bscNroDoc.ColumnasTitulos = Nothing
        Me.bscNroDoc.Datos = Nothing
        Me.bscNroDoc.FilaDevuelta = Nothing
        Me.bscNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDoc.IsDecimal = False
        Me.bscNroDoc.IsNumber = False
        Me.bscNroDoc.IsPK = False
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Me.lblNroDoc
        Me.bscNroDoc.Location = New System.Drawing.Point(99, 87)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(133, 23)
        Me.bscNroDoc.TabIndex = 7
        Me.bscNroDoc.Titulo = Nothing
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.LabelAsoc = Nothing
        Me.lblNroDoc.Location = New System.Drawing.Point(96, 69)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(97, 15)
        Me.lblNroDoc.TabIndex = 6
        Me.lblNroDoc.Text = "Nro. Documento"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = ""
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDoc.Location = New System.Drawing.Point(9, 87)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(73, 23)
        Me.cmbTipoDoc.TabIndex = 5
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.LabelAsoc = Nothing
        Me.lblTipoDoc.Location = New System.Drawing.Point(5, 69)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Size = New System.Drawing.Size(59, 15)
        Me.lblTipoDoc.TabIndex = 4
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = ""
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = False
        Me.txtDireccion.IsNumber = False
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = False
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(9, 138)
        Me.txtDireccion.MaxLength = 100
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(411, 21)
        Me.txtDireccion.TabIndex = 9
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.LabelAsoc = Nothing
        Me.lblDireccion.Location = New System.Drawing.Point(6, 120)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(59, 15)
        Me.lblDireccion.TabIndex = 8
        Me.lblDireccion.Text = "Direccion"
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTipo.LabelAsoc = Nothing
        Me.lblTipo.Location = New System.Drawing.Point(10, 162)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 10
        Me.lblTipo.Text = "Tipo"
        '
        'cmbTipo
        '
        Me.cmbTipo.BindearPropiedadControl = Nothing
        Me.cmbTipo.BindearPropiedadEntidad = Nothing
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.IsPK = False
        Me.cmbTipo.IsRequired = False
        Me.cmbTipo.Key = Nothing
        Me.cmbTipo.LabelAsoc = Me.lblTipo
        Me.cmbTipo.Location = New System.Drawing.Point(13, 180)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 23)
        Me.cmbTipo.TabIndex = 11
        '
        'btnAsociar
        '
        Me.btnAsociar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAsociar.Image = My.Resources.Resources.add_24
        Me.btnAsociar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAsociar.Location = New System.Drawing.Point(476, 173)
        Me.btnAsociar.Name = "btnAsociar"
        Me.btnAsociar.Size = New System.Drawing.Size(120, 35)
        Me.btnAsociar.TabIndex = 12
        Me.btnAsociar.Text = "Asociar..."
        Me.btnAsociar.UseVisualStyleBackColor = True
        '
        'pcbFotoCliente
        '
        Me.pcbFotoCliente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoCliente.Location = New System.Drawing.Point(426, 20)
        Me.pcbFotoCliente.Name = "pcbFotoCliente"
        Me.pcbFotoCliente.Size = New System.Drawing.Size(170, 134)
        Me.pcbFotoCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoCliente.TabIndex = 11
        Me.pcbFotoCliente.TabStop = False
        '
        'bscNombreCliente
        '
        Me.bscNombreCliente.AyudaAncho = 608
        Me.bscNombreCliente.BindearPropiedadControl = Nothing
        Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
        Me.bscNombreCliente.ColumnasAlineacion = Nothing
        Me.bscNombreCliente.ColumnasAncho = Nothing
        Me.bscNombreCliente.ColumnasFormato = Nothing
        Me.bscNombreCliente.ColumnasOcultas = Nothing
        Me.bscNombreCliente.ColumnasTitulos = Nothing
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
        Me.bscNombreCliente.Location = New System.Drawing.Point(148, 41)
        Me.bscNombreCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreCliente.MaxLengh = "32767"
        Me.bscNombreCliente.Name = "bscNombreCliente"
        Me.bscNombreCliente.Permitido = True
        Me.bscNombreCliente.Selecciono = False
        Me.bscNombreCliente.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreCliente.TabIndex = 3
        Me.bscNombreCliente.Titulo = Nothing
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(145, 21)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreCliente.TabIndex = 2
        Me.lblNombreCliente.Text = "Nombre"
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.AyudaAncho = 608
        Me.bscCodigoCliente.BindearPropiedadControl = Nothing
        Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
        Me.bscCodigoCliente.ColumnasAlineacion = Nothing
        Me.bscCodigoCliente.ColumnasAncho = Nothing
        Me.bscCodigoCliente.ColumnasFormato = Nothing
        Me.bscCodigoCliente.ColumnasOcultas = Nothing
        Me.bscCodigoCliente.ColumnasTitulos = Nothing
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
        Me.bscCodigoCliente.Location = New System.Drawing.Point(9, 41)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoCliente.TabIndex = 1
        Me.bscCodigoCliente.Titulo = Nothing
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(6, 21)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoCliente.TabIndex = 0
        Me.lblCodigoCliente.Text = "Código"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 605)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(641, 22)
        Me.stsStado.TabIndex = 14
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(562, 17)
        Me.tssInfo.Spring = True
        '
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 16)
        Me.tspBarra.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarra.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = ""
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(13, 224)
        Me.txtObservacion.MaxLength = 100
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(407, 21)
        Me.txtObservacion.TabIndex = 29
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(10, 206)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(75, 15)
        Me.lblObservacion.TabIndex = 28
        Me.lblObservacion.Text = "Observación"
        '
        'EmbarcacionesClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 627)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvAsociadas)
        Me.Controls.Add(Me.grbSocio)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "EmbarcacionesClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asociar Clientes a Embarcaciones"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbSocio.ResumeLayout(False)
        Me.grbSocio.PerformLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAsociadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcbFotoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbSocio As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents dgvAsociadas As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bscMatriculaEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombreCliente As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents lblCodigoCliente As Brivitia.Controles.Label
    Friend WithEvents lblTipo As Brivitia.Controles.Label
    Friend WithEvents cmbTipo As Brivitia.Controles.ComboBox
    Friend WithEvents btnAsociar As Brivitia.Controles.Button
    Friend WithEvents pcbFotoCliente As System.Windows.Forms.PictureBox
    Friend WithEvents txtDireccion As Brivitia.Controles.TextBox
    Friend WithEvents lblDireccion As Brivitia.Controles.Label
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDoc As Brivitia.Controles.Label
    Friend WithEvents bscNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents btnQuitar As Brivitia.Controles.Button
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
End Class
