Partial Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTableroDePartidasColorBotadas As Brivitia.Controles.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBackgroud As Brivitia.Controles.Label
    Friend WithEvents lblForeground As Brivitia.Controles.Label
    Friend WithEvents ucpTableroDePartidasForColorBotadas As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ucpTableroDePartidasForColorEnProceso As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ucpTableroDePartidasForColorPendientes As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblTableroDePartidasColorTituloNaves As Brivitia.Controles.Label
    Friend WithEvents ucpTableroDePartidasColorTituloNaves As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ucpTableroDePartidasForColorTituloNaves As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblTableroDePartidasColorTituloVentanas As Brivitia.Controles.Label
    Friend WithEvents ucpTableroDePartidasColorTituloVentanas As Infragistics.Win.UltraWinEditors.UltraColorPicker

    Friend WithEvents tbpCargosConceptos As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents lblCargosConceptoExpensasImporteExpensas As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoExpensasImporteExpensasAdicionalEslora As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoExpensasImporteGastosAdminnistrativos As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoExpensasImporteServicios As Brivitia.Controles.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCargosConceptoExpensasImporteExpensas As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoExpensasImporteExpensasAdicionalEslora As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoExpensasImporteGastosAdminnistrativos As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoExpensasImporteServicios As Brivitia.Controles.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents lblCargosConceptoAlquileresImporteAlquiler As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoAlquileresImporteExpensasAdicionalEslora As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal As Brivitia.Controles.Label
    Friend WithEvents txtCargosConceptoAlquileresImporteAlquiler As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoAlquileresImporteExpensasAdicionalEslora As Brivitia.Controles.TextBox
    Friend WithEvents txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal As Brivitia.Controles.TextBox
    Friend WithEvents lblCargosConceptoExpensasTipoComprobante As Brivitia.Controles.Label
    Friend WithEvents lblCargosConceptoAlquileresTipoComprobante As Brivitia.Controles.Label
    Friend WithEvents cmbCargosConceptoExpensasTiposComprobantes As Brivitia.Controles.ComboBox
    Friend WithEvents cmbCargosConceptoAlquileresTiposComprobantes As Brivitia.Controles.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCamasClienteParaSinPosesion As Brivitia.Controles.TextBox
    Friend WithEvents lblCamasClienteParaSinPosesion As Brivitia.Controles.Label
    Friend WithEvents chbPermiteCambiarEstadoCama As Brivitia.Controles.CheckBox
    Friend WithEvents lblFechaFacturaExpensas As Brivitia.Controles.Label
    Friend WithEvents cmbFechaFacturaExpensas As Brivitia.Controles.ComboBox
    Friend WithEvents lblFechaFacturaAlquileres As Brivitia.Controles.Label
    Friend WithEvents cmbFechaFacturaAlquileres As Brivitia.Controles.ComboBox
    Friend WithEvents txtMailCopiaOcultaFacturaCargos As Brivitia.Controles.TextBox
    Friend WithEvents lblMailCopiaOcultaFacturaCargos As Brivitia.Controles.Label
    Friend WithEvents txtTiempoConfirmacionBotado As Brivitia.Controles.TextBox
    Friend WithEvents lblTiempoConfirmacionBotado As Brivitia.Controles.Label
    Friend WithEvents lblExpensasRegistraComprasPor As Brivitia.Controles.Label
    Friend WithEvents cmbExpensasRegistraComprasPor As Brivitia.Controles.ComboBox
    Friend WithEvents lblPeriodoFacturaExpensas As Brivitia.Controles.Label
    Friend WithEvents cmbPeriodoFacturaExpensas As Brivitia.Controles.ComboBox
    Friend WithEvents lblPeriodoFacturaAlquileres As Brivitia.Controles.Label
    Friend WithEvents cmbPeriodoFacturaAlquileres As Brivitia.Controles.ComboBox
    Friend WithEvents chbGastosAdministrativosCero As Brivitia.Controles.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCargosConceptoLiquido As Brivitia.Controles.Label
    Friend WithEvents txtCargosConceptoLiquido As Brivitia.Controles.TextBox
    Friend WithEvents lblCargosConceptoLiquidoTiposComprobantes As Brivitia.Controles.Label
End Class
