<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EstadBotadoGrafico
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EstadBotadoGrafico))
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAJpg = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ucGrafico = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbNave = New Brivitia.Controles.CheckBox()
        Me.cmbNaves = New Brivitia.Controles.ComboBox()
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.tstBarra.SuspendLayout()
        CType(Me.ucGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator6, Me.tsddExportar, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 5
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = My.Resources.Resources.printer_32
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAJpg})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAJpg
        '
        Me.tsmiAJpg.Image = My.Resources.Resources.note
        Me.tsmiAJpg.Name = "tsmiAJpg"
        Me.tsmiAJpg.Size = New System.Drawing.Size(158, 28)
        Me.tsmiAJpg.Text = "a JPG"
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'ucGrafico
        '
        Me.ucGrafico.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.ucGrafico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ucGrafico.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ucGrafico.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucGrafico.Axis.PE = PaintElement1
        Me.ucGrafico.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucGrafico.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X.LineThickness = 1
        Me.ucGrafico.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.X.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.X.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.X.Visible = True
        Me.ucGrafico.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucGrafico.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X2.Labels.Visible = False
        Me.ucGrafico.Axis.X2.LineThickness = 1
        Me.ucGrafico.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.X2.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.X2.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.X2.Visible = False
        Me.ucGrafico.Axis.Y.Extent = 28
        Me.ucGrafico.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#0.##>"
        Me.ucGrafico.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Y.LineThickness = 1
        Me.ucGrafico.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.Y.RangeMax = 10.0R
        Me.ucGrafico.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.ucGrafico.Axis.Y.TickmarkInterval = 1.0R
        Me.ucGrafico.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Y.Visible = True
        Me.ucGrafico.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucGrafico.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Y2.Labels.Visible = False
        Me.ucGrafico.Axis.Y2.LineThickness = 1
        Me.ucGrafico.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y2.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y2.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.Y2.TickmarkInterval = 50.0R
        Me.ucGrafico.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Y2.Visible = False
        Me.ucGrafico.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Z.Labels.ItemFormatString = ""
        Me.ucGrafico.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Z.Labels.Visible = False
        Me.ucGrafico.Axis.Z.LineThickness = 1
        Me.ucGrafico.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Z.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Z.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Z.Visible = False
        Me.ucGrafico.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucGrafico.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.Z2.Labels.Visible = False
        Me.ucGrafico.Axis.Z2.LineThickness = 1
        Me.ucGrafico.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Z2.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Z2.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Z2.Visible = False
        Me.ucGrafico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucGrafico.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucGrafico.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucGrafico.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucGrafico.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearGradient
        Me.ucGrafico.Effects.Effects.Add(GradientEffect1)
        Me.ucGrafico.Legend.SpanPercentage = 15
        Me.ucGrafico.Legend.Visible = True
        Me.ucGrafico.Location = New System.Drawing.Point(0, 90)
        Me.ucGrafico.Name = "ucGrafico"
        Me.ucGrafico.Size = New System.Drawing.Size(984, 393)
        Me.ucGrafico.TabIndex = 6
        Me.ucGrafico.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        View3DAppearance1.Perspective = 46.0!
        View3DAppearance1.Scale = 89.0!
        View3DAppearance1.XRotation = 45.0!
        Me.ucGrafico.Transform3D = View3DAppearance1
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbNave)
        Me.grbFiltros.Controls.Add(Me.cmbNaves)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbFiltros.Location = New System.Drawing.Point(0, 29)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(984, 55)
        Me.grbFiltros.TabIndex = 7
        Me.grbFiltros.TabStop = False
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(872, 8)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 23
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbNave
        '
        Me.chbNave.AutoSize = True
        Me.chbNave.BindearPropiedadControl = Nothing
        Me.chbNave.BindearPropiedadEntidad = Nothing
        Me.chbNave.ForeColorFocus = System.Drawing.Color.Red
        Me.chbNave.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbNave.IsPK = False
        Me.chbNave.IsRequired = False
        Me.chbNave.Key = Nothing
        Me.chbNave.LabelAsoc = Nothing
        Me.chbNave.Location = New System.Drawing.Point(407, 21)
        Me.chbNave.Name = "chbNave"
        Me.chbNave.Size = New System.Drawing.Size(52, 17)
        Me.chbNave.TabIndex = 22
        Me.chbNave.Text = "Nave"
        Me.chbNave.UseVisualStyleBackColor = True
        '
        'cmbNaves
        '
        Me.cmbNaves.BindearPropiedadControl = Nothing
        Me.cmbNaves.BindearPropiedadEntidad = Nothing
        Me.cmbNaves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves.Enabled = False
        Me.cmbNaves.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves.FormattingEnabled = True
        Me.cmbNaves.IsPK = False
        Me.cmbNaves.IsRequired = False
        Me.cmbNaves.Key = Nothing
        Me.cmbNaves.LabelAsoc = Nothing
        Me.cmbNaves.Location = New System.Drawing.Point(472, 19)
        Me.cmbNaves.Name = "cmbNaves"
        Me.cmbNaves.Size = New System.Drawing.Size(120, 21)
        Me.cmbNaves.TabIndex = 23
        '
        'chkMesCompleto
        '
        Me.chkMesCompleto.AutoSize = True
        Me.chkMesCompleto.BindearPropiedadControl = Nothing
        Me.chkMesCompleto.BindearPropiedadEntidad = Nothing
        Me.chkMesCompleto.ForeColorFocus = System.Drawing.Color.Red
        Me.chkMesCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkMesCompleto.IsPK = False
        Me.chkMesCompleto.IsRequired = False
        Me.chkMesCompleto.Key = Nothing
        Me.chkMesCompleto.LabelAsoc = Nothing
        Me.chkMesCompleto.Location = New System.Drawing.Point(12, 21)
        Me.chkMesCompleto.Name = "chkMesCompleto"
        Me.chkMesCompleto.Size = New System.Drawing.Size(93, 17)
        Me.chkMesCompleto.TabIndex = 19
        Me.chkMesCompleto.Text = "Mes Completo"
        Me.chkMesCompleto.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Nothing
        Me.dtpHasta.Location = New System.Drawing.Point(244, 19)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(125, 20)
        Me.dtpHasta.TabIndex = 21
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Nothing
        Me.dtpDesde.Location = New System.Drawing.Point(113, 19)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(125, 20)
        Me.dtpDesde.TabIndex = 20
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "jpg"
        Me.SaveFileDialog1.FileName = "EstadBotadoGrafico.jpg"
        Me.SaveFileDialog1.Filter = "Archivo JPG|*.jpg"
        Me.SaveFileDialog1.Title = "Guardar grafico como"
        '
        'EstadBotadoGrafico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 483)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.ucGrafico)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "EstadBotadoGrafico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estadística de botados"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ucGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Private WithEvents ucGrafico As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkMesCompleto As Brivitia.Controles.CheckBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbNave As Brivitia.Controles.CheckBox
    Friend WithEvents cmbNaves As Brivitia.Controles.ComboBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAJpg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
