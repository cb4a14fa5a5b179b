<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamasDetalle
    Inherits BaseDetalle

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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblCodigo = New Brivitia.Controles.Label()
        Me.txtCodigoCama = New Brivitia.Controles.TextBox()
        Me.tbcDetalle = New System.Windows.Forms.TabControl()
        Me.tbpDatos = New System.Windows.Forms.TabPage()
        Me.grbDatos = New System.Windows.Forms.GroupBox()
        Me.chbSeUtilizaEnCargos = New Brivitia.Controles.CheckBox()
        Me.dtpFechaPosesion = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaPosesion = New Brivitia.Controles.Label()
        Me.cmbGrupoCama = New Brivitia.Controles.ComboBox()
        Me.lblGrupoCama = New Brivitia.Controles.Label()
        Me.cmbNaves = New Brivitia.Controles.ComboBox()
        Me.lblNave = New Brivitia.Controles.Label()
        Me.lblPosicion = New Brivitia.Controles.Label()
        Me.txtPosicion = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.lblM3 = New Brivitia.Controles.Label()
        Me.TextBox1 = New Brivitia.Controles.TextBox()
        Me.txtm3 = New Brivitia.Controles.TextBox()
        Me.lblColumna = New Brivitia.Controles.Label()
        Me.txtColumna = New Brivitia.Controles.TextBox()
        Me.lblFila = New Brivitia.Controles.Label()
        Me.txtFila = New Brivitia.Controles.TextBox()
        Me.lblLado = New Brivitia.Controles.Label()
        Me.txtLado = New Brivitia.Controles.TextBox()
        Me.cmbCategoriaCama = New Brivitia.Controles.ComboBox()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.cmbEstado = New Brivitia.Controles.ComboBox()
        Me.tbpCargos = New System.Windows.Forms.TabPage()
        Me.chkImporteAlquiler = New Brivitia.Controles.CheckBox()
        Me.TextBox2 = New Brivitia.Controles.TextBox()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.dtpPeriodoHastaImpAlq = New Brivitia.Controles.DateTimePicker()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.dtpPeriodoDesdeImpAlq = New Brivitia.Controles.DateTimePicker()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.txtImporteAlquiler = New Brivitia.Controles.TextBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.tbpClientes = New System.Windows.Forms.TabPage()
        Me.tspMenuClientes = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarCliente = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarCliente = New System.Windows.Forms.ToolStripButton()
        Me.dgvClientes = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grpEmbarcacion = New System.Windows.Forms.GroupBox()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.txtCodigoEmbarcacion = New Brivitia.Controles.TextBox()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombreEmbarcacion = New Brivitia.Controles.TextBox()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpDatos.SuspendLayout()
        Me.grbDatos.SuspendLayout()
        Me.tbpCargos.SuspendLayout()
        Me.tbpClientes.SuspendLayout()
        Me.tspMenuClientes.SuspendLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmbarcacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(486, 343)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(580, 343)
        Me.btnCancelar.TabIndex = 4
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigo.LabelAsoc = Nothing
        Me.lblCodigo.Location = New System.Drawing.Point(22, 42)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        '
        'txtCodigoCama
        '
        Me.txtCodigoCama.BindearPropiedadControl = "Text"
        Me.txtCodigoCama.BindearPropiedadEntidad = "CodigoCama"
        Me.txtCodigoCama.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoCama.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoCama.Formato = ""
        Me.txtCodigoCama.IsDecimal = False
        Me.txtCodigoCama.IsNumber = False
        Me.txtCodigoCama.IsPK = False
        Me.txtCodigoCama.IsRequired = True
        Me.txtCodigoCama.Key = ""
        Me.txtCodigoCama.LabelAsoc = Me.lblCodigo
        Me.txtCodigoCama.Location = New System.Drawing.Point(77, 38)
        Me.txtCodigoCama.MaxLength = 10
        Me.txtCodigoCama.Name = "txtCodigoCama"
        Me.txtCodigoCama.Size = New System.Drawing.Size(92, 20)
        Me.txtCodigoCama.TabIndex = 1
        Me.txtCodigoCama.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbcDetalle
        '
        Me.tbcDetalle.Controls.Add(Me.tbpDatos)
        Me.tbcDetalle.Controls.Add(Me.tbpCargos)
        Me.tbcDetalle.Controls.Add(Me.tbpClientes)
        Me.tbcDetalle.Location = New System.Drawing.Point(12, 75)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(658, 250)
        Me.tbcDetalle.TabIndex = 2
        '
        'tbpDatos
        '
        Me.tbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDatos.Controls.Add(Me.grbDatos)
        Me.tbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDatos.Name = "tbpDatos"
        Me.tbpDatos.Size = New System.Drawing.Size(650, 224)
        Me.tbpDatos.TabIndex = 10
        Me.tbpDatos.Text = "Datos"
        '
        'grbDatos
        '
        Me.grbDatos.Controls.Add(Me.chbSeUtilizaEnCargos)
        Me.grbDatos.Controls.Add(Me.dtpFechaPosesion)
        Me.grbDatos.Controls.Add(Me.lblFechaPosesion)
        Me.grbDatos.Controls.Add(Me.cmbGrupoCama)
        Me.grbDatos.Controls.Add(Me.cmbNaves)
        Me.grbDatos.Controls.Add(Me.lblPosicion)
        Me.grbDatos.Controls.Add(Me.txtPosicion)
        Me.grbDatos.Controls.Add(Me.Label1)
        Me.grbDatos.Controls.Add(Me.lblM3)
        Me.grbDatos.Controls.Add(Me.TextBox1)
        Me.grbDatos.Controls.Add(Me.txtm3)
        Me.grbDatos.Controls.Add(Me.lblColumna)
        Me.grbDatos.Controls.Add(Me.txtColumna)
        Me.grbDatos.Controls.Add(Me.lblFila)
        Me.grbDatos.Controls.Add(Me.txtFila)
        Me.grbDatos.Controls.Add(Me.lblLado)
        Me.grbDatos.Controls.Add(Me.txtLado)
        Me.grbDatos.Controls.Add(Me.lblNave)
        Me.grbDatos.Controls.Add(Me.cmbCategoriaCama)
        Me.grbDatos.Controls.Add(Me.lblGrupoCama)
        Me.grbDatos.Controls.Add(Me.lblCategoria)
        Me.grbDatos.Controls.Add(Me.txtEstado)
        Me.grbDatos.Controls.Add(Me.lblEstado)
        Me.grbDatos.Controls.Add(Me.cmbEstado)
        Me.grbDatos.Location = New System.Drawing.Point(3, 3)
        Me.grbDatos.Name = "grbDatos"
        Me.grbDatos.Size = New System.Drawing.Size(644, 218)
        Me.grbDatos.TabIndex = 0
        Me.grbDatos.TabStop = False
        '
        'chbSeUtilizaEnCargos
        '
        Me.chbSeUtilizaEnCargos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbSeUtilizaEnCargos.AutoSize = True
        Me.chbSeUtilizaEnCargos.BindearPropiedadControl = "Checked"
        Me.chbSeUtilizaEnCargos.BindearPropiedadEntidad = "SeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSeUtilizaEnCargos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSeUtilizaEnCargos.IsPK = False
        Me.chbSeUtilizaEnCargos.IsRequired = False
        Me.chbSeUtilizaEnCargos.Key = Nothing
        Me.chbSeUtilizaEnCargos.LabelAsoc = Nothing
        Me.chbSeUtilizaEnCargos.Location = New System.Drawing.Point(334, 117)
        Me.chbSeUtilizaEnCargos.Name = "chbSeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbSeUtilizaEnCargos.Size = New System.Drawing.Size(121, 17)
        Me.chbSeUtilizaEnCargos.TabIndex = 19
        Me.chbSeUtilizaEnCargos.Text = "Se Utiliza en Cargos"
        Me.chbSeUtilizaEnCargos.UseVisualStyleBackColor = True
        '
        'dtpFechaPosesion
        '
        Me.dtpFechaPosesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFechaPosesion.BindearPropiedadControl = "Value"
        Me.dtpFechaPosesion.BindearPropiedadEntidad = "FechaPosesion"
        Me.dtpFechaPosesion.Checked = False
        Me.dtpFechaPosesion.CustomFormat = "MM/yyyy"
        Me.dtpFechaPosesion.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaPosesion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaPosesion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaPosesion.IsPK = False
        Me.dtpFechaPosesion.IsRequired = False
        Me.dtpFechaPosesion.Key = ""
        Me.dtpFechaPosesion.LabelAsoc = Me.lblFechaPosesion
        Me.dtpFechaPosesion.Location = New System.Drawing.Point(441, 167)
        Me.dtpFechaPosesion.Name = "dtpFechaPosesion"
        Me.dtpFechaPosesion.ShowCheckBox = True
        Me.dtpFechaPosesion.Size = New System.Drawing.Size(99, 20)
        Me.dtpFechaPosesion.TabIndex = 21
        '
        'lblFechaPosesion
        '
        Me.lblFechaPosesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFechaPosesion.AutoSize = True
        Me.lblFechaPosesion.LabelAsoc = Nothing
        Me.lblFechaPosesion.Location = New System.Drawing.Point(335, 170)
        Me.lblFechaPosesion.Name = "lblFechaPosesion"
        Me.lblFechaPosesion.Size = New System.Drawing.Size(104, 13)
        Me.lblFechaPosesion.TabIndex = 20
        Me.lblFechaPosesion.Text = "Periodo de Posesión"
        '
        'cmbGrupoCama
        '
        Me.cmbGrupoCama.BindearPropiedadControl = ""
        Me.cmbGrupoCama.BindearPropiedadEntidad = ""
        Me.cmbGrupoCama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrupoCama.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbGrupoCama.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbGrupoCama.FormattingEnabled = True
        Me.cmbGrupoCama.IsPK = False
        Me.cmbGrupoCama.IsRequired = False
        Me.cmbGrupoCama.Key = Nothing
        Me.cmbGrupoCama.LabelAsoc = Me.lblGrupoCama
        Me.cmbGrupoCama.Location = New System.Drawing.Point(441, 140)
        Me.cmbGrupoCama.Name = "cmbGrupoCama"
        Me.cmbGrupoCama.Size = New System.Drawing.Size(197, 21)
        Me.cmbGrupoCama.TabIndex = 1
        '
        'lblGrupoCama
        '
        Me.lblGrupoCama.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGrupoCama.AutoSize = True
        Me.lblGrupoCama.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblGrupoCama.LabelAsoc = Nothing
        Me.lblGrupoCama.Location = New System.Drawing.Point(335, 143)
        Me.lblGrupoCama.Name = "lblGrupoCama"
        Me.lblGrupoCama.Size = New System.Drawing.Size(86, 13)
        Me.lblGrupoCama.TabIndex = 15
        Me.lblGrupoCama.Text = "Grupo de Camas"
        '
        'cmbNaves
        '
        Me.cmbNaves.BindearPropiedadControl = "SelectedValue"
        Me.cmbNaves.BindearPropiedadEntidad = "IdNave"
        Me.cmbNaves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves.FormattingEnabled = True
        Me.cmbNaves.IsPK = False
        Me.cmbNaves.IsRequired = False
        Me.cmbNaves.Key = Nothing
        Me.cmbNaves.LabelAsoc = Me.lblNave
        Me.cmbNaves.Location = New System.Drawing.Point(105, 31)
        Me.cmbNaves.Name = "cmbNaves"
        Me.cmbNaves.Size = New System.Drawing.Size(92, 21)
        Me.cmbNaves.TabIndex = 1
        '
        'lblNave
        '
        Me.lblNave.AutoSize = True
        Me.lblNave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNave.LabelAsoc = Nothing
        Me.lblNave.Location = New System.Drawing.Point(50, 35)
        Me.lblNave.Name = "lblNave"
        Me.lblNave.Size = New System.Drawing.Size(33, 13)
        Me.lblNave.TabIndex = 0
        Me.lblNave.Text = "Nave"
        '
        'lblPosicion
        '
        Me.lblPosicion.AutoSize = True
        Me.lblPosicion.LabelAsoc = Nothing
        Me.lblPosicion.Location = New System.Drawing.Point(50, 145)
        Me.lblPosicion.Name = "lblPosicion"
        Me.lblPosicion.Size = New System.Drawing.Size(47, 13)
        Me.lblPosicion.TabIndex = 8
        Me.lblPosicion.Text = "Posición"
        '
        'txtPosicion
        '
        Me.txtPosicion.BindearPropiedadControl = "Text"
        Me.txtPosicion.BindearPropiedadEntidad = "Posicion"
        Me.txtPosicion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPosicion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPosicion.Formato = ""
        Me.txtPosicion.IsDecimal = False
        Me.txtPosicion.IsNumber = True
        Me.txtPosicion.IsPK = False
        Me.txtPosicion.IsRequired = True
        Me.txtPosicion.Key = ""
        Me.txtPosicion.LabelAsoc = Me.lblPosicion
        Me.txtPosicion.Location = New System.Drawing.Point(105, 141)
        Me.txtPosicion.MaxLength = 1
        Me.txtPosicion.Name = "txtPosicion"
        Me.txtPosicion.Size = New System.Drawing.Size(34, 20)
        Me.txtPosicion.TabIndex = 9
        Me.txtPosicion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(335, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Coeficiente"
        '
        'lblM3
        '
        Me.lblM3.AutoSize = True
        Me.lblM3.LabelAsoc = Nothing
        Me.lblM3.Location = New System.Drawing.Point(50, 171)
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Size = New System.Drawing.Size(21, 13)
        Me.lblM3.TabIndex = 10
        Me.lblM3.Text = "m3"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BindearPropiedadControl = "Text"
        Me.TextBox1.BindearPropiedadEntidad = "Coeficiente"
        Me.TextBox1.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Formato = "N10"
        Me.TextBox1.IsDecimal = True
        Me.TextBox1.IsNumber = True
        Me.TextBox1.IsPK = False
        Me.TextBox1.IsRequired = True
        Me.TextBox1.Key = ""
        Me.TextBox1.LabelAsoc = Me.Label1
        Me.TextBox1.Location = New System.Drawing.Point(441, 92)
        Me.TextBox1.MaxLength = 4
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(90, 20)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Text = "0.0000000"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtm3
        '
        Me.txtm3.BindearPropiedadControl = "Text"
        Me.txtm3.BindearPropiedadEntidad = "m3"
        Me.txtm3.ForeColorFocus = System.Drawing.Color.Red
        Me.txtm3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtm3.Formato = ""
        Me.txtm3.IsDecimal = False
        Me.txtm3.IsNumber = False
        Me.txtm3.IsPK = False
        Me.txtm3.IsRequired = True
        Me.txtm3.Key = ""
        Me.txtm3.LabelAsoc = Me.lblM3
        Me.txtm3.Location = New System.Drawing.Point(105, 167)
        Me.txtm3.MaxLength = 4
        Me.txtm3.Name = "txtm3"
        Me.txtm3.Size = New System.Drawing.Size(46, 20)
        Me.txtm3.TabIndex = 11
        Me.txtm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblColumna
        '
        Me.lblColumna.AutoSize = True
        Me.lblColumna.LabelAsoc = Nothing
        Me.lblColumna.Location = New System.Drawing.Point(50, 118)
        Me.lblColumna.Name = "lblColumna"
        Me.lblColumna.Size = New System.Drawing.Size(48, 13)
        Me.lblColumna.TabIndex = 6
        Me.lblColumna.Text = "Columna"
        '
        'txtColumna
        '
        Me.txtColumna.BindearPropiedadControl = "Text"
        Me.txtColumna.BindearPropiedadEntidad = "Columna"
        Me.txtColumna.ForeColorFocus = System.Drawing.Color.Red
        Me.txtColumna.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtColumna.Formato = ""
        Me.txtColumna.IsDecimal = False
        Me.txtColumna.IsNumber = False
        Me.txtColumna.IsPK = False
        Me.txtColumna.IsRequired = True
        Me.txtColumna.Key = ""
        Me.txtColumna.LabelAsoc = Me.lblColumna
        Me.txtColumna.Location = New System.Drawing.Point(105, 114)
        Me.txtColumna.MaxLength = 2
        Me.txtColumna.Name = "txtColumna"
        Me.txtColumna.Size = New System.Drawing.Size(34, 20)
        Me.txtColumna.TabIndex = 7
        Me.txtColumna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFila
        '
        Me.lblFila.AutoSize = True
        Me.lblFila.LabelAsoc = Nothing
        Me.lblFila.Location = New System.Drawing.Point(50, 90)
        Me.lblFila.Name = "lblFila"
        Me.lblFila.Size = New System.Drawing.Size(23, 13)
        Me.lblFila.TabIndex = 4
        Me.lblFila.Text = "Fila"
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
        Me.txtFila.IsRequired = True
        Me.txtFila.Key = ""
        Me.txtFila.LabelAsoc = Me.lblFila
        Me.txtFila.Location = New System.Drawing.Point(105, 86)
        Me.txtFila.MaxLength = 2
        Me.txtFila.Name = "txtFila"
        Me.txtFila.Size = New System.Drawing.Size(34, 20)
        Me.txtFila.TabIndex = 5
        Me.txtFila.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLado
        '
        Me.lblLado.AutoSize = True
        Me.lblLado.LabelAsoc = Nothing
        Me.lblLado.Location = New System.Drawing.Point(50, 62)
        Me.lblLado.Name = "lblLado"
        Me.lblLado.Size = New System.Drawing.Size(31, 13)
        Me.lblLado.TabIndex = 2
        Me.lblLado.Text = "Lado"
        '
        'txtLado
        '
        Me.txtLado.BindearPropiedadControl = "Text"
        Me.txtLado.BindearPropiedadEntidad = "Lado"
        Me.txtLado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtLado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtLado.Formato = ""
        Me.txtLado.IsDecimal = False
        Me.txtLado.IsNumber = False
        Me.txtLado.IsPK = False
        Me.txtLado.IsRequired = True
        Me.txtLado.Key = ""
        Me.txtLado.LabelAsoc = Me.lblLado
        Me.txtLado.Location = New System.Drawing.Point(105, 58)
        Me.txtLado.MaxLength = 1
        Me.txtLado.Name = "txtLado"
        Me.txtLado.Size = New System.Drawing.Size(34, 20)
        Me.txtLado.TabIndex = 3
        Me.txtLado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbCategoriaCama
        '
        Me.cmbCategoriaCama.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCategoriaCama.BindearPropiedadControl = "SelectedValue"
        Me.cmbCategoriaCama.BindearPropiedadEntidad = "CategoriaCama.idCategoriaCama"
        Me.cmbCategoriaCama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriaCama.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriaCama.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriaCama.FormattingEnabled = True
        Me.cmbCategoriaCama.IsPK = False
        Me.cmbCategoriaCama.IsRequired = True
        Me.cmbCategoriaCama.Key = Nothing
        Me.cmbCategoriaCama.LabelAsoc = Me.lblCategoria
        Me.cmbCategoriaCama.Location = New System.Drawing.Point(441, 65)
        Me.cmbCategoriaCama.Name = "cmbCategoriaCama"
        Me.cmbCategoriaCama.Size = New System.Drawing.Size(99, 21)
        Me.cmbCategoriaCama.TabIndex = 16
        '
        'lblCategoria
        '
        Me.lblCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCategoria.LabelAsoc = Nothing
        Me.lblCategoria.Location = New System.Drawing.Point(335, 69)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(52, 13)
        Me.lblCategoria.TabIndex = 15
        Me.lblCategoria.Text = "Categoria"
        '
        'txtEstado
        '
        Me.txtEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(441, 38)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(90, 20)
        Me.txtEstado.TabIndex = 13
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEstado.AutoSize = True
        Me.lblEstado.LabelAsoc = Nothing
        Me.lblEstado.Location = New System.Drawing.Point(335, 42)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 12
        Me.lblEstado.Text = "Estado"
        '
        'cmbEstado
        '
        Me.cmbEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbEstado.BindearPropiedadControl = ""
        Me.cmbEstado.BindearPropiedadEntidad = ""
        Me.cmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEstado.FormattingEnabled = True
        Me.cmbEstado.IsPK = False
        Me.cmbEstado.IsRequired = False
        Me.cmbEstado.Key = Nothing
        Me.cmbEstado.LabelAsoc = Me.lblEstado
        Me.cmbEstado.Location = New System.Drawing.Point(441, 38)
        Me.cmbEstado.Name = "cmbEstado"
        Me.cmbEstado.Size = New System.Drawing.Size(99, 21)
        Me.cmbEstado.TabIndex = 14
        Me.cmbEstado.Visible = False
        '
        'tbpCargos
        '
        Me.tbpCargos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpCargos.Controls.Add(Me.chkImporteAlquiler)
        Me.tbpCargos.Controls.Add(Me.TextBox2)
        Me.tbpCargos.Controls.Add(Me.Label5)
        Me.tbpCargos.Controls.Add(Me.dtpPeriodoHastaImpAlq)
        Me.tbpCargos.Controls.Add(Me.Label2)
        Me.tbpCargos.Controls.Add(Me.dtpPeriodoDesdeImpAlq)
        Me.tbpCargos.Controls.Add(Me.Label3)
        Me.tbpCargos.Controls.Add(Me.txtImporteAlquiler)
        Me.tbpCargos.Controls.Add(Me.Label4)
        Me.tbpCargos.Location = New System.Drawing.Point(4, 22)
        Me.tbpCargos.Name = "tbpCargos"
        Me.tbpCargos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCargos.Size = New System.Drawing.Size(650, 224)
        Me.tbpCargos.TabIndex = 11
        Me.tbpCargos.Text = "Cargos"
        '
        'chkImporteAlquiler
        '
        Me.chkImporteAlquiler.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkImporteAlquiler.AutoSize = True
        Me.chkImporteAlquiler.BindearPropiedadControl = ""
        Me.chkImporteAlquiler.BindearPropiedadEntidad = ""
        Me.chkImporteAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.chkImporteAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkImporteAlquiler.IsPK = False
        Me.chkImporteAlquiler.IsRequired = False
        Me.chkImporteAlquiler.Key = Nothing
        Me.chkImporteAlquiler.LabelAsoc = Nothing
        Me.chkImporteAlquiler.Location = New System.Drawing.Point(21, 47)
        Me.chkImporteAlquiler.Name = "chkImporteAlquiler"
        Me.chkImporteAlquiler.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkImporteAlquiler.Size = New System.Drawing.Size(15, 14)
        Me.chkImporteAlquiler.TabIndex = 2
        Me.chkImporteAlquiler.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BindearPropiedadControl = "Text"
        Me.TextBox2.BindearPropiedadEntidad = "ImporteAlquilerCategoria"
        Me.TextBox2.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Formato = "##0.00"
        Me.TextBox2.IsDecimal = True
        Me.TextBox2.IsNumber = True
        Me.TextBox2.IsPK = False
        Me.TextBox2.IsRequired = False
        Me.TextBox2.Key = ""
        Me.TextBox2.LabelAsoc = Me.Label5
        Me.TextBox2.Location = New System.Drawing.Point(174, 17)
        Me.TextBox2.MaxLength = 8
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "0,00"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.LabelAsoc = Nothing
        Me.Label5.Location = New System.Drawing.Point(42, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Importe Alquiler Categoría"
        '
        'dtpPeriodoHastaImpAlq
        '
        Me.dtpPeriodoHastaImpAlq.BindearPropiedadControl = Nothing
        Me.dtpPeriodoHastaImpAlq.BindearPropiedadEntidad = ""
        Me.dtpPeriodoHastaImpAlq.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoHastaImpAlq.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoHastaImpAlq.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoHastaImpAlq.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoHastaImpAlq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoHastaImpAlq.IsPK = False
        Me.dtpPeriodoHastaImpAlq.IsRequired = False
        Me.dtpPeriodoHastaImpAlq.Key = ""
        Me.dtpPeriodoHastaImpAlq.LabelAsoc = Me.Label2
        Me.dtpPeriodoHastaImpAlq.Location = New System.Drawing.Point(555, 42)
        Me.dtpPeriodoHastaImpAlq.Name = "dtpPeriodoHastaImpAlq"
        Me.dtpPeriodoHastaImpAlq.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoHastaImpAlq.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(438, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Periodo Hasta Imp.Alq."
        '
        'dtpPeriodoDesdeImpAlq
        '
        Me.dtpPeriodoDesdeImpAlq.BindearPropiedadControl = Nothing
        Me.dtpPeriodoDesdeImpAlq.BindearPropiedadEntidad = ""
        Me.dtpPeriodoDesdeImpAlq.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoDesdeImpAlq.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoDesdeImpAlq.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoDesdeImpAlq.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoDesdeImpAlq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoDesdeImpAlq.IsPK = False
        Me.dtpPeriodoDesdeImpAlq.IsRequired = False
        Me.dtpPeriodoDesdeImpAlq.Key = ""
        Me.dtpPeriodoDesdeImpAlq.LabelAsoc = Me.Label3
        Me.dtpPeriodoDesdeImpAlq.Location = New System.Drawing.Point(362, 42)
        Me.dtpPeriodoDesdeImpAlq.Name = "dtpPeriodoDesdeImpAlq"
        Me.dtpPeriodoDesdeImpAlq.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoDesdeImpAlq.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(241, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Periodo Desde Imp.Alq."
        '
        'txtImporteAlquiler
        '
        Me.txtImporteAlquiler.BindearPropiedadControl = "Text"
        Me.txtImporteAlquiler.BindearPropiedadEntidad = "ImporteAlquiler"
        Me.txtImporteAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAlquiler.Formato = "##0.00"
        Me.txtImporteAlquiler.IsDecimal = True
        Me.txtImporteAlquiler.IsNumber = True
        Me.txtImporteAlquiler.IsPK = False
        Me.txtImporteAlquiler.IsRequired = False
        Me.txtImporteAlquiler.Key = ""
        Me.txtImporteAlquiler.LabelAsoc = Me.Label4
        Me.txtImporteAlquiler.Location = New System.Drawing.Point(174, 43)
        Me.txtImporteAlquiler.MaxLength = 8
        Me.txtImporteAlquiler.Name = "txtImporteAlquiler"
        Me.txtImporteAlquiler.Size = New System.Drawing.Size(60, 20)
        Me.txtImporteAlquiler.TabIndex = 4
        Me.txtImporteAlquiler.Text = "0,00"
        Me.txtImporteAlquiler.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.LabelAsoc = Nothing
        Me.Label4.Location = New System.Drawing.Point(42, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Importe Alquiler"
        '
        'tbpClientes
        '
        Me.tbpClientes.Controls.Add(Me.tspMenuClientes)
        Me.tbpClientes.Controls.Add(Me.dgvClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpClientes.Size = New System.Drawing.Size(650, 224)
        Me.tbpClientes.TabIndex = 9
        Me.tbpClientes.Text = "Clientes"
        Me.tbpClientes.UseVisualStyleBackColor = True
        '
        'tspMenuClientes
        '
        Me.tspMenuClientes.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarCliente, Me.tsbEliminarCliente})
        Me.tspMenuClientes.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuClientes.Name = "tspMenuClientes"
        Me.tspMenuClientes.Size = New System.Drawing.Size(644, 31)
        Me.tspMenuClientes.TabIndex = 15
        Me.tspMenuClientes.Text = "ToolStrip2"
        '
        'tsbAgregarCliente
        '
        Me.tsbAgregarCliente.Image = My.Resources.Resources.add_24
        Me.tsbAgregarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarCliente.Name = "tsbAgregarCliente"
        Me.tsbAgregarCliente.Size = New System.Drawing.Size(117, 28)
        Me.tsbAgregarCliente.Text = "Agregar Cliente"
        Me.tsbAgregarCliente.ToolTipText = "Agregar Cliente"
        '
        'tsbEliminarCliente
        '
        Me.tsbEliminarCliente.Image = My.Resources.Resources.delete_24
        Me.tsbEliminarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarCliente.Name = "tsbEliminarCliente"
        Me.tsbEliminarCliente.Size = New System.Drawing.Size(118, 28)
        Me.tsbEliminarCliente.Text = "Eliminar Cliente"
        Me.tsbEliminarCliente.ToolTipText = "Eliminar Cliente"
        '
        'dgvClientes
        '
        Me.dgvClientes.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvClientes.DisplayLayout.Appearance = Appearance3
        Me.dgvClientes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvClientes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.dgvClientes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.dgvClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvClientes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvClientes.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvClientes.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.dgvClientes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvClientes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvClientes.DisplayLayout.Override.CellAppearance = Appearance9
        Me.dgvClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvClientes.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.dgvClientes.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.dgvClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvClientes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.dgvClientes.DisplayLayout.Override.RowAppearance = Appearance1
        Me.dgvClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvClientes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.dgvClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvClientes.Location = New System.Drawing.Point(-4, 37)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.Size = New System.Drawing.Size(654, 187)
        Me.dgvClientes.TabIndex = 3
        Me.dgvClientes.Text = "Asociadas"
        '
        'grpEmbarcacion
        '
        Me.grpEmbarcacion.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grpEmbarcacion.Controls.Add(Me.txtCodigoEmbarcacion)
        Me.grpEmbarcacion.Controls.Add(Me.lblNombre)
        Me.grpEmbarcacion.Controls.Add(Me.txtNombreEmbarcacion)
        Me.grpEmbarcacion.Location = New System.Drawing.Point(181, 6)
        Me.grpEmbarcacion.Name = "grpEmbarcacion"
        Me.grpEmbarcacion.Size = New System.Drawing.Size(485, 60)
        Me.grpEmbarcacion.TabIndex = 5
        Me.grpEmbarcacion.TabStop = False
        Me.grpEmbarcacion.Text = "Embarcación"
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(6, 17)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoEmbarcacion.TabIndex = 4
        Me.lblCodigoEmbarcacion.Text = "Codigo"
        '
        'txtCodigoEmbarcacion
        '
        Me.txtCodigoEmbarcacion.BindearPropiedadControl = ""
        Me.txtCodigoEmbarcacion.BindearPropiedadEntidad = ""
        Me.txtCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoEmbarcacion.Formato = ""
        Me.txtCodigoEmbarcacion.IsDecimal = False
        Me.txtCodigoEmbarcacion.IsNumber = True
        Me.txtCodigoEmbarcacion.IsPK = False
        Me.txtCodigoEmbarcacion.IsRequired = False
        Me.txtCodigoEmbarcacion.Key = ""
        Me.txtCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.txtCodigoEmbarcacion.Location = New System.Drawing.Point(8, 33)
        Me.txtCodigoEmbarcacion.MaxLength = 12
        Me.txtCodigoEmbarcacion.Name = "txtCodigoEmbarcacion"
        Me.txtCodigoEmbarcacion.ReadOnly = True
        Me.txtCodigoEmbarcacion.Size = New System.Drawing.Size(92, 20)
        Me.txtCodigoEmbarcacion.TabIndex = 5
        Me.txtCodigoEmbarcacion.Text = "0"
        Me.txtCodigoEmbarcacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(107, 19)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 6
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombreEmbarcacion
        '
        Me.txtNombreEmbarcacion.BindearPropiedadControl = ""
        Me.txtNombreEmbarcacion.BindearPropiedadEntidad = ""
        Me.txtNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreEmbarcacion.Formato = ""
        Me.txtNombreEmbarcacion.IsDecimal = False
        Me.txtNombreEmbarcacion.IsNumber = False
        Me.txtNombreEmbarcacion.IsPK = False
        Me.txtNombreEmbarcacion.IsRequired = False
        Me.txtNombreEmbarcacion.Key = ""
        Me.txtNombreEmbarcacion.LabelAsoc = Me.lblNombre
        Me.txtNombreEmbarcacion.Location = New System.Drawing.Point(107, 33)
        Me.txtNombreEmbarcacion.MaxLength = 35
        Me.txtNombreEmbarcacion.Name = "txtNombreEmbarcacion"
        Me.txtNombreEmbarcacion.ReadOnly = True
        Me.txtNombreEmbarcacion.Size = New System.Drawing.Size(375, 20)
        Me.txtNombreEmbarcacion.TabIndex = 7
        '
        'CamasDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 390)
        Me.Controls.Add(Me.grpEmbarcacion)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtCodigoCama)
        Me.Name = "CamasDetalle"
        Me.Text = "Cama"
        Me.Controls.SetChildIndex(Me.txtCodigoCama, 0)
        Me.Controls.SetChildIndex(Me.lblCodigo, 0)
        Me.Controls.SetChildIndex(Me.tbcDetalle, 0)
        Me.Controls.SetChildIndex(Me.grpEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpDatos.ResumeLayout(False)
        Me.grbDatos.ResumeLayout(False)
        Me.grbDatos.PerformLayout()
        Me.tbpCargos.ResumeLayout(False)
        Me.tbpCargos.PerformLayout()
        Me.tbpClientes.ResumeLayout(False)
        Me.tbpClientes.PerformLayout()
        Me.tspMenuClientes.ResumeLayout(False)
        Me.tspMenuClientes.PerformLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmbarcacion.ResumeLayout(False)
        Me.grpEmbarcacion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCodigo As Brivitia.Controles.Label
    Friend WithEvents txtCodigoCama As Brivitia.Controles.TextBox
    Friend WithEvents tbcDetalle As System.Windows.Forms.TabControl
    Friend WithEvents tbpClientes As System.Windows.Forms.TabPage
    Friend WithEvents tspMenuClientes As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAgregarCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEliminarCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvClientes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbpDatos As System.Windows.Forms.TabPage
    Friend WithEvents grbDatos As System.Windows.Forms.GroupBox
    Friend WithEvents cmbNaves As Brivitia.Controles.ComboBox
    Friend WithEvents lblNave As Brivitia.Controles.Label
    Friend WithEvents lblPosicion As Brivitia.Controles.Label
    Friend WithEvents txtPosicion As Brivitia.Controles.TextBox
    Friend WithEvents lblM3 As Brivitia.Controles.Label
    Friend WithEvents txtm3 As Brivitia.Controles.TextBox
    Friend WithEvents lblColumna As Brivitia.Controles.Label
    Friend WithEvents txtColumna As Brivitia.Controles.TextBox
    Friend WithEvents lblFila As Brivitia.Controles.Label
    Friend WithEvents txtFila As Brivitia.Controles.TextBox
    Friend WithEvents lblLado As Brivitia.Controles.Label
    Friend WithEvents txtLado As Brivitia.Controles.TextBox
    Friend WithEvents cmbCategoriaCama As Brivitia.Controles.ComboBox
    Friend WithEvents lblCategoria As Brivitia.Controles.Label
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents TextBox1 As Brivitia.Controles.TextBox
    Friend WithEvents cmbEstado As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFechaPosesion As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaPosesion As Brivitia.Controles.Label
    Friend WithEvents chbSeUtilizaEnCargos As Brivitia.Controles.CheckBox
    Friend WithEvents tbpCargos As System.Windows.Forms.TabPage
    Friend WithEvents dtpPeriodoHastaImpAlq As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents dtpPeriodoDesdeImpAlq As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents txtImporteAlquiler As Brivitia.Controles.TextBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents chkImporteAlquiler As Brivitia.Controles.CheckBox
    Friend WithEvents TextBox2 As Brivitia.Controles.TextBox
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents lblGrupoCama As Brivitia.Controles.Label
    Friend WithEvents cmbGrupoCama As Brivitia.Controles.ComboBox
    Friend WithEvents grpEmbarcacion As System.Windows.Forms.GroupBox
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents txtCodigoEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombreEmbarcacion As Brivitia.Controles.TextBox
End Class
