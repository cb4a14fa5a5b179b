#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ABMCanchasDetalle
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
        Me.lblNombreCancha = New Brivitia.Controles.Label()
        Me.txtNombreCancha = New Brivitia.Controles.TextBox()
        Me.lblcodigo = New Brivitia.Controles.Label()
        Me.txtcodigoCancha = New Brivitia.Controles.TextBox()
        Me.lblCantidad = New Brivitia.Controles.Label()
        Me.txtCapacidad = New Brivitia.Controles.TextBox()
        Me.chkHabilitada = New Brivitia.Controles.CheckBox()
        Me.cmbTipoCancha = New Brivitia.Controles.ComboBox()
        Me.lbltipo = New Brivitia.Controles.Label()
        Me.cmbDesde = New Brivitia.Controles.ComboBox()
        Me.lblDEsde = New Brivitia.Controles.Label()
        Me.cmbHasta = New Brivitia.Controles.ComboBox()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(283, 203)
        Me.btnAceptar.TabIndex = 10
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(369, 203)
        Me.btnCancelar.TabIndex = 11
        '
        'lblNombreCancha
        '
        Me.lblNombreCancha.AutoSize = True
        Me.lblNombreCancha.Location = New System.Drawing.Point(12, 48)
        Me.lblNombreCancha.Name = "lblNombreCancha"
        Me.lblNombreCancha.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreCancha.TabIndex = 2
        Me.lblNombreCancha.Text = "Descripción"
        '
        'txtNombreCancha
        '
        Me.txtNombreCancha.BindearPropiedadControl = "Text"
        Me.txtNombreCancha.BindearPropiedadEntidad = "NombreCancha"
        Me.txtNombreCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCancha.Formato = ""
        Me.txtNombreCancha.IsDecimal = False
        Me.txtNombreCancha.IsNumber = False
        Me.txtNombreCancha.IsPK = False
        Me.txtNombreCancha.IsRequired = True
        Me.txtNombreCancha.Key = ""
        Me.txtNombreCancha.LabelAsoc = Me.lblNombreCancha
        Me.txtNombreCancha.Location = New System.Drawing.Point(118, 45)
        Me.txtNombreCancha.MaxLength = 50
        Me.txtNombreCancha.Name = "txtNombreCancha"
        Me.txtNombreCancha.Size = New System.Drawing.Size(331, 20)
        Me.txtNombreCancha.TabIndex = 3
        '
        'lblcodigo
        '
        Me.lblcodigo.AutoSize = True
        Me.lblcodigo.Location = New System.Drawing.Point(12, 22)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.Size = New System.Drawing.Size(80, 13)
        Me.lblcodigo.TabIndex = 0
        Me.lblcodigo.Text = "Código Cancha"
        '
        'txtcodigoCancha
        '
        Me.txtcodigoCancha.BindearPropiedadControl = "Text"
        Me.txtcodigoCancha.BindearPropiedadEntidad = "IdCancha"
        Me.txtcodigoCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.txtcodigoCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtcodigoCancha.Formato = ""
        Me.txtcodigoCancha.IsDecimal = False
        Me.txtcodigoCancha.IsNumber = False
        Me.txtcodigoCancha.IsPK = True
        Me.txtcodigoCancha.IsRequired = True
        Me.txtcodigoCancha.Key = ""
        Me.txtcodigoCancha.LabelAsoc = Me.lblcodigo
        Me.txtcodigoCancha.Location = New System.Drawing.Point(118, 19)
        Me.txtcodigoCancha.MaxLength = 1
        Me.txtcodigoCancha.Name = "txtcodigoCancha"
        Me.txtcodigoCancha.Size = New System.Drawing.Size(79, 20)
        Me.txtcodigoCancha.TabIndex = 1
        '
        'lblCantidad
        '
        Me.lblCantidad.AutoSize = True
        Me.lblCantidad.Location = New System.Drawing.Point(12, 102)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(58, 13)
        Me.lblCantidad.TabIndex = 6
        Me.lblCantidad.Text = "Capacidad"
        '
        'txtCapacidad
        '
        Me.txtCapacidad.BindearPropiedadControl = "Text"
        Me.txtCapacidad.BindearPropiedadEntidad = "capacidad"
        Me.txtCapacidad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCapacidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCapacidad.Formato = ""
        Me.txtCapacidad.IsDecimal = False
        Me.txtCapacidad.IsNumber = True
        Me.txtCapacidad.IsPK = False
        Me.txtCapacidad.IsRequired = True
        Me.txtCapacidad.Key = ""
        Me.txtCapacidad.LabelAsoc = Me.lblCantidad
        Me.txtCapacidad.Location = New System.Drawing.Point(118, 99)
        Me.txtCapacidad.MaxLength = 2
        Me.txtCapacidad.Name = "txtCapacidad"
        Me.txtCapacidad.Size = New System.Drawing.Size(79, 20)
        Me.txtCapacidad.TabIndex = 7
        '
        'chkHabilitada
        '
        Me.chkHabilitada.BindearPropiedadControl = "checked"
        Me.chkHabilitada.BindearPropiedadEntidad = "habilitada"
        Me.chkHabilitada.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHabilitada.Checked = True
        Me.chkHabilitada.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHabilitada.ForeColorFocus = System.Drawing.Color.Red
        Me.chkHabilitada.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkHabilitada.IsPK = False
        Me.chkHabilitada.IsRequired = False
        Me.chkHabilitada.Key = Nothing
        Me.chkHabilitada.LabelAsoc = Nothing
        Me.chkHabilitada.Location = New System.Drawing.Point(242, 102)
        Me.chkHabilitada.Name = "chkHabilitada"
        Me.chkHabilitada.Size = New System.Drawing.Size(121, 17)
        Me.chkHabilitada.TabIndex = 8
        Me.chkHabilitada.Text = "Habilitada"
        Me.chkHabilitada.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkHabilitada.UseVisualStyleBackColor = True
        '
        'cmbTipoCancha
        '
        Me.cmbTipoCancha.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoCancha.BindearPropiedadEntidad = "IdTipoCancha"
        Me.cmbTipoCancha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCancha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCancha.FormattingEnabled = True
        Me.cmbTipoCancha.IsPK = False
        Me.cmbTipoCancha.IsRequired = True
        Me.cmbTipoCancha.Key = Nothing
        Me.cmbTipoCancha.LabelAsoc = Me.lbltipo
        Me.cmbTipoCancha.Location = New System.Drawing.Point(118, 71)
        Me.cmbTipoCancha.Name = "cmbTipoCancha"
        Me.cmbTipoCancha.Size = New System.Drawing.Size(245, 21)
        Me.cmbTipoCancha.TabIndex = 5
        '
        'lbltipo
        '
        Me.lbltipo.AutoSize = True
        Me.lbltipo.Location = New System.Drawing.Point(12, 74)
        Me.lbltipo.Name = "lbltipo"
        Me.lbltipo.Size = New System.Drawing.Size(68, 13)
        Me.lbltipo.TabIndex = 4
        Me.lbltipo.Text = "Tipo Cancha"
        '
        'cmbDesde
        '
        Me.cmbDesde.BindearPropiedadControl = "text"
        Me.cmbDesde.BindearPropiedadEntidad = "HoraUsoDesde"
        Me.cmbDesde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbDesde.FormattingEnabled = True
        Me.cmbDesde.IsPK = False
        Me.cmbDesde.IsRequired = True
        Me.cmbDesde.Items.AddRange(New Object() {"1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.cmbDesde.Key = Nothing
        Me.cmbDesde.LabelAsoc = Me.lblDEsde
        Me.cmbDesde.Location = New System.Drawing.Point(103, 23)
        Me.cmbDesde.Name = "cmbDesde"
        Me.cmbDesde.Size = New System.Drawing.Size(80, 21)
        Me.cmbDesde.TabIndex = 1
        '
        'lblDEsde
        '
        Me.lblDEsde.AutoSize = True
        Me.lblDEsde.Location = New System.Drawing.Point(13, 26)
        Me.lblDEsde.Name = "lblDEsde"
        Me.lblDEsde.Size = New System.Drawing.Size(64, 13)
        Me.lblDEsde.TabIndex = 0
        Me.lblDEsde.Text = "Hora Desde"
        '
        'cmbHasta
        '
        Me.cmbHasta.BindearPropiedadControl = "text"
        Me.cmbHasta.BindearPropiedadEntidad = "HoraUsoHasta"
        Me.cmbHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbHasta.FormattingEnabled = True
        Me.cmbHasta.IsPK = False
        Me.cmbHasta.IsRequired = True
        Me.cmbHasta.Items.AddRange(New Object() {"1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.cmbHasta.Key = Nothing
        Me.cmbHasta.LabelAsoc = Me.lblHasta
        Me.cmbHasta.Location = New System.Drawing.Point(275, 23)
        Me.cmbHasta.Name = "cmbHasta"
        Me.cmbHasta.Size = New System.Drawing.Size(73, 21)
        Me.cmbHasta.TabIndex = 3
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(206, 26)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(61, 13)
        Me.lblHasta.TabIndex = 2
        Me.lblHasta.Text = "Hora Hasta"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDEsde)
        Me.GroupBox1.Controls.Add(Me.cmbDesde)
        Me.GroupBox1.Controls.Add(Me.lblHasta)
        Me.GroupBox1.Controls.Add(Me.cmbHasta)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 56)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rango Utilización"
        '
        'ABMCanchasDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 245)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbTipoCancha)
        Me.Controls.Add(Me.lbltipo)
        Me.Controls.Add(Me.chkHabilitada)
        Me.Controls.Add(Me.lblCantidad)
        Me.Controls.Add(Me.txtCapacidad)
        Me.Controls.Add(Me.lblNombreCancha)
        Me.Controls.Add(Me.txtNombreCancha)
        Me.Controls.Add(Me.lblcodigo)
        Me.Controls.Add(Me.txtcodigoCancha)
        Me.Name = "ABMCanchasDetalle"
        Me.Text = "Cancha"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtcodigoCancha, 0)
        Me.Controls.SetChildIndex(Me.lblcodigo, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCancha, 0)
        Me.Controls.SetChildIndex(Me.lblNombreCancha, 0)
        Me.Controls.SetChildIndex(Me.txtCapacidad, 0)
        Me.Controls.SetChildIndex(Me.lblCantidad, 0)
        Me.Controls.SetChildIndex(Me.chkHabilitada, 0)
        Me.Controls.SetChildIndex(Me.lbltipo, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoCancha, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombreCancha As Brivitia.Controles.Label
    Friend WithEvents txtNombreCancha As Brivitia.Controles.TextBox
    Friend WithEvents lblcodigo As Brivitia.Controles.Label
    Friend WithEvents txtcodigoCancha As Brivitia.Controles.TextBox
    Friend WithEvents lblCantidad As Brivitia.Controles.Label
    Friend WithEvents txtCapacidad As Brivitia.Controles.TextBox
    Friend WithEvents chkHabilitada As Brivitia.Controles.CheckBox
    Friend WithEvents cmbTipoCancha As Brivitia.Controles.ComboBox
    Friend WithEvents lbltipo As Brivitia.Controles.Label
    Friend WithEvents cmbDesde As Brivitia.Controles.ComboBox
    Friend WithEvents lblDEsde As Brivitia.Controles.Label
    Friend WithEvents cmbHasta As Brivitia.Controles.ComboBox
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
#If Not SICLUB Then
End Namespace
#End If
