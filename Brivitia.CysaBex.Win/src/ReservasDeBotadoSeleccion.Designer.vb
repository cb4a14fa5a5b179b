<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservasDeBotadoSeleccion
    Inherits Brivitia.CysaBex.Win.BaseForm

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
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.btnIngresoConDNI = New System.Windows.Forms.Button()
        Me.btnIngresoConQR = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tstBarra.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stsPie
        '
        Me.stsPie.Location = New System.Drawing.Point(0, 539)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(984, 22)
        Me.stsPie.TabIndex = 5
        Me.stsPie.Text = "StatusStrip1"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 6
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'btnIngresoConDNI
        '
        Me.btnIngresoConDNI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIngresoConDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresoConDNI.Image = My.Resources.Resources.DNI_tarjeta_290x184
        Me.btnIngresoConDNI.Location = New System.Drawing.Point(101, 105)
        Me.btnIngresoConDNI.Name = "btnIngresoConDNI"
        Me.btnIngresoConDNI.Size = New System.Drawing.Size(338, 300)
        Me.btnIngresoConDNI.TabIndex = 7
        Me.btnIngresoConDNI.Text = "Ingreso con DNI"
        Me.btnIngresoConDNI.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnIngresoConDNI.UseVisualStyleBackColor = True
        '
        'btnIngresoConQR
        '
        Me.btnIngresoConQR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIngresoConQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresoConQR.Image = My.Resources.Resources.Codigo_QR_200x200_svg
        Me.btnIngresoConQR.Location = New System.Drawing.Point(543, 105)
        Me.btnIngresoConQR.Name = "btnIngresoConQR"
        Me.btnIngresoConQR.Size = New System.Drawing.Size(338, 300)
        Me.btnIngresoConQR.TabIndex = 7
        Me.btnIngresoConQR.Text = "Ingreso con QR"
        Me.btnIngresoConQR.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnIngresoConQR.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnIngresoConDNI, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnIngresoConQR, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 29)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(984, 510)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'ReservasDeBotadoSeleccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "ReservasDeBotadoSeleccion"
        Me.Text = ""
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnIngresoConDNI As System.Windows.Forms.Button
    Friend WithEvents btnIngresoConQR As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
