Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConsultarPadronMultas
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsultarPadronMultas))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdMulta")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOrigen")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroActa")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEmision")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dominio")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Secuestro")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroSecuestro")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RetuvoLicencia")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operativo")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo1")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo2")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo3")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo4")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo5")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Articulo6")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Infractor")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocInfractor")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocInfractor")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Calle")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CalleNro")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bis")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Piso")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dpto")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Torre")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monoblock")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Localidad")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rebeldia")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteMulta")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHasta")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Observaciones")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuario")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionOrigen")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt1")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt2")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt3")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt4")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt5")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodArt6")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPago")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoTelefono2")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono2")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorreoElectronico")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaRecepcion")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Contado")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas2")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas3")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas4")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas5")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cuotas6")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EsConstancia")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New Brivitia.Controles.Label
        Me.chbFechaPago = New System.Windows.Forms.CheckBox
        Me.dtpFechaPagoHasta = New Brivitia.Controles.DateTimePicker
        Me.Label5 = New Brivitia.Controles.Label
        Me.dtpFechaPagoDesde = New Brivitia.Controles.DateTimePicker
        Me.cmbActas = New Brivitia.Controles.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtInfractor = New System.Windows.Forms.TextBox
        Me.chbInfractor = New System.Windows.Forms.CheckBox
        Me.txtDominio = New System.Windows.Forms.TextBox
        Me.chbDominio = New System.Windows.Forms.CheckBox
        Me.Label1 = New Brivitia.Controles.Label
        Me.chbFecha = New System.Windows.Forms.CheckBox
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.txtRebeldia = New System.Windows.Forms.TextBox
        Me.chbRebeldia = New System.Windows.Forms.CheckBox
        Me.txtNroActa = New System.Windows.Forms.TextBox
        Me.chbNroActa = New System.Windows.Forms.CheckBox
        Me.chbOrigen = New System.Windows.Forms.CheckBox
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker
        Me.Label2 = New Brivitia.Controles.Label
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker
        Me.cmbOrigenes = New Brivitia.Controles.ComboBox
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbImprimir, Me.ToolStripSeparator1, Me.tsddExportar, Me.tss4, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        Me.tsbRefrescar.ToolTipText = "Cerrar el formulario"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = CType(resources.GetObject("tsmiAExcel.Image"), System.Drawing.Image)
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = CType(resources.GetObject("tsmiAPDF.Image"), System.Drawing.Image)
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(969, 17)
        Me.tssRegistros.Spring = True
        Me.tssRegistros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ugDetalle.DataMember = Nothing
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 47
        UltraGridColumn2.Header.Caption = "Origen"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 44
        UltraGridColumn3.Header.Caption = "Nro Acta"
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridColumn3.Width = 69
        UltraGridColumn4.Header.Caption = "Fecha Emision"
        UltraGridColumn4.Header.VisiblePosition = 6
        UltraGridColumn4.Width = 86
        UltraGridColumn5.Header.VisiblePosition = 7
        UltraGridColumn5.Width = 68
        UltraGridColumn30.Header.VisiblePosition = 8
        UltraGridColumn30.Width = 28
        UltraGridColumn31.Header.Caption = "Nro Acta Sec"
        UltraGridColumn31.Header.VisiblePosition = 9
        UltraGridColumn31.Width = 60
        UltraGridColumn32.Header.Caption = "Retuvo Licencia"
        UltraGridColumn32.Header.VisiblePosition = 10
        UltraGridColumn32.Width = 30
        UltraGridColumn33.Header.VisiblePosition = 11
        UltraGridColumn33.Width = 30
        UltraGridColumn34.Header.VisiblePosition = 15
        UltraGridColumn34.Width = 243
        UltraGridColumn35.Header.VisiblePosition = 17
        UltraGridColumn35.Width = 291
        UltraGridColumn36.Header.VisiblePosition = 19
        UltraGridColumn36.Width = 153
        UltraGridColumn37.Header.VisiblePosition = 21
        UltraGridColumn37.Width = 117
        UltraGridColumn38.Header.VisiblePosition = 23
        UltraGridColumn38.Width = 117
        UltraGridColumn39.Header.VisiblePosition = 25
        UltraGridColumn39.Width = 106
        UltraGridColumn40.Header.VisiblePosition = 12
        UltraGridColumn40.Width = 139
        UltraGridColumn41.Header.Caption = "Tipo Doc "
        UltraGridColumn41.Header.VisiblePosition = 26
        UltraGridColumn41.Width = 33
        UltraGridColumn42.Header.Caption = "Nro Doc"
        UltraGridColumn42.Header.VisiblePosition = 27
        UltraGridColumn42.Width = 71
        UltraGridColumn43.Header.VisiblePosition = 28
        UltraGridColumn44.Header.Caption = "Nro"
        UltraGridColumn44.Header.VisiblePosition = 29
        UltraGridColumn44.Width = 54
        UltraGridColumn45.Header.VisiblePosition = 30
        UltraGridColumn45.Width = 28
        UltraGridColumn46.Header.VisiblePosition = 31
        UltraGridColumn46.Width = 45
        UltraGridColumn47.Header.VisiblePosition = 32
        UltraGridColumn47.Width = 40
        UltraGridColumn48.Header.VisiblePosition = 33
        UltraGridColumn48.Width = 43
        UltraGridColumn49.Header.VisiblePosition = 34
        UltraGridColumn49.Width = 65
        UltraGridColumn50.Header.VisiblePosition = 35
        UltraGridColumn50.Width = 77
        UltraGridColumn52.Header.Caption = "Rebel/Const"
        UltraGridColumn52.Header.VisiblePosition = 4
        UltraGridColumn52.Width = 73
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance3
        UltraGridColumn6.Format = "N2"
        UltraGridColumn6.Header.Caption = "Importe Multa"
        UltraGridColumn6.Header.VisiblePosition = 13
        UltraGridColumn6.Width = 79
        UltraGridColumn29.Header.Caption = "Plazo Pagar"
        UltraGridColumn29.Header.VisiblePosition = 36
        UltraGridColumn29.Width = 75
        UltraGridColumn51.Header.VisiblePosition = 38
        UltraGridColumn51.Width = 409
        UltraGridColumn7.Header.VisiblePosition = 39
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 40
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 41
        UltraGridColumn9.Hidden = True
        UltraGridColumn17.Header.Caption = "Descrip. Origen"
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn17.Width = 107
        UltraGridColumn10.Header.VisiblePosition = 14
        UltraGridColumn10.Width = 56
        UltraGridColumn11.Header.VisiblePosition = 16
        UltraGridColumn11.Width = 53
        UltraGridColumn12.Header.VisiblePosition = 18
        UltraGridColumn12.Width = 55
        UltraGridColumn13.Header.VisiblePosition = 20
        UltraGridColumn13.Width = 55
        UltraGridColumn14.Header.VisiblePosition = 22
        UltraGridColumn14.Width = 56
        UltraGridColumn15.Header.VisiblePosition = 24
        UltraGridColumn15.Width = 54
        UltraGridColumn53.Header.Caption = "Fecha Pago"
        UltraGridColumn53.Header.VisiblePosition = 42
        UltraGridColumn54.Header.Caption = "Tipo Tel."
        UltraGridColumn54.Header.VisiblePosition = 43
        UltraGridColumn54.Width = 75
        UltraGridColumn55.Header.Caption = "Tipo Tel.2"
        UltraGridColumn55.Header.VisiblePosition = 45
        UltraGridColumn55.Width = 77
        UltraGridColumn56.Header.VisiblePosition = 44
        UltraGridColumn56.Width = 175
        UltraGridColumn57.Header.Caption = "Telefono 2"
        UltraGridColumn57.Header.VisiblePosition = 46
        UltraGridColumn57.Width = 154
        UltraGridColumn58.Header.Caption = "Correo Electronico"
        UltraGridColumn58.Header.VisiblePosition = 47
        UltraGridColumn58.Width = 244
        UltraGridColumn28.Header.Caption = "Fecha Recepcion"
        UltraGridColumn28.Header.VisiblePosition = 37
        UltraGridColumn28.Width = 75
        UltraGridColumn59.Header.VisiblePosition = 48
        UltraGridColumn60.Header.Caption = "2 Cuotas"
        UltraGridColumn60.Header.VisiblePosition = 49
        UltraGridColumn61.Header.Caption = "3 Cuotas"
        UltraGridColumn61.Header.VisiblePosition = 50
        UltraGridColumn62.Header.Caption = "4 Cuotas"
        UltraGridColumn62.Header.VisiblePosition = 51
        UltraGridColumn63.Header.Caption = "5 Cuotas"
        UltraGridColumn63.Header.VisiblePosition = 52
        UltraGridColumn64.Header.Caption = "6 Cuotas"
        UltraGridColumn64.Header.VisiblePosition = 53
        UltraGridColumn16.Header.Caption = "Constancia"
        UltraGridColumn16.Header.VisiblePosition = 3
        UltraGridColumn16.Width = 71
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn52, UltraGridColumn6, UltraGridColumn29, UltraGridColumn51, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn17, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn28, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn16})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.ugDetalle.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 177)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(960, 360)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'sfdExportar
        '
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance2
        Me.UltraGridPrintDocument1.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        Me.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Header.TextCenter = ""
        Me.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Page.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.Page.Margins.Left = 2
        Me.UltraGridPrintDocument1.Page.Margins.Right = 2
        Me.UltraGridPrintDocument1.Page.Margins.Top = 2
        Me.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Left = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Right = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Top = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtInfractor)
        Me.GroupBox1.Controls.Add(Me.chbInfractor)
        Me.GroupBox1.Controls.Add(Me.txtDominio)
        Me.GroupBox1.Controls.Add(Me.chbDominio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chbFecha)
        Me.GroupBox1.Controls.Add(Me.chkExpandAll)
        Me.GroupBox1.Controls.Add(Me.btnConsultar)
        Me.GroupBox1.Controls.Add(Me.txtRebeldia)
        Me.GroupBox1.Controls.Add(Me.chbRebeldia)
        Me.GroupBox1.Controls.Add(Me.txtNroActa)
        Me.GroupBox1.Controls.Add(Me.chbNroActa)
        Me.GroupBox1.Controls.Add(Me.chbOrigen)
        Me.GroupBox1.Controls.Add(Me.dtpFechaHasta)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Controls.Add(Me.cmbOrigenes)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(959, 130)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtros"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.chbFechaPago)
        Me.GroupBox2.Controls.Add(Me.dtpFechaPagoHasta)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.dtpFechaPagoDesde)
        Me.GroupBox2.Controls.Add(Me.cmbActas)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(443, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 80)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Desde"
        '
        'chbFechaPago
        '
        Me.chbFechaPago.AutoSize = True
        Me.chbFechaPago.Location = New System.Drawing.Point(8, 53)
        Me.chbFechaPago.Name = "chbFechaPago"
        Me.chbFechaPago.Size = New System.Drawing.Size(84, 17)
        Me.chbFechaPago.TabIndex = 1
        Me.chbFechaPago.Text = "Fecha Pago"
        Me.chbFechaPago.UseVisualStyleBackColor = True
        '
        'dtpFechaPagoHasta
        '
        Me.dtpFechaPagoHasta.BindearPropiedadControl = Nothing
        Me.dtpFechaPagoHasta.BindearPropiedadEntidad = Nothing
        Me.dtpFechaPagoHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaPagoHasta.Enabled = False
        Me.dtpFechaPagoHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaPagoHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaPagoHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaPagoHasta.IsPK = False
        Me.dtpFechaPagoHasta.IsRequired = False
        Me.dtpFechaPagoHasta.Key = ""
        Me.dtpFechaPagoHasta.LabelAsoc = Nothing
        Me.dtpFechaPagoHasta.Location = New System.Drawing.Point(290, 51)
        Me.dtpFechaPagoHasta.Name = "dtpFechaPagoHasta"
        Me.dtpFechaPagoHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaPagoHasta.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(249, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Hasta"
        '
        'dtpFechaPagoDesde
        '
        Me.dtpFechaPagoDesde.BindearPropiedadControl = Nothing
        Me.dtpFechaPagoDesde.BindearPropiedadEntidad = Nothing
        Me.dtpFechaPagoDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaPagoDesde.Enabled = False
        Me.dtpFechaPagoDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaPagoDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaPagoDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaPagoDesde.IsPK = False
        Me.dtpFechaPagoDesde.IsRequired = False
        Me.dtpFechaPagoDesde.Key = ""
        Me.dtpFechaPagoDesde.LabelAsoc = Nothing
        Me.dtpFechaPagoDesde.Location = New System.Drawing.Point(147, 51)
        Me.dtpFechaPagoDesde.Name = "dtpFechaPagoDesde"
        Me.dtpFechaPagoDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaPagoDesde.TabIndex = 3
        '
        'cmbActas
        '
        Me.cmbActas.BindearPropiedadControl = ""
        Me.cmbActas.BindearPropiedadEntidad = ""
        Me.cmbActas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbActas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbActas.FormattingEnabled = True
        Me.cmbActas.IsPK = False
        Me.cmbActas.IsRequired = False
        Me.cmbActas.Key = Nothing
        Me.cmbActas.LabelAsoc = Nothing
        Me.cmbActas.Location = New System.Drawing.Point(57, 19)
        Me.cmbActas.Name = "cmbActas"
        Me.cmbActas.Size = New System.Drawing.Size(125, 21)
        Me.cmbActas.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Pago"
        '
        'txtInfractor
        '
        Me.txtInfractor.Enabled = False
        Me.txtInfractor.Location = New System.Drawing.Point(511, 21)
        Me.txtInfractor.Name = "txtInfractor"
        Me.txtInfractor.Size = New System.Drawing.Size(153, 20)
        Me.txtInfractor.TabIndex = 8
        '
        'chbInfractor
        '
        Me.chbInfractor.AutoSize = True
        Me.chbInfractor.Location = New System.Drawing.Point(444, 23)
        Me.chbInfractor.Name = "chbInfractor"
        Me.chbInfractor.Size = New System.Drawing.Size(65, 17)
        Me.chbInfractor.TabIndex = 7
        Me.chbInfractor.Text = "Infractor"
        Me.chbInfractor.UseVisualStyleBackColor = True
        '
        'txtDominio
        '
        Me.txtDominio.Enabled = False
        Me.txtDominio.Location = New System.Drawing.Point(344, 88)
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Size = New System.Drawing.Size(89, 20)
        Me.txtDominio.TabIndex = 6
        '
        'chbDominio
        '
        Me.chbDominio.AutoSize = True
        Me.chbDominio.Location = New System.Drawing.Point(255, 90)
        Me.chbDominio.Name = "chbDominio"
        Me.chbDominio.Size = New System.Drawing.Size(64, 17)
        Me.chbDominio.TabIndex = 5
        Me.chbDominio.Text = "Dominio"
        Me.chbDominio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Desde"
        '
        'chbFecha
        '
        Me.chbFecha.AutoSize = True
        Me.chbFecha.Location = New System.Drawing.Point(11, 24)
        Me.chbFecha.Name = "chbFecha"
        Me.chbFecha.Size = New System.Drawing.Size(98, 17)
        Me.chbFecha.TabIndex = 0
        Me.chbFecha.Text = "Fecha Emisión "
        Me.chbFecha.UseVisualStyleBackColor = True
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(851, 106)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 16
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(859, 58)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 15
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'txtRebeldia
        '
        Me.txtRebeldia.Enabled = False
        Me.txtRebeldia.Location = New System.Drawing.Point(116, 88)
        Me.txtRebeldia.Name = "txtRebeldia"
        Me.txtRebeldia.Size = New System.Drawing.Size(89, 20)
        Me.txtRebeldia.TabIndex = 14
        '
        'chbRebeldia
        '
        Me.chbRebeldia.AutoSize = True
        Me.chbRebeldia.Location = New System.Drawing.Point(11, 90)
        Me.chbRebeldia.Name = "chbRebeldia"
        Me.chbRebeldia.Size = New System.Drawing.Size(68, 17)
        Me.chbRebeldia.TabIndex = 13
        Me.chbRebeldia.Text = "Rebeldia"
        Me.chbRebeldia.UseVisualStyleBackColor = True
        '
        'txtNroActa
        '
        Me.txtNroActa.Enabled = False
        Me.txtNroActa.Location = New System.Drawing.Point(344, 58)
        Me.txtNroActa.Name = "txtNroActa"
        Me.txtNroActa.Size = New System.Drawing.Size(89, 20)
        Me.txtNroActa.TabIndex = 12
        '
        'chbNroActa
        '
        Me.chbNroActa.AutoSize = True
        Me.chbNroActa.Location = New System.Drawing.Point(257, 60)
        Me.chbNroActa.Name = "chbNroActa"
        Me.chbNroActa.Size = New System.Drawing.Size(83, 17)
        Me.chbNroActa.TabIndex = 11
        Me.chbNroActa.Text = "Nro de Acta"
        Me.chbNroActa.UseVisualStyleBackColor = True
        '
        'chbOrigen
        '
        Me.chbOrigen.AutoSize = True
        Me.chbOrigen.Location = New System.Drawing.Point(11, 60)
        Me.chbOrigen.Name = "chbOrigen"
        Me.chbOrigen.Size = New System.Drawing.Size(99, 17)
        Me.chbOrigen.TabIndex = 9
        Me.chbOrigen.Text = "Origen del Acta"
        Me.chbOrigen.UseVisualStyleBackColor = True
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = Nothing
        Me.dtpFechaHasta.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaHasta.Enabled = False
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = False
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(293, 22)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaHasta.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(252, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = Nothing
        Me.dtpFechaDesde.BindearPropiedadEntidad = Nothing
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.Enabled = False
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = False
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(150, 22)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 2
        '
        'cmbOrigenes
        '
        Me.cmbOrigenes.BindearPropiedadControl = ""
        Me.cmbOrigenes.BindearPropiedadEntidad = ""
        Me.cmbOrigenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrigenes.Enabled = False
        Me.cmbOrigenes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbOrigenes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbOrigenes.FormattingEnabled = True
        Me.cmbOrigenes.IsPK = False
        Me.cmbOrigenes.IsRequired = False
        Me.cmbOrigenes.Key = Nothing
        Me.cmbOrigenes.LabelAsoc = Nothing
        Me.cmbOrigenes.Location = New System.Drawing.Point(116, 58)
        Me.cmbOrigenes.Name = "cmbOrigenes"
        Me.cmbOrigenes.Size = New System.Drawing.Size(125, 21)
        Me.cmbOrigenes.TabIndex = 10
        '
        'ConsultarPadronMultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "ConsultarPadronMultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consultar Padrón Multas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents cmbOrigenes As Brivitia.Controles.ComboBox
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents txtRebeldia As System.Windows.Forms.TextBox
    Friend WithEvents chbRebeldia As System.Windows.Forms.CheckBox
    Friend WithEvents txtNroActa As System.Windows.Forms.TextBox
    Friend WithEvents chbNroActa As System.Windows.Forms.CheckBox
    Friend WithEvents chbOrigen As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents chbFecha As System.Windows.Forms.CheckBox
    Friend WithEvents txtInfractor As System.Windows.Forms.TextBox
    Friend WithEvents chbInfractor As System.Windows.Forms.CheckBox
    Friend WithEvents txtDominio As System.Windows.Forms.TextBox
    Friend WithEvents chbDominio As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents chbFechaPago As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaPagoHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaPagoDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents cmbActas As Brivitia.Controles.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
End Namespace
