Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpresionCredencial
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
        Me.Label1 = New Brivitia.Controles.Label()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.Label4 = New Brivitia.Controles.Label()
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
        Me.tsbImprimirCredencial.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbImprimirCredencial.Image = My.Resources.Resources.printer
        Me.tsbImprimirCredencial.ImageTransparentColor = System.Drawing.Color.Magenta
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Persona"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Nombre"
        '
        'bscNroDocPersona
        '
        Me.bscNroDocPersona.AyudaAncho = 608
        Me.bscNroDocPersona.BindearPropiedadControl = "Text"
        Me.bscNroDocPersona.BindearPropiedadEntidad = "NroDocPersona"
        Me.bscNroDocPersona.ColumnasAlineacion = Nothing
        Me.bscNroDocPersona.ColumnasAncho = Nothing
        Me.bscNroDocPersona.ColumnasFormato = Nothing
        Me.bscNroDocPersona.ColumnasOcultas = Nothing
        Me.bscNroDocPersona.ColumnasTitulos = Nothing
        Me.bscNroDocPersona.Datos = Nothing
        Me.bscNroDocPersona.FilaDevuelta = Nothing
        Me.bscNroDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocPersona.IsDecimal = False
        Me.bscNroDocPersona.IsNumber = True
        Me.bscNroDocPersona.IsPK = False
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Me.Label3
        Me.bscNroDocPersona.Location = New System.Drawing.Point(122, 62)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = True
        Me.bscNroDocPersona.Size = New System.Drawing.Size(112, 20)
        Me.bscNroDocPersona.TabIndex = 15
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(116, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Nro. Doc."
        '
        'bscPersonaNombre
        '
        Me.bscPersonaNombre.AyudaAncho = 608
        Me.bscPersonaNombre.BindearPropiedadControl = "Text"
        Me.bscPersonaNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.bscPersonaNombre.ColumnasAlineacion = Nothing
        Me.bscPersonaNombre.ColumnasAncho = Nothing
        Me.bscPersonaNombre.ColumnasFormato = Nothing
        Me.bscPersonaNombre.ColumnasOcultas = Nothing
        Me.bscPersonaNombre.ColumnasTitulos = Nothing
        Me.bscPersonaNombre.Datos = Nothing
        Me.bscPersonaNombre.FilaDevuelta = Nothing
        Me.bscPersonaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPersonaNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPersonaNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPersonaNombre.IsDecimal = False
        Me.bscPersonaNombre.IsNumber = False
        Me.bscPersonaNombre.IsPK = False
        Me.bscPersonaNombre.IsRequired = False
        Me.bscPersonaNombre.Key = ""
        Me.bscPersonaNombre.LabelAsoc = Nothing
        Me.bscPersonaNombre.Location = New System.Drawing.Point(237, 62)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(286, 20)
        Me.bscPersonaNombre.TabIndex = 17
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'cmbTipoDocPersona
        '
        Me.cmbTipoDocPersona.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocPersona.BindearPropiedadEntidad = "TipoDocPersona"
        Me.cmbTipoDocPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPersona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPersona.FormattingEnabled = True
        Me.cmbTipoDocPersona.IsPK = False
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.Label4
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(63, 62)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocPersona.TabIndex = 19
        Me.cmbTipoDocPersona.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Tip. Doc."
        '
        'ImpresionCredencial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 104)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bscNroDocPersona)
        Me.Controls.Add(Me.bscPersonaNombre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbTipoDocPersona)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "ImpresionCredencial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión de Credencial"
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
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
End Class
End Namespace
