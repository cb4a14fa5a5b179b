Partial Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.tsbRetiros.Name = "tsbRetiros"
        Me.tsbRetiros.Size = New System.Drawing.Size(872, 355)
        Me.tsbRetiros.TabIndex = 20
        Me.tsbRetiros.Text = "Retiros"
        Me.tsbRetiros.UseVisualStyleBackColor = True
        Me.lblRetiro.AutoSize = True
        Me.lblRetiro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRetiro.LabelAsoc = Nothing
        Me.lblRetiro.Location = New System.Drawing.Point(61, 68)
        Me.lblRetiro.Name = "lblRetiro"
        Me.lblRetiro.Size = New System.Drawing.Size(224, 13)
        Me.lblRetiro.TabIndex = 2
        Me.lblRetiro.Text = "Controlar deuda en el retiro de embarcaciones"
        Me.cmbRetiro.BindearPropiedadControl = Nothing
        Me.cmbRetiro.BindearPropiedadEntidad = Nothing
        Me.cmbRetiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbRetiro.FormattingEnabled = True
        Me.cmbRetiro.IsPK = False
        Me.cmbRetiro.IsRequired = False
        Me.cmbRetiro.Items.AddRange(New Object() {"ACCION", "CAMA"})
        Me.cmbRetiro.Key = Nothing
        Me.cmbRetiro.LabelAsoc = Me.lblRetiro
        Me.cmbRetiro.Location = New System.Drawing.Point(345, 64)
        Me.cmbRetiro.Name = "cmbRetiro"
        Me.cmbRetiro.Size = New System.Drawing.Size(141, 21)
        Me.cmbRetiro.TabIndex = 3
        Me.cmbRetiro.Tag = "CARGOSCALCULARPOR"
        Me.lblRetiroControlaDeudaCliente.AutoSize = True
        Me.lblRetiroControlaDeudaCliente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRetiroControlaDeudaCliente.LabelAsoc = Nothing
        Me.lblRetiroControlaDeudaCliente.Location = New System.Drawing.Point(61, 30)
        Me.lblRetiroControlaDeudaCliente.Name = "lblRetiroControlaDeudaCliente"
        Me.lblRetiroControlaDeudaCliente.Size = New System.Drawing.Size(278, 13)
        Me.lblRetiroControlaDeudaCliente.TabIndex = 0
        Me.lblRetiroControlaDeudaCliente.Text = "Controlar deuda de clientes en el retiro de embarcaciones"
        Me.cmbRetiroControlaDeudaCliente.BindearPropiedadControl = Nothing
        Me.cmbRetiroControlaDeudaCliente.BindearPropiedadEntidad = Nothing
        Me.cmbRetiroControlaDeudaCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRetiroControlaDeudaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRetiroControlaDeudaCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbRetiroControlaDeudaCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbRetiroControlaDeudaCliente.FormattingEnabled = True
        Me.cmbRetiroControlaDeudaCliente.IsPK = False
        Me.cmbRetiroControlaDeudaCliente.IsRequired = False
        Me.cmbRetiroControlaDeudaCliente.Items.AddRange(New Object() {"ACCION", "CAMA"})
        Me.cmbRetiroControlaDeudaCliente.Key = Nothing
        Me.cmbRetiroControlaDeudaCliente.LabelAsoc = Me.lblRetiroControlaDeudaCliente
        Me.cmbRetiroControlaDeudaCliente.Location = New System.Drawing.Point(345, 26)
        Me.cmbRetiroControlaDeudaCliente.Name = "cmbRetiroControlaDeudaCliente"
        Me.cmbRetiroControlaDeudaCliente.Size = New System.Drawing.Size(141, 21)
        Me.cmbRetiroControlaDeudaCliente.TabIndex = 1
        Me.cmbRetiroControlaDeudaCliente.Tag = "CARGOSCALCULARPOR"
        Me.tspFacturacion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbGrabar, Me.tsbSalir})
        Me.tspFacturacion.Location = New System.Drawing.Point(0, 0)
        Me.tspFacturacion.Name = "tspFacturacion"
        Me.tspFacturacion.Size = New System.Drawing.Size(880, 25)
        Me.tspFacturacion.TabIndex = 1
        Me.tspFacturacion.Text = "ToolStrip1"
        Me.tsbGrabar.Image = My.Resources.disk_blue
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(85, 22)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
        Me.tsbSalir.Image = My.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(59, 22)
        Me.tsbSalir.Text = "&Cerrar"
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        Me.tbpSincroOdoo.Controls.Add(Me.txtCysabexSincroOdooURLBase)
        Me.tbpSincroOdoo.Controls.Add(Me.lblCysabexSincroOdooURLBase)
        Me.tbpSincroOdoo.Controls.Add(Me.txtCysabexSincroOdooToken)
        Me.tbpSincroOdoo.Controls.Add(Me.lblCysabexSincroOdooToken)
        Me.tbpSincroOdoo.Location = New System.Drawing.Point(4, 22)
        Me.tbpSincroOdoo.Name = "tbpSincroOdoo"
        Me.tbpSincroOdoo.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpSincroOdoo.Size = New System.Drawing.Size(872, 355)
        Me.tbpSincroOdoo.TabIndex = 22
        Me.tbpSincroOdoo.Text = "Sincronización con Odoo"
        Me.tbpSincroOdoo.UseVisualStyleBackColor = True
        Me.txtCysabexSincroOdooToken.BindearPropiedadControl = Nothing
        Me.txtCysabexSincroOdooToken.BindearPropiedadEntidad = Nothing
        Me.txtCysabexSincroOdooToken.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCysabexSincroOdooToken.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCysabexSincroOdooToken.Formato = ""
        Me.txtCysabexSincroOdooToken.IsDecimal = False
        Me.txtCysabexSincroOdooToken.IsNumber = False
        Me.txtCysabexSincroOdooToken.IsPK = False
        Me.txtCysabexSincroOdooToken.IsRequired = False
        Me.txtCysabexSincroOdooToken.Key = ""
        Me.txtCysabexSincroOdooToken.LabelAsoc = Nothing
        Me.txtCysabexSincroOdooToken.Location = New System.Drawing.Point(245, 31)
        Me.txtCysabexSincroOdooToken.Name = "txtCysabexSincroOdooToken"
        Me.txtCysabexSincroOdooToken.Size = New System.Drawing.Size(467, 20)
        Me.txtCysabexSincroOdooToken.TabIndex = 1
        Me.lblCysabexSincroOdooToken.AutoSize = True
        Me.lblCysabexSincroOdooToken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCysabexSincroOdooToken.LabelAsoc = Nothing
        Me.lblCysabexSincroOdooToken.Location = New System.Drawing.Point(64, 34)
        Me.lblCysabexSincroOdooToken.Name = "lblCysabexSincroOdooToken"
        Me.lblCysabexSincroOdooToken.Size = New System.Drawing.Size(158, 13)
        Me.lblCysabexSincroOdooToken.TabIndex = 0
        Me.lblCysabexSincroOdooToken.Text = "Token sincronización con Odoo"
        Me.lblCysabexSincroOdooURLBase.AutoSize = True
        Me.lblCysabexSincroOdooURLBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCysabexSincroOdooURLBase.LabelAsoc = Nothing
        Me.lblCysabexSincroOdooURLBase.Location = New System.Drawing.Point(64, 60)
        Me.lblCysabexSincroOdooURLBase.Name = "lblCysabexSincroOdooURLBase"
        Me.lblCysabexSincroOdooURLBase.Size = New System.Drawing.Size(175, 13)
        Me.lblCysabexSincroOdooURLBase.TabIndex = 2
        Me.lblCysabexSincroOdooURLBase.Text = "URL base sincronización con Odoo"
        Me.txtCysabexSincroOdooURLBase.BindearPropiedadControl = Nothing
        Me.txtCysabexSincroOdooURLBase.BindearPropiedadEntidad = Nothing
        Me.txtCysabexSincroOdooURLBase.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCysabexSincroOdooURLBase.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCysabexSincroOdooURLBase.Formato = ""
        Me.txtCysabexSincroOdooURLBase.IsDecimal = False
        Me.txtCysabexSincroOdooURLBase.IsNumber = False
        Me.txtCysabexSincroOdooURLBase.IsPK = False
        Me.txtCysabexSincroOdooURLBase.IsRequired = False
        Me.txtCysabexSincroOdooURLBase.Key = ""
        Me.txtCysabexSincroOdooURLBase.LabelAsoc = Nothing
        Me.txtCysabexSincroOdooURLBase.Location = New System.Drawing.Point(245, 57)
        Me.txtCysabexSincroOdooURLBase.Name = "txtCysabexSincroOdooURLBase"
        Me.txtCysabexSincroOdooURLBase.Size = New System.Drawing.Size(467, 20)
        Me.txtCysabexSincroOdooURLBase.TabIndex = 3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 406)
        Me.Controls.Add(Me.tbcParametros)
        Me.Controls.Add(Me.tspFacturacion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParametrosAplicacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametros Adicionales"
        Me.tbcParametros.ResumeLayout(False)
        Me.tbpReservas.ResumeLayout(False)
        Me.tbpReservas.PerformLayout()
        Me.grbFacturacionRapidaOfreceCalcularVuelto.ResumeLayout(False)
        Me.grbFacturacionRapidaOfreceCalcularVuelto.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ucpTableroDePartidasColorPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasColorEnProceso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasColorBotadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasForColorBotadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasForColorEnProceso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasForColorPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasColorTituloNaves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasForColorTituloNaves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpTableroDePartidasColorTituloVentanas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpReservasImpresion.ResumeLayout(False)
        Me.tbpReservasImpresion.PerformLayout()
        Me.tbpCargos.ResumeLayout(False)
        Me.tbpCargos.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grbPagoAInversionistas.ResumeLayout(False)
        Me.grbPagoAInversionistas.PerformLayout()
        Me.tbpCargosConceptos.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.tbpArchivos.ResumeLayout(False)
        Me.tbpArchivos.PerformLayout()
        Me.grpDiasAlertaVto.ResumeLayout(False)
        Me.grpDiasAlertaVto.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tbpFechas.ResumeLayout(False)
        Me.tbpTurnos.ResumeLayout(False)
        Me.tbpTurnos.PerformLayout()
        Me.tsbRetiros.ResumeLayout(False)
        Me.tsbRetiros.PerformLayout()
        Me.tspFacturacion.ResumeLayout(False)
        Me.tspFacturacion.PerformLayout()
        Me.tbpSincroOdoo.ResumeLayout(False)
        Me.tbpSincroOdoo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
