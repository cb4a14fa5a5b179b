Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservaPropietario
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
        Me.bscDescripcion = New Brivitia.Controles.Buscador()
        Me.lblnombre = New Brivitia.Controles.Label()
        Me.bscCodigo = New Brivitia.Controles.Buscador()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.chktipo = New Brivitia.Controles.CheckBox()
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
        Me.bscDescripcion.AyudaAncho = 608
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
        Me.bscDescripcion.Location = New System.Drawing.Point(155, 33)
        Me.bscDescripcion.MaxLengh = "32767"
        Me.bscDescripcion.Name = "bscDescripcion"
        Me.bscDescripcion.Permitido = True
        Me.bscDescripcion.Selecciono = False
        Me.bscDescripcion.Size = New System.Drawing.Size(388, 20)
        Me.bscDescripcion.TabIndex = 2
        Me.bscDescripcion.Titulo = Nothing
        '
        'lblnombre
        '
        Me.lblnombre.AutoSize = True
        Me.lblnombre.Location = New System.Drawing.Point(152, 17)
        Me.lblnombre.Name = "lblnombre"
        Me.lblnombre.Size = New System.Drawing.Size(44, 13)
        Me.lblnombre.TabIndex = 3
        Me.lblnombre.Text = "Nombre"
        '
        'bscCodigo
        '
        Me.bscCodigo.AyudaAncho = 608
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
        Me.bscCodigo.Location = New System.Drawing.Point(17, 33)
        Me.bscCodigo.MaxLengh = "32767"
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
        Me.lblNroDoc.Location = New System.Drawing.Point(14, 17)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDoc.TabIndex = 1
        Me.lblNroDoc.Text = "Codigo"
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
        'ReservaPropietario
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(563, 150)
        Me.Controls.Add(Me.chktipo)
        Me.Controls.Add(Me.lblNroDoc)
        Me.Controls.Add(Me.lblnombre)
        Me.Controls.Add(Me.bscCodigo)
        Me.Controls.Add(Me.bscDescripcion)
        Me.Name = "ReservaPropietario"
        Me.Text = "Propietario"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.bscDescripcion, 0)
        Me.Controls.SetChildIndex(Me.bscCodigo, 0)
        Me.Controls.SetChildIndex(Me.lblnombre, 0)
        Me.Controls.SetChildIndex(Me.lblNroDoc, 0)
        Me.Controls.SetChildIndex(Me.chktipo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bscDescripcion As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigo As Brivitia.Controles.Buscador
    Friend WithEvents lblnombre As Brivitia.Controles.Label
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents chktipo As Brivitia.Controles.CheckBox
End Class
End Namespace
