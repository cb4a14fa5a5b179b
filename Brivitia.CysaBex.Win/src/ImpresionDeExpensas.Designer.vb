<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpresionDeExpensas
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PeriodoLiquidacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, True)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DireccionCliente")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdLocalidad")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreProvincia")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Celular")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCama")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Coeficiente")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaCama")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteExpensas")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAlquiler")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalAdicionales")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaEmbarcacion")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoAnterior")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalImpuestos")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdExpensa")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Recibo")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombrePropietario")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Direccion")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdLocalidad")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreLocalidad")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProvincia")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdInmueble")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DireccionLote")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CoefParticipacion")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Superficie")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ExpensasInmueble")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Adicionales")
        Dim UltraDataColumn24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrimerVto")
        Dim UltraDataColumn25 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImportePrimerVto")
        Dim UltraDataColumn26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("SegundoVto")
        Dim UltraDataColumn27 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteSegundoVto")
        Dim UltraDataColumn28 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("SaldoAnterior")
        Dim UltraDataColumn29 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdExpensa")
        Dim UltraDataColumn30 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Recibo")
        Dim UltraDataColumn31 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombrePropietario")
        Dim UltraDataColumn32 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Direccion")
        Dim UltraDataColumn33 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdLocalidad")
        Dim UltraDataColumn34 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreLocalidad")
        Dim UltraDataColumn35 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProvincia")
        Dim UltraDataColumn36 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdInmueble")
        Dim UltraDataColumn37 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DireccionLote")
        Dim UltraDataColumn38 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CoefParticipacion")
        Dim UltraDataColumn39 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Superficie")
        Dim UltraDataColumn40 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ExpensasInmueble")
        Dim UltraDataColumn41 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Adicionales")
        Dim UltraDataColumn42 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrimerVto")
        Dim UltraDataColumn43 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImportePrimerVto")
        Dim UltraDataColumn44 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("SegundoVto")
        Dim UltraDataColumn45 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteSegundoVto")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PeriodoLiquidacion")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdConcepto")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreConcepto")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdRubroConcepto")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreRubroConcepto", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, True)
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteALiquidar", -1, Nothing, 1, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Porcentaje")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteALiquidar_A")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteALiquidar_B")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteALiquidar_C")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn46 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdExpensa")
        Dim UltraDataColumn47 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Recibo")
        Dim UltraDataColumn48 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombrePropietario")
        Dim UltraDataColumn49 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Direccion")
        Dim UltraDataColumn50 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdLocalidad")
        Dim UltraDataColumn51 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreLocalidad")
        Dim UltraDataColumn52 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProvincia")
        Dim UltraDataColumn53 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdInmueble")
        Dim UltraDataColumn54 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DireccionLote")
        Dim UltraDataColumn55 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CoefParticipacion")
        Dim UltraDataColumn56 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Superficie")
        Dim UltraDataColumn57 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ExpensasInmueble")
        Dim UltraDataColumn58 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Adicionales")
        Dim UltraDataColumn59 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrimerVto")
        Dim UltraDataColumn60 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImportePrimerVto")
        Dim UltraDataColumn61 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("SegundoVto")
        Dim UltraDataColumn62 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteSegundoVto")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpresionDeExpensas))
        Me.lblPeriodo = New Brivitia.Controles.Label
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker
        Me.grbFiltros = New System.Windows.Forms.GroupBox
        Me.chbCategoriaCamas = New Brivitia.Controles.CheckBox
        Me.chbCategoriaEmbarcacion = New Brivitia.Controles.CheckBox
        Me.cmbCategoriasCamas = New Brivitia.Controles.ComboBox
        Me.cmbCategoriasEmbarcaciones = New Brivitia.Controles.ComboBox
        Me.chbCategoriaCliente = New Brivitia.Controles.CheckBox
        Me.cmbAreaComun = New Brivitia.Controles.ComboBox
        Me.lblAreaComun = New Brivitia.Controles.Label
        Me.cmbCategoriasClientes = New Brivitia.Controles.ComboBox
        Me.bscNombreCliente = New Brivitia.Controles.Buscador
        Me.lblNombreCliente = New Brivitia.Controles.Label
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador
        Me.lblCodigoCliente = New Brivitia.Controles.Label
        Me.chbCliente = New Brivitia.Controles.CheckBox
        Me.chbLote = New Brivitia.Controles.CheckBox
        Me.txtCodigoCama = New Brivitia.Controles.TextBox
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.chbExpandirClientes = New System.Windows.Forms.CheckBox
        Me.chbExpandirRubros = New System.Windows.Forms.CheckBox
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImpresion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource3 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.ugDetalle1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblLiquidacionGastosCentrales = New Brivitia.Controles.Label
        Me.Label3 = New Brivitia.Controles.Label
        Me.txtLiquid = New System.Windows.Forms.TextBox
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.chbIncluyeIVA = New Brivitia.Controles.CheckBox
        Me.lblIncluyeIVA = New Brivitia.Controles.Label
        Me.grbFiltros.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugDetalle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(9, 15)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(117, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Período de Liquidación"
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Me.lblPeriodo
        Me.dtpPeriodo.Location = New System.Drawing.Point(130, 11)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(70, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.chbIncluyeIVA)
        Me.grbFiltros.Controls.Add(Me.chbCategoriaCamas)
        Me.grbFiltros.Controls.Add(Me.chbCategoriaEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.cmbCategoriasCamas)
        Me.grbFiltros.Controls.Add(Me.cmbCategoriasEmbarcaciones)
        Me.grbFiltros.Controls.Add(Me.chbCategoriaCliente)
        Me.grbFiltros.Controls.Add(Me.cmbAreaComun)
        Me.grbFiltros.Controls.Add(Me.cmbCategoriasClientes)
        Me.grbFiltros.Controls.Add(Me.bscNombreCliente)
        Me.grbFiltros.Controls.Add(Me.bscCodigoCliente)
        Me.grbFiltros.Controls.Add(Me.chbCliente)
        Me.grbFiltros.Controls.Add(Me.lblCodigoCliente)
        Me.grbFiltros.Controls.Add(Me.lblNombreCliente)
        Me.grbFiltros.Controls.Add(Me.chbLote)
        Me.grbFiltros.Controls.Add(Me.txtCodigoCama)
        Me.grbFiltros.Controls.Add(Me.lblAreaComun)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblIncluyeIVA)
        Me.grbFiltros.Controls.Add(Me.lblPeriodo)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 28)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(940, 108)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        '
        'chbCategoriaCamas
        '
        Me.chbCategoriaCamas.AutoSize = True
        Me.chbCategoriaCamas.BindearPropiedadControl = Nothing
        Me.chbCategoriaCamas.BindearPropiedadEntidad = Nothing
        Me.chbCategoriaCamas.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoriaCamas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoriaCamas.IsPK = False
        Me.chbCategoriaCamas.IsRequired = False
        Me.chbCategoriaCamas.Key = Nothing
        Me.chbCategoriaCamas.LabelAsoc = Nothing
        Me.chbCategoriaCamas.Location = New System.Drawing.Point(535, 59)
        Me.chbCategoriaCamas.Name = "chbCategoriaCamas"
        Me.chbCategoriaCamas.Size = New System.Drawing.Size(101, 17)
        Me.chbCategoriaCamas.TabIndex = 15
        Me.chbCategoriaCamas.Text = "Categoria Cama"
        Me.chbCategoriaCamas.UseVisualStyleBackColor = True
        '
        'chbCategoriaEmbarcacion
        '
        Me.chbCategoriaEmbarcacion.AutoSize = True
        Me.chbCategoriaEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbCategoriaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbCategoriaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoriaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoriaEmbarcacion.IsPK = False
        Me.chbCategoriaEmbarcacion.IsRequired = False
        Me.chbCategoriaEmbarcacion.Key = Nothing
        Me.chbCategoriaEmbarcacion.LabelAsoc = Nothing
        Me.chbCategoriaEmbarcacion.Location = New System.Drawing.Point(535, 35)
        Me.chbCategoriaEmbarcacion.Name = "chbCategoriaEmbarcacion"
        Me.chbCategoriaEmbarcacion.Size = New System.Drawing.Size(136, 17)
        Me.chbCategoriaEmbarcacion.TabIndex = 13
        Me.chbCategoriaEmbarcacion.Text = "Categoria Embarcacion"
        Me.chbCategoriaEmbarcacion.UseVisualStyleBackColor = True
        '
        'cmbCategoriasCamas
        '
        Me.cmbCategoriasCamas.BindearPropiedadControl = ""
        Me.cmbCategoriasCamas.BindearPropiedadEntidad = ""
        Me.cmbCategoriasCamas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasCamas.Enabled = False
        Me.cmbCategoriasCamas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasCamas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasCamas.FormattingEnabled = True
        Me.cmbCategoriasCamas.IsPK = False
        Me.cmbCategoriasCamas.IsRequired = True
        Me.cmbCategoriasCamas.Key = Nothing
        Me.cmbCategoriasCamas.LabelAsoc = Nothing
        Me.cmbCategoriasCamas.Location = New System.Drawing.Point(674, 57)
        Me.cmbCategoriasCamas.Name = "cmbCategoriasCamas"
        Me.cmbCategoriasCamas.Size = New System.Drawing.Size(140, 21)
        Me.cmbCategoriasCamas.TabIndex = 16
        '
        'cmbCategoriasEmbarcaciones
        '
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadControl = ""
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadEntidad = ""
        Me.cmbCategoriasEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasEmbarcaciones.Enabled = False
        Me.cmbCategoriasEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasEmbarcaciones.FormattingEnabled = True
        Me.cmbCategoriasEmbarcaciones.IsPK = False
        Me.cmbCategoriasEmbarcaciones.IsRequired = True
        Me.cmbCategoriasEmbarcaciones.Key = Nothing
        Me.cmbCategoriasEmbarcaciones.LabelAsoc = Nothing
        Me.cmbCategoriasEmbarcaciones.Location = New System.Drawing.Point(674, 33)
        Me.cmbCategoriasEmbarcaciones.Name = "cmbCategoriasEmbarcaciones"
        Me.cmbCategoriasEmbarcaciones.Size = New System.Drawing.Size(140, 21)
        Me.cmbCategoriasEmbarcaciones.TabIndex = 14
        '
        'chbCategoriaCliente
        '
        Me.chbCategoriaCliente.AutoSize = True
        Me.chbCategoriaCliente.BindearPropiedadControl = Nothing
        Me.chbCategoriaCliente.BindearPropiedadEntidad = Nothing
        Me.chbCategoriaCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoriaCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoriaCliente.IsPK = False
        Me.chbCategoriaCliente.IsRequired = False
        Me.chbCategoriaCliente.Key = Nothing
        Me.chbCategoriaCliente.LabelAsoc = Nothing
        Me.chbCategoriaCliente.Location = New System.Drawing.Point(535, 12)
        Me.chbCategoriaCliente.Name = "chbCategoriaCliente"
        Me.chbCategoriaCliente.Size = New System.Drawing.Size(106, 17)
        Me.chbCategoriaCliente.TabIndex = 11
        Me.chbCategoriaCliente.Text = "Categoria Cliente"
        Me.chbCategoriaCliente.UseVisualStyleBackColor = True
        '
        'cmbAreaComun
        '
        Me.cmbAreaComun.BindearPropiedadControl = ""
        Me.cmbAreaComun.BindearPropiedadEntidad = ""
        Me.cmbAreaComun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreaComun.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbAreaComun.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbAreaComun.FormattingEnabled = True
        Me.cmbAreaComun.IsPK = False
        Me.cmbAreaComun.IsRequired = False
        Me.cmbAreaComun.Key = Nothing
        Me.cmbAreaComun.LabelAsoc = Me.lblAreaComun
        Me.cmbAreaComun.Location = New System.Drawing.Point(278, 12)
        Me.cmbAreaComun.Name = "cmbAreaComun"
        Me.cmbAreaComun.Size = New System.Drawing.Size(118, 21)
        Me.cmbAreaComun.TabIndex = 3
        '
        'lblAreaComun
        '
        Me.lblAreaComun.AutoSize = True
        Me.lblAreaComun.Location = New System.Drawing.Point(210, 15)
        Me.lblAreaComun.Name = "lblAreaComun"
        Me.lblAreaComun.Size = New System.Drawing.Size(65, 13)
        Me.lblAreaComun.TabIndex = 2
        Me.lblAreaComun.Text = "Area Común"
        '
        'cmbCategoriasClientes
        '
        Me.cmbCategoriasClientes.BindearPropiedadControl = ""
        Me.cmbCategoriasClientes.BindearPropiedadEntidad = ""
        Me.cmbCategoriasClientes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasClientes.Enabled = False
        Me.cmbCategoriasClientes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasClientes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasClientes.FormattingEnabled = True
        Me.cmbCategoriasClientes.IsPK = False
        Me.cmbCategoriasClientes.IsRequired = True
        Me.cmbCategoriasClientes.Key = Nothing
        Me.cmbCategoriasClientes.LabelAsoc = Nothing
        Me.cmbCategoriasClientes.Location = New System.Drawing.Point(674, 9)
        Me.cmbCategoriasClientes.Name = "cmbCategoriasClientes"
        Me.cmbCategoriasClientes.Size = New System.Drawing.Size(140, 21)
        Me.cmbCategoriasClientes.TabIndex = 12
        '
        'bscNombreCliente
        '
        Me.bscNombreCliente.AyudaAncho = 608
        Me.bscNombreCliente.BindearPropiedadControl = Nothing
        Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
        Me.bscNombreCliente.ColumnasAlineacion = Nothing
        Me.bscNombreCliente.ColumnasAncho = Nothing
        Me.bscNombreCliente.ColumnasFormato = Nothing
        Me.bscNombreCliente.ColumnasOcultas = Nothing
        Me.bscNombreCliente.ColumnasTitulos = Nothing
        Me.bscNombreCliente.Datos = Nothing
        Me.bscNombreCliente.Enabled = False
        Me.bscNombreCliente.FilaDevuelta = Nothing
        Me.bscNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreCliente.IsDecimal = False
        Me.bscNombreCliente.IsNumber = False
        Me.bscNombreCliente.IsPK = False
        Me.bscNombreCliente.IsRequired = False
        Me.bscNombreCliente.Key = ""
        Me.bscNombreCliente.LabelAsoc = Me.lblNombreCliente
        Me.bscNombreCliente.Location = New System.Drawing.Point(212, 53)
        Me.bscNombreCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreCliente.MaxLengh = "32767"
        Me.bscNombreCliente.Name = "bscNombreCliente"
        Me.bscNombreCliente.Permitido = True
        Me.bscNombreCliente.Selecciono = False
        Me.bscNombreCliente.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreCliente.TabIndex = 10
        Me.bscNombreCliente.Titulo = Nothing
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Location = New System.Drawing.Point(212, 37)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreCliente.TabIndex = 7
        Me.lblNombreCliente.Text = "Nombre"
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.AyudaAncho = 608
        Me.bscCodigoCliente.BindearPropiedadControl = Nothing
        Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
        Me.bscCodigoCliente.ColumnasAlineacion = Nothing
        Me.bscCodigoCliente.ColumnasAncho = Nothing
        Me.bscCodigoCliente.ColumnasFormato = Nothing
        Me.bscCodigoCliente.ColumnasOcultas = Nothing
        Me.bscCodigoCliente.ColumnasTitulos = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.Enabled = False
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = False
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.bscCodigoCliente.Location = New System.Drawing.Point(73, 53)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoCliente.TabIndex = 9
        Me.bscCodigoCliente.Titulo = Nothing
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.Location = New System.Drawing.Point(73, 37)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoCliente.TabIndex = 6
        Me.lblCodigoCliente.Text = "Codigo"
        '
        'chbCliente
        '
        Me.chbCliente.AutoSize = True
        Me.chbCliente.BindearPropiedadControl = Nothing
        Me.chbCliente.BindearPropiedadEntidad = Nothing
        Me.chbCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCliente.IsPK = False
        Me.chbCliente.IsRequired = False
        Me.chbCliente.Key = Nothing
        Me.chbCliente.LabelAsoc = Nothing
        Me.chbCliente.Location = New System.Drawing.Point(9, 55)
        Me.chbCliente.Name = "chbCliente"
        Me.chbCliente.Size = New System.Drawing.Size(58, 17)
        Me.chbCliente.TabIndex = 8
        Me.chbCliente.Text = "Cliente"
        Me.chbCliente.UseVisualStyleBackColor = True
        '
        'chbLote
        '
        Me.chbLote.AutoSize = True
        Me.chbLote.BindearPropiedadControl = Nothing
        Me.chbLote.BindearPropiedadEntidad = Nothing
        Me.chbLote.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLote.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLote.IsPK = False
        Me.chbLote.IsRequired = False
        Me.chbLote.Key = Nothing
        Me.chbLote.LabelAsoc = Nothing
        Me.chbLote.Location = New System.Drawing.Point(402, 13)
        Me.chbLote.Name = "chbLote"
        Me.chbLote.Size = New System.Drawing.Size(53, 17)
        Me.chbLote.TabIndex = 4
        Me.chbLote.Text = "Cama"
        Me.chbLote.UseVisualStyleBackColor = True
        '
        'txtCodigoCama
        '
        Me.txtCodigoCama.BackColor = System.Drawing.Color.White
        Me.txtCodigoCama.BindearPropiedadControl = Nothing
        Me.txtCodigoCama.BindearPropiedadEntidad = Nothing
        Me.txtCodigoCama.Enabled = False
        Me.txtCodigoCama.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoCama.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoCama.Formato = ""
        Me.txtCodigoCama.IsDecimal = False
        Me.txtCodigoCama.IsNumber = False
        Me.txtCodigoCama.IsPK = False
        Me.txtCodigoCama.IsRequired = False
        Me.txtCodigoCama.Key = ""
        Me.txtCodigoCama.LabelAsoc = Nothing
        Me.txtCodigoCama.Location = New System.Drawing.Point(461, 11)
        Me.txtCodigoCama.MaxLength = 4
        Me.txtCodigoCama.Name = "txtCodigoCama"
        Me.txtCodigoCama.Size = New System.Drawing.Size(61, 20)
        Me.txtCodigoCama.TabIndex = 5
        Me.txtCodigoCama.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(820, 59)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(110, 45)
        Me.btnConsultar.TabIndex = 17
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbExpandirClientes
        '
        Me.chbExpandirClientes.AutoSize = True
        Me.chbExpandirClientes.Location = New System.Drawing.Point(848, 138)
        Me.chbExpandirClientes.Name = "chbExpandirClientes"
        Me.chbExpandirClientes.Size = New System.Drawing.Size(102, 17)
        Me.chbExpandirClientes.TabIndex = 2
        Me.chbExpandirClientes.Text = "Expandir Camas"
        '
        'chbExpandirRubros
        '
        Me.chbExpandirRubros.AutoSize = True
        Me.chbExpandirRubros.Location = New System.Drawing.Point(848, 368)
        Me.chbExpandirRubros.Name = "chbExpandirRubros"
        Me.chbExpandirRubros.Size = New System.Drawing.Size(104, 17)
        Me.chbExpandirRubros.TabIndex = 6
        Me.chbExpandirRubros.Text = "Expandir Rubros"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbImpresion, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(964, 31)
        Me.tstBarra.TabIndex = 8
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(106, 28)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbImpresion
        '
        Me.tsbImpresion.Enabled = False
        Me.tsbImpresion.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbImpresion.Image = My.Resources.Resources.printer_32
        Me.tsbImpresion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImpresion.Name = "tsbImpresion"
        Me.tsbImpresion.Size = New System.Drawing.Size(154, 28)
        Me.tsbImpresion.Text = "Impresion de Expensas"
        Me.tsbImpresion.ToolTipText = "Generación de Liquidación"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(67, 28)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugDetalle.DataMember = Nothing
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Tomato
        Appearance1.BorderColor3DBase = System.Drawing.Color.White
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        Me.ugDetalle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = ""
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 92
        UltraGridColumn5.Header.Caption = "Localidad"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.Caption = "Localidad"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.Caption = "Provincia"
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 21
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridColumn9.Width = 85
        UltraGridColumn10.Header.VisiblePosition = 6
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.Caption = "Cama"
        UltraGridColumn11.Header.VisiblePosition = 9
        UltraGridColumn11.Width = 54
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance2
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Width = 93
        UltraGridColumn13.Header.Caption = "Categoria Cama"
        UltraGridColumn13.Header.VisiblePosition = 10
        UltraGridColumn13.Width = 145
        UltraGridColumn14.Header.VisiblePosition = 12
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.Caption = "Embarcación"
        UltraGridColumn15.Header.VisiblePosition = 13
        UltraGridColumn15.Hidden = True
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance3
        UltraGridColumn16.Header.Caption = "Expensas"
        UltraGridColumn16.Header.VisiblePosition = 14
        UltraGridColumn16.Width = 93
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance4
        UltraGridColumn17.Header.Caption = "Alquiler"
        UltraGridColumn17.Header.VisiblePosition = 15
        UltraGridColumn17.Width = 93
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance5
        UltraGridColumn18.Header.Caption = "Adicionales"
        UltraGridColumn18.Header.VisiblePosition = 16
        UltraGridColumn18.Width = 93
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance6
        UltraGridColumn19.Header.Caption = "Total Expensas"
        UltraGridColumn19.Header.VisiblePosition = 17
        UltraGridColumn19.Width = 97
        UltraGridColumn20.Header.Caption = "Categoria Cliente"
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.Width = 145
        UltraGridColumn21.Header.VisiblePosition = 22
        UltraGridColumn21.Hidden = True
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance7
        UltraGridColumn22.Header.Caption = "Deuda Ant."
        UltraGridColumn22.Header.VisiblePosition = 20
        UltraGridColumn22.Hidden = True
        UltraGridColumn22.Width = 103
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance8
        UltraGridColumn23.Format = "N2"
        UltraGridColumn23.Header.Caption = "Total Impuestos"
        UltraGridColumn23.Header.VisiblePosition = 18
        UltraGridColumn23.Width = 91
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        Appearance9.FontData.SizeInPoints = 7.0!
        UltraGridBand1.Override.RowAppearance = Appearance9
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Hidden = True
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.GroupByBox.ShowBandLabels = Infragistics.Win.UltraWinGrid.ShowBandLabels.None
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.ugDetalle.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDetalle.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.ugDetalle.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance16
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.Color.Tomato
        Appearance17.BackColor2 = System.Drawing.SystemColors.ButtonFace
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Me.ugDetalle.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance18.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance19
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.HideDataRowFooters) _
                    Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.RootRowsFootersOnly), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance20.BackColor = System.Drawing.Color.LimeGreen
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDetalle.DisplayLayout.Override.SummaryValueAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 156)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(940, 203)
        Me.ugDetalle.TabIndex = 3
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'UltraDataSource3
        '
        UltraDataColumn11.DataType = GetType(Integer)
        Me.UltraDataSource3.Band.Columns.AddRange(New Infragistics.Win.UltraWinDataSource.UltraDataColumn() {UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23, UltraDataColumn24, UltraDataColumn25, UltraDataColumn26, UltraDataColumn27, UltraDataColumn28})
        '
        'UltraDataSource2
        '
        UltraDataColumn29.DataType = GetType(Integer)
        Me.UltraDataSource2.Band.Columns.AddRange(New Infragistics.Win.UltraWinDataSource.UltraDataColumn() {UltraDataColumn29, UltraDataColumn30, UltraDataColumn31, UltraDataColumn32, UltraDataColumn33, UltraDataColumn34, UltraDataColumn35, UltraDataColumn36, UltraDataColumn37, UltraDataColumn38, UltraDataColumn39, UltraDataColumn40, UltraDataColumn41, UltraDataColumn42, UltraDataColumn43, UltraDataColumn44, UltraDataColumn45})
        '
        'ugDetalle1
        '
        Me.ugDetalle1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.LimeGreen
        Appearance22.BorderColor3DBase = System.Drawing.Color.White
        Me.ugDetalle1.DisplayLayout.Appearance = Appearance22
        Me.ugDetalle1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 3
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.Caption = "Concepto"
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Width = 354
        UltraGridColumn27.Header.VisiblePosition = 1
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.Caption = "Rubro"
        UltraGridColumn28.Header.VisiblePosition = 4
        Appearance23.TextHAlignAsString = "Right"
        UltraGridColumn29.CellAppearance = Appearance23
        UltraGridColumn29.Format = "N2"
        UltraGridColumn29.Header.Caption = "Importe"
        UltraGridColumn29.Header.VisiblePosition = 9
        UltraGridColumn29.Width = 120
        Appearance24.TextHAlignAsString = "Right"
        UltraGridColumn30.CellAppearance = Appearance24
        UltraGridColumn30.Format = "N2"
        UltraGridColumn30.Header.VisiblePosition = 8
        UltraGridColumn30.Width = 70
        Appearance25.TextHAlignAsString = "Right"
        UltraGridColumn31.CellAppearance = Appearance25
        UltraGridColumn31.Format = "N2"
        UltraGridColumn31.Header.Caption = "Gasto A"
        UltraGridColumn31.Header.VisiblePosition = 5
        UltraGridColumn31.Width = 120
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn32.CellAppearance = Appearance26
        UltraGridColumn32.Format = "N2"
        UltraGridColumn32.Header.Caption = "Gasto B"
        UltraGridColumn32.Header.VisiblePosition = 6
        UltraGridColumn32.Width = 120
        Appearance27.TextHAlignAsString = "Right"
        UltraGridColumn33.CellAppearance = Appearance27
        UltraGridColumn33.Format = "N2"
        UltraGridColumn33.Header.Caption = "Gasto C"
        UltraGridColumn33.Header.VisiblePosition = 7
        UltraGridColumn33.Width = 120
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33})
        Me.ugDetalle1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugDetalle1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle1.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.ugDetalle1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle1.DisplayLayout.GroupByBox.Hidden = True
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Control
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle1.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.ugDetalle1.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle1.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle1.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.ugDetalle1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDetalle1.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.ugDetalle1.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.ugDetalle1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle1.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle1.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ugDetalle1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle1.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle1.DisplayLayout.Override.CellAppearance = Appearance34
        Me.ugDetalle1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDetalle1.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.Color.Tomato
        Appearance35.BackColor2 = System.Drawing.SystemColors.ButtonFace
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle1.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Me.ugDetalle1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance36.TextHAlignAsString = "Left"
        Me.ugDetalle1.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.ugDetalle1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle1.DisplayLayout.Override.RowAppearance = Appearance37
        Me.ugDetalle1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle1.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ugDetalle1.DisplayLayout.Override.SummaryDisplayArea = CType((((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Bottom Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter) _
                    Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.HideDataRowFooters) _
                    Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.RootRowsFootersOnly), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance38.BackColor = System.Drawing.Color.LimeGreen
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDetalle1.DisplayLayout.Override.SummaryValueAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.ugDetalle1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugDetalle1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle1.Location = New System.Drawing.Point(12, 388)
        Me.ugDetalle1.Name = "ugDetalle1"
        Me.ugDetalle1.Size = New System.Drawing.Size(940, 187)
        Me.ugDetalle1.TabIndex = 7
        Me.ugDetalle1.Text = "UltraGrid1"
        '
        'lblLiquidacionGastosCentrales
        '
        Me.lblLiquidacionGastosCentrales.AutoSize = True
        Me.lblLiquidacionGastosCentrales.Location = New System.Drawing.Point(12, 368)
        Me.lblLiquidacionGastosCentrales.Name = "lblLiquidacionGastosCentrales"
        Me.lblLiquidacionGastosCentrales.Size = New System.Drawing.Size(144, 13)
        Me.lblLiquidacionGastosCentrales.TabIndex = 4
        Me.lblLiquidacionGastosCentrales.Text = "Liquidación Gastos Centrales"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Camas"
        '
        'txtLiquid
        '
        Me.txtLiquid.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtLiquid.Location = New System.Drawing.Point(160, 365)
        Me.txtLiquid.Name = "txtLiquid"
        Me.txtLiquid.ReadOnly = True
        Me.txtLiquid.Size = New System.Drawing.Size(68, 20)
        Me.txtLiquid.TabIndex = 5
        Me.txtLiquid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Infragistics.Win.UltraWinDataSource.UltraDataColumn() {UltraDataColumn46, UltraDataColumn47, UltraDataColumn48, UltraDataColumn49, UltraDataColumn50, UltraDataColumn51, UltraDataColumn52, UltraDataColumn53, UltraDataColumn54, UltraDataColumn55, UltraDataColumn56, UltraDataColumn57, UltraDataColumn58, UltraDataColumn59, UltraDataColumn60, UltraDataColumn61, UltraDataColumn62})
        '
        'chbIncluyeIVA
        '
        Me.chbIncluyeIVA.AutoSize = True
        Me.chbIncluyeIVA.BindearPropiedadControl = Nothing
        Me.chbIncluyeIVA.BindearPropiedadEntidad = Nothing
        Me.chbIncluyeIVA.ForeColorFocus = System.Drawing.Color.Red
        Me.chbIncluyeIVA.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbIncluyeIVA.IsPK = False
        Me.chbIncluyeIVA.IsRequired = False
        Me.chbIncluyeIVA.Key = Nothing
        Me.chbIncluyeIVA.LabelAsoc = Nothing
        Me.chbIncluyeIVA.Location = New System.Drawing.Point(9, 82)
        Me.chbIncluyeIVA.Name = "chbIncluyeIVA"
        Me.chbIncluyeIVA.Size = New System.Drawing.Size(225, 17)
        Me.chbIncluyeIVA.TabIndex = 15
        Me.chbIncluyeIVA.Text = "Incluye impuestos en importe de expensas"
        Me.chbIncluyeIVA.UseVisualStyleBackColor = True
        '
        'lblIncluyeIVA
        '
        Me.lblIncluyeIVA.AutoSize = True
        Me.lblIncluyeIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncluyeIVA.Location = New System.Drawing.Point(233, 83)
        Me.lblIncluyeIVA.Name = "lblIncluyeIVA"
        Me.lblIncluyeIVA.Size = New System.Drawing.Size(493, 13)
        Me.lblIncluyeIVA.TabIndex = 0
        Me.lblIncluyeIVA.Text = "No se han generado aún las facturas del período. No es posible incluir los impues" & _
            "tos."
        Me.lblIncluyeIVA.Visible = False
        '
        'ImpresionDeExpensas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 582)
        Me.Controls.Add(Me.txtLiquid)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chbExpandirRubros)
        Me.Controls.Add(Me.lblLiquidacionGastosCentrales)
        Me.Controls.Add(Me.ugDetalle1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.chbExpandirClientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ImpresionDeExpensas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresion de Expensas"
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugDetalle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbImpresion As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chbExpandirClientes As System.Windows.Forms.CheckBox
    Friend WithEvents ugDetalle1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblLiquidacionGastosCentrales As Brivitia.Controles.Label
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents chbExpandirRubros As System.Windows.Forms.CheckBox
    Friend WithEvents txtLiquid As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoCama As Brivitia.Controles.TextBox
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource3 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents chbLote As Brivitia.Controles.CheckBox
    Friend WithEvents chbCategoriaEmbarcacion As Brivitia.Controles.CheckBox
    Friend WithEvents cmbCategoriasEmbarcaciones As Brivitia.Controles.ComboBox
    Friend WithEvents chbCategoriaCliente As Brivitia.Controles.CheckBox
    Friend WithEvents cmbCategoriasClientes As Brivitia.Controles.ComboBox
    Friend WithEvents bscNombreCliente As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoCliente As Brivitia.Controles.Label
    Friend WithEvents chbCliente As Brivitia.Controles.CheckBox
    Friend WithEvents chbCategoriaCamas As Brivitia.Controles.CheckBox
    Friend WithEvents cmbCategoriasCamas As Brivitia.Controles.ComboBox
    Friend WithEvents cmbAreaComun As Brivitia.Controles.ComboBox
    Friend WithEvents lblAreaComun As Brivitia.Controles.Label
    Friend WithEvents chbIncluyeIVA As Brivitia.Controles.CheckBox
    Friend WithEvents lblIncluyeIVA As Brivitia.Controles.Label
End Class
