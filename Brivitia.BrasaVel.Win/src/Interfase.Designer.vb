<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Interfase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Interfase))
        Me.grbArchivosATransmitir = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.clbArchivosActuales = New System.Windows.Forms.CheckedListBox()
        Me.btnEliminarArchivoActuales = New System.Windows.Forms.Button()
        Me.btnAgregarArchivo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.clbArchivosATransmitir = New System.Windows.Forms.CheckedListBox()
        Me.btnTransmitir = New System.Windows.Forms.Button()
        Me.grbRecibir = New System.Windows.Forms.GroupBox()
        Me.btnEliminarArchivosFinales = New System.Windows.Forms.Button()
        Me.clbArchivosRecibidos = New System.Windows.Forms.CheckedListBox()
        Me.btnRecibir = New System.Windows.Forms.Button()
        Me.fbdCarpeta = New System.Windows.Forms.FolderBrowserDialog()
        Me.ofdArchivo = New System.Windows.Forms.OpenFileDialog()
        Me.tspMenu = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.btnLimpiarPendientes = New System.Windows.Forms.Button()
        Me.grbArchivosATransmitir.SuspendLayout()
        Me.grbRecibir.SuspendLayout()
        Me.tspMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbArchivosATransmitir
        '
        Me.grbArchivosATransmitir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbArchivosATransmitir.Controls.Add(Me.Label2)
        Me.grbArchivosATransmitir.Controls.Add(Me.clbArchivosActuales)
        Me.grbArchivosATransmitir.Controls.Add(Me.btnEliminarArchivoActuales)
        Me.grbArchivosATransmitir.Controls.Add(Me.btnAgregarArchivo)
        Me.grbArchivosATransmitir.Controls.Add(Me.Label1)
        Me.grbArchivosATransmitir.Controls.Add(Me.clbArchivosATransmitir)
        Me.grbArchivosATransmitir.Controls.Add(Me.btnTransmitir)
        Me.grbArchivosATransmitir.Location = New System.Drawing.Point(12, 45)
        Me.grbArchivosATransmitir.Name = "grbArchivosATransmitir"
        Me.grbArchivosATransmitir.Size = New System.Drawing.Size(615, 149)
        Me.grbArchivosATransmitir.TabIndex = 0
        Me.grbArchivosATransmitir.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Archivos a transmitir"
        '
        'clbArchivosActuales
        '
        Me.clbArchivosActuales.FormattingEnabled = True
        Me.clbArchivosActuales.Location = New System.Drawing.Point(412, 24)
        Me.clbArchivosActuales.Name = "clbArchivosActuales"
        Me.clbArchivosActuales.Size = New System.Drawing.Size(186, 94)
        Me.clbArchivosActuales.TabIndex = 8
        '
        'btnEliminarArchivoActuales
        '
        Me.btnEliminarArchivoActuales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminarArchivoActuales.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarArchivoActuales.Location = New System.Drawing.Point(412, 118)
        Me.btnEliminarArchivoActuales.Name = "btnEliminarArchivoActuales"
        Me.btnEliminarArchivoActuales.Size = New System.Drawing.Size(105, 30)
        Me.btnEliminarArchivoActuales.TabIndex = 7
        Me.btnEliminarArchivoActuales.Text = "Eliminar archivos"
        Me.btnEliminarArchivoActuales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarArchivoActuales.UseVisualStyleBackColor = True
        '
        'btnAgregarArchivo
        '
        Me.btnAgregarArchivo.Location = New System.Drawing.Point(6, 118)
        Me.btnAgregarArchivo.Name = "btnAgregarArchivo"
        Me.btnAgregarArchivo.Size = New System.Drawing.Size(104, 30)
        Me.btnAgregarArchivo.TabIndex = 4
        Me.btnAgregarArchivo.Text = "Agregar archivo"
        Me.btnAgregarArchivo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(409, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Archivos Actuales"
        '
        'clbArchivosATransmitir
        '
        Me.clbArchivosATransmitir.FormattingEnabled = True
        Me.clbArchivosATransmitir.Location = New System.Drawing.Point(7, 24)
        Me.clbArchivosATransmitir.Name = "clbArchivosATransmitir"
        Me.clbArchivosATransmitir.Size = New System.Drawing.Size(397, 94)
        Me.clbArchivosATransmitir.TabIndex = 1
        '
        'btnTransmitir
        '
        Me.btnTransmitir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTransmitir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransmitir.Location = New System.Drawing.Point(266, 118)
        Me.btnTransmitir.Name = "btnTransmitir"
        Me.btnTransmitir.Size = New System.Drawing.Size(140, 30)
        Me.btnTransmitir.TabIndex = 0
        Me.btnTransmitir.Text = "Enviar a PDA"
        Me.btnTransmitir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTransmitir.UseVisualStyleBackColor = True
        '
        'grbRecibir
        '
        Me.grbRecibir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbRecibir.Controls.Add(Me.btnEliminarArchivosFinales)
        Me.grbRecibir.Controls.Add(Me.clbArchivosRecibidos)
        Me.grbRecibir.Controls.Add(Me.btnRecibir)
        Me.grbRecibir.Location = New System.Drawing.Point(12, 193)
        Me.grbRecibir.Name = "grbRecibir"
        Me.grbRecibir.Size = New System.Drawing.Size(408, 159)
        Me.grbRecibir.TabIndex = 1
        Me.grbRecibir.TabStop = False
        Me.grbRecibir.Text = "Archivos recibidos"
        '
        'btnEliminarArchivosFinales
        '
        Me.btnEliminarArchivosFinales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminarArchivosFinales.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarArchivosFinales.Location = New System.Drawing.Point(242, 83)
        Me.btnEliminarArchivosFinales.Name = "btnEliminarArchivosFinales"
        Me.btnEliminarArchivosFinales.Size = New System.Drawing.Size(160, 62)
        Me.btnEliminarArchivosFinales.TabIndex = 8
        Me.btnEliminarArchivosFinales.Text = "Eliminar Archivos"
        Me.btnEliminarArchivosFinales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarArchivosFinales.UseVisualStyleBackColor = True
        '
        'clbArchivosRecibidos
        '
        Me.clbArchivosRecibidos.FormattingEnabled = True
        Me.clbArchivosRecibidos.Location = New System.Drawing.Point(6, 20)
        Me.clbArchivosRecibidos.Name = "clbArchivosRecibidos"
        Me.clbArchivosRecibidos.Size = New System.Drawing.Size(225, 124)
        Me.clbArchivosRecibidos.Sorted = True
        Me.clbArchivosRecibidos.TabIndex = 7
        '
        'btnRecibir
        '
        Me.btnRecibir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecibir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecibir.Location = New System.Drawing.Point(242, 20)
        Me.btnRecibir.Name = "btnRecibir"
        Me.btnRecibir.Size = New System.Drawing.Size(160, 62)
        Me.btnRecibir.TabIndex = 0
        Me.btnRecibir.Text = "Copiar a carpeta ..."
        Me.btnRecibir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRecibir.UseVisualStyleBackColor = True
        '
        'ofdArchivo
        '
        Me.ofdArchivo.FileName = "OpenFileDialog1"
        '
        'tspMenu
        '
        Me.tspMenu.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tspMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbCerrar})
        Me.tspMenu.Location = New System.Drawing.Point(0, 0)
        Me.tspMenu.Name = "tspMenu"
        Me.tspMenu.Size = New System.Drawing.Size(639, 29)
        Me.tspMenu.TabIndex = 8
        Me.tspMenu.Text = "ToolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.Brivitia.BrasaVel.Win.My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(81, 26)
        Me.tsbRefrescar.Text = "&Refrescar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = Global.Brivitia.BrasaVel.Win.My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'btnLimpiarPendientes
        '
        Me.btnLimpiarPendientes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLimpiarPendientes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLimpiarPendientes.Location = New System.Drawing.Point(450, 207)
        Me.btnLimpiarPendientes.Name = "btnLimpiarPendientes"
        Me.btnLimpiarPendientes.Size = New System.Drawing.Size(160, 62)
        Me.btnLimpiarPendientes.TabIndex = 6
        Me.btnLimpiarPendientes.Text = "Limpiar Pendientes"
        Me.btnLimpiarPendientes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLimpiarPendientes.UseVisualStyleBackColor = True
        '
        'Interfase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 364)
        Me.Controls.Add(Me.tspMenu)
        Me.Controls.Add(Me.grbRecibir)
        Me.Controls.Add(Me.grbArchivosATransmitir)
        Me.Controls.Add(Me.btnLimpiarPendientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Interfase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrasaVel - Interfase con PDA"
        Me.grbArchivosATransmitir.ResumeLayout(False)
        Me.grbArchivosATransmitir.PerformLayout()
        Me.grbRecibir.ResumeLayout(False)
        Me.tspMenu.ResumeLayout(False)
        Me.tspMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbArchivosATransmitir As System.Windows.Forms.GroupBox
    Friend WithEvents btnTransmitir As System.Windows.Forms.Button
    Friend WithEvents clbArchivosATransmitir As System.Windows.Forms.CheckedListBox
    Friend WithEvents grbRecibir As System.Windows.Forms.GroupBox
    Friend WithEvents btnRecibir As System.Windows.Forms.Button
    Friend WithEvents btnLimpiarPendientes As System.Windows.Forms.Button
    Friend WithEvents btnEliminarArchivosFinales As System.Windows.Forms.Button
    Friend WithEvents clbArchivosRecibidos As System.Windows.Forms.CheckedListBox
    Friend WithEvents fbdCarpeta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAgregarArchivo As System.Windows.Forms.Button
    Friend WithEvents ofdArchivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnEliminarArchivoActuales As System.Windows.Forms.Button
    Friend WithEvents clbArchivosActuales As System.Windows.Forms.CheckedListBox
    Friend WithEvents tspMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
