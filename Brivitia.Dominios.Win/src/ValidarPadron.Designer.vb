Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidarPadron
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValidarPadron))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtRegistroActual = New Brivitia.Controles.TextBox()
        Me.lblRegistroActual = New System.Windows.Forms.Label()
        Me.btnArchivoDestino = New System.Windows.Forms.Button()
        Me.txtArchivoDestino = New System.Windows.Forms.TextBox()
        Me.lblArchivoDestino = New System.Windows.Forms.Label()
        Me.lblNombreLocalidad = New System.Windows.Forms.Label()
        Me.lblLocalidad = New System.Windows.Forms.Label()
        Me.btnArchivoOrigen = New System.Windows.Forms.Button()
        Me.txtArchivoOrigen = New System.Windows.Forms.TextBox()
        Me.lblArchivoOrigen = New System.Windows.Forms.Label()
        Me.lblAvanceRegistros = New System.Windows.Forms.Label()
        Me.prgRegistros = New System.Windows.Forms.ProgressBar()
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
        Me.GroupBox1.Controls.Add(Me.txtRegistroActual)
        Me.GroupBox1.Controls.Add(Me.lblRegistroActual)
        Me.GroupBox1.Controls.Add(Me.btnArchivoDestino)
        Me.GroupBox1.Controls.Add(Me.txtArchivoDestino)
        Me.GroupBox1.Controls.Add(Me.lblArchivoDestino)
        Me.GroupBox1.Controls.Add(Me.lblNombreLocalidad)
        Me.GroupBox1.Controls.Add(Me.lblLocalidad)
        Me.GroupBox1.Controls.Add(Me.btnArchivoOrigen)
        Me.GroupBox1.Controls.Add(Me.txtArchivoOrigen)
        Me.GroupBox1.Controls.Add(Me.lblArchivoOrigen)
        Me.GroupBox1.Controls.Add(Me.lblAvanceRegistros)
        Me.GroupBox1.Controls.Add(Me.prgRegistros)
        Me.GroupBox1.Controls.Add(Me.lblRegistros)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(712, 440)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        '
        'txtRegistroActual
        '
        Me.txtRegistroActual.BindearPropiedadControl = "Text"
        Me.txtRegistroActual.BindearPropiedadEntidad = "Texto"
        Me.txtRegistroActual.ForeColorFocus = System.Drawing.Color.Red
        Me.txtRegistroActual.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtRegistroActual.Formato = ""
        Me.txtRegistroActual.IsDecimal = False
        Me.txtRegistroActual.IsNumber = False
        Me.txtRegistroActual.IsPK = False
        Me.txtRegistroActual.IsRequired = True
        Me.txtRegistroActual.Key = ""
        Me.txtRegistroActual.LabelAsoc = Nothing
        Me.txtRegistroActual.Location = New System.Drawing.Point(126, 221)
        Me.txtRegistroActual.MaxLength = 30000
        Me.txtRegistroActual.Multiline = True
        Me.txtRegistroActual.Name = "txtRegistroActual"
        Me.txtRegistroActual.Size = New System.Drawing.Size(567, 213)
        Me.txtRegistroActual.TabIndex = 96
        '
        'lblRegistroActual
        '
        Me.lblRegistroActual.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegistroActual.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegistroActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistroActual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegistroActual.Location = New System.Drawing.Point(13, 222)
        Me.lblRegistroActual.Name = "lblRegistroActual"
        Me.lblRegistroActual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegistroActual.Size = New System.Drawing.Size(99, 19)
        Me.lblRegistroActual.TabIndex = 95
        Me.lblRegistroActual.Text = "RegistroActual:"
        '
        'btnArchivoDestino
        '
        Me.btnArchivoDestino.Location = New System.Drawing.Point(489, 156)
        Me.btnArchivoDestino.Name = "btnArchivoDestino"
        Me.btnArchivoDestino.Size = New System.Drawing.Size(75, 24)
        Me.btnArchivoDestino.TabIndex = 92
        Me.btnArchivoDestino.Text = "Buscar..."
        Me.btnArchivoDestino.UseVisualStyleBackColor = True
        '
        'txtArchivoDestino
        '
        Me.txtArchivoDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoDestino.Location = New System.Drawing.Point(126, 158)
        Me.txtArchivoDestino.Name = "txtArchivoDestino"
        Me.txtArchivoDestino.Size = New System.Drawing.Size(357, 22)
        Me.txtArchivoDestino.TabIndex = 91
        '
        'lblArchivoDestino
        '
        Me.lblArchivoDestino.BackColor = System.Drawing.SystemColors.Control
        Me.lblArchivoDestino.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArchivoDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchivoDestino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArchivoDestino.Location = New System.Drawing.Point(13, 161)
        Me.lblArchivoDestino.Name = "lblArchivoDestino"
        Me.lblArchivoDestino.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArchivoDestino.Size = New System.Drawing.Size(113, 19)
        Me.lblArchivoDestino.TabIndex = 93
        Me.lblArchivoDestino.Text = "Archivo Destino:"
        '
        'lblNombreLocalidad
        '
        Me.lblNombreLocalidad.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombreLocalidad.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.lblLocalidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocalidad.Location = New System.Drawing.Point(13, 74)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLocalidad.Size = New System.Drawing.Size(82, 19)
        Me.lblLocalidad.TabIndex = 89
        Me.lblLocalidad.Text = "Localidad :"
        '
        'btnArchivoOrigen
        '
        Me.btnArchivoOrigen.Location = New System.Drawing.Point(480, 26)
        Me.btnArchivoOrigen.Name = "btnArchivoOrigen"
        Me.btnArchivoOrigen.Size = New System.Drawing.Size(75, 24)
        Me.btnArchivoOrigen.TabIndex = 1
        Me.btnArchivoOrigen.Text = "Buscar..."
        Me.btnArchivoOrigen.UseVisualStyleBackColor = True
        '
        'txtArchivoOrigen
        '
        Me.txtArchivoOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoOrigen.Location = New System.Drawing.Point(117, 28)
        Me.txtArchivoOrigen.Name = "txtArchivoOrigen"
        Me.txtArchivoOrigen.Size = New System.Drawing.Size(357, 22)
        Me.txtArchivoOrigen.TabIndex = 0
        '
        'lblArchivoOrigen
        '
        Me.lblArchivoOrigen.BackColor = System.Drawing.SystemColors.Control
        Me.lblArchivoOrigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArchivoOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchivoOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArchivoOrigen.Location = New System.Drawing.Point(13, 31)
        Me.lblArchivoOrigen.Name = "lblArchivoOrigen"
        Me.lblArchivoOrigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArchivoOrigen.Size = New System.Drawing.Size(99, 19)
        Me.lblArchivoOrigen.TabIndex = 66
        Me.lblArchivoOrigen.Text = "Archivo Origen:"
        '
        'lblAvanceRegistros
        '
        Me.lblAvanceRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvanceRegistros.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvanceRegistros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanceRegistros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvanceRegistros.Location = New System.Drawing.Point(584, 105)
        Me.lblAvanceRegistros.Name = "lblAvanceRegistros"
        Me.lblAvanceRegistros.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvanceRegistros.Size = New System.Drawing.Size(109, 18)
        Me.lblAvanceRegistros.TabIndex = 62
        Me.lblAvanceRegistros.Text = "1 / 1"
        Me.lblAvanceRegistros.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prgRegistros
        '
        Me.prgRegistros.Location = New System.Drawing.Point(9, 126)
        Me.prgRegistros.Name = "prgRegistros"
        Me.prgRegistros.Size = New System.Drawing.Size(684, 17)
        Me.prgRegistros.TabIndex = 60
        '
        'lblRegistros
        '
        Me.lblRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegistros.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegistros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegistros.Location = New System.Drawing.Point(6, 108)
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
        Me.tsbIniciar.Size = New System.Drawing.Size(62, 26)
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
        Me.tsbSalir.Size = New System.Drawing.Size(64, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ValidarPadron
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 487)
        Me.ControlBox = False
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ValidarPadron"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validar Padrón"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArchivoOrigen As System.Windows.Forms.TextBox
    Public WithEvents lblArchivoOrigen As System.Windows.Forms.Label
    Public WithEvents lblAvanceRegistros As System.Windows.Forms.Label
    Friend WithEvents prgRegistros As System.Windows.Forms.ProgressBar
    Public WithEvents lblRegistros As System.Windows.Forms.Label
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbIniciar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnArchivoOrigen As System.Windows.Forms.Button
    Public WithEvents lblNombreLocalidad As System.Windows.Forms.Label
    Public WithEvents lblLocalidad As System.Windows.Forms.Label
    Friend WithEvents btnArchivoDestino As System.Windows.Forms.Button
    Friend WithEvents txtArchivoDestino As System.Windows.Forms.TextBox
    Public WithEvents lblArchivoDestino As System.Windows.Forms.Label
    Public WithEvents lblRegistroActual As System.Windows.Forms.Label
    Friend WithEvents txtRegistroActual As Brivitia.Controles.TextBox

End Class
End Namespace
