Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposAccesosDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TiposAccesosDetalle))
        Me.txtIdTipoAcceso = New Brivitia.Controles.TextBox()
        Me.lblIdTipoAcceso = New Brivitia.Controles.Label()
        Me.lblNombreTipoAcceso = New Brivitia.Controles.Label()
        Me.txtNombreTipoAcceso = New Brivitia.Controles.TextBox()
        Me.chbNecesitaAutorizacion = New Brivitia.Controles.CheckBox()
        Me.chbNecesitaEntrevista = New Brivitia.Controles.CheckBox()
        Me.chbSolicitaDatosCarga = New Brivitia.Controles.CheckBox()
        Me.chbIndicaProveedor = New Brivitia.Controles.CheckBox()
        Me.chbEsEmpleado = New Brivitia.Controles.CheckBox()
        Me.chbImprimePaseVisita = New Brivitia.Controles.CheckBox()
        Me.chbControlaVtoInduccSeg = New Brivitia.Controles.CheckBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(224, 196)
        Me.btnAceptar.TabIndex = 11
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(310, 196)
        Me.btnCancelar.TabIndex = 12
        '
        'txtIdTipoAcceso
        '
        Me.txtIdTipoAcceso.BindearPropiedadControl = "Text"
        Me.txtIdTipoAcceso.BindearPropiedadEntidad = "IdTipoAcceso"
        Me.txtIdTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTipoAcceso.Formato = ""
        Me.txtIdTipoAcceso.IsDecimal = False
        Me.txtIdTipoAcceso.IsNumber = False
        Me.txtIdTipoAcceso.IsPK = True
        Me.txtIdTipoAcceso.IsRequired = True
        Me.txtIdTipoAcceso.Key = ""
        Me.txtIdTipoAcceso.LabelAsoc = Me.lblIdTipoAcceso
        Me.txtIdTipoAcceso.Location = New System.Drawing.Point(91, 16)
        Me.txtIdTipoAcceso.MaxLength = 10
        Me.txtIdTipoAcceso.Name = "txtIdTipoAcceso"
        Me.txtIdTipoAcceso.Size = New System.Drawing.Size(105, 20)
        Me.txtIdTipoAcceso.TabIndex = 1
        '
        'lblIdTipoAcceso
        '
        Me.lblIdTipoAcceso.AutoSize = True
        Me.lblIdTipoAcceso.Location = New System.Drawing.Point(20, 19)
        Me.lblIdTipoAcceso.Name = "lblIdTipoAcceso"
        Me.lblIdTipoAcceso.Size = New System.Drawing.Size(67, 13)
        Me.lblIdTipoAcceso.TabIndex = 0
        Me.lblIdTipoAcceso.Text = "Tipo Acceso"
        '
        'lblNombreTipoAcceso
        '
        Me.lblNombreTipoAcceso.AutoSize = True
        Me.lblNombreTipoAcceso.Location = New System.Drawing.Point(20, 48)
        Me.lblNombreTipoAcceso.Name = "lblNombreTipoAcceso"
        Me.lblNombreTipoAcceso.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreTipoAcceso.TabIndex = 2
        Me.lblNombreTipoAcceso.Text = "Descripcion"
        '
        'txtNombreTipoAcceso
        '
        Me.txtNombreTipoAcceso.BindearPropiedadControl = "Text"
        Me.txtNombreTipoAcceso.BindearPropiedadEntidad = "NombreTipoAcceso"
        Me.txtNombreTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoAcceso.Formato = ""
        Me.txtNombreTipoAcceso.IsDecimal = False
        Me.txtNombreTipoAcceso.IsNumber = False
        Me.txtNombreTipoAcceso.IsPK = False
        Me.txtNombreTipoAcceso.IsRequired = True
        Me.txtNombreTipoAcceso.Key = ""
        Me.txtNombreTipoAcceso.LabelAsoc = Me.lblNombreTipoAcceso
        Me.txtNombreTipoAcceso.Location = New System.Drawing.Point(91, 44)
        Me.txtNombreTipoAcceso.MaxLength = 50
        Me.txtNombreTipoAcceso.Name = "txtNombreTipoAcceso"
        Me.txtNombreTipoAcceso.Size = New System.Drawing.Size(297, 20)
        Me.txtNombreTipoAcceso.TabIndex = 3
        '
        'chbNecesitaAutorizacion
        '
        Me.chbNecesitaAutorizacion.AutoSize = True
        Me.chbNecesitaAutorizacion.BindearPropiedadControl = "Checked"
        Me.chbNecesitaAutorizacion.BindearPropiedadEntidad = "NecesitaAutorizacion"
        Me.chbNecesitaAutorizacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbNecesitaAutorizacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbNecesitaAutorizacion.IsPK = False
        Me.chbNecesitaAutorizacion.IsRequired = False
        Me.chbNecesitaAutorizacion.Key = Nothing
        Me.chbNecesitaAutorizacion.LabelAsoc = Nothing
        Me.chbNecesitaAutorizacion.Location = New System.Drawing.Point(91, 74)
        Me.chbNecesitaAutorizacion.Name = "chbNecesitaAutorizacion"
        Me.chbNecesitaAutorizacion.Size = New System.Drawing.Size(128, 17)
        Me.chbNecesitaAutorizacion.TabIndex = 4
        Me.chbNecesitaAutorizacion.Text = "Necesita autorización"
        Me.chbNecesitaAutorizacion.UseVisualStyleBackColor = True
        '
        'chbNecesitaEntrevista
        '
        Me.chbNecesitaEntrevista.AutoSize = True
        Me.chbNecesitaEntrevista.BindearPropiedadControl = "Checked"
        Me.chbNecesitaEntrevista.BindearPropiedadEntidad = "NecesitaEntrevista"
        Me.chbNecesitaEntrevista.ForeColorFocus = System.Drawing.Color.Red
        Me.chbNecesitaEntrevista.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbNecesitaEntrevista.IsPK = False
        Me.chbNecesitaEntrevista.IsRequired = False
        Me.chbNecesitaEntrevista.Key = Nothing
        Me.chbNecesitaEntrevista.LabelAsoc = Nothing
        Me.chbNecesitaEntrevista.Location = New System.Drawing.Point(225, 74)
        Me.chbNecesitaEntrevista.Name = "chbNecesitaEntrevista"
        Me.chbNecesitaEntrevista.Size = New System.Drawing.Size(117, 17)
        Me.chbNecesitaEntrevista.TabIndex = 5
        Me.chbNecesitaEntrevista.Text = "Necesita entrevista"
        Me.chbNecesitaEntrevista.UseVisualStyleBackColor = True
        '
        'chbSolicitaDatosCarga
        '
        Me.chbSolicitaDatosCarga.AutoSize = True
        Me.chbSolicitaDatosCarga.BindearPropiedadControl = "Checked"
        Me.chbSolicitaDatosCarga.BindearPropiedadEntidad = "SolicitaDatosCarga"
        Me.chbSolicitaDatosCarga.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSolicitaDatosCarga.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSolicitaDatosCarga.IsPK = False
        Me.chbSolicitaDatosCarga.IsRequired = False
        Me.chbSolicitaDatosCarga.Key = Nothing
        Me.chbSolicitaDatosCarga.LabelAsoc = Nothing
        Me.chbSolicitaDatosCarga.Location = New System.Drawing.Point(225, 97)
        Me.chbSolicitaDatosCarga.Name = "chbSolicitaDatosCarga"
        Me.chbSolicitaDatosCarga.Size = New System.Drawing.Size(122, 17)
        Me.chbSolicitaDatosCarga.TabIndex = 7
        Me.chbSolicitaDatosCarga.Text = "Solicita Datos Carga"
        Me.chbSolicitaDatosCarga.UseVisualStyleBackColor = True
        '
        'chbIndicaProveedor
        '
        Me.chbIndicaProveedor.AutoSize = True
        Me.chbIndicaProveedor.BindearPropiedadControl = "Checked"
        Me.chbIndicaProveedor.BindearPropiedadEntidad = "IndicaProveedor"
        Me.chbIndicaProveedor.ForeColorFocus = System.Drawing.Color.Red
        Me.chbIndicaProveedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbIndicaProveedor.IsPK = False
        Me.chbIndicaProveedor.IsRequired = False
        Me.chbIndicaProveedor.Key = Nothing
        Me.chbIndicaProveedor.LabelAsoc = Nothing
        Me.chbIndicaProveedor.Location = New System.Drawing.Point(91, 97)
        Me.chbIndicaProveedor.Name = "chbIndicaProveedor"
        Me.chbIndicaProveedor.Size = New System.Drawing.Size(107, 17)
        Me.chbIndicaProveedor.TabIndex = 6
        Me.chbIndicaProveedor.Text = "Indica Proveedor"
        Me.chbIndicaProveedor.UseVisualStyleBackColor = True
        '
        'chbEsEmpleado
        '
        Me.chbEsEmpleado.AutoSize = True
        Me.chbEsEmpleado.BindearPropiedadControl = "Checked"
        Me.chbEsEmpleado.BindearPropiedadEntidad = "EsEmpleado"
        Me.chbEsEmpleado.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEsEmpleado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEsEmpleado.IsPK = False
        Me.chbEsEmpleado.IsRequired = False
        Me.chbEsEmpleado.Key = Nothing
        Me.chbEsEmpleado.LabelAsoc = Nothing
        Me.chbEsEmpleado.Location = New System.Drawing.Point(91, 120)
        Me.chbEsEmpleado.Name = "chbEsEmpleado"
        Me.chbEsEmpleado.Size = New System.Drawing.Size(88, 17)
        Me.chbEsEmpleado.TabIndex = 8
        Me.chbEsEmpleado.Text = "Es Empleado"
        Me.chbEsEmpleado.UseVisualStyleBackColor = True
        '
        'chbImprimePaseVisita
        '
        Me.chbImprimePaseVisita.AutoSize = True
        Me.chbImprimePaseVisita.BindearPropiedadControl = "Checked"
        Me.chbImprimePaseVisita.BindearPropiedadEntidad = "ImprimePaseVisita"
        Me.chbImprimePaseVisita.ForeColorFocus = System.Drawing.Color.Red
        Me.chbImprimePaseVisita.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbImprimePaseVisita.IsPK = False
        Me.chbImprimePaseVisita.IsRequired = False
        Me.chbImprimePaseVisita.Key = Nothing
        Me.chbImprimePaseVisita.LabelAsoc = Nothing
        Me.chbImprimePaseVisita.Location = New System.Drawing.Point(91, 143)
        Me.chbImprimePaseVisita.Name = "chbImprimePaseVisita"
        Me.chbImprimePaseVisita.Size = New System.Drawing.Size(132, 17)
        Me.chbImprimePaseVisita.TabIndex = 9
        Me.chbImprimePaseVisita.Text = "Imprime Pase de Visita"
        Me.chbImprimePaseVisita.UseVisualStyleBackColor = True
        '
        'chbControlaVtoInduccSeg
        '
        Me.chbControlaVtoInduccSeg.AutoSize = True
        Me.chbControlaVtoInduccSeg.BindearPropiedadControl = "Checked"
        Me.chbControlaVtoInduccSeg.BindearPropiedadEntidad = "ControlaVtoInduccSeg"
        Me.chbControlaVtoInduccSeg.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoInduccSeg.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoInduccSeg.IsPK = False
        Me.chbControlaVtoInduccSeg.IsRequired = False
        Me.chbControlaVtoInduccSeg.Key = Nothing
        Me.chbControlaVtoInduccSeg.LabelAsoc = Nothing
        Me.chbControlaVtoInduccSeg.Location = New System.Drawing.Point(91, 166)
        Me.chbControlaVtoInduccSeg.Name = "chbControlaVtoInduccSeg"
        Me.chbControlaVtoInduccSeg.Size = New System.Drawing.Size(218, 17)
        Me.chbControlaVtoInduccSeg.TabIndex = 10
        Me.chbControlaVtoInduccSeg.Text = "Controla Fecha Vto Inducción Seguridad"
        Me.chbControlaVtoInduccSeg.UseVisualStyleBackColor = True
        '
        'TiposAccesosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(399, 231)
        Me.Controls.Add(Me.chbControlaVtoInduccSeg)
        Me.Controls.Add(Me.chbImprimePaseVisita)
        Me.Controls.Add(Me.chbEsEmpleado)
        Me.Controls.Add(Me.chbIndicaProveedor)
        Me.Controls.Add(Me.chbSolicitaDatosCarga)
        Me.Controls.Add(Me.chbNecesitaEntrevista)
        Me.Controls.Add(Me.chbNecesitaAutorizacion)
        Me.Controls.Add(Me.lblNombreTipoAcceso)
        Me.Controls.Add(Me.txtNombreTipoAcceso)
        Me.Controls.Add(Me.lblIdTipoAcceso)
        Me.Controls.Add(Me.txtIdTipoAcceso)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TiposAccesosDetalle"
        Me.Text = "Tipo de Acceso"
        Me.Controls.SetChildIndex(Me.txtIdTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.lblIdTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.lblNombreTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.chbNecesitaAutorizacion, 0)
        Me.Controls.SetChildIndex(Me.chbNecesitaEntrevista, 0)
        Me.Controls.SetChildIndex(Me.chbSolicitaDatosCarga, 0)
        Me.Controls.SetChildIndex(Me.chbIndicaProveedor, 0)
        Me.Controls.SetChildIndex(Me.chbEsEmpleado, 0)
        Me.Controls.SetChildIndex(Me.chbImprimePaseVisita, 0)
        Me.Controls.SetChildIndex(Me.chbControlaVtoInduccSeg, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdTipoAcceso As Brivitia.Controles.TextBox
    Friend WithEvents lblIdTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents lblNombreTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents txtNombreTipoAcceso As Brivitia.Controles.TextBox
    Friend WithEvents chbNecesitaAutorizacion As Brivitia.Controles.CheckBox
    Friend WithEvents chbNecesitaEntrevista As Brivitia.Controles.CheckBox
    Friend WithEvents chbSolicitaDatosCarga As Brivitia.Controles.CheckBox
    Friend WithEvents chbIndicaProveedor As Brivitia.Controles.CheckBox
    Friend WithEvents chbEsEmpleado As Brivitia.Controles.CheckBox
    Friend WithEvents chbImprimePaseVisita As Brivitia.Controles.CheckBox
    Friend WithEvents chbControlaVtoInduccSeg As Brivitia.Controles.CheckBox
End Class
End Namespace
