<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservaSocio
    Inherits Brivitia.Win.BaseDetalle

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
        Me.bscDescripcion = New Brivitia.Controles.Buscador()
        Me.lblnombre = New Brivitia.Controles.Label()
        Me.bscCodigo = New Brivitia.Controles.Buscador()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.chktipo = New Brivitia.Controles.CheckBox()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(377, 108)
        Me.btnAceptar.TabIndex = 5
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(463, 108)
        Me.btnCancelar.TabIndex = 6
        '
        'bscDescripcion
        '
        Me.bscDescripcion.BindearPropiedadControl = Nothing
        Me.bscDescripcion.BindearPropiedadEntidad = Nothing
        Me.bscDescripcion.ColumnasAlineacion = Nothing
        Me.bscDescripcion.ColumnasAncho = Nothing
        Me.bscDescripcion.ColumnasFormato = Nothing
        Me.bscDescripcion.ColumnasOcultas = Nothing
        Me.bscDescripcion.ColumnasTitulos = Nothing
        Me.bscDescripcion.Datos = Nothing
        Me.bscDescripcion.FilaDevuelta = Nothing
        Me.bscDescripcion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscDescripcion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscDescripcion.IsDecimal = False
        Me.bscDescripcion.IsNumber = False
        Me.bscDescripcion.IsPK = False
        Me.bscDescripcion.IsRequired = True
        Me.bscDescripcion.Key = ""
        Me.bscDescripcion.LabelAsoc = Me.lblnombre
        Me.bscDescripcion.Location = New System.Drawing.Point(233, 33)
        Me.bscDescripcion.Name = "bscDescripcion"
        Me.bscDescripcion.Permitido = True
        Me.bscDescripcion.Selecciono = False
        Me.bscDescripcion.Size = New System.Drawing.Size(310, 20)
        Me.bscDescripcion.TabIndex = 2
        Me.bscDescripcion.Titulo = Nothing
        '
        'lblnombre
        '
        Me.lblnombre.AutoSize = True
        Me.lblnombre.Location = New System.Drawing.Point(230, 17)
        Me.lblnombre.Name = "lblnombre"
        Me.lblnombre.Size = New System.Drawing.Size(44, 13)
        Me.lblnombre.TabIndex = 3
        Me.lblnombre.Text = "Nombre"
        '
        'bscCodigo
        '
        Me.bscCodigo.BindearPropiedadControl = Nothing
        Me.bscCodigo.BindearPropiedadEntidad = Nothing
        Me.bscCodigo.ColumnasAlineacion = Nothing
        Me.bscCodigo.ColumnasAncho = Nothing
        Me.bscCodigo.ColumnasFormato = Nothing
        Me.bscCodigo.ColumnasOcultas = Nothing
        Me.bscCodigo.ColumnasTitulos = Nothing
        Me.bscCodigo.Datos = Nothing
        Me.bscCodigo.FilaDevuelta = Nothing
        Me.bscCodigo.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigo.IsDecimal = False
        Me.bscCodigo.IsNumber = True
        Me.bscCodigo.IsPK = False
        Me.bscCodigo.IsRequired = True
        Me.bscCodigo.Key = ""
        Me.bscCodigo.LabelAsoc = Me.lblNroDoc
        Me.bscCodigo.Location = New System.Drawing.Point(95, 33)
        Me.bscCodigo.Name = "bscCodigo"
        Me.bscCodigo.Permitido = True
        Me.bscCodigo.Selecciono = False
        Me.bscCodigo.Size = New System.Drawing.Size(134, 20)
        Me.bscCodigo.TabIndex = 0
        Me.bscCodigo.Titulo = Nothing
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.Location = New System.Drawing.Point(92, 17)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(67, 13)
        Me.lblNroDoc.TabIndex = 1
        Me.lblNroDoc.Text = "Número Doc"
        '
        'chktipo
        '
        Me.chktipo.BindearPropiedadControl = ""
        Me.chktipo.BindearPropiedadEntidad = ""
        Me.chktipo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chktipo.ForeColorFocus = System.Drawing.Color.Red
        Me.chktipo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chktipo.IsPK = False
        Me.chktipo.IsRequired = False
        Me.chktipo.Key = Nothing
        Me.chktipo.LabelAsoc = Nothing
        Me.chktipo.Location = New System.Drawing.Point(17, 70)
        Me.chktipo.Name = "chktipo"
        Me.chktipo.Size = New System.Drawing.Size(134, 17)
        Me.chktipo.TabIndex = 4
        Me.chktipo.Text = "Reserva Fija [1 año]"
        Me.chktipo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chktipo.UseVisualStyleBackColor = True
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = True
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTipoDoc.Location = New System.Drawing.Point(17, 33)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(74, 21)
        Me.cmbTipoDoc.TabIndex = 7
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(17, 18)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 8
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'ReservaSocio
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(563, 150)
        Me.Controls.Add(Me.cmbTipoDoc)
        Me.Controls.Add(Me.lblTipoDocumento)
        Me.Controls.Add(Me.chktipo)
        Me.Controls.Add(Me.lblNroDoc)
        Me.Controls.Add(Me.lblnombre)
        Me.Controls.Add(Me.bscCodigo)
        Me.Controls.Add(Me.bscDescripcion)
        Me.Name = "ReservaSocio"
        Me.Text = "Socio"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.bscDescripcion, 0)
        Me.Controls.SetChildIndex(Me.bscCodigo, 0)
        Me.Controls.SetChildIndex(Me.lblnombre, 0)
        Me.Controls.SetChildIndex(Me.lblNroDoc, 0)
        Me.Controls.SetChildIndex(Me.chktipo, 0)
        Me.Controls.SetChildIndex(Me.lblTipoDocumento, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDoc, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bscDescripcion As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigo As Brivitia.Controles.Buscador
    Friend WithEvents lblnombre As Brivitia.Controles.Label
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents chktipo As Brivitia.Controles.CheckBox
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
End Class
