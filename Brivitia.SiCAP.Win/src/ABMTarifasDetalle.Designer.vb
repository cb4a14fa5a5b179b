#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ABMTarifasDetalle
    Inherits BaseDetalle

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
        Me.cmbCancha = New Brivitia.Controles.ComboBox()
        Me.lbltipo = New Brivitia.Controles.Label()
        Me.lblmonto = New Brivitia.Controles.Label()
        Me.txtmonto = New Brivitia.Controles.TextBox()
        Me.lblcodigo = New Brivitia.Controles.Label()
        Me.txtidTarifa = New Brivitia.Controles.TextBox()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.lblDEsde = New Brivitia.Controles.Label()
        Me.cmbHasta = New Brivitia.Controles.ComboBox()
        Me.cmbDesde = New Brivitia.Controles.ComboBox()
        Me.lblMontoVisitante = New Brivitia.Controles.Label()
        Me.txtMontoVisitante = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(200, 193)
        Me.btnAceptar.TabIndex = 12
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(286, 193)
        Me.btnCancelar.TabIndex = 13
        '
        'cmbCancha
        '
        Me.cmbCancha.BindearPropiedadControl = "SelectedValue"
        Me.cmbCancha.BindearPropiedadEntidad = "IdCancha"
        Me.cmbCancha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCancha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCancha.FormattingEnabled = True
        Me.cmbCancha.IsPK = True
        Me.cmbCancha.IsRequired = True
        Me.cmbCancha.Key = Nothing
        Me.cmbCancha.LabelAsoc = Me.lbltipo
        Me.cmbCancha.Location = New System.Drawing.Point(101, 51)
        Me.cmbCancha.Name = "cmbCancha"
        Me.cmbCancha.Size = New System.Drawing.Size(239, 21)
        Me.cmbCancha.TabIndex = 3
        '
        'lbltipo
        '
        Me.lbltipo.AutoSize = True
        Me.lbltipo.Location = New System.Drawing.Point(12, 54)
        Me.lbltipo.Name = "lbltipo"
        Me.lbltipo.Size = New System.Drawing.Size(44, 13)
        Me.lbltipo.TabIndex = 2
        Me.lbltipo.Text = "Cancha"
        '
        'lblmonto
        '
        Me.lblmonto.AutoSize = True
        Me.lblmonto.Location = New System.Drawing.Point(12, 122)
        Me.lblmonto.Name = "lblmonto"
        Me.lblmonto.Size = New System.Drawing.Size(67, 13)
        Me.lblmonto.TabIndex = 8
        Me.lblmonto.Text = "Monto Socio"
        '
        'txtmonto
        '
        Me.txtmonto.BindearPropiedadControl = "Text"
        Me.txtmonto.BindearPropiedadEntidad = "monto"
        Me.txtmonto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtmonto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtmonto.Formato = "##0.00"
        Me.txtmonto.IsDecimal = True
        Me.txtmonto.IsNumber = True
        Me.txtmonto.IsPK = False
        Me.txtmonto.IsRequired = True
        Me.txtmonto.Key = ""
        Me.txtmonto.LabelAsoc = Me.lblmonto
        Me.txtmonto.Location = New System.Drawing.Point(101, 119)
        Me.txtmonto.MaxLength = 7
        Me.txtmonto.Name = "txtmonto"
        Me.txtmonto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtmonto.Size = New System.Drawing.Size(55, 20)
        Me.txtmonto.TabIndex = 9
        Me.txtmonto.Text = "0.00"
        '
        'lblcodigo
        '
        Me.lblcodigo.AutoSize = True
        Me.lblcodigo.Location = New System.Drawing.Point(12, 21)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.Size = New System.Drawing.Size(70, 13)
        Me.lblcodigo.TabIndex = 0
        Me.lblcodigo.Text = "Código Tarifa"
        '
        'txtidTarifa
        '
        Me.txtidTarifa.BindearPropiedadControl = "Text"
        Me.txtidTarifa.BindearPropiedadEntidad = "idTarifa"
        Me.txtidTarifa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtidTarifa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtidTarifa.Formato = ""
        Me.txtidTarifa.IsDecimal = False
        Me.txtidTarifa.IsNumber = False
        Me.txtidTarifa.IsPK = True
        Me.txtidTarifa.IsRequired = True
        Me.txtidTarifa.Key = ""
        Me.txtidTarifa.LabelAsoc = Me.lblcodigo
        Me.txtidTarifa.Location = New System.Drawing.Point(101, 18)
        Me.txtidTarifa.MaxLength = 1
        Me.txtidTarifa.Name = "txtidTarifa"
        Me.txtidTarifa.Size = New System.Drawing.Size(79, 20)
        Me.txtidTarifa.TabIndex = 1
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(207, 88)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(61, 13)
        Me.lblHasta.TabIndex = 6
        Me.lblHasta.Text = "Hora Hasta"
        '
        'lblDEsde
        '
        Me.lblDEsde.AutoSize = True
        Me.lblDEsde.Location = New System.Drawing.Point(12, 88)
        Me.lblDEsde.Name = "lblDEsde"
        Me.lblDEsde.Size = New System.Drawing.Size(64, 13)
        Me.lblDEsde.TabIndex = 4
        Me.lblDEsde.Text = "Hora Desde"
        '
        'cmbHasta
        '
        Me.cmbHasta.BindearPropiedadControl = "text"
        Me.cmbHasta.BindearPropiedadEntidad = "horahasta"
        Me.cmbHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbHasta.FormattingEnabled = True
        Me.cmbHasta.IsPK = True
        Me.cmbHasta.IsRequired = True
        Me.cmbHasta.Items.AddRange(New Object() {"1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.cmbHasta.Key = Nothing
        Me.cmbHasta.LabelAsoc = Me.lblHasta
        Me.cmbHasta.Location = New System.Drawing.Point(274, 84)
        Me.cmbHasta.Name = "cmbHasta"
        Me.cmbHasta.Size = New System.Drawing.Size(66, 21)
        Me.cmbHasta.TabIndex = 7
        '
        'cmbDesde
        '
        Me.cmbDesde.BindearPropiedadControl = "text"
        Me.cmbDesde.BindearPropiedadEntidad = "horadesde"
        Me.cmbDesde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbDesde.FormattingEnabled = True
        Me.cmbDesde.IsPK = True
        Me.cmbDesde.IsRequired = True
        Me.cmbDesde.Items.AddRange(New Object() {"1:00", "2:00", "3:00", "4:00", "5:00", "6:00", "7:00", "8:00", "9:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.cmbDesde.Key = Nothing
        Me.cmbDesde.LabelAsoc = Me.lblDEsde
        Me.cmbDesde.Location = New System.Drawing.Point(101, 84)
        Me.cmbDesde.Name = "cmbDesde"
        Me.cmbDesde.Size = New System.Drawing.Size(70, 21)
        Me.cmbDesde.TabIndex = 5
        '
        'lblMontoVisitante
        '
        Me.lblMontoVisitante.AutoSize = True
        Me.lblMontoVisitante.Location = New System.Drawing.Point(12, 150)
        Me.lblMontoVisitante.Name = "lblMontoVisitante"
        Me.lblMontoVisitante.Size = New System.Drawing.Size(80, 13)
        Me.lblMontoVisitante.TabIndex = 10
        Me.lblMontoVisitante.Text = "Monto Visitante"
        '
        'txtMontoVisitante
        '
        Me.txtMontoVisitante.BindearPropiedadControl = "Text"
        Me.txtMontoVisitante.BindearPropiedadEntidad = "MontoVisitante"
        Me.txtMontoVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMontoVisitante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMontoVisitante.Formato = "##0.00"
        Me.txtMontoVisitante.IsDecimal = True
        Me.txtMontoVisitante.IsNumber = True
        Me.txtMontoVisitante.IsPK = False
        Me.txtMontoVisitante.IsRequired = True
        Me.txtMontoVisitante.Key = ""
        Me.txtMontoVisitante.LabelAsoc = Me.lblMontoVisitante
        Me.txtMontoVisitante.Location = New System.Drawing.Point(101, 147)
        Me.txtMontoVisitante.MaxLength = 7
        Me.txtMontoVisitante.Name = "txtMontoVisitante"
        Me.txtMontoVisitante.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMontoVisitante.Size = New System.Drawing.Size(55, 20)
        Me.txtMontoVisitante.TabIndex = 11
        Me.txtMontoVisitante.Text = "0.00"
        '
        'ABMTarifasDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 228)
        Me.Controls.Add(Me.lblMontoVisitante)
        Me.Controls.Add(Me.txtMontoVisitante)
        Me.Controls.Add(Me.cmbDesde)
        Me.Controls.Add(Me.cmbHasta)
        Me.Controls.Add(Me.lblDEsde)
        Me.Controls.Add(Me.lblHasta)
        Me.Controls.Add(Me.cmbCancha)
        Me.Controls.Add(Me.lbltipo)
        Me.Controls.Add(Me.lblmonto)
        Me.Controls.Add(Me.txtmonto)
        Me.Controls.Add(Me.lblcodigo)
        Me.Controls.Add(Me.txtidTarifa)
        Me.Name = "ABMTarifasDetalle"
        Me.Text = "Tarifa de Cancha"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtidTarifa, 0)
        Me.Controls.SetChildIndex(Me.lblcodigo, 0)
        Me.Controls.SetChildIndex(Me.txtmonto, 0)
        Me.Controls.SetChildIndex(Me.lblmonto, 0)
        Me.Controls.SetChildIndex(Me.lbltipo, 0)
        Me.Controls.SetChildIndex(Me.cmbCancha, 0)
        Me.Controls.SetChildIndex(Me.lblHasta, 0)
        Me.Controls.SetChildIndex(Me.lblDEsde, 0)
        Me.Controls.SetChildIndex(Me.cmbHasta, 0)
        Me.Controls.SetChildIndex(Me.cmbDesde, 0)
        Me.Controls.SetChildIndex(Me.txtMontoVisitante, 0)
        Me.Controls.SetChildIndex(Me.lblMontoVisitante, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCancha As Brivitia.Controles.ComboBox
    Friend WithEvents lbltipo As Brivitia.Controles.Label
    Friend WithEvents lblmonto As Brivitia.Controles.Label
    Friend WithEvents txtmonto As Brivitia.Controles.TextBox
    Friend WithEvents lblcodigo As Brivitia.Controles.Label
    Friend WithEvents txtidTarifa As Brivitia.Controles.TextBox
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents lblDEsde As Brivitia.Controles.Label
    Friend WithEvents cmbHasta As Brivitia.Controles.ComboBox
    Friend WithEvents cmbDesde As Brivitia.Controles.ComboBox
    Friend WithEvents lblMontoVisitante As Brivitia.Controles.Label
    Friend WithEvents txtMontoVisitante As Brivitia.Controles.TextBox
End Class
#If Not SICLUB Then
End Namespace
#End If
