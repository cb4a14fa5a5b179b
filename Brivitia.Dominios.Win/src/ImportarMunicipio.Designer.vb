Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportarMunicipio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportarMunicipio))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.lblFechaDesde = New Brivitia.Controles.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.txtCantAños = New System.Windows.Forms.TextBox()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblNombreLocalidad = New System.Windows.Forms.Label()
        Me.lblLocalidad = New System.Windows.Forms.Label()
        Me.cmdArchivo = New System.Windows.Forms.Button()
        Me.lblPeriodoActual = New System.Windows.Forms.Label()
        Me.lblTablaDestino = New System.Windows.Forms.Label()
        Me.lblAvancePeriodos = New System.Windows.Forms.Label()
        Me.prgPeriodos = New System.Windows.Forms.ProgressBar()
        Me.lblPeriodos = New System.Windows.Forms.Label()
        Me.txtArchivoOrigen = New System.Windows.Forms.TextBox()
        Me.lblArchivo = New System.Windows.Forms.Label()
        Me.lblAvanceRegistros = New System.Windows.Forms.Label()
        Me.lblAvanceTablas = New System.Windows.Forms.Label()
        Me.prgRegistros = New System.Windows.Forms.ProgressBar()
        Me.prgTablas = New System.Windows.Forms.ProgressBar()
        Me.lblTablas = New System.Windows.Forms.Label()
        Me.lblRegistros = New System.Windows.Forms.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbIniciar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblFechaDesde)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Controls.Add(Me.txtCantAños)
        Me.GroupBox1.Controls.Add(Me.dtpFechaHasta)
        Me.GroupBox1.Controls.Add(Me.lblNombreLocalidad)
        Me.GroupBox1.Controls.Add(Me.lblLocalidad)
        Me.GroupBox1.Controls.Add(Me.cmdArchivo)
        Me.GroupBox1.Controls.Add(Me.lblPeriodoActual)
        Me.GroupBox1.Controls.Add(Me.lblTablaDestino)
        Me.GroupBox1.Controls.Add(Me.lblAvancePeriodos)
        Me.GroupBox1.Controls.Add(Me.prgPeriodos)
        Me.GroupBox1.Controls.Add(Me.lblPeriodos)
        Me.GroupBox1.Controls.Add(Me.txtArchivoOrigen)
        Me.GroupBox1.Controls.Add(Me.lblArchivo)
        Me.GroupBox1.Controls.Add(Me.lblAvanceRegistros)
        Me.GroupBox1.Controls.Add(Me.lblAvanceTablas)
        Me.GroupBox1.Controls.Add(Me.prgRegistros)
        Me.GroupBox1.Controls.Add(Me.prgTablas)
        Me.GroupBox1.Controls.Add(Me.lblTablas)
        Me.GroupBox1.Controls.Add(Me.lblRegistros)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(690, 346)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(13, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 16)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Contenido Padron - Año Hasta"
        '
        'lblFechaDesde
        '
        Me.lblFechaDesde.AutoSize = True
        Me.lblFechaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblFechaDesde.Location = New System.Drawing.Point(372, 120)
        Me.lblFechaDesde.Name = "lblFechaDesde"
        Me.lblFechaDesde.Size = New System.Drawing.Size(49, 16)
        Me.lblFechaDesde.TabIndex = 97
        Me.lblFechaDesde.Text = "Desde"
        Me.lblFechaDesde.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(315, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(39, 16)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Años"
        Me.Label3.Visible = False
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = ""
        Me.dtpFechaDesde.BindearPropiedadEntidad = ""
        Me.dtpFechaDesde.CustomFormat = "yyyy"
        Me.dtpFechaDesde.Enabled = False
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = True
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Me.lblFechaDesde
        Me.dtpFechaDesde.Location = New System.Drawing.Point(427, 118)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(55, 20)
        Me.dtpFechaDesde.TabIndex = 94
        Me.dtpFechaDesde.Visible = False
        '
        'txtCantAños
        '
        Me.txtCantAños.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantAños.Location = New System.Drawing.Point(276, 117)
        Me.txtCantAños.Name = "txtCantAños"
        Me.txtCantAños.ReadOnly = True
        Me.txtCantAños.Size = New System.Drawing.Size(37, 22)
        Me.txtCantAños.TabIndex = 93
        Me.txtCantAños.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCantAños.Visible = False
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = "Value"
        Me.dtpFechaHasta.BindearPropiedadEntidad = "FechaAlerta"
        Me.dtpFechaHasta.CustomFormat = "yyyy"
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = True
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(206, 118)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(54, 20)
        Me.dtpFechaHasta.TabIndex = 91
        '
        'lblNombreLocalidad
        '
        Me.lblNombreLocalidad.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombreLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreLocalidad.ForeColor = System.Drawing.Color.Red
        Me.lblNombreLocalidad.Location = New System.Drawing.Point(92, 74)
        Me.lblNombreLocalidad.Name = "lblNombreLocalidad"
        Me.lblNombreLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNombreLocalidad.Size = New System.Drawing.Size(341, 19)
        Me.lblNombreLocalidad.TabIndex = 90
        '
        'lblLocalidad
        '
        Me.lblLocalidad.BackColor = System.Drawing.SystemColors.Control
        Me.lblLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocalidad.Location = New System.Drawing.Point(13, 74)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLocalidad.Size = New System.Drawing.Size(82, 19)
        Me.lblLocalidad.TabIndex = 89
        Me.lblLocalidad.Text = "Localidad :"
        '
        'cmdArchivo
        '
        Me.cmdArchivo.Location = New System.Drawing.Point(585, 26)
        Me.cmdArchivo.Name = "cmdArchivo"
        Me.cmdArchivo.Size = New System.Drawing.Size(75, 24)
        Me.cmdArchivo.TabIndex = 1
        Me.cmdArchivo.Text = "Buscar..."
        Me.cmdArchivo.UseVisualStyleBackColor = True
        '
        'lblPeriodoActual
        '
        Me.lblPeriodoActual.BackColor = System.Drawing.SystemColors.Control
        Me.lblPeriodoActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodoActual.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblPeriodoActual.Location = New System.Drawing.Point(99, 276)
        Me.lblPeriodoActual.Name = "lblPeriodoActual"
        Me.lblPeriodoActual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPeriodoActual.Size = New System.Drawing.Size(145, 15)
        Me.lblPeriodoActual.TabIndex = 88
        Me.lblPeriodoActual.Text = "Periodo Actual"
        '
        'lblTablaDestino
        '
        Me.lblTablaDestino.BackColor = System.Drawing.SystemColors.Control
        Me.lblTablaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTablaDestino.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblTablaDestino.Location = New System.Drawing.Point(136, 219)
        Me.lblTablaDestino.Name = "lblTablaDestino"
        Me.lblTablaDestino.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTablaDestino.Size = New System.Drawing.Size(145, 15)
        Me.lblTablaDestino.TabIndex = 79
        Me.lblTablaDestino.Text = "Tabla Actual"
        '
        'lblAvancePeriodos
        '
        Me.lblAvancePeriodos.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvancePeriodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvancePeriodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvancePeriodos.Location = New System.Drawing.Point(582, 276)
        Me.lblAvancePeriodos.Name = "lblAvancePeriodos"
        Me.lblAvancePeriodos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvancePeriodos.Size = New System.Drawing.Size(98, 18)
        Me.lblAvancePeriodos.TabIndex = 76
        Me.lblAvancePeriodos.Text = "1 / 1"
        Me.lblAvancePeriodos.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prgPeriodos
        '
        Me.prgPeriodos.Location = New System.Drawing.Point(16, 297)
        Me.prgPeriodos.Name = "prgPeriodos"
        Me.prgPeriodos.Size = New System.Drawing.Size(664, 17)
        Me.prgPeriodos.TabIndex = 75
        '
        'lblPeriodos
        '
        Me.lblPeriodos.BackColor = System.Drawing.SystemColors.Control
        Me.lblPeriodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPeriodos.Location = New System.Drawing.Point(13, 277)
        Me.lblPeriodos.Name = "lblPeriodos"
        Me.lblPeriodos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPeriodos.Size = New System.Drawing.Size(80, 21)
        Me.lblPeriodos.TabIndex = 74
        Me.lblPeriodos.Text = "Periodos :"
        '
        'txtArchivoOrigen
        '
        Me.txtArchivoOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoOrigen.Location = New System.Drawing.Point(76, 28)
        Me.txtArchivoOrigen.Name = "txtArchivoOrigen"
        Me.txtArchivoOrigen.Size = New System.Drawing.Size(503, 22)
        Me.txtArchivoOrigen.TabIndex = 0
        '
        'lblArchivo
        '
        Me.lblArchivo.BackColor = System.Drawing.SystemColors.Control
        Me.lblArchivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArchivo.Location = New System.Drawing.Point(13, 31)
        Me.lblArchivo.Name = "lblArchivo"
        Me.lblArchivo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArchivo.Size = New System.Drawing.Size(61, 19)
        Me.lblArchivo.TabIndex = 66
        Me.lblArchivo.Text = "Archivo :"
        '
        'lblAvanceRegistros
        '
        Me.lblAvanceRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvanceRegistros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanceRegistros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvanceRegistros.Location = New System.Drawing.Point(571, 163)
        Me.lblAvanceRegistros.Name = "lblAvanceRegistros"
        Me.lblAvanceRegistros.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvanceRegistros.Size = New System.Drawing.Size(109, 18)
        Me.lblAvanceRegistros.TabIndex = 62
        Me.lblAvanceRegistros.Text = "1 / 1"
        Me.lblAvanceRegistros.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAvanceTablas
        '
        Me.lblAvanceTablas.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvanceTablas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanceTablas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvanceTablas.Location = New System.Drawing.Point(582, 218)
        Me.lblAvanceTablas.Name = "lblAvanceTablas"
        Me.lblAvanceTablas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvanceTablas.Size = New System.Drawing.Size(98, 18)
        Me.lblAvanceTablas.TabIndex = 61
        Me.lblAvanceTablas.Text = "1 / 1"
        Me.lblAvanceTablas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prgRegistros
        '
        Me.prgRegistros.Location = New System.Drawing.Point(16, 184)
        Me.prgRegistros.Name = "prgRegistros"
        Me.prgRegistros.Size = New System.Drawing.Size(664, 17)
        Me.prgRegistros.TabIndex = 60
        '
        'prgTablas
        '
        Me.prgTablas.Location = New System.Drawing.Point(16, 239)
        Me.prgTablas.Name = "prgTablas"
        Me.prgTablas.Size = New System.Drawing.Size(664, 17)
        Me.prgTablas.TabIndex = 59
        '
        'lblTablas
        '
        Me.lblTablas.BackColor = System.Drawing.SystemColors.Control
        Me.lblTablas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTablas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTablas.Location = New System.Drawing.Point(13, 219)
        Me.lblTablas.Name = "lblTablas"
        Me.lblTablas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTablas.Size = New System.Drawing.Size(129, 21)
        Me.lblTablas.TabIndex = 57
        Me.lblTablas.Text = "Tablas Destino :"
        '
        'lblRegistros
        '
        Me.lblRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegistros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegistros.Location = New System.Drawing.Point(13, 166)
        Me.lblRegistros.Name = "lblRegistros"
        Me.lblRegistros.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegistros.Size = New System.Drawing.Size(106, 21)
        Me.lblRegistros.TabIndex = 56
        Me.lblRegistros.Text = "Registros :"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIniciar, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(730, 29)
        Me.tstBarra.TabIndex = 88
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbIniciar
        '
        Me.tsbIniciar.Image = CType(resources.GetObject("tsbIniciar.Image"), System.Drawing.Image)
        Me.tsbIniciar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIniciar.Name = "tsbIniciar"
        Me.tsbIniciar.Size = New System.Drawing.Size(65, 26)
        Me.tsbIniciar.Text = "&Iniciar"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ImportarMunicipio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ImportarMunicipio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importar Municipio"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents lblPeriodoActual As System.Windows.Forms.Label
    Public WithEvents lblTablaDestino As System.Windows.Forms.Label
    Public WithEvents lblAvancePeriodos As System.Windows.Forms.Label
    Friend WithEvents prgPeriodos As System.Windows.Forms.ProgressBar
    Public WithEvents lblPeriodos As System.Windows.Forms.Label
    Friend WithEvents txtArchivoOrigen As System.Windows.Forms.TextBox
    Public WithEvents lblArchivo As System.Windows.Forms.Label
    Public WithEvents lblAvanceRegistros As System.Windows.Forms.Label
    Public WithEvents lblAvanceTablas As System.Windows.Forms.Label
    Friend WithEvents prgRegistros As System.Windows.Forms.ProgressBar
    Friend WithEvents prgTablas As System.Windows.Forms.ProgressBar
    Public WithEvents lblTablas As System.Windows.Forms.Label
    Public WithEvents lblRegistros As System.Windows.Forms.Label
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbIniciar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdArchivo As System.Windows.Forms.Button
    Public WithEvents lblNombreLocalidad As System.Windows.Forms.Label
    Public WithEvents lblLocalidad As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents txtCantAños As System.Windows.Forms.TextBox
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents lblFechaDesde As Brivitia.Controles.Label
End Class
End Namespace
