<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbarcacionesEstadosGrafico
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
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ucGrafico = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.chbSituacion = New Brivitia.Controles.CheckBox()
        Me.cmbSituaciones = New Brivitia.Controles.ComboBox()
        Me.tstBarra.SuspendLayout()
        CType(Me.ucGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator6, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(796, 29)
        Me.tstBarra.TabIndex = 5
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.refresh_32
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
        Me.tsbImprimir.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.printer_32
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
        'tsbCerrar
        '
        Me.tsbCerrar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'ucGrafico
        '
        Me.ucGrafico.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D
        Me.ucGrafico.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.ucGrafico.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucGrafico.Axis.X.Labels.Visible = False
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
        Me.ucGrafico.Axis.X.Visible = False
        Me.ucGrafico.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.X2.Labels.ItemFormatString = ""
        Me.ucGrafico.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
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
        Me.ucGrafico.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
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
        Me.ucGrafico.Axis.Y.Labels.Visible = False
        Me.ucGrafico.Axis.Y.LineThickness = 1
        Me.ucGrafico.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucGrafico.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y.MajorGridLines.Visible = True
        Me.ucGrafico.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucGrafico.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucGrafico.Axis.Y.MinorGridLines.Visible = False
        Me.ucGrafico.Axis.Y.TickmarkInterval = 10.0R
        Me.ucGrafico.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Y.Visible = False
        Me.ucGrafico.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucGrafico.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucGrafico.Axis.Y2.Labels.ItemFormatString = ""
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
        Me.ucGrafico.Axis.Y2.TickmarkInterval = 10.0R
        Me.ucGrafico.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucGrafico.Axis.Y2.Visible = False
        Me.ucGrafico.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ucGrafico.Axis.Z.Labels.ItemFormatString = ""
        Me.ucGrafico.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucGrafico.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucGrafico.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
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
        Me.ucGrafico.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucGrafico.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucGrafico.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucGrafico.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucGrafico.Effects.Effects.Add(GradientEffect1)
        Me.ucGrafico.Legend.FormatString = "<ITEM_LABEL> - <DATA_VALUE:#0>"
        Me.ucGrafico.Legend.Visible = True
        Me.ucGrafico.Location = New System.Drawing.Point(0, 90)
        Me.ucGrafico.Name = "ucGrafico"
        PieChartAppearance1.Labels.FormatString = "<DATA_VALUE:#0.00>"
        PieChartAppearance1.RadiusFactor = 260
        Me.ucGrafico.PieChart3D = PieChartAppearance1
        Me.ucGrafico.Size = New System.Drawing.Size(796, 393)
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
        Me.grbFiltros.Controls.Add(Me.chbSituacion)
        Me.grbFiltros.Controls.Add(Me.cmbSituaciones)
        Me.grbFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbFiltros.Location = New System.Drawing.Point(0, 29)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(796, 55)
        Me.grbFiltros.TabIndex = 7
        Me.grbFiltros.TabStop = False
        '
        'chbSituacion
        '
        Me.chbSituacion.AutoSize = True
        Me.chbSituacion.BindearPropiedadControl = Nothing
        Me.chbSituacion.BindearPropiedadEntidad = Nothing
        Me.chbSituacion.Checked = True
        Me.chbSituacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSituacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSituacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSituacion.IsPK = False
        Me.chbSituacion.IsRequired = False
        Me.chbSituacion.Key = Nothing
        Me.chbSituacion.LabelAsoc = Nothing
        Me.chbSituacion.Location = New System.Drawing.Point(27, 25)
        Me.chbSituacion.Name = "chbSituacion"
        Me.chbSituacion.Size = New System.Drawing.Size(70, 17)
        Me.chbSituacion.TabIndex = 18
        Me.chbSituacion.Tag = ""
        Me.chbSituacion.Text = "Situación"
        Me.chbSituacion.UseVisualStyleBackColor = True
        '
        'cmbSituaciones
        '
        Me.cmbSituaciones.BindearPropiedadControl = Nothing
        Me.cmbSituaciones.BindearPropiedadEntidad = Nothing
        Me.cmbSituaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbSituaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbSituaciones.FormattingEnabled = True
        Me.cmbSituaciones.IsPK = False
        Me.cmbSituaciones.IsRequired = False
        Me.cmbSituaciones.Key = Nothing
        Me.cmbSituaciones.LabelAsoc = Nothing
        Me.cmbSituaciones.Location = New System.Drawing.Point(103, 23)
        Me.cmbSituaciones.Name = "cmbSituaciones"
        Me.cmbSituaciones.Size = New System.Drawing.Size(150, 21)
        Me.cmbSituaciones.TabIndex = 1
        '
        'EmbarcacionesEstados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 483)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.ucGrafico)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "EmbarcacionesEstados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estados de Embarcaciones"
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
    Friend WithEvents cmbSituaciones As Brivitia.Controles.ComboBox
    Friend WithEvents chbSituacion As Brivitia.Controles.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
End Class
