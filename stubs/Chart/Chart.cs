// STAND-IN for Microsoft Chart Controls (System.Windows.Forms.DataVisualization.Charting), a chart
// renderer that Mono does not implement (its Chart.BeginInit throws NotImplementedException). Not
// part of the program: only the types and members FrmSaleChart and FrmSaleChart2 (and their
// designers) use. The Chart keeps its series, points, areas, titles and legends, paints them plainly
// (columns, or pie slices with exploded ones pushed out; titles; a legend), answers HitTest from what
// it last painted, shows the series' tooltips (#VAL, #PERCENT, #LABEL), and prints and previews
// through a PrintDocument (Printing). 3-D and shadows are kept but not drawn.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    /// <summary>
    /// This stub has only five chart types, numbered its own way, while the library's
    /// SeriesChartType has many more, such as Area, Doughnut and Spline; Render draws Pie as a pie
    /// and every other type as columns.
    /// </summary>
    public enum SeriesChartType { Point, Line, Column, Bar, Pie }
    public enum ChartDashStyle { NotSet, Dash, DashDot, DashDotDot, Dot, Solid }
    /// <summary>
    /// This stub has only these two hatch styles, while the library's ChartHatchStyle has many;
    /// only Percent25 is drawn as a hatch.
    /// </summary>
    public enum ChartHatchStyle { None, Percent25 }
    public enum ChartElementType { Nothing, DataPoint, LegendItem }

    public abstract class ChartNamedElement
    {
        public string Name { get; set; } = "";
    }

    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        internal Chart Owner;

        /// <summary>
        /// A missing name throws InvalidOperationException from First in this stub, whereas the
        /// library throws ArgumentException.
        /// </summary>
        public T this[string name] { get { return this.First(e => e.Name == name); } }

        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); Owner?.Invalidate(); }
        protected override void SetItem(int index, T item) { base.SetItem(index, item); Owner?.Invalidate(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); Owner?.Invalidate(); }
        protected override void ClearItems() { base.ClearItems(); Owner?.Invalidate(); }
    }

    public class SeriesCollection : ChartNamedElementCollection<Series> { }
    public class ChartAreaCollection : ChartNamedElementCollection<ChartArea> { }
    public class LegendCollection : ChartNamedElementCollection<Legend> { }
    public class TitleCollection : ChartNamedElementCollection<Title> { }

    public class ChartArea3DStyle
    {
        public bool Enable3D { get; set; }
    }

    public class CustomLabel
    {
        public double FromPosition { get; set; }
        public double ToPosition { get; set; }
        public string Text { get; set; }
    }

    public class CustomLabelsCollection : Collection<CustomLabel>
    {
        public CustomLabel Add(double fromPosition, double toPosition, string text)
        {
            var label = new CustomLabel { FromPosition = fromPosition, ToPosition = toPosition, Text = text };
            Add(label);
            return label;
        }
    }

    public class Axis
    {
        public CustomLabelsCollection CustomLabels { get; } = new CustomLabelsCollection();
    }

    public class ChartArea : ChartNamedElement
    {
        public ChartArea3DStyle Area3DStyle { get; } = new ChartArea3DStyle();
        public Axis AxisX { get; } = new Axis();
        public int ShadowOffset { get; set; }
    }

    public class Legend : ChartNamedElement
    {
        public string Title { get; set; } = "";
        public Font Font { get; set; }
    }

    public class Title : ChartNamedElement
    {
        public string Text { get; set; } = "";
        public Font Font { get; set; }
    }

    /// <summary>What a series and each of its points carry; custom properties are "Name=Value, ...".</summary>
    public class DataPointCustomProperties : ChartNamedElement
    {
        private readonly List<KeyValuePair<string, string>> custom = new List<KeyValuePair<string, string>>();

        public string this[string name]
        {
            get { return custom.Where(p => p.Key == name).Select(p => p.Value).FirstOrDefault(); }
            set
            {
                custom.RemoveAll(p => p.Key == name);
                if (value != null) custom.Add(new KeyValuePair<string, string>(name, value));
            }
        }

        public string CustomProperties
        {
            get { return string.Join(", ", custom.Select(p => p.Key + "=" + p.Value)); }
            set
            {
                custom.Clear();
                foreach (var part in (value ?? "").Split(','))
                {
                    var kv = part.Split(new[] { '=' }, 2);
                    if (kv.Length == 2 && kv[0].Trim() != "") this[kv[0].Trim()] = kv[1].Trim();
                }
            }
        }

        public string Label { get; set; } = "";
        public string LegendText { get; set; } = "";
        public Font Font { get; set; }
        public Color Color { get; set; } = Color.Empty;
        public Color LabelBackColor { get; set; } = Color.Empty;
        public Color BackSecondaryColor { get; set; } = Color.Empty;
        public ChartHatchStyle BackHatchStyle { get; set; }
        public int BorderWidth { get; set; } = 1;
        public bool IsValueShownAsLabel { get; set; }
        public string ToolTip { get; set; } = "";
        public string LegendToolTip { get; set; } = "";
        /// <summary>
        /// LabelToolTip is kept but never shown in this stub, unlike the library, which shows it
        /// over the point's label.
        /// </summary>
        public string LabelToolTip { get; set; } = "";
    }

    public class DataPoint : DataPointCustomProperties
    {
        public double XValue { get; set; }
        public double[] YValues { get; set; } = { 0 };
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        public DataPoint Add(params double[] y)
        {
            var point = new DataPoint { XValue = Count + 1, YValues = y.Length == 0 ? new double[] { 0 } : y };
            Add(point);
            return point;
        }
    }

    public class Series : DataPointCustomProperties
    {
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Column;
        public string ChartArea { get; set; } = "";
        public string Legend { get; set; } = "";
        public DataPointCollection Points { get; } = new DataPointCollection();
    }

    public class HitTestResult
    {
        public ChartElementType ChartElementType { get; internal set; }
        public int PointIndex { get; internal set; } = -1;
        public Series Series { get; internal set; }
    }

    public class PrintingManager
    {
        private readonly Chart chart;
        private PrintDocument document;

        internal PrintingManager(Chart chart) { this.chart = chart; }

        /// <summary>By default a document that prints the chart within the page margins.</summary>
        public PrintDocument PrintDocument
        {
            get
            {
                if (document == null)
                {
                    document = new PrintDocument();
                    document.PrintPage += (s, e) => PrintPaint(e.Graphics, e.MarginBounds);
                }
                return document;
            }
            set { document = value; }
        }

        /// <summary>
        /// Paints the chart into position as a picture drawn at twice its size: libgdiplus misplaces
        /// and clips text on a printer's page, pictures it places right.
        /// </summary>
        public void PrintPaint(Graphics graphics, Rectangle position)
        {
            if (position.Width <= 0 || position.Height <= 0) return;
            using (var picture = new Bitmap(position.Width * 2, position.Height * 2))
            {
                using (var g = Graphics.FromImage(picture))
                {
                    g.ScaleTransform(2, 2);
                    chart.Render(g, new Rectangle(0, 0, position.Width, position.Height), false);
                }
                graphics.DrawImage(picture, position);
            }
        }

        public void PrintPreview()
        {
            using (var dialog = new PrintPreviewDialog { Document = PrintDocument })
            {
                // Mono's preview dialog leaves its Print button (Tag 0) undone and the document on
                // its preview controller: the button prints the document to the printer here.
                foreach (var bar in dialog.Controls.OfType<ToolBar>())
                    bar.ButtonClick += (s, e) =>
                    {
                        if (!(e.Button.Tag is int) || (int)e.Button.Tag != 0) return;
                        PrintDocument.PrintController = new StandardPrintController();
                        PrintDocument.Print();
                    };
                dialog.ShowDialog();
            }
        }

        public void Print(bool showPrintDialog)
        {
            if (showPrintDialog)
                using (var dialog = new PrintDialog { Document = PrintDocument })
                    if (dialog.ShowDialog() != DialogResult.OK) return;
            PrintDocument.Print();
        }
    }

    public class Chart : Control, ISupportInitialize
    {
        private static readonly Color[] Palette =
        {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75),
            Color.FromArgb(0, 92, 219)
        };

        // What was last painted on screen, for HitTest: the shape of each point and legend item.
        private readonly List<Tuple<GraphicsPath, ChartElementType, Series, int>> hits = new List<Tuple<GraphicsPath, ChartElementType, Series, int>>();
        private readonly ToolTip toolTip = new ToolTip();
        private string toolTipText = "";

        public Chart()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            BackColor = Color.White;
            Series = new SeriesCollection { Owner = this };
            ChartAreas = new ChartAreaCollection { Owner = this };
            Legends = new LegendCollection { Owner = this };
            Titles = new TitleCollection { Owner = this };
            Printing = new PrintingManager(this);
        }

        public SeriesCollection Series { get; }
        public ChartAreaCollection ChartAreas { get; }
        public LegendCollection Legends { get; }
        public TitleCollection Titles { get; }
        public PrintingManager Printing { get; }
        public int BorderWidth { get; set; } = 1;
        public ChartDashStyle BorderDashStyle { get; set; }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }

        public HitTestResult HitTest(int x, int y)
        {
            if (hits.Count == 0)
                using (var bitmap = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
                using (var g = Graphics.FromImage(bitmap))
                    Render(g, ClientRectangle, true);
            // Legend items are recorded after the points, and win where they overlap.
            var hit = hits.LastOrDefault(h => h.Item1.IsVisible(x, y));
            return hit == null ? new HitTestResult()
                : new HitTestResult { ChartElementType = hit.Item2, Series = hit.Item3, PointIndex = hit.Item4 };
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Render(e.Graphics, ClientRectangle, true);
            base.OnPaint(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            var hit = HitTest(e.X, e.Y);
            string text = "";
            if (hit.PointIndex >= 0)
            {
                var point = hit.Series.Points[hit.PointIndex];
                text = Keywords(hit.ChartElementType == ChartElementType.LegendItem ? hit.Series.LegendToolTip
                    : (point.ToolTip != "" ? point.ToolTip : hit.Series.ToolTip), hit.Series, point);
            }
            if (text != toolTipText) toolTip.SetToolTip(this, toolTipText = text);
            Invalidate();
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Invalidate();
        }

        private static string Keywords(string text, Series series, DataPoint point)
        {
            double total = series.Points.Sum(p => p.YValues[0]);
            // This stub replaces only these three keywords, #VAL first, so #VALX or #VALY come out
            // as the value followed by X or Y; the library reads those as keywords of their own
            // and knows others such as #SERIESNAME and #TOTAL.
            return (text ?? "").Replace("#VAL", point.YValues[0].ToString(CultureInfo.CurrentCulture))
                .Replace("#PERCENT", (total == 0 ? 0 : point.YValues[0] / total).ToString("P2", CultureInfo.CurrentCulture))
                .Replace("#LABEL", point.Label);
        }

        private static bool Exploded(Series series, DataPoint point)
        {
            return string.Equals(point["Exploded"] ?? series["Exploded"], "true", StringComparison.OrdinalIgnoreCase);
        }

        private Brush Fill(DataPointCustomProperties p, Color color)
        {
            if (p.BackHatchStyle == ChartHatchStyle.Percent25)
                return new HatchBrush(HatchStyle.Percent25, p.BackSecondaryColor.IsEmpty ? Color.Black : p.BackSecondaryColor, color);
            return new SolidBrush(color);
        }

        private void Record(bool record, GraphicsPath path, ChartElementType type, Series series, int index)
        {
            if (record) hits.Add(Tuple.Create(path, type, series, index));
        }

        /// <summary>Paints the chart into bounds: titles on top, the legend on the right, the areas below.</summary>
        internal void Render(Graphics g, Rectangle bounds, bool record)
        {
            if (record) hits.Clear();
            // The background is white whatever BackColor holds, whereas the library paints the
            // chart's BackColor.
            g.FillRectangle(Brushes.White, bounds);
            if (BorderWidth > 0 && BorderDashStyle != ChartDashStyle.NotSet)
                using (var pen = new Pen(Color.Black, BorderWidth))
                {
                    if (BorderDashStyle != ChartDashStyle.Solid) pen.DashStyle = (DashStyle)BorderDashStyle;
                    g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
                }
            var center = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center };
            float top = bounds.Top + 4;
            foreach (var title in Titles.Where(t => !string.IsNullOrEmpty(t.Text)))
            {
                var font = title.Font ?? Font;
                float h = g.MeasureString(title.Text, font).Height;
                g.DrawString(title.Text, font, Brushes.Black, new RectangleF(bounds.Left, top, bounds.Width, h), center);
                top += h;
            }
            float right = bounds.Right - 4;
            // Only the first legend is drawn, always on the right, and Series.Legend is ignored;
            // the library draws each legend and lists a series in the legend it names.
            if (Legends.Count > 0) right = RenderLegend(g, Legends[0], bounds, top, record);
            var areas = ChartAreas.ToList();
            if (areas.Count == 0) return;
            float areaHeight = (bounds.Bottom - 4 - top) / areas.Count;
            for (int a = 0; a < areas.Count; a++)
            {
                var plot = new RectangleF(bounds.Left + 8, top + 4 + a * areaHeight, right - bounds.Left - 16, areaHeight - 8);
                if (plot.Width < 10 || plot.Height < 10) continue;
                foreach (var series in Series.Where(s => s.ChartArea == areas[a].Name || (a == 0 && !areas.Any(x => x.Name == s.ChartArea))))
                {
                    if (series.ChartType == SeriesChartType.Pie) RenderPie(g, series, plot, record);
                    else RenderColumns(g, series, areas[a], plot, record);
                }
            }
        }

        private float RenderLegend(Graphics g, Legend legend, Rectangle bounds, float top, bool record)
        {
            // A pie lists its points, other charts their named series.
            var items = new List<Tuple<string, Color, Series, int>>();
            foreach (var series in Series)
            {
                if (series.ChartType == SeriesChartType.Pie)
                    for (int i = 0; i < series.Points.Count; i++)
                    {
                        var p = series.Points[i];
                        items.Add(Tuple.Create(p.LegendText != "" ? p.LegendText : p.Label, Palette[i % Palette.Length], series, i));
                    }
                else if (series.Name != "")
                    items.Add(Tuple.Create(series.Name, Palette[Series.IndexOf(series) % Palette.Length], series, -1));
            }
            if (items.Count == 0) return bounds.Right - 4;
            var font = legend.Font ?? Font;
            float line = g.MeasureString("Ag", font).Height;
            float width = Math.Min(bounds.Width / 3f, items.Concat(new[] { Tuple.Create(legend.Title, Color.Empty, (Series)null, 0) })
                .Max(i => g.MeasureString(i.Item1 ?? "", font).Width) + line + 12);
            float x = bounds.Right - 4 - width, y = top + 4;
            if (!string.IsNullOrEmpty(legend.Title))
            {
                g.DrawString(legend.Title, font, Brushes.Black, new RectangleF(x, y, width, line), new StringFormat { Alignment = StringAlignment.Center });
                y += line;
            }
            var rtl = new StringFormat(StringFormatFlags.DirectionRightToLeft);
            foreach (var item in items)
            {
                var swatch = new RectangleF(x + width - line, y + 2, line - 4, line - 4);
                using (var brush = new SolidBrush(item.Item2)) g.FillRectangle(brush, swatch);
                g.DrawString(item.Item1, font, Brushes.Black, new RectangleF(x, y, width - line - 2, line), rtl);
                var path = new GraphicsPath();
                path.AddRectangle(new RectangleF(x, y, width, line));
                Record(record, path, ChartElementType.LegendItem, item.Item3, item.Item4);
                y += line;
            }
            g.DrawRectangle(Pens.Gray, x - 2, top + 2, width + 4, y - top);
            return x - 4;
        }

        private void RenderColumns(Graphics g, Series series, ChartArea area, RectangleF plot, bool record)
        {
            int n = series.Points.Count;
            var labels = area.AxisX.CustomLabels.Where(l => !string.IsNullOrEmpty(l.Text)).ToList();
            float labelHeight = g.MeasureString("Ag", Font).Height;
            var axis = new RectangleF(plot.X, plot.Y + labelHeight, plot.Width, plot.Height - 2 * labelHeight);
            g.DrawLine(Pens.Black, axis.Left, axis.Top, axis.Left, axis.Bottom);
            g.DrawLine(Pens.Black, axis.Left, axis.Bottom, axis.Right, axis.Bottom);
            if (n == 0) return;
            double max = Math.Max(series.Points.Max(p => p.YValues[0]), 0);
            if (max <= 0) max = 1;
            float slot = axis.Width / n;
            var center = new StringFormat { Alignment = StringAlignment.Center };
            for (int i = 0; i < n; i++)
            {
                var p = series.Points[i];
                // Negative values become zero-height columns in this stub, whereas the library
                // draws them below the zero line.
                float h = (float)(Math.Max(p.YValues[0], 0) / max * axis.Height);
                // Each series fills the whole slot, so columns of several series in one area are
                // painted over one another; the library sets them side by side.
                var bar = new RectangleF(axis.Left + slot * i + slot * 0.2f, axis.Bottom - h, slot * 0.6f, h);
                var color = !p.Color.IsEmpty ? p.Color : !series.Color.IsEmpty ? series.Color : Palette[Series.IndexOf(series) % Palette.Length];
                using (var brush = Fill(p, color)) g.FillRectangle(brush, bar);
                using (var pen = new Pen(Color.Black, p.BorderWidth)) g.DrawRectangle(pen, bar.X, bar.Y, bar.Width, bar.Height);
                // The label is drawn as given, with no keywords replaced, and only the series'
                // IsValueShownAsLabel is read; the library replaces keywords in labels and honours
                // the flag on each point.
                string text = p.Label != "" ? p.Label : series.IsValueShownAsLabel ? p.YValues[0].ToString(CultureInfo.CurrentCulture) : "";
                if (text != "")
                {
                    var font = p.Font ?? Font;
                    var size = g.MeasureString(text, font);
                    var box = new RectangleF(bar.X + bar.Width / 2 - size.Width / 2, bar.Y - size.Height, size.Width, size.Height);
                    if (!p.LabelBackColor.IsEmpty) using (var back = new SolidBrush(p.LabelBackColor)) g.FillRectangle(back, box);
                    g.DrawString(text, font, Brushes.Black, box, center);
                }
                var path = new GraphicsPath();
                path.AddRectangle(bar);
                Record(record, path, ChartElementType.DataPoint, series, i);
            }
            // Custom labels span X positions (point i sits at i + 1).
            foreach (var label in labels)
            {
                float from = axis.Left + slot * (float)(label.FromPosition - 0.5), to = axis.Left + slot * (float)(label.ToPosition - 0.5);
                g.DrawString(label.Text, Font, Brushes.Black, new RectangleF(from, axis.Bottom + 2, to - from, labelHeight), center);
            }
        }

        private void RenderPie(Graphics g, Series series, RectangleF plot, bool record)
        {
            double total = series.Points.Sum(p => Math.Max(p.YValues[0], 0));
            if (total <= 0) return;
            float d = Math.Min(plot.Width, plot.Height) * 0.8f;
            var pie = new RectangleF(plot.X + (plot.Width - d) / 2, plot.Y + (plot.Height - d) / 2, d, d);
            float start = -90;
            var center = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center };
            for (int i = 0; i < series.Points.Count; i++)
            {
                var p = series.Points[i];
                float sweep = (float)(Math.Max(p.YValues[0], 0) / total * 360);
                double mid = (start + sweep / 2) * Math.PI / 180;
                var slice = pie;
                if (Exploded(series, p)) slice.Offset((float)(Math.Cos(mid) * d * 0.08), (float)(Math.Sin(mid) * d * 0.08));
                var path = new GraphicsPath();
                if (sweep >= 360) path.AddEllipse(slice); else if (sweep > 0) path.AddPie(slice.X, slice.Y, slice.Width, slice.Height, start, sweep);
                var color = !p.Color.IsEmpty ? p.Color : Palette[i % Palette.Length];
                if (sweep > 0)
                {
                    using (var brush = Fill(p, color)) g.FillPath(brush, path);
                    using (var pen = new Pen(Color.White, p.BorderWidth)) g.DrawPath(pen, path);
                }
                string text = p.Label != "" ? p.Label : series.IsValueShownAsLabel ? p.YValues[0].ToString(CultureInfo.CurrentCulture) : "";
                if (text != "" && sweep > 0)
                {
                    var font = p.Font ?? Font;
                    var size = g.MeasureString(text, font);
                    float cx = slice.X + d / 2 + (float)(Math.Cos(mid) * d * 0.3), cy = slice.Y + d / 2 + (float)(Math.Sin(mid) * d * 0.3);
                    var box = new RectangleF(cx - size.Width / 2, cy - size.Height / 2, size.Width, size.Height);
                    if (!p.LabelBackColor.IsEmpty) using (var back = new SolidBrush(p.LabelBackColor)) g.FillRectangle(back, box);
                    g.DrawString(text, font, Brushes.Black, box, center);
                }
                Record(record, path, ChartElementType.DataPoint, series, i);
                start += sweep;
            }
        }
    }
}
