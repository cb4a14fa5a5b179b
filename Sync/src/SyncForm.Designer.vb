<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SyncForm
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
        Me.components = New System.ComponentModel.Container()
        Me.grpSeleccionArchivos = New System.Windows.Forms.GroupBox()
        Me.btnConfiguraciones = New System.Windows.Forms.Button()
        Me.btnRuta = New System.Windows.Forms.Button()
        Me.btnProducto = New System.Windows.Forms.Button()
        Me.btnHistorico = New System.Windows.Forms.Button()
        Me.btnRubros = New System.Windows.Forms.Button()
        Me.btnCliente = New System.Windows.Forms.Button()
        Me.grpUtilidades = New System.Windows.Forms.GroupBox()
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.btnExtraer = New System.Windows.Forms.Button()
        Me.btnSincronizar = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.lblDispositivo = New System.Windows.Forms.Label()
        Me.btnDesconectar = New System.Windows.Forms.Button()
        Me.cmbMetodoConexion = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblProgreso = New System.Windows.Forms.Label()
        Me.lblProgreso2 = New System.Windows.Forms.Label()
        Me.lblProgreso3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpSeleccionArchivos.SuspendLayout()
        Me.grpUtilidades.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSeleccionArchivos
        '
        Me.grpSeleccionArchivos.Controls.Add(Me.btnConfiguraciones)
        Me.grpSeleccionArchivos.Controls.Add(Me.btnRuta)
        Me.grpSeleccionArchivos.Controls.Add(Me.btnProducto)
        Me.grpSeleccionArchivos.Controls.Add(Me.btnHistorico)
        Me.grpSeleccionArchivos.Controls.Add(Me.btnRubros)
        Me.grpSeleccionArchivos.Controls.Add(Me.btnCliente)
        Me.grpSeleccionArchivos.Location = New System.Drawing.Point(12, 56)
        Me.grpSeleccionArchivos.Name = "grpSeleccionArchivos"
        Me.grpSeleccionArchivos.Size = New System.Drawing.Size(490, 138)
        Me.grpSeleccionArchivos.TabIndex = 2
        Me.grpSeleccionArchivos.TabStop = False
        Me.grpSeleccionArchivos.Text = "Selección de archivos"
        '
        'btnConfiguraciones
        '
        Me.btnConfiguraciones.Location = New System.Drawing.Point(249, 98)
        Me.btnConfiguraciones.Name = "btnConfiguraciones"
        Me.btnConfiguraciones.Size = New System.Drawing.Size(219, 28)
        Me.btnConfiguraciones.TabIndex = 5
        Me.btnConfiguraciones.Text = "Cargar Configuraciones"
        Me.ToolTip1.SetToolTip(Me.btnConfiguraciones, "Permite seleccionar el archivo con la lista de emails a importar")
        Me.btnConfiguraciones.UseVisualStyleBackColor = True
        '
        'btnRuta
        '
        Me.btnRuta.Location = New System.Drawing.Point(24, 98)
        Me.btnRuta.Name = "btnRuta"
        Me.btnRuta.Size = New System.Drawing.Size(219, 28)
        Me.btnRuta.TabIndex = 2
        Me.btnRuta.Text = "Cargar Rutas"
        Me.ToolTip1.SetToolTip(Me.btnRuta, "Permite seleccionar el archivo de rutas a importar")
        Me.btnRuta.UseVisualStyleBackColor = True
        '
        'btnProducto
        '
        Me.btnProducto.Location = New System.Drawing.Point(24, 64)
        Me.btnProducto.Name = "btnProducto"
        Me.btnProducto.Size = New System.Drawing.Size(219, 28)
        Me.btnProducto.TabIndex = 1
        Me.btnProducto.Text = "Cargar Productos"
        Me.ToolTip1.SetToolTip(Me.btnProducto, "Permite seleccionar el archivo de productos a importar")
        Me.btnProducto.UseVisualStyleBackColor = True
        '
        'btnHistorico
        '
        Me.btnHistorico.Location = New System.Drawing.Point(249, 30)
        Me.btnHistorico.Name = "btnHistorico"
        Me.btnHistorico.Size = New System.Drawing.Size(219, 28)
        Me.btnHistorico.TabIndex = 3
        Me.btnHistorico.Text = "Cargar Histórico"
        Me.ToolTip1.SetToolTip(Me.btnHistorico, "Permite seleccionar el archivo histórico a importar")
        Me.btnHistorico.UseVisualStyleBackColor = True
        '
        'btnRubros
        '
        Me.btnRubros.Location = New System.Drawing.Point(249, 64)
        Me.btnRubros.Name = "btnRubros"
        Me.btnRubros.Size = New System.Drawing.Size(219, 28)
        Me.btnRubros.TabIndex = 4
        Me.btnRubros.Text = "Cargar Rubros de Productos"
        Me.ToolTip1.SetToolTip(Me.btnRubros, "Permite seleccionar el archivo de familias de productos a importar")
        Me.btnRubros.UseVisualStyleBackColor = True
        '
        'btnCliente
        '
        Me.btnCliente.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnCliente.Location = New System.Drawing.Point(24, 30)
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(219, 28)
        Me.btnCliente.TabIndex = 0
        Me.btnCliente.Text = "Cargar Clientes"
        Me.ToolTip1.SetToolTip(Me.btnCliente, "Permite seleccionar el archivo de clientes a importar")
        Me.btnCliente.UseVisualStyleBackColor = True
        '
        'grpUtilidades
        '
        Me.grpUtilidades.Controls.Add(Me.btnLimpiar)
        Me.grpUtilidades.Controls.Add(Me.btnBackup)
        Me.grpUtilidades.Location = New System.Drawing.Point(508, 56)
        Me.grpUtilidades.Name = "grpUtilidades"
        Me.grpUtilidades.Size = New System.Drawing.Size(240, 138)
        Me.grpUtilidades.TabIndex = 3
        Me.grpUtilidades.TabStop = False
        Me.grpUtilidades.Text = "Utilidades"
        '
        'btnLimpiar
        '
        Me.btnLimpiar.Enabled = False
        Me.btnLimpiar.Location = New System.Drawing.Point(28, 30)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(188, 28)
        Me.btnLimpiar.TabIndex = 0
        Me.btnLimpiar.Text = "Limpiar Ruta / Ventas"
        Me.ToolTip1.SetToolTip(Me.btnLimpiar, "Elimina toda la información de Ruta, Clientes, Productos, etc. del dispositivo co" & _
        "nectado")
        Me.btnLimpiar.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        Me.btnBackup.Enabled = False
        Me.btnBackup.Location = New System.Drawing.Point(28, 64)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(188, 28)
        Me.btnBackup.TabIndex = 1
        Me.btnBackup.Text = "Ventas anteriores"
        Me.ToolTip1.SetToolTip(Me.btnBackup, "Busca si en el dispositivo hay algún archivo android* y lo copia a la carpeta bac" & _
        "kup del la aplicación")
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'btnExtraer
        '
        Me.btnExtraer.Enabled = False
        Me.btnExtraer.Location = New System.Drawing.Point(261, 219)
        Me.btnExtraer.Name = "btnExtraer"
        Me.btnExtraer.Size = New System.Drawing.Size(219, 34)
        Me.btnExtraer.TabIndex = 5
        Me.btnExtraer.Text = "Extraer Ventas"
        Me.ToolTip1.SetToolTip(Me.btnExtraer, "Solicita al dispositivo que genere los archivos de venta y luego los copia, prime" & _
        "ro a la carpeta backup y luego pregunta donde copiarlos")
        Me.btnExtraer.UseVisualStyleBackColor = True
        '
        'btnSincronizar
        '
        Me.btnSincronizar.Enabled = False
        Me.btnSincronizar.Location = New System.Drawing.Point(261, 255)
        Me.btnSincronizar.Name = "btnSincronizar"
        Me.btnSincronizar.Size = New System.Drawing.Size(219, 34)
        Me.btnSincronizar.TabIndex = 7
        Me.btnSincronizar.Text = "Sincronizar"
        Me.ToolTip1.SetToolTip(Me.btnSincronizar, "Envia los archivos cargados al dispositivo y solicita al mismo que los importe")
        Me.btnSincronizar.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(36, 219)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(219, 34)
        Me.btnConnect.TabIndex = 4
        Me.btnConnect.Text = "Verificar Conexión"
        Me.ToolTip1.SetToolTip(Me.btnConnect, "Verifica si el dispositivo está conectado y realiza copia los archivos android* a " & _
        "la carpeta de backup de la aplicación")
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnCerrar
        '
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Location = New System.Drawing.Point(643, 255)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(105, 34)
        Me.btnCerrar.TabIndex = 8
        Me.btnCerrar.Text = "Salir"
        Me.ToolTip1.SetToolTip(Me.btnCerrar, "Cierra la aplicación")
        Me.btnCerrar.UseVisualStyleBackColor = True
        '
        'lblDispositivo
        '
        Me.lblDispositivo.AutoSize = True
        Me.lblDispositivo.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispositivo.Location = New System.Drawing.Point(32, 306)
        Me.lblDispositivo.Name = "lblDispositivo"
        Me.lblDispositivo.Size = New System.Drawing.Size(163, 20)
        Me.lblDispositivo.TabIndex = 9
        Me.lblDispositivo.Text = "Dispositivo No conectado"
        '
        'btnDesconectar
        '
        Me.btnDesconectar.Enabled = False
        Me.btnDesconectar.Location = New System.Drawing.Point(36, 255)
        Me.btnDesconectar.Name = "btnDesconectar"
        Me.btnDesconectar.Size = New System.Drawing.Size(219, 34)
        Me.btnDesconectar.TabIndex = 6
        Me.btnDesconectar.Text = "Desconectar"
        Me.ToolTip1.SetToolTip(Me.btnDesconectar, "Desconecta el dispositivo y deja disponible para conectar otro")
        Me.btnDesconectar.UseVisualStyleBackColor = True
        '
        'cmbMetodoConexion
        '
        Me.cmbMetodoConexion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMetodoConexion.FormattingEnabled = True
        Me.cmbMetodoConexion.Location = New System.Drawing.Point(240, 12)
        Me.cmbMetodoConexion.Name = "cmbMetodoConexion"
        Me.cmbMetodoConexion.Size = New System.Drawing.Size(335, 25)
        Me.cmbMetodoConexion.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(104, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Método de conexión"
        '
        'lblProgreso
        '
        Me.lblProgreso.Location = New System.Drawing.Point(201, 306)
        Me.lblProgreso.Name = "lblProgreso"
        Me.lblProgreso.Size = New System.Drawing.Size(279, 20)
        Me.lblProgreso.TabIndex = 9
        '
        'lblProgreso2
        '
        Me.lblProgreso2.Location = New System.Drawing.Point(486, 306)
        Me.lblProgreso2.Name = "lblProgreso2"
        Me.lblProgreso2.Size = New System.Drawing.Size(262, 20)
        Me.lblProgreso2.TabIndex = 9
        '
        'lblProgreso3
        '
        Me.lblProgreso3.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.lblProgreso3.Location = New System.Drawing.Point(12, 326)
        Me.lblProgreso3.Name = "lblProgreso3"
        Me.lblProgreso3.Size = New System.Drawing.Size(736, 20)
        Me.lblProgreso3.TabIndex = 9
        '
        'SyncForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 345)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMetodoConexion)
        Me.Controls.Add(Me.btnExtraer)
        Me.Controls.Add(Me.btnDesconectar)
        Me.Controls.Add(Me.lblProgreso2)
        Me.Controls.Add(Me.lblProgreso3)
        Me.Controls.Add(Me.lblProgreso)
        Me.Controls.Add(Me.lblDispositivo)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.btnSincronizar)
        Me.Controls.Add(Me.grpUtilidades)
        Me.Controls.Add(Me.grpSeleccionArchivos)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.Name = "SyncForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SiMobile Sync - Versión {0}"
        Me.grpSeleccionArchivos.ResumeLayout(False)
        Me.grpUtilidades.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpSeleccionArchivos As System.Windows.Forms.GroupBox
    Friend WithEvents btnRuta As System.Windows.Forms.Button
    Friend WithEvents btnProducto As System.Windows.Forms.Button
    Friend WithEvents btnHistorico As System.Windows.Forms.Button
    Friend WithEvents btnCliente As System.Windows.Forms.Button
    Friend WithEvents grpUtilidades As System.Windows.Forms.GroupBox
    Friend WithEvents btnExtraer As System.Windows.Forms.Button
    Friend WithEvents btnLimpiar As System.Windows.Forms.Button
    Friend WithEvents btnSincronizar As System.Windows.Forms.Button
    Friend WithEvents btnRubros As System.Windows.Forms.Button
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents lblDispositivo As System.Windows.Forms.Label
    Friend WithEvents btnDesconectar As System.Windows.Forms.Button
    Friend WithEvents btnConfiguraciones As System.Windows.Forms.Button
    Friend WithEvents cmbMetodoConexion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblProgreso As System.Windows.Forms.Label
    Friend WithEvents lblProgreso2 As System.Windows.Forms.Label
    Friend WithEvents lblProgreso3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
