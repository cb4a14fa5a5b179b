namespace Interfases
{
    partial class BuscadorWhatsApp
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance27 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance28 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance29 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance31 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance30 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinEditors.EditorButton editorButton1 = new Infragistics.Win.UltraWinEditors.EditorButton("btnCodigoDestinatario");
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(BuscadorWhatsApp));
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinEditors.EditorButton editorButton2 = new Infragistics.Win.UltraWinEditors.EditorButton("btnNombreDestinatario");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel2 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel3 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel4 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel5 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel6 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            this.ugDestinatario = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.sptBaseABM = new Infragistics.Win.Misc.UltraSplitter();
            this.utpFiltroBaseABM = new Infragistics.Win.Misc.UltraPanel();
            this.Gpbx_DatosBuscador = new System.Windows.Forms.GroupBox();
            this.uteCodigoDestinatario = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ulbTipoMensaje = new Infragistics.Win.Misc.UltraLabel();
            this.uteNombreDestinatario = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.usbBuscador = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            ((System.ComponentModel.ISupportInitialize)(this.ugDestinatario)).BeginInit();
            this.utpFiltroBaseABM.ClientArea.SuspendLayout();
            this.utpFiltroBaseABM.SuspendLayout();
            this.Gpbx_DatosBuscador.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.uteCodigoDestinatario)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uteNombreDestinatario)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.usbBuscador)).BeginInit();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ugDestinatario
            // 
            appearance18.BackColor = System.Drawing.SystemColors.Window;
            appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ugDestinatario.DisplayLayout.Appearance = appearance18;
            this.ugDestinatario.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDestinatario.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance19.BorderColor = System.Drawing.SystemColors.Window;
            this.ugDestinatario.DisplayLayout.GroupByBox.Appearance = appearance19;
            appearance20.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugDestinatario.DisplayLayout.GroupByBox.BandLabelAppearance = appearance20;
            this.ugDestinatario.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance21.BackColor2 = System.Drawing.SystemColors.Control;
            appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance21.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugDestinatario.DisplayLayout.GroupByBox.PromptAppearance = appearance21;
            this.ugDestinatario.DisplayLayout.MaxColScrollRegions = 1;
            this.ugDestinatario.DisplayLayout.MaxRowScrollRegions = 1;
            appearance26.BackColor = System.Drawing.SystemColors.Window;
            appearance26.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ugDestinatario.DisplayLayout.Override.ActiveCellAppearance = appearance26;
            appearance22.BackColor = System.Drawing.SystemColors.Highlight;
            appearance22.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ugDestinatario.DisplayLayout.Override.ActiveRowAppearance = appearance22;
            this.ugDestinatario.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugDestinatario.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance23.BackColor = System.Drawing.SystemColors.Window;
            this.ugDestinatario.DisplayLayout.Override.CardAreaAppearance = appearance23;
            appearance25.BorderColor = System.Drawing.Color.Silver;
            appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugDestinatario.DisplayLayout.Override.CellAppearance = appearance25;
            this.ugDestinatario.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ugDestinatario.DisplayLayout.Override.CellPadding = 0;
            appearance27.BackColor = System.Drawing.SystemColors.Control;
            appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance27.BorderColor = System.Drawing.SystemColors.Window;
            this.ugDestinatario.DisplayLayout.Override.GroupByRowAppearance = appearance27;
            appearance28.TextHAlignAsString = "Left";
            this.ugDestinatario.DisplayLayout.Override.HeaderAppearance = appearance28;
            this.ugDestinatario.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ugDestinatario.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance29.BackColor = System.Drawing.SystemColors.Window;
            appearance29.BorderColor = System.Drawing.Color.Silver;
            this.ugDestinatario.DisplayLayout.Override.RowAppearance = appearance29;
            this.ugDestinatario.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance31.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ugDestinatario.DisplayLayout.Override.TemplateAddRowAppearance = appearance31;
            this.ugDestinatario.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugDestinatario.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugDestinatario.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ugDestinatario.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugDestinatario.Font = new System.Drawing.Font("Verdana", 9F);
            this.ugDestinatario.Location = new System.Drawing.Point(0, 0);
            this.ugDestinatario.Name = "ugDestinatario";
            this.ugDestinatario.Size = new System.Drawing.Size(700, 520);
            this.ugDestinatario.TabIndex = 0;
            this.ugDestinatario.Text = "ultraGrid1";
            this.ugDestinatario.DoubleClickCell += new Infragistics.Win.UltraWinGrid.DoubleClickCellEventHandler(this.ugDestinatario_DoubleClickCell);
            this.ugDestinatario.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.ugDestinatario_KeyPress);
            // 
            // sptBaseABM
            // 
            this.sptBaseABM.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled;
            this.sptBaseABM.BackColor = System.Drawing.SystemColors.Control;
            this.sptBaseABM.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed;
            this.sptBaseABM.ButtonExtent = 360;
            this.sptBaseABM.Dock = System.Windows.Forms.DockStyle.Top;
            appearance2.TextHAlignAsString = "Center";
            appearance2.TextVAlignAsString = "Middle";
            this.sptBaseABM.HotTrackingAppearance = appearance2;
            appearance6.ImageHAlign = Infragistics.Win.HAlign.Left;
            appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle;
            appearance6.TextHAlignAsString = "Right";
            this.sptBaseABM.HotTrackingButtonAppearance = appearance6;
            this.sptBaseABM.Location = new System.Drawing.Point(0, 67);
            this.sptBaseABM.MinSize = 0;
            this.sptBaseABM.Name = "sptBaseABM";
            this.sptBaseABM.RestoreExtent = 67;
            this.sptBaseABM.Size = new System.Drawing.Size(700, 16);
            this.sptBaseABM.TabIndex = 0;
            // 
            // utpFiltroBaseABM
            // 
            // 
            // utpFiltroBaseABM.ClientArea
            // 
            this.utpFiltroBaseABM.ClientArea.Controls.Add(this.Gpbx_DatosBuscador);
            this.utpFiltroBaseABM.Dock = System.Windows.Forms.DockStyle.Top;
            this.utpFiltroBaseABM.Location = new System.Drawing.Point(0, 0);
            this.utpFiltroBaseABM.Name = "utpFiltroBaseABM";
            this.utpFiltroBaseABM.Size = new System.Drawing.Size(700, 67);
            this.utpFiltroBaseABM.TabIndex = 2;
            // 
            // Gpbx_DatosBuscador
            // 
            this.Gpbx_DatosBuscador.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.Gpbx_DatosBuscador.BackColor = System.Drawing.Color.Transparent;
            this.Gpbx_DatosBuscador.Controls.Add(this.uteCodigoDestinatario);
            this.Gpbx_DatosBuscador.Controls.Add(this.ulbTipoMensaje);
            this.Gpbx_DatosBuscador.Controls.Add(this.uteNombreDestinatario);
            this.Gpbx_DatosBuscador.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Gpbx_DatosBuscador.Location = new System.Drawing.Point(8, 3);
            this.Gpbx_DatosBuscador.Name = "Gpbx_DatosBuscador";
            this.Gpbx_DatosBuscador.Size = new System.Drawing.Size(685, 57);
            this.Gpbx_DatosBuscador.TabIndex = 0;
            this.Gpbx_DatosBuscador.TabStop = false;
            this.Gpbx_DatosBuscador.Text = "Filtros:";
            // 
            // uteCodigoDestinatario
            // 
            this.uteCodigoDestinatario.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            appearance3.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance3.Image = ((object)(resources.GetObject("appearance15.Image")));
            editorButton1.Appearance = appearance3;
            editorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button;
            editorButton1.Key = "btnCodigoDestinatario";
            this.uteCodigoDestinatario.ButtonsRight.Add(editorButton1);
            this.uteCodigoDestinatario.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.uteCodigoDestinatario.Location = new System.Drawing.Point(96, 20);
            this.uteCodigoDestinatario.Name = "uteCodigoDestinatario";
            this.uteCodigoDestinatario.Size = new System.Drawing.Size(140, 25);
            this.uteCodigoDestinatario.TabIndex = 1;
            this.uteCodigoDestinatario.EditorButtonClick += new Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(this.uteCodigoDestinatario_EditorButtonClick);
            this.uteCodigoDestinatario.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.uteCodigoDestinatario_KeyPress);
            // 
            // ulbTipoMensaje
            // 
            appearance1.ForeColor = System.Drawing.Color.Black;
            this.ulbTipoMensaje.Appearance = appearance1;
            this.ulbTipoMensaje.AutoSize = true;
            this.ulbTipoMensaje.Location = new System.Drawing.Point(17, 24);
            this.ulbTipoMensaje.Name = "ulbTipoMensaje";
            this.ulbTipoMensaje.Size = new System.Drawing.Size(73, 17);
            this.ulbTipoMensaje.TabIndex = 0;
            this.ulbTipoMensaje.Text = "Detinatario";
            // 
            // uteNombreDestinatario
            // 
            this.uteNombreDestinatario.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            appearance4.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance4.Image = ((object)(resources.GetObject("appearance17.Image")));
            editorButton2.Appearance = appearance4;
            editorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button;
            editorButton2.Key = "btnNombreDestinatario";
            this.uteNombreDestinatario.ButtonsRight.Add(editorButton2);
            this.uteNombreDestinatario.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.uteNombreDestinatario.Location = new System.Drawing.Point(242, 20);
            this.uteNombreDestinatario.Name = "uteNombreDestinatario";
            this.uteNombreDestinatario.Size = new System.Drawing.Size(433, 25);
            this.uteNombreDestinatario.TabIndex = 2;
            this.uteNombreDestinatario.EditorButtonClick += new Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(this.uteNombreDestinatario_EditorButtonClick);
            this.uteNombreDestinatario.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.uteNombreDestinatario_KeyPress);
            // 
            // usbBuscador
            // 
            appearance5.ForeColor = System.Drawing.Color.Black;
            this.usbBuscador.Appearance = appearance5;
            this.usbBuscador.Location = new System.Drawing.Point(0, 603);
            this.usbBuscador.Name = "usbBuscador";
            ultraStatusPanel1.Key = "btnMarcar";
            ultraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
            ultraStatusPanel1.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Button;
            ultraStatusPanel1.Text = "Marcar Todos ";
            ultraStatusPanel1.Visible = false;
            appearance30.TextHAlignAsString = "Center";
            appearance30.TextVAlignAsString = "Middle";
            ultraStatusPanel2.Appearance = appearance30;
            ultraStatusPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1;
            ultraStatusPanel2.Key = "btnMarquee";
            ultraStatusPanel2.MarqueeInfo.Delay = 50;
            ultraStatusPanel2.MarqueeInfo.MarqueeScrollAmount = 2;
            ultraStatusPanel2.MarqueeInfo.MarqueeStyle = Infragistics.Win.UltraWinStatusBar.MarqueeStyle.Up;
            ultraStatusPanel2.ProgressBarInfo.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous;
            ultraStatusPanel2.ProgressBarInfo.Value = 50;
            ultraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Marquee;
            ultraStatusPanel2.Text = "Recargando...";
            ultraStatusPanel2.Visible = false;
            ultraStatusPanel3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            ultraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring;
            ultraStatusPanel4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            ultraStatusPanel4.Width = 5;
            appearance7.Image = global::_7.Brivitia.Win.Integraciones.Properties.Resources.user1_preferences;
            ultraStatusPanel5.Appearance = appearance7;
            ultraStatusPanel5.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            ultraStatusPanel5.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
            ultraStatusPanel6.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            ultraStatusPanel6.Width = 5;
            this.usbBuscador.Panels.AddRange(new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel[] {
            ultraStatusPanel1,
            ultraStatusPanel2,
            ultraStatusPanel3,
            ultraStatusPanel4,
            ultraStatusPanel5,
            ultraStatusPanel6});
            this.usbBuscador.Size = new System.Drawing.Size(700, 26);
            this.usbBuscador.TabIndex = 1;
            this.usbBuscador.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007;
            // 
            // ultraPanel1
            // 
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.ugDestinatario);
            this.ultraPanel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ultraPanel1.Location = new System.Drawing.Point(0, 83);
            this.ultraPanel1.Name = "ultraPanel1";
            this.ultraPanel1.Size = new System.Drawing.Size(700, 520);
            this.ultraPanel1.TabIndex = 108;
            // 
            // BuscadorWhatsApp
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(700, 629);
            this.Controls.Add(this.ultraPanel1);
            this.Controls.Add(this.usbBuscador);
            this.Controls.Add(this.sptBaseABM);
            this.Controls.Add(this.utpFiltroBaseABM);
            this.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "BuscadorWhatsApp";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Buscador Clientes WhatsApp";
            ((System.ComponentModel.ISupportInitialize)(this.ugDestinatario)).EndInit();
            this.utpFiltroBaseABM.ClientArea.ResumeLayout(false);
            this.utpFiltroBaseABM.ResumeLayout(false);
            this.Gpbx_DatosBuscador.ResumeLayout(false);
            this.Gpbx_DatosBuscador.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.uteCodigoDestinatario)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uteNombreDestinatario)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.usbBuscador)).EndInit();
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion
        public Infragistics.Win.UltraWinGrid.UltraGrid ugDestinatario;
        public Infragistics.Win.Misc.UltraSplitter sptBaseABM;
        public Infragistics.Win.Misc.UltraPanel utpFiltroBaseABM;
        public System.Windows.Forms.GroupBox Gpbx_DatosBuscador;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor uteNombreDestinatario;
        protected Infragistics.Win.UltraWinStatusBar.UltraStatusBar usbBuscador;
        public Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private Infragistics.Win.Misc.UltraLabel ulbTipoMensaje;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor uteCodigoDestinatario;
    }
}
