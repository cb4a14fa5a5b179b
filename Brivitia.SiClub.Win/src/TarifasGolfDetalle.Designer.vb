<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TarifasGolfDetalle
    Inherits Brivitia.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TarifasGolfDetalle))
        Me.lblNombre = New Brivitia.Controles.Label
        Me.txtNombre = New Brivitia.Controles.TextBox
        Me.lblId = New Brivitia.Controles.Label
        Me.txtId = New Brivitia.Controles.TextBox
        Me.lblMontoSugerido = New Brivitia.Controles.Label
        Me.txtMontoSugerido = New Brivitia.Controles.TextBox
        Me.lblAñosDesde = New Brivitia.Controles.Label
        Me.TextBox1 = New Brivitia.Controles.TextBox
        Me.lblAñosHasta = New Brivitia.Controles.Label
        Me.TextBox2 = New Brivitia.Controles.TextBox
        Me.grbAños = New System.Windows.Forms.GroupBox
        Me.grbCategorias = New System.Windows.Forms.GroupBox
        Me.btnEliminarCategoria = New Brivitia.Controles.Button
        Me.imlIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAgregarCategoria = New Brivitia.Controles.Button
        Me.dgvCategorias = New Brivitia.Controles.DataGridView
        Me.bscCategoriaSocio = New Brivitia.Controles.Buscador
        Me.grbAños.SuspendLayout()
        Me.grbCategorias.SuspendLayout()
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(210, 341)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(296, 341)
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(7, 46)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 9
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "NombreTarifaGolf"
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(59, 39)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(316, 20)
        Me.txtNombre.TabIndex = 7
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Location = New System.Drawing.Point(7, 20)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(40, 13)
        Me.lblId.TabIndex = 8
        Me.lblId.Text = "Código"
        '
        'txtId
        '
        Me.txtId.BindearPropiedadControl = "Text"
        Me.txtId.BindearPropiedadEntidad = "IdTarifaGolf"
        Me.txtId.ForeColorFocus = System.Drawing.Color.Red
        Me.txtId.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtId.Formato = ""
        Me.txtId.IsDecimal = False
        Me.txtId.IsNumber = True
        Me.txtId.IsPK = True
        Me.txtId.IsRequired = True
        Me.txtId.Key = ""
        Me.txtId.LabelAsoc = Me.lblId
        Me.txtId.Location = New System.Drawing.Point(59, 13)
        Me.txtId.MaxLength = 7
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(62, 20)
        Me.txtId.TabIndex = 6
        Me.txtId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMontoSugerido
        '
        Me.lblMontoSugerido.Location = New System.Drawing.Point(7, 81)
        Me.lblMontoSugerido.Name = "lblMontoSugerido"
        Me.lblMontoSugerido.Size = New System.Drawing.Size(56, 30)
        Me.lblMontoSugerido.TabIndex = 11
        Me.lblMontoSugerido.Text = "Monto Sugerido"
        '
        'txtMontoSugerido
        '
        Me.txtMontoSugerido.BindearPropiedadControl = "Text"
        Me.txtMontoSugerido.BindearPropiedadEntidad = "MontoSugerido"
        Me.txtMontoSugerido.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMontoSugerido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMontoSugerido.Formato = "0.00"
        Me.txtMontoSugerido.IsDecimal = True
        Me.txtMontoSugerido.IsNumber = True
        Me.txtMontoSugerido.IsPK = False
        Me.txtMontoSugerido.IsRequired = False
        Me.txtMontoSugerido.Key = ""
        Me.txtMontoSugerido.LabelAsoc = Me.lblMontoSugerido
        Me.txtMontoSugerido.Location = New System.Drawing.Point(59, 81)
        Me.txtMontoSugerido.MaxLength = 10
        Me.txtMontoSugerido.Name = "txtMontoSugerido"
        Me.txtMontoSugerido.Size = New System.Drawing.Size(82, 20)
        Me.txtMontoSugerido.TabIndex = 10
        Me.txtMontoSugerido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAñosDesde
        '
        Me.lblAñosDesde.AutoSize = True
        Me.lblAñosDesde.Location = New System.Drawing.Point(6, 23)
        Me.lblAñosDesde.Name = "lblAñosDesde"
        Me.lblAñosDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblAñosDesde.TabIndex = 13
        Me.lblAñosDesde.Text = "Desde"
        '
        'TextBox1
        '
        Me.TextBox1.BindearPropiedadControl = "Text"
        Me.TextBox1.BindearPropiedadEntidad = "AñosDesde"
        Me.TextBox1.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Formato = ""
        Me.TextBox1.IsDecimal = False
        Me.TextBox1.IsNumber = True
        Me.TextBox1.IsPK = False
        Me.TextBox1.IsRequired = False
        Me.TextBox1.Key = ""
        Me.TextBox1.LabelAsoc = Me.lblAñosDesde
        Me.TextBox1.Location = New System.Drawing.Point(45, 16)
        Me.TextBox1.MaxLength = 7
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAñosHasta
        '
        Me.lblAñosHasta.AutoSize = True
        Me.lblAñosHasta.Location = New System.Drawing.Point(9, 49)
        Me.lblAñosHasta.Name = "lblAñosHasta"
        Me.lblAñosHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblAñosHasta.TabIndex = 15
        Me.lblAñosHasta.Text = "Hasta"
        '
        'TextBox2
        '
        Me.TextBox2.BindearPropiedadControl = "Text"
        Me.TextBox2.BindearPropiedadEntidad = "AñosHasta"
        Me.TextBox2.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Formato = ""
        Me.TextBox2.IsDecimal = False
        Me.TextBox2.IsNumber = True
        Me.TextBox2.IsPK = False
        Me.TextBox2.IsRequired = False
        Me.TextBox2.Key = ""
        Me.TextBox2.LabelAsoc = Me.lblAñosHasta
        Me.TextBox2.Location = New System.Drawing.Point(45, 42)
        Me.TextBox2.MaxLength = 7
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.TextBox2.TabIndex = 14
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grbAños
        '
        Me.grbAños.Controls.Add(Me.TextBox1)
        Me.grbAños.Controls.Add(Me.lblAñosHasta)
        Me.grbAños.Controls.Add(Me.lblAñosDesde)
        Me.grbAños.Controls.Add(Me.TextBox2)
        Me.grbAños.Location = New System.Drawing.Point(12, 117)
        Me.grbAños.Name = "grbAños"
        Me.grbAños.Size = New System.Drawing.Size(109, 73)
        Me.grbAños.TabIndex = 16
        Me.grbAños.TabStop = False
        Me.grbAños.Text = "Años"
        '
        'grbCategorias
        '
        Me.grbCategorias.Controls.Add(Me.btnEliminarCategoria)
        Me.grbCategorias.Controls.Add(Me.btnAgregarCategoria)
        Me.grbCategorias.Controls.Add(Me.dgvCategorias)
        Me.grbCategorias.Controls.Add(Me.bscCategoriaSocio)
        Me.grbCategorias.Location = New System.Drawing.Point(147, 65)
        Me.grbCategorias.Name = "grbCategorias"
        Me.grbCategorias.Size = New System.Drawing.Size(228, 270)
        Me.grbCategorias.TabIndex = 17
        Me.grbCategorias.TabStop = False
        Me.grbCategorias.Text = "Categorias Socios"
        '
        'btnEliminarCategoria
        '
        Me.btnEliminarCategoria.ImageIndex = 1
        Me.btnEliminarCategoria.ImageList = Me.imlIconos
        Me.btnEliminarCategoria.Location = New System.Drawing.Point(196, 17)
        Me.btnEliminarCategoria.Name = "btnEliminarCategoria"
        Me.btnEliminarCategoria.Size = New System.Drawing.Size(23, 23)
        Me.btnEliminarCategoria.TabIndex = 5
        Me.btnEliminarCategoria.UseVisualStyleBackColor = True
        '
        'imlIconos
        '
        Me.imlIconos.ImageStream = CType(resources.GetObject("imlIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imlIconos.Images.SetKeyName(0, "add2.ico")
        Me.imlIconos.Images.SetKeyName(1, "delete2.ico")
        '
        'btnAgregarCategoria
        '
        Me.btnAgregarCategoria.ImageIndex = 0
        Me.btnAgregarCategoria.ImageList = Me.imlIconos
        Me.btnAgregarCategoria.Location = New System.Drawing.Point(173, 17)
        Me.btnAgregarCategoria.Name = "btnAgregarCategoria"
        Me.btnAgregarCategoria.Size = New System.Drawing.Size(23, 23)
        Me.btnAgregarCategoria.TabIndex = 4
        Me.btnAgregarCategoria.UseVisualStyleBackColor = True
        '
        'dgvCategorias
        '
        Me.dgvCategorias.AllowUserToAddRows = False
        Me.dgvCategorias.AllowUserToDeleteRows = False
        Me.dgvCategorias.AllowUserToResizeColumns = False
        Me.dgvCategorias.AllowUserToResizeRows = False
        Me.dgvCategorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategorias.ColumnHeadersVisible = False
        Me.dgvCategorias.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvCategorias.Location = New System.Drawing.Point(11, 46)
        Me.dgvCategorias.Name = "dgvCategorias"
        Me.dgvCategorias.RowHeadersVisible = False
        Me.dgvCategorias.RowHeadersWidth = 21
        Me.dgvCategorias.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.dgvCategorias.RowTemplate.Height = 20
        Me.dgvCategorias.Size = New System.Drawing.Size(208, 218)
        Me.dgvCategorias.TabIndex = 3
        '
        'bscCategoriaSocio
        '
        Me.bscCategoriaSocio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bscCategoriaSocio.AyudaAncho = 608
        Me.bscCategoriaSocio.BindearPropiedadControl = Nothing
        Me.bscCategoriaSocio.BindearPropiedadEntidad = Nothing
        Me.bscCategoriaSocio.ColumnasAlineacion = Nothing
        Me.bscCategoriaSocio.ColumnasAncho = Nothing
        Me.bscCategoriaSocio.ColumnasFormato = Nothing
        Me.bscCategoriaSocio.ColumnasOcultas = Nothing
        Me.bscCategoriaSocio.ColumnasTitulos = Nothing
        Me.bscCategoriaSocio.Datos = Nothing
        Me.bscCategoriaSocio.FilaDevuelta = Nothing
        Me.bscCategoriaSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCategoriaSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCategoriaSocio.IsDecimal = False
        Me.bscCategoriaSocio.IsNumber = False
        Me.bscCategoriaSocio.IsPK = False
        Me.bscCategoriaSocio.IsRequired = False
        Me.bscCategoriaSocio.Key = ""
        Me.bscCategoriaSocio.LabelAsoc = Nothing
        Me.bscCategoriaSocio.Location = New System.Drawing.Point(11, 20)
        Me.bscCategoriaSocio.MaxLengh = "32767"
        Me.bscCategoriaSocio.Name = "bscCategoriaSocio"
        Me.bscCategoriaSocio.Permitido = True
        Me.bscCategoriaSocio.Selecciono = False
        Me.bscCategoriaSocio.Size = New System.Drawing.Size(158, 20)
        Me.bscCategoriaSocio.TabIndex = 0
        Me.bscCategoriaSocio.Titulo = Nothing
        '
        'TarifasGolfDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 376)
        Me.Controls.Add(Me.grbCategorias)
        Me.Controls.Add(Me.txtMontoSugerido)
        Me.Controls.Add(Me.grbAños)
        Me.Controls.Add(Me.lblMontoSugerido)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblId)
        Me.Controls.Add(Me.txtId)
        Me.Name = "TarifasGolfDetalle"
        Me.Text = "Tarifa Golf"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtId, 0)
        Me.Controls.SetChildIndex(Me.lblId, 0)
        Me.Controls.SetChildIndex(Me.txtNombre, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.lblMontoSugerido, 0)
        Me.Controls.SetChildIndex(Me.grbAños, 0)
        Me.Controls.SetChildIndex(Me.txtMontoSugerido, 0)
        Me.Controls.SetChildIndex(Me.grbCategorias, 0)
        Me.grbAños.ResumeLayout(False)
        Me.grbAños.PerformLayout()
        Me.grbCategorias.ResumeLayout(False)
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents lblId As Brivitia.Controles.Label
    Friend WithEvents txtId As Brivitia.Controles.TextBox
    Friend WithEvents lblMontoSugerido As Brivitia.Controles.Label
    Friend WithEvents txtMontoSugerido As Brivitia.Controles.TextBox
    Friend WithEvents lblAñosDesde As Brivitia.Controles.Label
    Friend WithEvents TextBox1 As Brivitia.Controles.TextBox
    Friend WithEvents lblAñosHasta As Brivitia.Controles.Label
    Friend WithEvents TextBox2 As Brivitia.Controles.TextBox
    Friend WithEvents grbAños As System.Windows.Forms.GroupBox
    Friend WithEvents grbCategorias As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCategorias As Brivitia.Controles.DataGridView
    Friend WithEvents bscCategoriaSocio As Brivitia.Controles.Buscador
    Friend WithEvents imlIconos As System.Windows.Forms.ImageList
    Friend WithEvents btnEliminarCategoria As Brivitia.Controles.Button
    Friend WithEvents btnAgregarCategoria As Brivitia.Controles.Button

End Class
