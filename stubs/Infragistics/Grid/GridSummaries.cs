// Stand-in for the grid's summaries (Infragistics.Win.UltraWinGrid): totals over a rows collection, computed
// when read (Sum, Count, Average, Minimum, Maximum, custom calculators and simple formulas over sums).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>Computes a custom summary: Begin, then Aggregate for each row, then End gives the value.</summary>
    public interface ICustomSummaryCalculator
    {
        void BeginCustomSummary(SummarySettings summarySettings, RowsCollection rows);
        void AggregateCustomSummary(SummarySettings summarySettings, UltraGridRow row);
        object EndCustomSummary(SummarySettings summarySettings, RowsCollection rows);
    }

    /// <summary>One summary of a band: what it computes over which column, and how it is shown.</summary>
    public class SummarySettings : KeyedSubObjectBase
    {
        private AppearanceBase appearance, groupByAppearance;
        private UltraGridColumn sourceColumn, positionColumn;
        private readonly string sourceColumnKey, positionColumnKey;

        internal SummarySettings(string key, SummaryType type, ICustomSummaryCalculator calculator, UltraGridColumn source,
                                 SummaryPosition position, UltraGridColumn positionColumn) : base(key)
        {
            SummaryType = type;
            CustomSummaryCalculator = calculator;
            sourceColumn = source;
            SummaryPosition = position;
            this.positionColumn = positionColumn;
        }

        /// <summary>A summary as the designer writes it, its columns named by key.</summary>
        public SummarySettings(string key, SummaryType summaryType, ICustomSummaryCalculator customSummaryCalculator,
                               string sourceColumnKey, int sourceColumnIndex, bool sourceColumnIsBound, string bandKey, int bandIndex,
                               SummaryPosition summaryPosition, string summaryPositionColumnKey, int summaryPositionColumnIndex,
                               bool summaryPositionColumnIsBound) : base(key)
        {
            SummaryType = summaryType;
            CustomSummaryCalculator = customSummaryCalculator;
            this.sourceColumnKey = sourceColumnKey;
            SummaryPosition = summaryPosition;
            positionColumnKey = summaryPositionColumnKey;
        }

        public UltraGridBand Band { get; internal set; }
        public SummaryType SummaryType { get; set; }
        public ICustomSummaryCalculator CustomSummaryCalculator { get; set; }
        public SummaryPosition SummaryPosition { get; set; }
        public string DisplayFormat { get; set; }
        public string Formula { get; set; }
        public SummaryDisplayAreas SummaryDisplayArea { get; set; }
        public bool Hidden { get; set; }
        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public AppearanceBase GroupBySummaryValueAppearance { get { return groupByAppearance ?? (groupByAppearance = new Appearance()); } set { groupByAppearance = value; } }

        public UltraGridColumn SourceColumn
        {
            get { return sourceColumn ?? (sourceColumn = Resolve(sourceColumnKey)); }
            set { sourceColumn = value; }
        }

        public UltraGridColumn SummaryPositionColumn
        {
            get { return positionColumn ?? (positionColumn = Resolve(positionColumnKey)) ?? SourceColumn; }
            set { positionColumn = value; }
        }

        private UltraGridColumn Resolve(string key)
        {
            if (Band == null || string.IsNullOrEmpty(key) || !Band.Columns.Exists(key)) return null;
            return Band.Columns[key];
        }

        /// <summary>The summary's value over the given rows (their data rows, through groups).</summary>
        public object Calculate(RowsCollection rows)
        {
            var dataRows = rows.DataRows(false).Where(r => !r.Hidden).ToList();
            switch (SummaryType)
            {
                case SummaryType.Count:
                    return dataRows.Count;
                case SummaryType.Custom:
                    if (CustomSummaryCalculator == null) return null;
                    CustomSummaryCalculator.BeginCustomSummary(this, rows);
                    foreach (var r in dataRows) CustomSummaryCalculator.AggregateCustomSummary(this, r);
                    return CustomSummaryCalculator.EndCustomSummary(this, rows);
                case SummaryType.Formula:
                    var grid = Band == null || Band.Layout == null ? null : Band.Layout.Grid;
                    if (string.IsNullOrEmpty(Formula) || grid == null || grid.CalcManager == null) return null;
                    // Formula summaries need the grid's CalcManager to be set, as in Infragistics,
                    // but this stub never uses it: it parses the formula itself and knows only
                    // numbers, + - * /, parentheses and five aggregate functions over one column.
                    // In Infragistics, the UltraCalcManager evaluates the formula with its full
                    // formula language.
                    return new SummaryFormula(Formula, Band, dataRows).Evaluate();
                default:
                    if (SourceColumn == null) return null;
                    return Aggregate(SummaryType, dataRows.Select(r => r.GetCellValue(SourceColumn)));
            }
        }

        internal static object Aggregate(SummaryType type, IEnumerable<object> values)
        {
            var present = values.Where(v => v != null && !(v is DBNull)).ToList();
            switch (type)
            {
                case SummaryType.Sum:
                    return present.Aggregate(0m, (acc, v) => acc + ToDecimal(v));
                case SummaryType.Average:
                    return present.Count == 0 ? (object)0m : present.Aggregate(0m, (acc, v) => acc + ToDecimal(v)) / present.Count;
                case SummaryType.Minimum:
                case SummaryType.Maximum:
                    if (present.Count == 0) return null;
                    object best = present[0];
                    foreach (var v in present.Skip(1))
                    {
                        int c = Comparer.Default.Compare(v, best);
                        if (type == SummaryType.Minimum ? c < 0 : c > 0) best = v;
                    }
                    return best;
                case SummaryType.Count:
                    return values.Count();
                default:
                    return null;
            }
        }

        internal static decimal ToDecimal(object v)
        {
            if (v is TimeSpan) return (decimal)((TimeSpan)v).TotalHours;
            if (v is bool) return (bool)v ? 1 : 0;
            try { return Convert.ToDecimal(v, CultureInfo.CurrentCulture); }
            catch (FormatException) { return 0m; }
            catch (InvalidCastException) { return 0m; }
        }

        /// <summary>The value as shown: DisplayFormat (a composite format such as "{0:N2}") applied.</summary>
        public string FormatValue(object value)
        {
            if (string.IsNullOrEmpty(DisplayFormat))
            {
                if (SourceColumn != null && SummaryType != SummaryType.Count && SummaryType != SummaryType.Custom) return SourceColumn.FormatValue(value);
                return Convert.ToString(value);
            }
            try { return string.Format(CultureInfo.CurrentCulture, DisplayFormat, value); }
            catch (FormatException) { return Convert.ToString(value); }
        }
    }

    public class SummarySettingsCollection : IEnumerable
    {
        private readonly List<SummarySettings> list = new List<SummarySettings>();
        internal SummarySettingsCollection(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }

        public int Count { get { return list.Count; } }
        public SummarySettings this[int index] { get { return list[index]; } }
        public SummarySettings this[string key]
        {
            get
            {
                var s = list.FirstOrDefault(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (s == null) throw new ArgumentException("Key not found: '" + key + "'", "key");
                return s;
            }
        }
        public bool Exists(string key) { return list.Any(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase)); }

        public SummarySettings Add(string key, SummaryType summaryType, UltraGridColumn sourceColumn)
        {
            return Add(key, summaryType, null, sourceColumn, SummaryPosition.Default, null);
        }
        public SummarySettings Add(string key, SummaryType summaryType, UltraGridColumn sourceColumn, SummaryPosition summaryPosition)
        {
            return Add(key, summaryType, null, sourceColumn, summaryPosition, null);
        }
        public SummarySettings Add(SummaryType summaryType, UltraGridColumn sourceColumn)
        {
            return Add(null, summaryType, null, sourceColumn, SummaryPosition.Default, null);
        }
        public SummarySettings Add(SummaryType summaryType, ICustomSummaryCalculator customSummaryCalculator, UltraGridColumn sourceColumn,
                                   SummaryPosition summaryPosition, UltraGridColumn summaryPositionColumn)
        {
            return Add(null, summaryType, customSummaryCalculator, sourceColumn, summaryPosition, summaryPositionColumn);
        }
        public SummarySettings Add(string key, SummaryType summaryType, ICustomSummaryCalculator customSummaryCalculator, UltraGridColumn sourceColumn,
                                   SummaryPosition summaryPosition, UltraGridColumn summaryPositionColumn)
        {
            if (string.IsNullOrEmpty(key))
            {
                int n = list.Count;
                do { key = "Summary" + (++n).ToString(CultureInfo.InvariantCulture); } while (Exists(key));
            }
            else if (Exists(key)) throw new ArgumentException("A summary with key '" + key + "' already exists.");
            var s = new SummarySettings(key, summaryType, customSummaryCalculator, sourceColumn, summaryPosition, summaryPositionColumn);
            s.Band = Band;
            list.Add(s);
            return s;
        }
        public void AddRange(SummarySettings[] summaries)
        {
            foreach (var s in summaries) { s.Band = Band; list.Add(s); }
        }
        public void Remove(SummarySettings summary) { list.Remove(summary); }
        public void Remove(string key) { list.RemoveAll(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase)); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
    }

    /// <summary>A summary's value over one rows collection.</summary>
    public class SummaryValue
    {
        internal SummaryValue(SummarySettings settings, RowsCollection rows) { SummarySettings = settings; Rows = rows; }
        public SummarySettings SummarySettings { get; private set; }
        public RowsCollection Rows { get; private set; }
        public object Value { get { return SummarySettings.Calculate(Rows); } }
        public string SummaryText { get { return SummarySettings.FormatValue(Value); } }
        public UltraGridRow ParentRow { get { return Rows.ParentRow; } }
    }

    public class SummaryValuesCollection : IEnumerable
    {
        private readonly RowsCollection rows;
        internal SummaryValuesCollection(RowsCollection rows) { this.rows = rows; }
        private SummarySettingsCollection Settings { get { return rows.Band.Summaries; } }
        public int Count { get { return rows.Band == null ? 0 : Settings.Count; } }
        public SummaryValue this[string key] { get { return new SummaryValue(Settings[key], rows); } }
        public SummaryValue this[int index] { get { return new SummaryValue(Settings[index], rows); } }
        public SummaryValue this[SummarySettings settings] { get { return new SummaryValue(settings, rows); } }
        public IEnumerator GetEnumerator()
        {
            var l = new List<SummaryValue>();
            if (rows.Band != null) foreach (SummarySettings s in Settings) l.Add(new SummaryValue(s, rows));
            return l.GetEnumerator();
        }
    }

    /// <summary>
    /// Evaluates a summary formula: numbers, + - * /, parentheses and sum/avg/average/min/max/count([Column])
    /// over the rows.
    /// </summary>
    internal class SummaryFormula
    {
        private readonly string text;
        private readonly UltraGridBand band;
        private readonly List<UltraGridRow> rows;
        private int pos;

        public SummaryFormula(string text, UltraGridBand band, List<UltraGridRow> rows)
        {
            this.text = text;
            this.band = band;
            this.rows = rows;
        }

        public object Evaluate()
        {
            pos = 0;
            try
            {
                decimal v = Expr();
                Skip();
                if (pos != text.Length) return null;
                return v;
            }
            catch (DivideByZeroException) { return null; }
            catch (FormatException) { return null; }
            catch (ArgumentException) { return null; }
        }

        private void Skip() { while (pos < text.Length && char.IsWhiteSpace(text[pos])) pos++; }
        private bool Eat(char c) { Skip(); if (pos < text.Length && text[pos] == c) { pos++; return true; } return false; }

        private decimal Expr()
        {
            decimal v = Term();
            while (true)
            {
                if (Eat('+')) v += Term();
                else if (Eat('-')) v -= Term();
                else return v;
            }
        }

        private decimal Term()
        {
            decimal v = Factor();
            while (true)
            {
                if (Eat('*')) v *= Factor();
                else if (Eat('/')) v /= Factor();
                else return v;
            }
        }

        private decimal Factor()
        {
            Skip();
            if (Eat('-')) return -Factor();
            if (Eat('(')) { decimal v = Expr(); if (!Eat(')')) throw new FormatException(); return v; }
            Skip();
            int start = pos;
            if (pos < text.Length && (char.IsDigit(text[pos]) || text[pos] == '.'))
            {
                while (pos < text.Length && (char.IsDigit(text[pos]) || text[pos] == '.')) pos++;
                return decimal.Parse(text.Substring(start, pos - start), CultureInfo.InvariantCulture);
            }
            while (pos < text.Length && char.IsLetter(text[pos])) pos++;
            string fn = text.Substring(start, pos - start).ToLowerInvariant();
            if (fn.Length == 0 || !Eat('(') || !Eat('[')) throw new FormatException();
            int close = text.IndexOf(']', pos);
            if (close < 0) throw new FormatException();
            string key = text.Substring(pos, close - pos);
            pos = close + 1;
            if (!Eat(')')) throw new FormatException();
            var column = band.Columns[key];
            var values = rows.Select(r => r.GetCellValue(column));
            SummaryType type;
            switch (fn)
            {
                case "sum": type = SummaryType.Sum; break;
                case "avg": case "average": type = SummaryType.Average; break;
                case "min": type = SummaryType.Minimum; break;
                case "max": type = SummaryType.Maximum; break;
                case "count": type = SummaryType.Count; break;
                default: throw new FormatException();
            }
            object result = SummarySettings.Aggregate(type, values);
            return result == null ? 0m : SummarySettings.ToDecimal(result);
        }
    }
}
