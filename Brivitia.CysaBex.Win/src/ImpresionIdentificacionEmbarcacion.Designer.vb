<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpresionIdentificacionEmbarcacion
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
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimirCredencial = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimirCredencial, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(536, 29)
        Me.tstBarra.TabIndex = 6
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_24
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimirCredencial
        '
        Me.tsbImprimirCredencial.Enabled = False
        Me.tsbImprimirCredencial.Image = My.Resources.Resources.id_card
        Me.tsbImprimirCredencial.Name = "tsbImprimirCredencial"
        Me.tsbImprimirCredencial.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimirCredencial.Text = "Imprimir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Location = New System.Drawing.Point(227, 43)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreCliente.TabIndex = 11
        Me.lblNombreCliente.Text = "Nombre"
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.Location = New System.Drawing.Point(88, 43)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoCliente.TabIndex = 9
        Me.lblCodigoCliente.Text = "Codigo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Embarcación"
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
        Me.bscNombreEmbarcacion.LabelAsoc = Nothing
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(230, 59)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreEmbarcacion.TabIndex = 16
        Me.bscNombreEmbarcacion.Titulo = Nothing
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
        Me.bscCodigoEmbarcacion.LabelAsoc = Nothing
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(91, 59)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 15
        Me.bscCodigoEmbarcacion.Titulo = Nothing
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
        Me.bscMatriculaEmbarcacion.LabelAsoc = Nothing
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(91, 90)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(190, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 17
        Me.bscMatriculaEmbarcacion.Titulo = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Matrícula"
        '
        'ImpresionIdentificacionEmbarcacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 133)
        Me.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.Controls.Add(Me.bscNombreEmbarcacion)
        Me.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCodigoCliente)
        Me.Controls.Add(Me.lblNombreCliente)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "ImpresionIdentificacionEmbarcacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión de Identificación de Embarcación"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimirCredencial As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblNombreCliente As Controles.Label
    Friend WithEvents lblCodigoCliente As Controles.Label
    Friend WithEvents Label1 As Controles.Label
    Friend WithEvents bscNombreEmbarcacion As Controles.Buscador
    Friend WithEvents bscCodigoEmbarcacion As Controles.Buscador
    Friend WithEvents bscMatriculaEmbarcacion As Controles.Buscador
    Friend WithEvents Label2 As Controles.Label
End Class
