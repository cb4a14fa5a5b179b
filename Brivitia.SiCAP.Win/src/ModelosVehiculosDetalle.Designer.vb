Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModelosVehiculosDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModelosVehiculosDetalle))
        Me.txtIdModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblIdModeloVehiculo = New Brivitia.Controles.Label()
        Me.lblNombreModeloVehiculo = New Brivitia.Controles.Label()
        Me.txtNombreModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.cmbMarcaVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.lnkMarcaVehiculo = New Brivitia.Controles.LinkLabel()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(241, 123)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(327, 123)
        Me.btnCancelar.TabIndex = 4
        '
        'txtIdModeloVehiculo
        '
        Me.txtIdModeloVehiculo.BindearPropiedadControl = "Text"
        Me.txtIdModeloVehiculo.BindearPropiedadEntidad = "IdModeloVehiculo"
        Me.txtIdModeloVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdModeloVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdModeloVehiculo.Formato = ""
        Me.txtIdModeloVehiculo.IsDecimal = False
        Me.txtIdModeloVehiculo.IsNumber = True
        Me.txtIdModeloVehiculo.IsPK = True
        Me.txtIdModeloVehiculo.IsRequired = True
        Me.txtIdModeloVehiculo.Key = ""
        Me.txtIdModeloVehiculo.LabelAsoc = Me.lblIdModeloVehiculo
        Me.txtIdModeloVehiculo.Location = New System.Drawing.Point(96, 16)
        Me.txtIdModeloVehiculo.MaxLength = 5
        Me.txtIdModeloVehiculo.Name = "txtIdModeloVehiculo"
        Me.txtIdModeloVehiculo.Size = New System.Drawing.Size(59, 20)
        Me.txtIdModeloVehiculo.TabIndex = 0
        '
        'lblIdModeloVehiculo
        '
        Me.lblIdModeloVehiculo.AutoSize = True
        Me.lblIdModeloVehiculo.Location = New System.Drawing.Point(12, 19)
        Me.lblIdModeloVehiculo.Name = "lblIdModeloVehiculo"
        Me.lblIdModeloVehiculo.Size = New System.Drawing.Size(77, 13)
        Me.lblIdModeloVehiculo.TabIndex = 5
        Me.lblIdModeloVehiculo.Text = "Nro de Modelo"
        '
        'lblNombreModeloVehiculo
        '
        Me.lblNombreModeloVehiculo.AutoSize = True
        Me.lblNombreModeloVehiculo.Location = New System.Drawing.Point(12, 48)
        Me.lblNombreModeloVehiculo.Name = "lblNombreModeloVehiculo"
        Me.lblNombreModeloVehiculo.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreModeloVehiculo.TabIndex = 6
        Me.lblNombreModeloVehiculo.Text = "Descripcion"
        '
        'txtNombreModeloVehiculo
        '
        Me.txtNombreModeloVehiculo.BindearPropiedadControl = "Text"
        Me.txtNombreModeloVehiculo.BindearPropiedadEntidad = "NombreModeloVehiculo"
        Me.txtNombreModeloVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreModeloVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreModeloVehiculo.Formato = ""
        Me.txtNombreModeloVehiculo.IsDecimal = False
        Me.txtNombreModeloVehiculo.IsNumber = False
        Me.txtNombreModeloVehiculo.IsPK = False
        Me.txtNombreModeloVehiculo.IsRequired = True
        Me.txtNombreModeloVehiculo.Key = ""
        Me.txtNombreModeloVehiculo.LabelAsoc = Me.lblNombreModeloVehiculo
        Me.txtNombreModeloVehiculo.Location = New System.Drawing.Point(96, 44)
        Me.txtNombreModeloVehiculo.MaxLength = 50
        Me.txtNombreModeloVehiculo.Name = "txtNombreModeloVehiculo"
        Me.txtNombreModeloVehiculo.Size = New System.Drawing.Size(311, 20)
        Me.txtNombreModeloVehiculo.TabIndex = 1
        '
        'cmbMarcaVehiculo
        '
        Me.cmbMarcaVehiculo.BindearPropiedadControl = "SelectedValue"
        Me.cmbMarcaVehiculo.BindearPropiedadEntidad = "MarcaVehiculo.IdMarcaVehiculo"
        Me.cmbMarcaVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarcaVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMarcaVehiculo.FormattingEnabled = True
        Me.cmbMarcaVehiculo.IsPK = True
        Me.cmbMarcaVehiculo.IsRequired = True
        Me.cmbMarcaVehiculo.Key = Nothing
        Me.cmbMarcaVehiculo.LabelAsoc = Me.lblMarcaVehiculo
        Me.cmbMarcaVehiculo.Location = New System.Drawing.Point(96, 74)
        Me.cmbMarcaVehiculo.Name = "cmbMarcaVehiculo"
        Me.cmbMarcaVehiculo.Size = New System.Drawing.Size(144, 21)
        Me.cmbMarcaVehiculo.TabIndex = 2
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(258, 77)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 7
        Me.lblMarcaVehiculo.Text = "Marca"
        Me.lblMarcaVehiculo.Visible = False
        '
        'lnkMarcaVehiculo
        '
        Me.lnkMarcaVehiculo.AutoSize = True
        Me.lnkMarcaVehiculo.Location = New System.Drawing.Point(12, 77)
        Me.lnkMarcaVehiculo.Name = "lnkMarcaVehiculo"
        Me.lnkMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lnkMarcaVehiculo.TabIndex = 17
        Me.lnkMarcaVehiculo.TabStop = True
        Me.lnkMarcaVehiculo.Text = "Marca"
        '
        'ModelosVehiculosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(416, 158)
        Me.Controls.Add(Me.lnkMarcaVehiculo)
        Me.Controls.Add(Me.cmbMarcaVehiculo)
        Me.Controls.Add(Me.lblMarcaVehiculo)
        Me.Controls.Add(Me.lblNombreModeloVehiculo)
        Me.Controls.Add(Me.txtNombreModeloVehiculo)
        Me.Controls.Add(Me.lblIdModeloVehiculo)
        Me.Controls.Add(Me.txtIdModeloVehiculo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ModelosVehiculosDetalle"
        Me.Text = "Modelo de Vehiculo"
        Me.Controls.SetChildIndex(Me.txtIdModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblIdModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblNombreModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.cmbMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lnkMarcaVehiculo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblIdModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents lblNombreModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtNombreModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents cmbMarcaVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents lnkMarcaVehiculo As Brivitia.Controles.LinkLabel

End Class
End Namespace
