<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnvioMasivoDocumentosAVencer
    Inherits BaseForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tstBarraAcciones = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbEnviar = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblModalidad = New System.Windows.Forms.Label()
        Me.cmbModalidad = New System.Windows.Forms.ComboBox()
        Me.lblVto = New System.Windows.Forms.Label()
        Me.dtpVto = New System.Windows.Forms.DateTimePicker()
        Me.chbTodos = New System.Windows.Forms.CheckBox()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstBarraAcciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarraAcciones
        '
        Me.tstBarraAcciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbEnviar, Me.tsbSalir})
        Me.tstBarraAcciones.Name = "tstBarraAcciones"
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Text = "&Refrescar"
        Me.tsbEnviar.Name = "tsbEnviar"
        Me.tsbEnviar.Text = "&Enviar"
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Text = "&Cerrar"
        '
        'filtros
        '
        Me.lblModalidad.Location = New System.Drawing.Point(12, 34)
        Me.lblModalidad.Size = New System.Drawing.Size(70, 20)
        Me.lblModalidad.Text = "Documentos"
        Me.cmbModalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModalidad.Items.AddRange(New Object() {"A VENCER", "VENCIDOS"})
        Me.cmbModalidad.Location = New System.Drawing.Point(88, 31)
        Me.cmbModalidad.Name = "cmbModalidad"
        Me.cmbModalidad.Size = New System.Drawing.Size(110, 21)
        Me.lblVto.Location = New System.Drawing.Point(214, 34)
        Me.lblVto.Size = New System.Drawing.Size(60, 20)
        Me.lblVto.Text = "Al día"
        Me.dtpVto.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpVto.Location = New System.Drawing.Point(280, 31)
        Me.dtpVto.Name = "dtpVto"
        Me.dtpVto.Size = New System.Drawing.Size(100, 20)
        Me.chbTodos.Location = New System.Drawing.Point(400, 31)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(130, 20)
        Me.chbTodos.Text = "Marcar todos"
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugDetalle.Location = New System.Drawing.Point(0, 60)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(884, 380)
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.stsStado.Name = "stsStado"
        Me.tssRegistros.Name = "tssRegistros"
        '
        'EnvioMasivoDocumentosAVencer
        '
        Me.ClientSize = New System.Drawing.Size(884, 462)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.chbTodos)
        Me.Controls.Add(Me.dtpVto)
        Me.Controls.Add(Me.lblVto)
        Me.Controls.Add(Me.cmbModalidad)
        Me.Controls.Add(Me.lblModalidad)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarraAcciones)
        Me.Name = "EnvioMasivoDocumentosAVencer"
        Me.Text = "Envío Masivo de Documentos a Vencer"
        Me.tstBarraAcciones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents tstBarraAcciones As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEnviar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblModalidad As System.Windows.Forms.Label
    Friend WithEvents cmbModalidad As System.Windows.Forms.ComboBox
    Friend WithEvents lblVto As System.Windows.Forms.Label
    Friend WithEvents dtpVto As System.Windows.Forms.DateTimePicker
    Friend WithEvents chbTodos As System.Windows.Forms.CheckBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
End Class
