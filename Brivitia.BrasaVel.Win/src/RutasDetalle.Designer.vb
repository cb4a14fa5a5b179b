<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RutasDetalle
    Inherits Brivitia.Win.BaseDetalle

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblIdRuta = New Brivitia.Controles.Label()
        Me.txtIdRuta = New Brivitia.Controles.TextBox()
        Me.lblNombreRuta = New Brivitia.Controles.Label()
        Me.txtNombreRuta = New Brivitia.Controles.TextBox()
        Me.lblVendedor = New Brivitia.Controles.Label()
        Me.cmbVendedor = New Brivitia.Controles.ComboBox()
        Me.lblTransportista = New Brivitia.Controles.Label()
        Me.cmbTransportista = New Brivitia.Controles.ComboBox()
        Me.chkHabilitada = New Brivitia.Controles.CheckBox()
        Me.chkPuedeModificarPrecio = New Brivitia.Controles.CheckBox()
        Me.chkPrecioConImpuestos = New Brivitia.Controles.CheckBox()
        Me.lblListasDePrecios = New Brivitia.Controles.Label()
        Me.clbListasDePrecios = New System.Windows.Forms.CheckedListBox()
        Me.SuspendLayout()
        Me.lblIdRuta.Text = "Código"
        Me.lblIdRuta.Location = New System.Drawing.Point(12, 15)
        Me.lblIdRuta.AutoSize = True
        Me.txtIdRuta.Name = "txtIdRuta"
        Me.txtIdRuta.BindearPropiedadControl = "Text"
        Me.txtIdRuta.BindearPropiedadEntidad = "IdRuta"
        Me.txtIdRuta.IsNumber = True
        Me.txtIdRuta.IsPK = True
        Me.txtIdRuta.IsRequired = True
        Me.txtIdRuta.LabelAsoc = Me.lblIdRuta
        Me.txtIdRuta.Location = New System.Drawing.Point(110, 12)
        Me.txtIdRuta.Size = New System.Drawing.Size(60, 20)
        Me.txtIdRuta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblNombreRuta.Text = "Nombre"
        Me.lblNombreRuta.Location = New System.Drawing.Point(12, 41)
        Me.lblNombreRuta.AutoSize = True
        Me.txtNombreRuta.Name = "txtNombreRuta"
        Me.txtNombreRuta.BindearPropiedadControl = "Text"
        Me.txtNombreRuta.BindearPropiedadEntidad = "NombreRuta"
        Me.txtNombreRuta.IsRequired = True
        Me.txtNombreRuta.LabelAsoc = Me.lblNombreRuta
        Me.txtNombreRuta.Location = New System.Drawing.Point(110, 38)
        Me.txtNombreRuta.MaxLength = 100
        Me.txtNombreRuta.Size = New System.Drawing.Size(300, 20)
        Me.lblVendedor.Text = "Vendedor"
        Me.lblVendedor.Location = New System.Drawing.Point(12, 67)
        Me.lblVendedor.AutoSize = True
        Me.cmbVendedor.Name = "cmbVendedor"
        Me.cmbVendedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVendedor.LabelAsoc = Me.lblVendedor
        Me.cmbVendedor.Location = New System.Drawing.Point(110, 64)
        Me.cmbVendedor.Size = New System.Drawing.Size(300, 21)
        Me.lblTransportista.Text = "Transportista"
        Me.lblTransportista.Location = New System.Drawing.Point(12, 94)
        Me.lblTransportista.AutoSize = True
        Me.cmbTransportista.Name = "cmbTransportista"
        Me.cmbTransportista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransportista.LabelAsoc = Me.lblTransportista
        Me.cmbTransportista.Location = New System.Drawing.Point(110, 91)
        Me.cmbTransportista.Size = New System.Drawing.Size(300, 21)
        Me.chkHabilitada.Name = "chkHabilitada"
        Me.chkHabilitada.Text = "Habilitada"
        Me.chkHabilitada.BindearPropiedadControl = "Checked"
        Me.chkHabilitada.BindearPropiedadEntidad = "Habilitada"
        Me.chkHabilitada.Location = New System.Drawing.Point(110, 118)
        Me.chkHabilitada.AutoSize = True
        Me.chkPuedeModificarPrecio.Name = "chkPuedeModificarPrecio"
        Me.chkPuedeModificarPrecio.Text = "Puede modificar precio"
        Me.chkPuedeModificarPrecio.BindearPropiedadControl = "Checked"
        Me.chkPuedeModificarPrecio.BindearPropiedadEntidad = "PuedeModificarPrecio"
        Me.chkPuedeModificarPrecio.Location = New System.Drawing.Point(110, 141)
        Me.chkPuedeModificarPrecio.AutoSize = True
        Me.chkPrecioConImpuestos.Name = "chkPrecioConImpuestos"
        Me.chkPrecioConImpuestos.Text = "Precio con impuestos"
        Me.chkPrecioConImpuestos.BindearPropiedadControl = "Checked"
        Me.chkPrecioConImpuestos.BindearPropiedadEntidad = "PrecioConImpuestos"
        Me.chkPrecioConImpuestos.Location = New System.Drawing.Point(110, 164)
        Me.chkPrecioConImpuestos.AutoSize = True
        Me.lblListasDePrecios.Text = "Listas de precios"
        Me.lblListasDePrecios.Location = New System.Drawing.Point(12, 190)
        Me.lblListasDePrecios.AutoSize = True
        Me.clbListasDePrecios.Name = "clbListasDePrecios"
        Me.clbListasDePrecios.CheckOnClick = True
        Me.clbListasDePrecios.Location = New System.Drawing.Point(110, 190)
        Me.clbListasDePrecios.Size = New System.Drawing.Size(300, 94)
        Me.ClientSize = New System.Drawing.Size(430, 340)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblIdRuta, Me.txtIdRuta, Me.lblNombreRuta, Me.txtNombreRuta, Me.lblVendedor, Me.cmbVendedor,
            Me.lblTransportista, Me.cmbTransportista, Me.chkHabilitada, Me.chkPuedeModificarPrecio, Me.chkPrecioConImpuestos, Me.lblListasDePrecios, Me.clbListasDePrecios})
        Me.Name = "RutasDetalle"
        Me.Text = "Ruta"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblIdRuta As Brivitia.Controles.Label
    Friend WithEvents txtIdRuta As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreRuta As Brivitia.Controles.Label
    Friend WithEvents txtNombreRuta As Brivitia.Controles.TextBox
    Friend WithEvents lblVendedor As Brivitia.Controles.Label
    Friend WithEvents cmbVendedor As Brivitia.Controles.ComboBox
    Friend WithEvents lblTransportista As Brivitia.Controles.Label
    Friend WithEvents cmbTransportista As Brivitia.Controles.ComboBox
    Friend WithEvents chkHabilitada As Brivitia.Controles.CheckBox
    Friend WithEvents chkPuedeModificarPrecio As Brivitia.Controles.CheckBox
    Friend WithEvents chkPrecioConImpuestos As Brivitia.Controles.CheckBox
    Friend WithEvents lblListasDePrecios As Brivitia.Controles.Label
    Friend WithEvents clbListasDePrecios As System.Windows.Forms.CheckedListBox
End Class
