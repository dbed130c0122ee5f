// Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose collections Mono
// does not implement (Series.Add and ChartAreas.Add throw NotImplementedException there). It holds
// only the members the program calls. The renderer is not rebuilt: each point is drawn as a plain
// bar in its series' BorderColor and BorderWidth at its X value, scaled to the control, with the
// series' Label above it; no axes, legend or tooltips.
namespace System.Windows.Forms.DataVisualization.Charting
{
    using System.Collections;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Linq;

    public enum ChartColorPalette
    {
        None,
    }

    public enum SeriesChartType
    {
        Stock,
    }

    public class Chart : Control
    {
        public Chart()
        {
            Series = new SeriesCollection(this);
            BackColor = Color.White;
            DoubleBuffered = true;
        }

        public SeriesCollection Series { get; }

        public ChartAreaCollection ChartAreas { get; } = new ChartAreaCollection();

        public ChartColorPalette Palette { get; set; }

        public Color[] PaletteCustomColors { get; set; }

        /// <summary>
        /// Aligns the points of all series by their axis labels: each series gets one point per
        /// label in the chart, in the order first seen, at X 1, 2, …; where it has no point of
        /// that label, an empty one (Y 0) stands in.
        /// </summary>
        public void AlignDataPointsByAxisLabel()
        {
            var labels = Series.Where(s => s.Points.Count > 0).Select(s => s.AxisLabel).Distinct().ToList();
            foreach (var series in Series)
            {
                var own = series.Points.ToList();
                series.Points.Clear();
                for (int i = 0; i < labels.Count; i++)
                {
                    series.Points.AddXY(i + 1, labels[i] == series.AxisLabel && own.Count > 0 ? own[0].YValues[0] : 0);
                }
            }
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var points = Series.SelectMany(s => s.Points.Select(p => new { s, p })).ToList();
            if (points.Count == 0)
            {
                return;
            }
            double xMax = points.Max(q => q.p.XValue) + points.Min(q => q.p.XValue);
            double yMax = Math.Max(1, points.Max(q => q.p.YValues[0]));
            int top = Font.Height + 4, bottom = Height - 4;
            foreach (var q in points)
            {
                float x = (float)(Width * q.p.XValue / xMax);
                float y = (float)(bottom - (bottom - top) * q.p.YValues[0] / yMax);
                using (var brush = new SolidBrush(q.s.BorderColor))
                {
                    e.Graphics.FillRectangle(brush, x - q.s.BorderWidth / 2f, y, q.s.BorderWidth, bottom - y);
                }
                var size = e.Graphics.MeasureString(q.s.Label ?? "", Font);
                e.Graphics.DrawString(q.s.Label ?? "", Font, Brushes.Black, x - size.Width / 2, y - Font.Height - 2);
            }
        }
    }

    /// <summary>The chart's series: a series added without a name gets the first free "SeriesN".</summary>
    public class SeriesCollection : IEnumerable<Series>
    {
        readonly List<Series> items = new List<Series>();
        readonly Chart chart;

        internal SeriesCollection(Chart chart)
        {
            this.chart = chart;
        }

        public int Count => items.Count;

        public Series this[int index] => items[index];

        public Series this[string name] =>
            items.FirstOrDefault(s => s.Name == name) ?? throw new ArgumentException("A series named '" + name + "' is not in the chart.");

        public void Add(Series item)
        {
            if (string.IsNullOrEmpty(item.Name))
            {
                int n = 1;
                while (items.Any(s => s.Name == "Series" + n))
                {
                    n++;
                }
                item.Name = "Series" + n;
            }
            else if (items.Any(s => s.Name == item.Name))
            {
                throw new ArgumentException("A series named '" + item.Name + "' is already in the chart.");
            }
            items.Add(item);
            chart.Invalidate();
        }

        public Series Add(string name)
        {
            var series = new Series { Name = name };
            Add(series);
            return series;
        }

        public void Clear()
        {
            items.Clear();
            chart.Invalidate();
        }

        public IEnumerator<Series> GetEnumerator() => items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Series
    {
        public string Name { get; set; }

        public SeriesChartType ChartType { get; set; }

        public Color BorderColor { get; set; }

        public int BorderWidth { get; set; } = 1;

        public string ToolTip { get; set; }

        public string AxisLabel { get; set; }

        public string Label { get; set; }

        public DataPointCollection Points { get; } = new DataPointCollection();
    }

    public class DataPointCollection : List<DataPoint>
    {
        public int AddXY(double xValue, double yValue)
        {
            Add(new DataPoint { XValue = xValue, YValues = new[] { yValue } });
            return Count - 1;
        }
    }

    public class DataPoint
    {
        public double XValue { get; set; }

        public double[] YValues { get; set; }
    }

    public class ChartArea
    {
        public Axis AxisX { get; } = new Axis();
    }

    public class Axis
    {
        public double Interval { get; set; }
    }

    public class ChartAreaCollection : List<ChartArea>
    {
    }
}
