// Stand-in for System.Windows.Forms.DataVisualization.Charting (stubs/, see README): only the
// members the 7-day detail form uses. Chart keeps its areas, legends, series and titles by name
// and paints each line series over a category axis, with its value labels and the title.
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum AxisEnabled { Auto, True, False }
    public enum ChartDashStyle { NotSet, Dash, DashDot, DashDotDot, Dot, Solid }
    public enum ChartValueType { Auto, Double, Single, Int32, Int64, UInt32, UInt64, String, DateTime, Date, Time, DateTimeOffset }
    public enum MarkerStyle { None, Square, Circle, Diamond, Triangle, Cross, Star4, Star5, Star6, Star10 }
    public enum SeriesChartType { Point, FastPoint, Bubble, Line, Spline, StepLine, FastLine, Bar, Column }

    public class NamedCollection<T> : Collection<T> where T : class
    {
        private readonly Func<T, string> name;
        internal NamedCollection(Func<T, string> name) { this.name = name; }
        public T this[string key] => this.First(item => name(item) == key);
    }

    public class Grid { public bool Enabled { get; set; } = true; public Color LineColor { get; set; } = Color.Black; }
    public class TickMark : Grid { public ChartDashStyle LineDashStyle { get; set; } public float Size { get; set; } = 1; }
    public class LabelStyle { public Font Font { get; set; } public Color ForeColor { get; set; } = Color.Black; public string Format { get; set; } = ""; }

    public class Axis
    {
        public AxisEnabled Enabled { get; set; }
        public bool IsLabelAutoFit { get; set; } = true;
        public bool IsMarginVisible { get; set; } = true;
        public bool IsStartedFromZero { get; set; } = true;
        public LabelStyle LabelStyle { get; } = new LabelStyle();
        public Color LineColor { get; set; } = Color.Black;
        public ChartDashStyle LineDashStyle { get; set; }
        public Grid MajorGrid { get; } = new Grid();
        public TickMark MajorTickMark { get; } = new TickMark();
        public Font TitleFont { get; set; }
        public Color TitleForeColor { get; set; } = Color.Black;
    }

    public class ChartArea
    {
        public ChartArea() { }
        public ChartArea(string name) { Name = name; }
        public string Name { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Axis AxisX { get; } = new Axis();
        public Axis AxisX2 { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
        public Axis AxisY2 { get; } = new Axis();
    }

    public class Legend { public string Name { get; set; } public bool Enabled { get; set; } = true; }

    public class Title
    {
        public Title() { }
        public Title(string text) { Text = text; }
        public string Name { get; set; }
        public string Text { get; set; } = "";
        public Font Font { get; set; }
        public Color ForeColor { get; set; } = Color.Black;
    }

    public class DataPoint
    {
        public string AxisLabel { get; set; }
        public double[] YValues { get; set; }
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        public void DataBindXY(IEnumerable xValue, params IEnumerable[] yValues)
        {
            Clear();
            var xs = xValue.Cast<object>().ToList();
            var ys = yValues[0].Cast<object>().ToList();
            for (int i = 0; i < xs.Count; i++)
                Add(new DataPoint { AxisLabel = Convert.ToString(xs[i]), YValues = new[] { Convert.ToDouble(ys[i]) } });
        }
    }

    public class Series
    {
        public Series() { }
        public Series(string name) { Name = name; }
        public string Name { get; set; }
        public string ChartArea { get; set; }
        public string Legend { get; set; }
        public string LegendText { get; set; }
        public SeriesChartType ChartType { get; set; }
        public int BorderWidth { get; set; } = 1;
        public Color Color { get; set; } = Color.SteelBlue;
        public string CustomProperties { get; set; }
        public Font Font { get; set; }
        public bool IsValueShownAsLabel { get; set; }
        public Color LabelBackColor { get; set; } = Color.Transparent;
        public Color LabelBorderColor { get; set; } = Color.Transparent;
        public Color LabelForeColor { get; set; } = Color.Black;
        public int MarkerSize { get; set; } = 5;
        public MarkerStyle MarkerStyle { get; set; }
        public Color ShadowColor { get; set; }
        public int ShadowOffset { get; set; }
        public ChartValueType XValueType { get; set; }
        public ChartValueType YValueType { get; set; }
        public DataPointCollection Points { get; } = new DataPointCollection();
    }

    public class Chart : Control, ISupportInitialize
    {
        public Chart()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
            DoubleBuffered = true;
        }
        public NamedCollection<ChartArea> ChartAreas { get; } = new NamedCollection<ChartArea>(a => a.Name);
        public NamedCollection<Legend> Legends { get; } = new NamedCollection<Legend>(l => l.Name);
        public NamedCollection<Series> Series { get; } = new NamedCollection<Series>(s => s.Name);
        public NamedCollection<Title> Titles { get; } = new NamedCollection<Title>(t => t.Name);
        public Color BorderlineColor { get; set; }
        public int BorderlineWidth { get; set; } = 1;
        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            float top = 5;
            foreach (var title in Titles)
            {
                var font = title.Font ?? Font;
                using (var brush = new SolidBrush(title.ForeColor))
                    g.DrawString(title.Text, font, brush, (Width - g.MeasureString(title.Text, font).Width) / 2, top);
                top += font.GetHeight(g) + 5;
            }
            var points = Series.SelectMany(s => s.Points).ToList();
            if (ChartAreas.Count == 0 || points.Count == 0) return;
            var area = ChartAreas[0];
            var labelFont = area.AxisX.LabelStyle.Font ?? Font;
            var plot = new RectangleF(60, top + 20, Width - 90, Height - top - 20 - 2 * labelFont.GetHeight(g) - 10);
            double min = points.Min(p => p.YValues[0]) - 1, max = points.Max(p => p.YValues[0]) + 1;
            int count = Series.Max(s => s.Points.Count);
            Func<int, float> x = i => plot.Left + plot.Width * (i + 0.5f) / count;
            Func<double, float> y = v => plot.Bottom - (float)((v - min) / (max - min)) * plot.Height;
            using (var back = new SolidBrush(area.BackColor)) g.FillRectangle(back, plot);
            using (var axisPen = new Pen(area.AxisY.LineColor))
            using (var axisBrush = new SolidBrush(area.AxisY.LabelStyle.ForeColor))
            {
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom);
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom);
                for (int step = (int)Math.Ceiling(min); step <= max; step += Math.Max(1, (int)((max - min) / 5)))
                    g.DrawString(step.ToString(area.AxisY.LabelStyle.Format), area.AxisY.LabelStyle.Font ?? Font, axisBrush, 0, y(step) - 6);
                var first = Series.First(s => s.Points.Count == count);
                for (int i = 0; i < count; i++)
                    g.DrawString(first.Points[i].AxisLabel, labelFont, axisBrush, x(i) - 20, plot.Bottom + 4);
            }
            foreach (var series in Series)
            {
                var line = series.Points.Select((p, i) => new PointF(x(i), y(p.YValues[0]))).ToArray();
                using (var pen = new Pen(series.Color, series.BorderWidth))
                using (var brush = new SolidBrush(series.Color))
                using (var labelBrush = new SolidBrush(series.LabelForeColor))
                {
                    if (line.Length > 1) g.DrawLines(pen, line);
                    for (int i = 0; i < line.Length; i++)
                    {
                        float r = series.MarkerSize / 2f;
                        g.FillRectangle(brush, line[i].X - r, line[i].Y - r, 2 * r, 2 * r);
                        if (series.IsValueShownAsLabel)
                            g.DrawString(series.Points[i].YValues[0].ToString(), series.Font ?? Font, labelBrush, line[i].X - 8, line[i].Y - 22);
                    }
                }
            }
        }
    }
}
