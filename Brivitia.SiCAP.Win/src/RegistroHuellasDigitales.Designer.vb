Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistroHuellasDigitales
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistroHuellasDigitales))
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNroDoc = New Brivitia.Controles.TextBox()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.Dedo1 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.BotonOvoide2 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo2 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.pcbHuella = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BotonOvoide1 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.lblDedo2 = New System.Windows.Forms.Label()
        Me.lblDedo3 = New System.Windows.Forms.Label()
        Me.lblDedo4 = New System.Windows.Forms.Label()
        Me.lblDedo5 = New System.Windows.Forms.Label()
        Me.lblDedo1 = New System.Windows.Forms.Label()
        Me.Dedo5 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo4 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo3 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Dedo6 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo9 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo8 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.Dedo7 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.lblDedo10 = New System.Windows.Forms.Label()
        Me.lblDedo9 = New System.Windows.Forms.Label()
        Me.lblDedo7 = New System.Windows.Forms.Label()
        Me.lblDedo6 = New System.Windows.Forms.Label()
        Me.Dedo10 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.BotonOvoide3 = New Brivitia.SiCAP.Win.BotonOvoide()
        Me.lblDedo8 = New System.Windows.Forms.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblMensaje = New System.Windows.Forms.Label()
        CType(Me.pcbHuella, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(413, 535)
        Me.btnAceptar.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(499, 535)
        Me.btnCancelar.Visible = False
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = "TipoDocPersona.TipoDocumento"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Enabled = False
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = True
        Me.cmbTipoDoc.IsRequired = True
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDoc.Location = New System.Drawing.Point(14, 56)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(62, 21)
        Me.cmbTipoDoc.TabIndex = 7
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.Location = New System.Drawing.Point(9, 40)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDoc.TabIndex = 6
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.Location = New System.Drawing.Point(78, 39)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDoc.TabIndex = 8
        Me.lblNroDoc.Text = "Nro. Documento"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(182, 39)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 10
        Me.lblNombre.Text = "Nombre"
        '
        'txtNroDoc
        '
        Me.txtNroDoc.BindearPropiedadControl = "Text"
        Me.txtNroDoc.BindearPropiedadEntidad = "NroDocPersona"
        Me.txtNroDoc.Enabled = False
        Me.txtNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroDoc.Formato = ""
        Me.txtNroDoc.IsDecimal = False
        Me.txtNroDoc.IsNumber = True
        Me.txtNroDoc.IsPK = True
        Me.txtNroDoc.IsRequired = True
        Me.txtNroDoc.Key = ""
        Me.txtNroDoc.LabelAsoc = Me.lblNroDoc
        Me.txtNroDoc.Location = New System.Drawing.Point(81, 57)
        Me.txtNroDoc.MaxLength = 12
        Me.txtNroDoc.Name = "txtNroDoc"
        Me.txtNroDoc.Size = New System.Drawing.Size(100, 20)
        Me.txtNroDoc.TabIndex = 9
        Me.txtNroDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.txtNombre.Enabled = False
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(185, 57)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(388, 20)
        Me.txtNombre.TabIndex = 11
        '
        'Dedo1
        '
        Me.Dedo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo1.Location = New System.Drawing.Point(42, 117)
        Me.Dedo1.Name = "Dedo1"
        Me.Dedo1.Size = New System.Drawing.Size(24, 85)
        Me.Dedo1.TabIndex = 12
        Me.Dedo1.Tag = "1"
        Me.Dedo1.Text = "1"
        '
        'BotonOvoide2
        '
        Me.BotonOvoide2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonOvoide2.Location = New System.Drawing.Point(-25, -48)
        Me.BotonOvoide2.Name = "BotonOvoide2"
        Me.BotonOvoide2.Size = New System.Drawing.Size(50, 50)
        Me.BotonOvoide2.TabIndex = 13
        Me.BotonOvoide2.Text = "BotonOvoide2"
        '
        'Dedo2
        '
        Me.Dedo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo2.Location = New System.Drawing.Point(73, 70)
        Me.Dedo2.Name = "Dedo2"
        Me.Dedo2.Size = New System.Drawing.Size(29, 112)
        Me.Dedo2.TabIndex = 14
        Me.Dedo2.Tag = "2"
        Me.Dedo2.Text = "2"
        '
        'pcbHuella
        '
        Me.pcbHuella.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbHuella.Location = New System.Drawing.Point(245, 83)
        Me.pcbHuella.Name = "pcbHuella"
        Me.pcbHuella.Size = New System.Drawing.Size(105, 147)
        Me.pcbHuella.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbHuella.TabIndex = 15
        Me.pcbHuella.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BotonOvoide1)
        Me.GroupBox1.Controls.Add(Me.lblDedo2)
        Me.GroupBox1.Controls.Add(Me.lblDedo3)
        Me.GroupBox1.Controls.Add(Me.lblDedo4)
        Me.GroupBox1.Controls.Add(Me.lblDedo5)
        Me.GroupBox1.Controls.Add(Me.lblDedo1)
        Me.GroupBox1.Controls.Add(Me.Dedo5)
        Me.GroupBox1.Controls.Add(Me.Dedo4)
        Me.GroupBox1.Controls.Add(Me.Dedo3)
        Me.GroupBox1.Controls.Add(Me.Dedo2)
        Me.GroupBox1.Controls.Add(Me.Dedo1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(33, 235)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 299)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mano Izquierda"
        '
        'BotonOvoide1
        '
        Me.BotonOvoide1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonOvoide1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonOvoide1.Location = New System.Drawing.Point(52, 183)
        Me.BotonOvoide1.Name = "BotonOvoide1"
        Me.BotonOvoide1.Size = New System.Drawing.Size(145, 91)
        Me.BotonOvoide1.TabIndex = 28
        Me.BotonOvoide1.Text = "BotonOvoide8"
        '
        'lblDedo2
        '
        Me.lblDedo2.AutoSize = True
        Me.lblDedo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo2.Location = New System.Drawing.Point(79, 43)
        Me.lblDedo2.Name = "lblDedo2"
        Me.lblDedo2.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo2.TabIndex = 27
        Me.lblDedo2.Text = "2"
        '
        'lblDedo3
        '
        Me.lblDedo3.AutoSize = True
        Me.lblDedo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo3.Location = New System.Drawing.Point(119, 19)
        Me.lblDedo3.Name = "lblDedo3"
        Me.lblDedo3.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo3.TabIndex = 26
        Me.lblDedo3.Text = "3"
        '
        'lblDedo4
        '
        Me.lblDedo4.AutoSize = True
        Me.lblDedo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo4.Location = New System.Drawing.Point(155, 48)
        Me.lblDedo4.Name = "lblDedo4"
        Me.lblDedo4.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo4.TabIndex = 25
        Me.lblDedo4.Text = "4"
        '
        'lblDedo5
        '
        Me.lblDedo5.AutoSize = True
        Me.lblDedo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo5.Location = New System.Drawing.Point(192, 109)
        Me.lblDedo5.Name = "lblDedo5"
        Me.lblDedo5.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo5.TabIndex = 24
        Me.lblDedo5.Text = "5"
        '
        'lblDedo1
        '
        Me.lblDedo1.AutoSize = True
        Me.lblDedo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo1.Location = New System.Drawing.Point(45, 94)
        Me.lblDedo1.Name = "lblDedo1"
        Me.lblDedo1.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo1.TabIndex = 18
        Me.lblDedo1.Text = "1"
        '
        'Dedo5
        '
        Me.Dedo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo5.Location = New System.Drawing.Point(181, 131)
        Me.Dedo5.Name = "Dedo5"
        Me.Dedo5.Size = New System.Drawing.Size(32, 74)
        Me.Dedo5.TabIndex = 17
        Me.Dedo5.Tag = "5"
        Me.Dedo5.Text = "5"
        '
        'Dedo4
        '
        Me.Dedo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo4.Location = New System.Drawing.Point(146, 70)
        Me.Dedo4.Name = "Dedo4"
        Me.Dedo4.Size = New System.Drawing.Size(29, 112)
        Me.Dedo4.TabIndex = 16
        Me.Dedo4.Tag = "4"
        Me.Dedo4.Text = "4"
        '
        'Dedo3
        '
        Me.Dedo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo3.Location = New System.Drawing.Point(111, 45)
        Me.Dedo3.Name = "Dedo3"
        Me.Dedo3.Size = New System.Drawing.Size(29, 137)
        Me.Dedo3.TabIndex = 15
        Me.Dedo3.Tag = "3"
        Me.Dedo3.Text = "3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Dedo6)
        Me.GroupBox2.Controls.Add(Me.Dedo9)
        Me.GroupBox2.Controls.Add(Me.Dedo8)
        Me.GroupBox2.Controls.Add(Me.Dedo7)
        Me.GroupBox2.Controls.Add(Me.lblDedo10)
        Me.GroupBox2.Controls.Add(Me.lblDedo9)
        Me.GroupBox2.Controls.Add(Me.lblDedo7)
        Me.GroupBox2.Controls.Add(Me.lblDedo6)
        Me.GroupBox2.Controls.Add(Me.Dedo10)
        Me.GroupBox2.Controls.Add(Me.BotonOvoide3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(305, 235)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 299)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mano Derecha"
        '
        'Dedo6
        '
        Me.Dedo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo6.Location = New System.Drawing.Point(41, 129)
        Me.Dedo6.Name = "Dedo6"
        Me.Dedo6.Size = New System.Drawing.Size(32, 74)
        Me.Dedo6.TabIndex = 22
        Me.Dedo6.Tag = "6"
        Me.Dedo6.Text = "6"
        '
        'Dedo9
        '
        Me.Dedo9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo9.Location = New System.Drawing.Point(154, 65)
        Me.Dedo9.Name = "Dedo9"
        Me.Dedo9.Size = New System.Drawing.Size(29, 118)
        Me.Dedo9.TabIndex = 21
        Me.Dedo9.Tag = "9"
        Me.Dedo9.Text = "9"
        '
        'Dedo8
        '
        Me.Dedo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo8.Location = New System.Drawing.Point(118, 42)
        Me.Dedo8.Name = "Dedo8"
        Me.Dedo8.Size = New System.Drawing.Size(29, 137)
        Me.Dedo8.TabIndex = 20
        Me.Dedo8.Tag = "8"
        Me.Dedo8.Text = "8"
        '
        'Dedo7
        '
        Me.Dedo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo7.Location = New System.Drawing.Point(82, 64)
        Me.Dedo7.Name = "Dedo7"
        Me.Dedo7.Size = New System.Drawing.Size(29, 118)
        Me.Dedo7.TabIndex = 19
        Me.Dedo7.Tag = "7"
        Me.Dedo7.Text = "7"
        '
        'lblDedo10
        '
        Me.lblDedo10.AutoSize = True
        Me.lblDedo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo10.Location = New System.Drawing.Point(191, 98)
        Me.lblDedo10.Name = "lblDedo10"
        Me.lblDedo10.Size = New System.Drawing.Size(24, 17)
        Me.lblDedo10.TabIndex = 19
        Me.lblDedo10.Text = "10"
        '
        'lblDedo9
        '
        Me.lblDedo9.AutoSize = True
        Me.lblDedo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo9.Location = New System.Drawing.Point(164, 41)
        Me.lblDedo9.Name = "lblDedo9"
        Me.lblDedo9.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo9.TabIndex = 20
        Me.lblDedo9.Text = "9"
        '
        'lblDedo7
        '
        Me.lblDedo7.AutoSize = True
        Me.lblDedo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo7.Location = New System.Drawing.Point(88, 39)
        Me.lblDedo7.Name = "lblDedo7"
        Me.lblDedo7.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo7.TabIndex = 22
        Me.lblDedo7.Text = "7"
        '
        'lblDedo6
        '
        Me.lblDedo6.AutoSize = True
        Me.lblDedo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo6.Location = New System.Drawing.Point(47, 102)
        Me.lblDedo6.Name = "lblDedo6"
        Me.lblDedo6.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo6.TabIndex = 23
        Me.lblDedo6.Text = "6"
        '
        'Dedo10
        '
        Me.Dedo10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Dedo10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dedo10.Location = New System.Drawing.Point(188, 120)
        Me.Dedo10.Name = "Dedo10"
        Me.Dedo10.Size = New System.Drawing.Size(24, 85)
        Me.Dedo10.TabIndex = 18
        Me.Dedo10.Tag = "10"
        Me.Dedo10.Text = "10"
        '
        'BotonOvoide3
        '
        Me.BotonOvoide3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonOvoide3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonOvoide3.Location = New System.Drawing.Point(54, 183)
        Me.BotonOvoide3.Name = "BotonOvoide3"
        Me.BotonOvoide3.Size = New System.Drawing.Size(145, 91)
        Me.BotonOvoide3.TabIndex = 29
        Me.BotonOvoide3.Text = "BotonOvoide8"
        '
        'lblDedo8
        '
        Me.lblDedo8.AutoSize = True
        Me.lblDedo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedo8.Location = New System.Drawing.Point(431, 253)
        Me.lblDedo8.Name = "lblDedo8"
        Me.lblDedo8.Size = New System.Drawing.Size(16, 17)
        Me.lblDedo8.TabIndex = 21
        Me.lblDedo8.Text = "8"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(591, 29)
        Me.tstBarra.TabIndex = 18
        Me.tstBarra.Text = "toolStrip1"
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
        'lblMensaje
        '
        Me.lblMensaje.AutoSize = True
        Me.lblMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.ForeColor = System.Drawing.Color.Red
        Me.lblMensaje.Location = New System.Drawing.Point(356, 95)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(45, 15)
        Me.lblMensaje.TabIndex = 22
        Me.lblMensaje.Text = "Label1"
        Me.lblMensaje.Visible = False
        '
        'RegistroHuellasDigitales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 577)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.lblDedo8)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pcbHuella)
        Me.Controls.Add(Me.BotonOvoide2)
        Me.Controls.Add(Me.cmbTipoDoc)
        Me.Controls.Add(Me.lblTipoDoc)
        Me.Controls.Add(Me.lblNroDoc)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNroDoc)
        Me.Controls.Add(Me.txtNombre)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RegistroHuellasDigitales"
        Me.Text = "Registro de Huellas Digitales"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombre, 0)
        Me.Controls.SetChildIndex(Me.txtNroDoc, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.lblNroDoc, 0)
        Me.Controls.SetChildIndex(Me.lblTipoDoc, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDoc, 0)
        Me.Controls.SetChildIndex(Me.BotonOvoide2, 0)
        Me.Controls.SetChildIndex(Me.pcbHuella, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.lblDedo8, 0)
        Me.Controls.SetChildIndex(Me.lblMensaje, 0)
        CType(Me.pcbHuella, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDoc As Brivitia.Controles.Label
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNroDoc As Brivitia.Controles.TextBox
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents Dedo1 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents BotonOvoide2 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo2 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents pcbHuella As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDedo2 As System.Windows.Forms.Label
    Friend WithEvents lblDedo3 As System.Windows.Forms.Label
    Friend WithEvents lblDedo4 As System.Windows.Forms.Label
    Friend WithEvents lblDedo5 As System.Windows.Forms.Label
    Friend WithEvents lblDedo1 As System.Windows.Forms.Label
    Friend WithEvents Dedo5 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo4 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo3 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Dedo6 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo9 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo8 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents Dedo7 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents lblDedo10 As System.Windows.Forms.Label
    Friend WithEvents lblDedo9 As System.Windows.Forms.Label
    Friend WithEvents lblDedo8 As System.Windows.Forms.Label
    Friend WithEvents lblDedo7 As System.Windows.Forms.Label
    Friend WithEvents lblDedo6 As System.Windows.Forms.Label
    Friend WithEvents Dedo10 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents BotonOvoide1 As Brivitia.SiCAP.Win.BotonOvoide
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents BotonOvoide3 As Brivitia.SiCAP.Win.BotonOvoide
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
End Class
End Namespace
