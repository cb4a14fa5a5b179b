// Stand-in display of the grid (Infragistics.Win.UltraWinGrid): a DataGridView child that shows the grid's
// visible columns (in VisiblePosition order, with captions and formats), its rows and group-by rows, a caption
// and the summaries, and hands the user's clicks, edits and keys back to the grid's model and events.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    internal class GridDisplay : Panel
    {
        private readonly UltraGridBase grid;
        private readonly DataGridView view;
        private readonly Label caption;
        private readonly Label summaries;
        private List<UltraGridRow> displayed = new List<UltraGridRow>();
        private UltraGridColumn[] columns = new UltraGridColumn[0];
        private int quiet;

        public GridDisplay(UltraGridBase grid)
        {
            this.grid = grid;
            view = new DataGridView
            {
                Dock = DockStyle.Fill,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                AutoGenerateColumns = false,
                RowHeadersVisible = false,
                SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                MultiSelect = true,
                EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2,
                BackgroundColor = SystemColors.Window
            };
            caption = new Label { Dock = DockStyle.Top, Height = 20, TextAlign = ContentAlignment.MiddleLeft, Visible = false, Font = new Font(Control.DefaultFont, FontStyle.Bold) };
            summaries = new Label { Dock = DockStyle.Bottom, Height = 20, TextAlign = ContentAlignment.MiddleRight, Visible = false };
            Controls.Add(view);
            Controls.Add(caption);
            Controls.Add(summaries);

            view.CellClick += OnCellClick;
            view.CellDoubleClick += OnCellDoubleClick;
            view.CellContentClick += OnCellContentClick;
            view.CellValueChanged += OnCellValueChanged;
            view.CurrentCellDirtyStateChanged += OnDirtyStateChanged;
            view.SelectionChanged += OnSelectionChanged;
            view.CurrentCellChanged += OnCurrentCellChanged;
            view.DataError += (s, e) => { e.ThrowException = false; };
            view.KeyDown += (s, e) => grid.RaiseKeyDown(e);
            view.KeyUp += (s, e) => grid.RaiseKeyUp(e);
            view.KeyPress += (s, e) => grid.RaiseKeyPress(e);
            view.MouseDown += (s, e) => grid.RaiseMouseDown(e);
            view.MouseUp += (s, e) => grid.RaiseMouseUp(e);
        }

        private bool Live { get { return grid.IsHandleCreated; } }

        /// <summary>The rows as they are listed on screen: visible rows, and the rows of expanded groups.</summary>
        public IEnumerable<UltraGridRow> DisplayedRows() { return Flatten(grid.Rows); }

        private static IEnumerable<UltraGridRow> Flatten(RowsCollection rows)
        {
            foreach (var r in rows.All)
            {
                if (r.Hidden) continue;
                yield return r;
                var g = r as UltraGridGroupByRow;
                if (g != null && g.Expanded) foreach (var x in Flatten(g.Rows)) yield return x;
            }
        }

        public void UpdateCaption()
        {
            caption.Text = grid.Text;
            caption.Visible = !string.IsNullOrEmpty(grid.Text) && grid.DisplayLayout.CaptionVisible != DefaultableBoolean.False;
        }

        public void Rebuild()
        {
            UpdateCaption();
            if (!Live) return;
            quiet++;
            try
            {
                if (view.IsCurrentCellInEditMode) view.CancelEdit();
                view.Rows.Clear();
                view.Columns.Clear();
                var band = grid.Rows.Band ?? (grid.DisplayLayout.Bands.Count > 0 ? grid.DisplayLayout.Bands[0] : null);
                columns = band == null ? new UltraGridColumn[0] : band.Columns.VisibleInOrder();
                foreach (var c in columns) view.Columns.Add(MakeColumn(c));
                displayed = columns.Length == 0 ? new List<UltraGridRow>() : DisplayedRows().ToList();
                foreach (var r in displayed)
                {
                    int i = view.Rows.Add();
                    Fill(view.Rows[i], r);
                }
                ShowSummaries(band);
                ShowActiveCore();
                SyncSelectionCore();
            }
            finally { quiet--; }
        }

        private static DataGridViewColumn MakeColumn(UltraGridColumn c)
        {
            DataGridViewColumn dc;
            Type t = Nullable.GetUnderlyingType(c.DataType) ?? c.DataType;
            if (c.Style == ColumnStyle.CheckBox || (t == typeof(bool) && c.Style == ColumnStyle.Default)) dc = new DataGridViewCheckBoxColumn();
            else if (c.Style == ColumnStyle.Button) dc = new DataGridViewButtonColumn();
            else dc = new DataGridViewTextBoxColumn();
            dc.Name = c.Key;
            dc.HeaderText = c.Header.Caption;
            dc.Width = Math.Max(c.Width, 5);
            dc.Tag = c;
            dc.SortMode = DataGridViewColumnSortMode.NotSortable;
            dc.ReadOnly = !c.AllowsEdit;
            if (c.HasCellAppearance) dc.DefaultCellStyle.Alignment = Align(c.CellAppearance.TextHAlign);
            return dc;
        }

        private static DataGridViewContentAlignment Align(HAlign h)
        {
            switch (h)
            {
                case HAlign.Right: return DataGridViewContentAlignment.MiddleRight;
                case HAlign.Center: return DataGridViewContentAlignment.MiddleCenter;
                default: return DataGridViewContentAlignment.MiddleLeft;
            }
        }

        private void Fill(DataGridViewRow vr, UltraGridRow r)
        {
            vr.Tag = r;
            var g = r as UltraGridGroupByRow;
            if (g != null)
            {
                vr.ReadOnly = true;
                vr.DefaultCellStyle.Font = new Font(view.Font, FontStyle.Bold);
                vr.DefaultCellStyle.BackColor = SystemColors.Control;
                if (vr.Cells.Count > 0) vr.Cells[0].Value = (g.Expanded ? "- " : "+ ") + g.Description;
                return;
            }
            for (int i = 0; i < columns.Length; i++)
            {
                var c = columns[i];
                var cell = vr.Cells[i];
                object v = r.GetCellValue(c);
                if (cell is DataGridViewCheckBoxCell) cell.Value = v is bool ? v : (object)(v != null && !(v is DBNull) && Convert.ToBoolean(v));
                else cell.Value = c.FormatValue(v);
                var mc = r.Cells.Peek(c);
                cell.ReadOnly = !c.AllowsEdit || (mc != null && mc.Activation != Activation.AllowEdit);
                if (mc != null && mc.HasAppearance)
                {
                    if (!mc.Appearance.BackColor.IsEmpty) cell.Style.BackColor = mc.Appearance.BackColor;
                    if (!mc.Appearance.ForeColor.IsEmpty) cell.Style.ForeColor = mc.Appearance.ForeColor;
                }
            }
            if (r.HasAppearance)
            {
                if (!r.Appearance.BackColor.IsEmpty) vr.DefaultCellStyle.BackColor = r.Appearance.BackColor;
                if (!r.Appearance.ForeColor.IsEmpty) vr.DefaultCellStyle.ForeColor = r.Appearance.ForeColor;
            }
        }

        /// <summary>
        /// Summaries are joined into one line of text in a label below the grid here, unlike
        /// UltraGrid, which shows them in a summary footer laid out with the band's columns.
        /// </summary>
        private void ShowSummaries(UltraGridBand band)
        {
            if (band == null || band.Summaries.Count == 0) { summaries.Visible = false; return; }
            var parts = new List<string>();
            foreach (SummarySettings s in band.Summaries)
            {
                if (s.Hidden) continue;
                string name = s.SummaryPositionColumn != null ? s.SummaryPositionColumn.Header.Caption : s.Key;
                parts.Add(name + ": " + s.FormatValue(s.Calculate(grid.Rows)));
            }
            summaries.Text = (string.IsNullOrEmpty(band.SummaryFooterCaption) ? "" : band.SummaryFooterCaption + "   ") + string.Join("   ", parts);
            summaries.Visible = parts.Count > 0;
        }

        public void RefreshRow(UltraGridRow row)
        {
            if (!Live || quiet > 0) return;
            int i = displayed.IndexOf(row);
            if (i < 0 || i >= view.Rows.Count) return;
            quiet++;
            try
            {
                Fill(view.Rows[i], row);
                var band = grid.Rows.Band;
                if (band != null) ShowSummaries(band);
            }
            finally { quiet--; }
        }

        public void ShowActive()
        {
            if (!Live) return;
            quiet++;
            try { ShowActiveCore(); } finally { quiet--; }
        }

        private void ShowActiveCore()
        {
            var row = grid.ActiveRow;
            int i = row == null ? -1 : displayed.IndexOf(row);
            if (i < 0 || columns.Length == 0) return;
            int ci = 0;
            if (grid.ActiveCell != null) { ci = Array.IndexOf(columns, grid.ActiveCell.Column); if (ci < 0) ci = 0; }
            // Left where a click or arrow key has put it already (Mono raises CurrentCellChanged before it selects the
            // row): setting it again would select the row quietly, and the selection would not reach grid.Selected.Rows.
            var cur = view.CurrentCell;
            if (cur != null && cur.RowIndex == i && (grid.ActiveCell == null || cur.ColumnIndex == ci)) return;
            try { view.CurrentCell = view.Rows[i].Cells[ci]; } catch (InvalidOperationException) { }
        }

        public void SyncSelection()
        {
            if (!Live || quiet > 0) return;
            quiet++;
            try { SyncSelectionCore(); } finally { quiet--; }
        }

        private void SyncSelectionCore()
        {
            var sel = new HashSet<UltraGridRow>(grid.Selected.Rows.All);
            for (int i = 0; i < view.Rows.Count && i < displayed.Count; i++)
                view.Rows[i].Selected = sel.Contains(displayed[i]);
        }

        private UltraGridRow RowAt(int index) { return index >= 0 && index < displayed.Count ? displayed[index] : null; }
        private UltraGridColumn ColumnAt(int index) { return index >= 0 && index < columns.Length ? columns[index] : null; }

        private UltraGridCell CellAt(int rowIndex, int columnIndex)
        {
            var r = RowAt(rowIndex);
            var c = ColumnAt(columnIndex);
            return r == null || c == null || r.IsGroupByRow ? null : r.Cells[c];
        }

        public bool IsEditing(UltraGridCell cell)
        {
            if (!Live || !view.IsCurrentCellInEditMode || view.CurrentCell == null) return false;
            return ReferenceEquals(CellAt(view.CurrentCell.RowIndex, view.CurrentCell.ColumnIndex), cell);
        }

        public bool CommitEdit()
        {
            if (!Live || !view.IsCurrentCellInEditMode) return true;
            return view.EndEdit();
        }

        public void EndEditQuietly()
        {
            if (!Live || !view.IsCurrentCellInEditMode) return;
            quiet++;
            try { view.CancelEdit(); view.EndEdit(); } finally { quiet--; }
        }

        public bool BeginEditActive()
        {
            if (!Live || grid.ActiveCell == null || grid.ActiveCell.Activation != Activation.AllowEdit) return false;
            ShowActive();
            return view.BeginEdit(true);
        }

        private void OnCellClick(object sender, DataGridViewCellEventArgs e)
        {
            if (quiet > 0 || e.RowIndex < 0) return;
            var r = RowAt(e.RowIndex);
            var g = r as UltraGridGroupByRow;
            if (g != null)
            {
                g.Expanded = !g.Expanded;
                grid.ActiveRow = g;
                BeginInvokeRebuild();
                return;
            }
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null) return;
            grid.ActiveCell = cell;
            grid.RaiseClickCell(cell);
        }

        private bool rebuildPending;

        /// <summary>One rebuild after a run of column changes (captions, hidden, positions...), when the message loop runs.</summary>
        public void ScheduleRebuild()
        {
            if (rebuildPending || !IsHandleCreated) return;
            rebuildPending = true;
            BeginInvoke((MethodInvoker)(() => { rebuildPending = false; Rebuild(); }));
        }

        private void BeginInvokeRebuild()
        {
            if (IsHandleCreated) BeginInvoke((MethodInvoker)Rebuild); else Rebuild();
        }

        private void OnCellDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            if (quiet > 0 || e.RowIndex < 0) return;
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell != null)
            {
                grid.RaiseDoubleClickCell(cell);
                grid.RaiseDoubleClickRow(cell.Row);
            }
            grid.RaiseDoubleClick(EventArgs.Empty);
        }

        private void OnCellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            if (quiet > 0 || e.RowIndex < 0) return;
            if (!(view.Columns[e.ColumnIndex] is DataGridViewButtonColumn)) return;
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell != null) grid.RaiseClickCellButton(cell);
        }

        private void OnDirtyStateChanged(object sender, EventArgs e)
        {
            if (quiet > 0) return;
            if (view.IsCurrentCellDirty && view.CurrentCell is DataGridViewCheckBoxCell)
                view.CommitEdit(DataGridViewDataErrorContexts.Commit);
        }

        private void OnCellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            if (quiet > 0 || e.RowIndex < 0) return;
            var cell = CellAt(e.RowIndex, e.ColumnIndex);
            if (cell == null) return;
            object shown = view.Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
            bool dataRow = cell.Row.ListObject is System.Data.DataRowView;
            object value = UltraGridRow.ConvertForColumn(shown, cell.Column.DataType, dataRow);
            quiet++;
            try { cell.Value = value; }
            catch (Exception ex) when (ex is ArgumentException || ex is InvalidCastException || ex is FormatException || ex is InvalidOperationException)
            {
                MessageBox.Show(ex.Message, grid.FindForm() != null ? grid.FindForm().Text : "", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            finally { quiet--; }
            RefreshRow(cell.Row);
            grid.RaiseCellChange(cell);
            grid.RaiseAfterCellUpdate(cell);
            grid.RaiseAfterExitEditMode();
        }

        private void OnSelectionChanged(object sender, EventArgs e)
        {
            if (quiet > 0) return;
            quiet++;
            try
            {
                grid.Selected.Rows.Clear();
                foreach (DataGridViewRow vr in view.SelectedRows)
                {
                    var r = RowAt(vr.Index);
                    if (r != null) grid.Selected.Rows.Add(r);
                }
            }
            finally { quiet--; }
            grid.RaiseAfterSelectChange();
        }

        private void OnCurrentCellChanged(object sender, EventArgs e)
        {
            if (quiet > 0 || view.CurrentCell == null) return;
            var cell = CellAt(view.CurrentCell.RowIndex, view.CurrentCell.ColumnIndex);
            if (cell == null) return;
            quiet++;
            try { grid.ActiveCell = cell; } finally { quiet--; }
        }
    }
}
