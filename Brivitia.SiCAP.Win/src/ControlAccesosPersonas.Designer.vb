Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlAccesosPersonas
    Inherits Brivitia.SiCAP.Win.BaseForm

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroIngresoEgreso")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaIngreso", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocPersona")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocPersona")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoIngreso")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoIngreso")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocResponsable")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocResponsable")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona1")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Celular")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEgreso")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoEgreso")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoEgreso")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Comentarios")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Color")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaUltimoIngreso")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VencimientoSeguro")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreMarcaVehiculo")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreModeloVehiculo")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AccesoPermitido")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LogIngreso")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaIngreso")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaEgreso")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoAcceso")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAreaComun")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadPersonas")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carga")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroRemito")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocEntrevistante")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocEntrevistante")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocAutorizante")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocAutorizante")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAreaComun")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaEgreso")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kilos")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaIngreso")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipoAcceso")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroIngresoEgreso")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaIngreso")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocPersona")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocPersona")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoIngreso")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoIngreso")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocResponsable")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocResponsable")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona1")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Celular")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEgreso", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoEgreso")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoEgreso")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Comentarios")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Color")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaUltimoIngreso")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VencimientoSeguro")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreMarcaVehiculo")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreModeloVehiculo")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AccesoPermitido")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LogIngreso")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaIngreso")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaEgreso")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoAcceso")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAreaComun")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadPersonas")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carga")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroRemito")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocEntrevistante")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocEntrevistante")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocAutorizante")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocAutorizante")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAreaComun")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaEgreso")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kilos")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaIngreso")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipoAcceso")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlAccesosPersonas))
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbIngreso = New System.Windows.Forms.ToolStripButton
        Me.tsbSalida = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.stsStado = New System.Windows.Forms.StatusStrip
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.spbPie = New System.Windows.Forms.ToolStripProgressBar
        Me.mncFechaHora = New System.Windows.Forms.MonthCalendar
        Me.lsbAreasComunes = New System.Windows.Forms.ListBox
        Me.cmbPorteria = New Brivitia.Controles.ComboBox
        Me.spcAccesos = New System.Windows.Forms.SplitContainer
        Me.ugdDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.stsPieIngresos = New System.Windows.Forms.StatusStrip
        Me.sslIngresos = New System.Windows.Forms.ToolStripStatusLabel
        Me.ugdEgresos = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.stsPieEgresos = New System.Windows.Forms.StatusStrip
        Me.sslEgresos = New System.Windows.Forms.ToolStripStatusLabel
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        CType(Me.spcAccesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcAccesos.Panel1.SuspendLayout()
        Me.spcAccesos.Panel2.SuspendLayout()
        Me.spcAccesos.SuspendLayout()
        CType(Me.ugdDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsPieIngresos.SuspendLayout()
        CType(Me.ugdEgresos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsPieEgresos.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIngreso, Me.tsbSalida, Me.toolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(937, 29)
        Me.tstBarra.TabIndex = 4
        '
        'tsbIngreso
        '
        Me.tsbIngreso.Image = Global.My.Resources.Resources.document_add
        Me.tsbIngreso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIngreso.Name = "tsbIngreso"
        Me.tsbIngreso.Size = New System.Drawing.Size(72, 26)
        Me.tsbIngreso.Text = "&Ingreso"
        '
        'tsbSalida
        '
        Me.tsbSalida.Image = Global.My.Resources.Resources.document_delete
        Me.tsbSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalida.Name = "tsbSalida"
        Me.tsbSalida.Size = New System.Drawing.Size(64, 26)
        Me.tsbSalida.Text = "&Salida"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = Global.My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.spbPie})
        Me.stsStado.Location = New System.Drawing.Point(0, 503)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(937, 22)
        Me.stsStado.TabIndex = 5
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(922, 17)
        Me.tssInfo.Spring = True
        '
        'spbPie
        '
        Me.spbPie.Name = "spbPie"
        Me.spbPie.Size = New System.Drawing.Size(100, 16)
        Me.spbPie.Visible = False
        '
        'mncFechaHora
        '
        Me.mncFechaHora.Location = New System.Drawing.Point(4, 53)
        Me.mncFechaHora.MaxSelectionCount = 1
        Me.mncFechaHora.Name = "mncFechaHora"
        Me.mncFechaHora.TabIndex = 7
        '
        'lsbAreasComunes
        '
        Me.lsbAreasComunes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lsbAreasComunes.FormattingEnabled = True
        Me.lsbAreasComunes.Location = New System.Drawing.Point(4, 216)
        Me.lsbAreasComunes.Name = "lsbAreasComunes"
        Me.lsbAreasComunes.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lsbAreasComunes.Size = New System.Drawing.Size(227, 277)
        Me.lsbAreasComunes.TabIndex = 8
        '
        'cmbPorteria
        '
        Me.cmbPorteria.BindearPropiedadControl = Nothing
        Me.cmbPorteria.BindearPropiedadEntidad = Nothing
        Me.cmbPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorteria.FormattingEnabled = True
        Me.cmbPorteria.IsPK = False
        Me.cmbPorteria.IsRequired = False
        Me.cmbPorteria.Key = Nothing
        Me.cmbPorteria.LabelAsoc = Nothing
        Me.cmbPorteria.Location = New System.Drawing.Point(4, 31)
        Me.cmbPorteria.Name = "cmbPorteria"
        Me.cmbPorteria.Size = New System.Drawing.Size(227, 21)
        Me.cmbPorteria.TabIndex = 9
        '
        'spcAccesos
        '
        Me.spcAccesos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcAccesos.Location = New System.Drawing.Point(238, 32)
        Me.spcAccesos.Name = "spcAccesos"
        Me.spcAccesos.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcAccesos.Panel1
        '
        Me.spcAccesos.Panel1.Controls.Add(Me.ugdDetalle)
        Me.spcAccesos.Panel1.Controls.Add(Me.stsPieIngresos)
        '
        'spcAccesos.Panel2
        '
        Me.spcAccesos.Panel2.Controls.Add(Me.ugdEgresos)
        Me.spcAccesos.Panel2.Controls.Add(Me.stsPieEgresos)
        Me.spcAccesos.Size = New System.Drawing.Size(687, 460)
        Me.spcAccesos.SplitterDistance = 220
        Me.spcAccesos.TabIndex = 10
        '
        'ugdDetalle
        '
        Me.ugdDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugdDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn2.Header.Caption = "Fecha Ingreso"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
        UltraGridColumn2.Width = 117
        UltraGridColumn3.Header.Caption = "Tipo Doc"
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Width = 40
        UltraGridColumn4.Header.Caption = "Nro Doc"
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Width = 67
        UltraGridColumn5.Header.Caption = "Persona"
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.Width = 164
        UltraGridColumn6.Header.Caption = "Caminando I"
        UltraGridColumn6.Header.VisiblePosition = 11
        UltraGridColumn6.Width = 68
        UltraGridColumn7.Header.Caption = "Patente Ingreso"
        UltraGridColumn7.Header.VisiblePosition = 12
        UltraGridColumn7.Width = 53
        UltraGridColumn8.Header.VisiblePosition = 17
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 18
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.Caption = "Propietario"
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridColumn10.Width = 122
        UltraGridColumn11.Header.VisiblePosition = 9
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.Width = 85
        UltraGridColumn12.Header.VisiblePosition = 10
        UltraGridColumn12.Width = 73
        UltraGridColumn13.Format = "dd/MM/yyyy  hh:mm tt"
        UltraGridColumn13.Header.Caption = "Fecha Egreso"
        UltraGridColumn13.Header.VisiblePosition = 3
        UltraGridColumn13.Hidden = True
        UltraGridColumn13.Width = 134
        UltraGridColumn14.Header.Caption = "Egreso Caminando"
        UltraGridColumn14.Header.VisiblePosition = 19
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.Width = 116
        UltraGridColumn15.Header.Caption = "Patente Egreso"
        UltraGridColumn15.Header.VisiblePosition = 20
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 21
        UltraGridColumn17.Header.VisiblePosition = 15
        UltraGridColumn17.Width = 49
        UltraGridColumn18.Header.VisiblePosition = 23
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.Caption = "Vto Seguro"
        UltraGridColumn19.Header.VisiblePosition = 16
        UltraGridColumn19.Width = 58
        UltraGridColumn20.Header.Caption = "Marca"
        UltraGridColumn20.Header.VisiblePosition = 13
        UltraGridColumn20.Width = 55
        UltraGridColumn21.Header.Caption = "Modelo"
        UltraGridColumn21.Header.VisiblePosition = 14
        UltraGridColumn21.Width = 47
        UltraGridColumn22.Header.Caption = "Acceso"
        UltraGridColumn22.Header.VisiblePosition = 1
        UltraGridColumn22.Hidden = True
        UltraGridColumn22.Width = 32
        UltraGridColumn23.Header.Caption = "Log Ingreso"
        UltraGridColumn23.Header.VisiblePosition = 24
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.VisiblePosition = 25
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 26
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 27
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 28
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.VisiblePosition = 29
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 30
        UltraGridColumn30.Header.VisiblePosition = 31
        UltraGridColumn31.Header.VisiblePosition = 32
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.Header.VisiblePosition = 33
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.Header.VisiblePosition = 34
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.Header.VisiblePosition = 35
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 36
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.VisiblePosition = 37
        UltraGridColumn36.Hidden = True
        UltraGridColumn37.Header.VisiblePosition = 38
        UltraGridColumn37.Hidden = True
        UltraGridColumn38.Header.VisiblePosition = 22
        UltraGridColumn39.Header.Caption = "Tipo Acceso"
        UltraGridColumn39.Header.VisiblePosition = 7
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39})
        Me.ugdDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugdDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdDetalle.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugdDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar"
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugdDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugdDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugdDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugdDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugdDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugdDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugdDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugdDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugdDetalle.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugdDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugdDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugdDetalle.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugdDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugdDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugdDetalle.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugdDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugdDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ugdDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugdDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugdDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ugdDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugdDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugdDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugdDetalle.Location = New System.Drawing.Point(3, 21)
        Me.ugdDetalle.Name = "ugdDetalle"
        Me.ugdDetalle.Size = New System.Drawing.Size(681, 196)
        Me.ugdDetalle.TabIndex = 11
        Me.ugdDetalle.Text = "UltraGrid1"
        '
        'stsPieIngresos
        '
        Me.stsPieIngresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.stsPieIngresos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslIngresos})
        Me.stsPieIngresos.Location = New System.Drawing.Point(0, 0)
        Me.stsPieIngresos.Name = "stsPieIngresos"
        Me.stsPieIngresos.Size = New System.Drawing.Size(687, 22)
        Me.stsPieIngresos.TabIndex = 5
        Me.stsPieIngresos.Text = "Ingresos = 5"
        '
        'sslIngresos
        '
        Me.sslIngresos.Name = "sslIngresos"
        Me.sslIngresos.Size = New System.Drawing.Size(93, 17)
        Me.sslIngresos.Text = "En el interior = 5"
        '
        'ugdEgresos
        '
        Me.ugdEgresos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugdEgresos.DisplayLayout.Appearance = Appearance13
        UltraGridColumn40.Header.VisiblePosition = 0
        UltraGridColumn40.Hidden = True
        UltraGridColumn41.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn41.Header.Caption = "Fecha Ingreso"
        UltraGridColumn41.Header.VisiblePosition = 2
        UltraGridColumn41.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
        UltraGridColumn41.Width = 117
        UltraGridColumn42.Header.Caption = "Tipo Doc"
        UltraGridColumn42.Header.VisiblePosition = 4
        UltraGridColumn42.Width = 40
        UltraGridColumn43.Header.Caption = "Nro Doc"
        UltraGridColumn43.Header.VisiblePosition = 5
        UltraGridColumn43.Width = 67
        UltraGridColumn44.Header.Caption = "Persona"
        UltraGridColumn44.Header.VisiblePosition = 6
        UltraGridColumn44.Width = 164
        UltraGridColumn45.Header.Caption = "Caminando I"
        UltraGridColumn45.Header.VisiblePosition = 11
        UltraGridColumn45.Width = 68
        UltraGridColumn46.Header.Caption = "Patente Ingreso"
        UltraGridColumn46.Header.VisiblePosition = 12
        UltraGridColumn46.Width = 53
        UltraGridColumn47.Header.VisiblePosition = 17
        UltraGridColumn47.Hidden = True
        UltraGridColumn48.Header.VisiblePosition = 18
        UltraGridColumn48.Hidden = True
        UltraGridColumn49.Header.Caption = "Propietario"
        UltraGridColumn49.Header.VisiblePosition = 8
        UltraGridColumn49.Width = 122
        UltraGridColumn50.Header.VisiblePosition = 9
        UltraGridColumn50.Hidden = True
        UltraGridColumn50.Width = 85
        UltraGridColumn51.Header.VisiblePosition = 10
        UltraGridColumn51.Width = 73
        UltraGridColumn52.Format = "dd/MM/yyyy  hh:mm tt"
        UltraGridColumn52.Header.Caption = "Fecha Egreso"
        UltraGridColumn52.Header.VisiblePosition = 3
        UltraGridColumn52.Width = 134
        UltraGridColumn53.Header.Caption = "Egreso Caminando"
        UltraGridColumn53.Header.VisiblePosition = 19
        UltraGridColumn53.Width = 116
        UltraGridColumn54.Header.Caption = "Patente Egreso"
        UltraGridColumn54.Header.VisiblePosition = 20
        UltraGridColumn55.Header.VisiblePosition = 21
        UltraGridColumn56.Header.VisiblePosition = 15
        UltraGridColumn56.Width = 49
        UltraGridColumn57.Header.VisiblePosition = 23
        UltraGridColumn57.Hidden = True
        UltraGridColumn58.Header.Caption = "Vto Seguro"
        UltraGridColumn58.Header.VisiblePosition = 16
        UltraGridColumn58.Width = 58
        UltraGridColumn59.Header.Caption = "Marca"
        UltraGridColumn59.Header.VisiblePosition = 13
        UltraGridColumn59.Width = 55
        UltraGridColumn60.Header.Caption = "Modelo"
        UltraGridColumn60.Header.VisiblePosition = 14
        UltraGridColumn60.Width = 47
        UltraGridColumn61.Header.Caption = "Acceso"
        UltraGridColumn61.Header.VisiblePosition = 1
        UltraGridColumn61.Hidden = True
        UltraGridColumn61.Width = 32
        UltraGridColumn62.Header.Caption = "Log Ingreso"
        UltraGridColumn62.Header.VisiblePosition = 24
        UltraGridColumn62.Hidden = True
        UltraGridColumn63.Header.VisiblePosition = 25
        UltraGridColumn63.Hidden = True
        UltraGridColumn64.Header.VisiblePosition = 26
        UltraGridColumn64.Hidden = True
        UltraGridColumn65.Header.VisiblePosition = 27
        UltraGridColumn65.Hidden = True
        UltraGridColumn66.Header.VisiblePosition = 28
        UltraGridColumn66.Hidden = True
        UltraGridColumn67.Header.VisiblePosition = 29
        UltraGridColumn67.Hidden = True
        UltraGridColumn68.Header.VisiblePosition = 30
        UltraGridColumn69.Header.VisiblePosition = 31
        UltraGridColumn70.Header.VisiblePosition = 32
        UltraGridColumn70.Hidden = True
        UltraGridColumn71.Header.VisiblePosition = 33
        UltraGridColumn71.Hidden = True
        UltraGridColumn72.Header.VisiblePosition = 34
        UltraGridColumn72.Hidden = True
        UltraGridColumn73.Header.VisiblePosition = 35
        UltraGridColumn73.Hidden = True
        UltraGridColumn74.Header.VisiblePosition = 36
        UltraGridColumn74.Hidden = True
        UltraGridColumn75.Header.VisiblePosition = 37
        UltraGridColumn76.Header.VisiblePosition = 38
        UltraGridColumn77.Header.VisiblePosition = 22
        UltraGridColumn78.Header.Caption = "Tipo Acceso"
        UltraGridColumn78.Header.VisiblePosition = 7
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78})
        Me.ugdEgresos.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugdEgresos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdEgresos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdEgresos.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdEgresos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.ugdEgresos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdEgresos.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar"
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdEgresos.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.ugdEgresos.DisplayLayout.MaxColScrollRegions = 1
        Me.ugdEgresos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugdEgresos.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugdEgresos.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.ugdEgresos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugdEgresos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugdEgresos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.ugdEgresos.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugdEgresos.DisplayLayout.Override.CellAppearance = Appearance20
        Me.ugdEgresos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugdEgresos.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdEgresos.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.ugdEgresos.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ugdEgresos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugdEgresos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.ugdEgresos.DisplayLayout.Override.RowAppearance = Appearance23
        Me.ugdEgresos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugdEgresos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ugdEgresos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugdEgresos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.ugdEgresos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ugdEgresos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugdEgresos.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugdEgresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugdEgresos.Location = New System.Drawing.Point(3, 25)
        Me.ugdEgresos.Name = "ugdEgresos"
        Me.ugdEgresos.Size = New System.Drawing.Size(681, 208)
        Me.ugdEgresos.TabIndex = 12
        Me.ugdEgresos.Text = "UltraGrid1"
        '
        'stsPieEgresos
        '
        Me.stsPieEgresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.stsPieEgresos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslEgresos})
        Me.stsPieEgresos.Location = New System.Drawing.Point(0, 0)
        Me.stsPieEgresos.Name = "stsPieEgresos"
        Me.stsPieEgresos.Size = New System.Drawing.Size(687, 22)
        Me.stsPieEgresos.TabIndex = 7
        '
        'sslEgresos
        '
        Me.sslEgresos.Name = "sslEgresos"
        Me.sslEgresos.Size = New System.Drawing.Size(105, 17)
        Me.sslEgresos.Text = "Egresos del día = 9"
        '
        'ControlAccesosPersonas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 525)
        Me.Controls.Add(Me.spcAccesos)
        Me.Controls.Add(Me.cmbPorteria)
        Me.Controls.Add(Me.lsbAreasComunes)
        Me.Controls.Add(Me.mncFechaHora)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ControlAccesosPersonas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Accesos por Personas - Calendario"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.spcAccesos.Panel1.ResumeLayout(False)
        Me.spcAccesos.Panel1.PerformLayout()
        Me.spcAccesos.Panel2.ResumeLayout(False)
        Me.spcAccesos.Panel2.PerformLayout()
        CType(Me.spcAccesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcAccesos.ResumeLayout(False)
        CType(Me.ugdDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsPieIngresos.ResumeLayout(False)
        Me.stsPieIngresos.PerformLayout()
        CType(Me.ugdEgresos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsPieEgresos.ResumeLayout(False)
        Me.stsPieEgresos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbIngreso As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbSalida As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents spbPie As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents mncFechaHora As System.Windows.Forms.MonthCalendar
    Friend WithEvents lsbAreasComunes As System.Windows.Forms.ListBox
    Friend WithEvents cmbPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents spcAccesos As System.Windows.Forms.SplitContainer
    Friend WithEvents stsPieIngresos As System.Windows.Forms.StatusStrip
    Friend WithEvents sslIngresos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stsPieEgresos As System.Windows.Forms.StatusStrip
    Friend WithEvents sslEgresos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ugdDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugdEgresos As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
End Namespace
