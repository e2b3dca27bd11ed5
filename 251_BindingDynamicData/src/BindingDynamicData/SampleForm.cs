namespace BindingDynamicData
{
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;
    using System.Drawing;
    using System.Linq;
    using System.Windows.Forms;
    using Infragistics.Win.DataVisualization;
    using System.Globalization;
    using Infragistics.Extension;
    using Infragistics.Extension.Models;
    using Infragistics.Extension.Services;


    /// <summary>
    ///Represents the main page for this sample.
    /// </summary>
    public partial class SampleForm : Form
    {
        #region Chart variables

        /// <summary>
        /// Service providing stock data.
        /// </summary>
        protected DataStockService StockService;

        /// <summary>
        /// Chart displaying stock prices.
        /// </summary>
        protected UltraDataChart PriceChart;

        /// <summary>
        /// Chart displaying stock volume.
        /// </summary>
        protected UltraDataChart VolumeChart;

        #endregion //Chart variables

        /// <summary>
        ///Default constructor.
        /// </summary>
        public SampleForm()
        {
            InitializeComponent();
            this.Load += new EventHandler(SampleForm_Load);
            this.btnBind.Click += new EventHandler(btnBind_Click);
            this.btnReset.Click += new EventHandler(btnReset_Click);
            this.utbDataPoints.ValueChanged += new EventHandler(utbDataPoints_ValueChanged);
            this.utbPriceChartStart.ValueChanged += new EventHandler(utbPriceChartStart_ValueChanged);
            this.utbPriceChartRange.ValueChanged += new EventHandler(utbPriceChartRange_ValueChanged);
            this.utbVolumeChartStart.ValueChanged += new EventHandler(utbVolumeChartStart_ValueChanged);
            this.utbVolumeChartRange.ValueChanged += new EventHandler(utbVolumeChartRange_ValueChanged);
        }

        private void SampleForm_Load(object sender, EventArgs e)
        {
            // The slider ranges must be set before the slider value is assigned from the data
            // count below.
            InitializeForm();

            // Charts are created only here, in Load. The button handlers and the service event
            // assume PriceChart and VolumeChart already exist.
            StockService = new DataStockService();
            StockService.DataStockReceived += new DataStockService.DataStockReceivedEventHandler(StockService_DataStockReceived);

            DataStockList data = StockService.DataPoints;
            // This also raises ValueChanged, which writes the data-point label.
            utbDataPoints.Value = data.Count;

            PriceChart = CreatePriceChart(data);
            VolumeChart = CreateVolumeChart(data);

            TableLayoutPanel layout = new TableLayoutPanel
            {
                Dock = DockStyle.Fill,
                AutoSizeMode = AutoSizeMode.GrowOnly,
                GrowStyle = TableLayoutPanelGrowStyle.AddRows
            };
            // With GrowStyle AddRows, the table adds rows as needed to hold the price chart above
            // the volume chart.
            layout.Controls.Add(PriceChart, 0, 1);
            layout.Controls.Add(VolumeChart, 0, 2);

            PanelCenter.ClientArea.Controls.Add(layout);
        }

        private void btnBind_Click(object sender, EventArgs e)
        {
            // The slider values are integers. The start values are widened to double to match
            // DynamicDataSettings.
            int dataPoints = utbDataPoints.Value;
            int priceRange = utbPriceChartRange.Value;
            int volumeRange = utbVolumeChartRange.Value;
            double priceStart = utbPriceChartStart.Value;
            double volumeStart = utbVolumeChartStart.Value;

            DynamicDataCollection data = new DynamicDataCollection
            {
                DataSettings = new DynamicDataSettings
                {
                    DataPoints = dataPoints,
                    PriceStart = priceStart,
                    PriceRange = priceRange,
                    VolumeStart = volumeStart,
                    VolumeRange = volumeRange
                }
            };
            // The object initializer runs after the constructor has built 100 default points. This
            // call discards those points and regenerates them with the slider settings.
            data.Generate();

            UpdatePriceChart(data);
            UpdateVolumeChart(data);
        }

        private void btnReset_Click(object sender, EventArgs e)
        {
            // Both charts allow zoom on both axes, so both axes of each chart are reset.
            PriceChart.ResetZoom();
            VolumeChart.ResetZoom();
        }

        private void utbDataPoints_ValueChanged(object sender, EventArgs e)
        {
            lblDataPoints.Text = string.Format("{0} {1}", Properties.Resources.DataPoints, utbDataPoints.Value);
        }

        private void utbPriceChartStart_ValueChanged(object sender, EventArgs e)
        {
            lblPriceChartStart.Text = string.Format("{0} {1}", Properties.Resources.StartValue, utbPriceChartStart.Value);
        }

        private void utbPriceChartRange_ValueChanged(object sender, EventArgs e)
        {
            lblPriceChartRange.Text = string.Format("{0} {1}", Properties.Resources.RangeValue, utbPriceChartRange.Value);
        }

        private void utbVolumeChartStart_ValueChanged(object sender, EventArgs e)
        {
            lblVolumeChartStart.Text = string.Format("{0} {1}", Properties.Resources.StartValue, utbVolumeChartStart.Value);
        }

        private void utbVolumeChartRange_ValueChanged(object sender, EventArgs e)
        {
            lblVolumeChartRange.Text = string.Format("{0} {1}", Properties.Resources.RangeValue, utbVolumeChartRange.Value);
        }

        private void StockService_DataStockReceived(object sender, DataStockReceivedEventArgs e)
        {
            // Copying into a new list means the charts do not hold the service's own list.
            DataStockList data = new DataStockList();
            data.AddRange(StockService.DataPoints);

            UpdatePriceChart(data);
            UpdateVolumeChart(data);
        }

        /// <summary>
        /// Shared by both y axes. The "," placed before the decimal point scales the value by 1000
        /// per comma. For example, 2500 becomes "2.5 K", 1234567 becomes "1.2 M", and 3.4e9 becomes
        /// "3.4 B". Values of 1e12 or more fall through to plain ToString. Separators follow the
        /// current culture.
        /// </summary>
        private string OnAxisYFormatLabel(AxisLabelInfo info)
        {
            double value = info.Value;
            if (value < 1000)
                return string.Format("{0:0.#}", value);
            if (value < 1000000)
                return string.Format("{0:#,0,.#} K", value);
            if (value < 1000000000)
                return string.Format("{0:#,0,,.#} M", value);
            if (value < 1000000000000)
                return string.Format("{0:#,0,,,.#} B", value);

            return value.ToString();
        }

        /// <summary>
        /// Initializes the form's controls.
        /// </summary>
        public void InitializeForm()
        {
            ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight, null);

            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.SampleTitle;

            gbxPriceChart.Font = new Font(FontFamily.GenericSansSerif, 10f);
            gbxVolumeChart.Font = new Font(FontFamily.GenericSansSerif, 10f);
            btnBind.Font = new Font(FontFamily.GenericSansSerif, 10f);
            btnReset.Font = new Font(FontFamily.GenericSansSerif, 10f);

            // These bounds limit what btnBind_Click passes to the generator. The price and volume
            // ranges are at least 10, so each Random.Next call below has min less than max.
            utbDataPoints.MinValue = 10;
            utbDataPoints.MaxValue = 1000;
            utbPriceChartStart.MinValue = 1000;
            utbPriceChartStart.MaxValue = 4000;
            utbPriceChartRange.MinValue = 10;
            utbPriceChartRange.MaxValue = 100;
            utbVolumeChartStart.MinValue = 2000;
            utbVolumeChartStart.MaxValue = 9000;
            utbVolumeChartRange.MinValue = 10;
            utbVolumeChartRange.MaxValue = 100;
        }

        /// <summary>
        /// Creates the chart displaying stock prices.
        /// </summary>
        /// <param name="data">Stock data</param>
        /// <returns>Price chart</returns>
        public UltraDataChart CreatePriceChart(DataStockList data)
        {
            UltraDataChart chart = new UltraDataChart
            {
                Width = 400,
                Height = 200,
                Dock = DockStyle.Fill,
                BackColor = Color.White
            };
            chart.PlotAreaBackground = new SolidColorBrush { Color = Color.White };
            chart.Title = data.CompanyName;
            chart.Subtitle = Properties.Resources.StockPrice;
            chart.VerticalZoomable = true;
            chart.HorizontalZoomable = true;

            CategoryXAxis xAxis = new CategoryXAxis
            {
                Label = "Date",
                DataSource = data,
                LabelLocation = AxisLabelsLocation.OutsideBottom,
                UseClusteringMode = true
            };

            NumericYAxis yAxis = new NumericYAxis
            {
                LabelExtent = 50,
                LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
            };
            yAxis.FormatLabel += OnAxisYFormatLabel;

            FinancialPriceSeries series = new FinancialPriceSeries
            {
                DataSource = data,
                OpenMemberPath = "Open",
                CloseMemberPath = "Close",
                HighMemberPath = "High",
                LowMemberPath = "Low",
                VolumeMemberPath = "Volume",
                XAxis = xAxis,
                YAxis = yAxis,
                IsTransitionInEnabled = false
            };

            // The x axis must stay at index 0, because UpdatePriceChart reads it as Axes[0].
            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);
            chart.Series.Add(series);
            return chart;
        }

        /// <summary>
        /// Creates the chart displaying stock volume.
        /// </summary>
        /// <param name="data">Stock data</param>
        /// <returns>Volume chart</returns>
        public UltraDataChart CreateVolumeChart(DataStockList data)
        {
            UltraDataChart chart = new UltraDataChart { BackColor = Color.White };
            chart.PlotAreaBackground = new SolidColorBrush { Color = Color.White };
            chart.Dock = DockStyle.Fill;
            chart.Width = 400;
            chart.Height = 200;
            chart.Padding = new System.Windows.Forms.Padding(0, 0, 20, 0);
            chart.Subtitle = Properties.Resources.StockVolume;
            chart.VerticalZoomable = true;
            chart.HorizontalZoomable = true;

            CategoryXAxis xAxis = new CategoryXAxis
            {
                Label = "Date",
                DataSource = data,
                LabelLocation = AxisLabelsLocation.OutsideBottom
            };

            NumericYAxis yAxis = new NumericYAxis
            {
                LabelExtent = 50,
                LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
            };
            yAxis.FormatLabel += OnAxisYFormatLabel;

            ColumnSeries series = new ColumnSeries
            {
                DataSource = data,
                ValueMemberPath = "Volume",
                XAxis = xAxis,
                YAxis = yAxis,
                IsHighlightingEnabled = true,
                IsTransitionInEnabled = false
            };

            // The x axis must stay at index 0, because UpdateVolumeChart reads it as Axes[0].
            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);
            chart.Series.Add(series);
            return chart;
        }

        private void UpdatePriceChart(IEnumerable data)
        {
            // The sequence is copied into one array that both the series and the axis share. This
            // keeps the axis categories and the plotted items in step, and later changes to the
            // source collection are not seen by the chart.
            object[] items = data as object[] ?? data.Cast<object>().ToArray();

            // Only the first series is rebound; any series added later keeps its old data.
            Series series = PriceChart.Series.FirstOrDefault();
            if (series != null)
            {
                series.DataSource = items;
                series.RenderSeries(false);
            }

            // This relies on CreatePriceChart adding the x axis first. If the axis order changes,
            // the cast yields null and the axis is not rebound.
            CategoryXAxis xAxis = PriceChart.Axes[0] as CategoryXAxis;
            if (xAxis != null)
            {
                xAxis.DataSource = items;
                xAxis.RenderAxis();
            }
        }

        private void UpdateVolumeChart(IEnumerable data)
        {
            object[] items = data as object[] ?? data.Cast<object>().ToArray();

            Series series = VolumeChart.Series.FirstOrDefault();
            if (series != null)
            {
                series.DataSource = items;
                series.RenderSeries(false);
            }

            // This relies on CreateVolumeChart adding the x axis before the y axis.
            CategoryXAxis xAxis = VolumeChart.Axes[0] as CategoryXAxis;
            if (xAxis != null)
            {
                xAxis.DataSource = items;
                xAxis.RenderAxis();
            }
        }

        /// <summary>
        /// Colelction of items representing dynamic data
        /// </summary>
        public class DynamicDataCollection : ObservableCollection<DynamicDataPoint>
        {
            /// <summary>
            ///Default constructor.
            /// </summary>
            public DynamicDataCollection()
            {
                // The constructor already generates 100 points. A caller that sets DataSettings
                // afterwards must call Generate again to apply its settings.
                this.DataSettings = new DynamicDataSettings() { DataPoints = 100 };
                Generate();
            }

            /// <summary>
            /// Gets or sets settings configurating data generation
            /// </summary>
            public DynamicDataSettings DataSettings { get; set; }

            /// <summary>
            ///Generates the data.
            /// </summary>
            public void Generate()
            {
                // Clearing first makes the collection hold only the new run. Adding items one at a
                // time raises a change notification for each item.
                this.Clear();
                // The generator is static and shared, so these settings stay in force for every
                // later call until another collection assigns its own.
                DynamicDataGenerator.DataSettings = DataSettings;
                DynamicDataGenerator.Generate();

                foreach (DynamicDataPoint item in DynamicDataGenerator.Data)
                {
                    this.Add(item);
                }
            }
        }

        /// <summary>
        /// Data generator service class
        /// </summary>
        public static class DynamicDataGenerator
        {
            /// <summary>
            /// Runs before the first use of any member, so DataSettings and Data are never null
            /// when Generate or GenerateDataPoint reads them.
            /// </summary>
            static DynamicDataGenerator()
            {
                DataSettings = new DynamicDataSettings();
                Data = GenerateData();
            }

            /// <summary>
            /// Gets or sets settings configurating data generation
            /// </summary>
            public static DynamicDataSettings DataSettings { get; set; }

            /// <summary>
            /// Gets or sets data points collection
            /// </summary>
            public static List<DynamicDataPoint> Data { get; set; }

            /// <summary>
            /// Generates stock date
            /// </summary>
            /// <param name="lastDate">Last date</param>
            /// <returns>Stock date</returns>
            public static DateTime GenerateStockDate(DateTime lastDate)
            {
                return lastDate.Add(DataSettings.DateInterval);
            }

            /// <summary>
            /// Generates stock volume
            /// </summary>
            /// <param name="preVolume">Previous volume</param>
            /// <returns>Stock volume</returns>
            public static double GenerateStockVolume(double preVolume)
            {
                double accumulator = 0.0;
                // The cast truncates any fraction, so a previous volume of 1999.8 is treated as
                // 1999.
                int min = ((int)preVolume - DataSettings.VolumeRange);
                int max = ((int)preVolume + DataSettings.VolumeRange);

                for (int i = 0; i < DataSettings.VolumeSample; i++)
                {
                    // Random.Next excludes its upper bound, so each draw lies in [preVolume -
                    // VolumeRange, preVolume + VolumeRange - 1]. Averaging VolumeSample draws
                    // keeps the new volume near the previous one. For example, with preVolume 2000
                    // and range 100, each draw is between 1900 and 2099, and the result is their
                    // mean.
                    accumulator += Rnd.Next(min, max);
                }

                // If VolumeSample is 0, the loop never runs and 0.0 / 0 yields NaN. Math.Abs keeps
                // the volume non-negative when the previous volume is smaller than the range.
                return Math.Abs(accumulator / DataSettings.VolumeSample);
            }

            /// <summary>
            /// Generates stock open price
            /// </summary>
            /// <param name="preClose">Previous close</param>
            /// <returns>Stock open price</returns>
            public static double GenerateStockOpen(double preClose)
            {
                return preClose;
            }

            /// <summary>
            /// Generates stock high price
            /// </summary>
            /// <param name="open">Open</param>
            /// <returns>Stock high price</returns>
            public static double GenerateStockHigh(double open)
            {
                double accumulator = 0.0;
                int min = (int)open;
                int max = (int)open + DataSettings.PriceRange;

                for (int i = 0; i < DataSettings.PriceSample; i++)
                {
                    // Draws lie in [open, open + PriceRange - 1], so the averaged high is never
                    // below the truncated open. With open 1000 and range 20, the high falls
                    // between 1000 and 1019.
                    accumulator += Rnd.Next(min, max);
                }

                return Math.Abs(accumulator / DataSettings.PriceSample);
            }

            /// <summary>
            /// Generates stock low price
            /// </summary>
            /// <param name="open">Open</param>
            /// <returns>Stock low price</returns>
            public static double GenerateStockLow(double open)
            {
                double accumulator = 0.0;
                int min = (int)open - DataSettings.PriceRange;
                int max = (int)open;

                for (int i = 0; i < DataSettings.PriceSample; i++)
                {
                    // Draws lie in [open - PriceRange, open - 1], so the averaged low stays below
                    // the truncated open. With open 1000 and range 20, the low falls between 980
                    // and 999.
                    accumulator += Rnd.Next(min, max);
                }

                return Math.Abs(accumulator / DataSettings.PriceSample);
            }

            /// <summary>
            /// Generates stock close price
            /// </summary>
            /// <param name="low">Low</param>
            /// <param name="high">High</param>
            /// <returns>Stock close price</returns>
            public static double GenerateStockClose(double low, double high)
            {
                int min = (int)Math.Floor(Math.Min(low, high));
                int max = (int)Math.Ceiling(Math.Max(low, high));
                // The close is a whole number between the floored low and one less than the
                // ceiling of the high. When both bounds are equal, Random.Next returns that bound.
                // If min were greater than max, it would throw ArgumentOutOfRangeException.
                return Math.Abs(Rnd.Next(min, max));
            }

            /// <summary>
            /// Generates collection of items representing financial data
            /// </summary>
            public static void Generate()
            {
                Data = GenerateData();
            }

            /// <summary>
            /// Genartes a new stock data point from the previous one
            /// </summary>
            /// <param name="lastDataPoint">Previous stock data point</param>
            /// <returns>Stock data point</returns>
            public static DynamicDataPoint GenerateDataPoint(DynamicDataPoint lastDataPoint)
            {
                // Each open equals the previous close, so consecutive candles join without gaps
                // and prices drift as a random walk.
                double open = GenerateStockOpen(lastDataPoint.Close);
                double high = GenerateStockHigh(open);
                double low = GenerateStockLow(open);
                double close = GenerateStockClose(low, high);
                double volume = GenerateStockVolume(lastDataPoint.Volume);
                DateTime date = lastDataPoint.Date.Add(DataSettings.DateInterval);

                return new DynamicDataPoint()
                {
                    Date = date,
                    Open = open,
                    Close = close,
                    High = high,
                    Low = low,
                    Volume = volume
                };
            }

            /// <summary>
            /// Genartes a new stock data point which is last in the list
            /// </summary>
            /// <returns>Stock data point</returns>
            public static DynamicDataPoint GenerateDataPoint()
            {
                // On an empty Data list this index is -1 and the list indexer throws.
                DynamicDataPoint lastDataPoint = DynamicDataGenerator.Data[DynamicDataGenerator.Data.Count - 1];
                DynamicDataPoint newDataPoint = GenerateDataPoint(lastDataPoint);
                newDataPoint.Item = DynamicDataGenerator.Data.Count;
                return newDataPoint;
            }

            /// <summary>
            /// Generates collection of items representing financial data
            /// </summary>
            /// <returns>Data list</returns>
            public static List<DynamicDataPoint> GenerateData()
            {
                List<DynamicDataPoint> data = new List<DynamicDataPoint>();
                // This seed point is never added to the list; only its close, volume and date feed
                // the first generated point. So the first date is DateStart plus one DateInterval
                // (2010-01-11 with the defaults).
                DynamicDataPoint lastDataPoint = new DynamicDataPoint() { Close = DataSettings.PriceStart, Volume = DataSettings.VolumeStart, Date = DataSettings.DateStart };

                for (int i = 0; i < DataSettings.DataPoints; i++)
                {
                    lastDataPoint = DynamicDataGenerator.GenerateDataPoint(lastDataPoint);
                    // Item is overwritten after generation, so points are numbered 0 to DataPoints
                    // - 1.
                    lastDataPoint.Item = i;
                    data.Add(lastDataPoint);
                }

                return data;
            }

            /// <summary>
            /// Appends a new stock data point to the last one
            /// </summary>
            public static void AppendDataPoint()
            {
                if (DynamicDataGenerator.Data == null)
                    DynamicDataGenerator.Data = new List<DynamicDataPoint>();

                DynamicDataGenerator.Data.Add(DynamicDataGenerator.GenerateDataPoint());
            }

            /// <summary>
            /// Gets or sets random generator
            /// </summary>
            public static Random Rnd = new Random();
        }

        /// <summary>
        /// Dynamic data settings service class
        /// </summary>
        public class DynamicDataSettings
        {
            public DynamicDataSettings()
            {
                this.DataPoints = 100;
                this.VolumeStart = 2000;
                this.VolumeRange = 100;
                // The sample counts are divisors in the generators, so they must be at least 1 for
                // the results to be numbers.
                this.VolumeSample = 5;
                this.PriceStart = 1000;
                this.PriceRange = 20;
                this.PriceSample = 5;
                // With these defaults, 100 points spaced 10 days apart span about 1000 days.
                this.DateInterval = TimeSpan.FromDays(10);
                this.DateStart = new DateTime(2010, 1, 1);
            }

            /// <summary>
            /// Gets or sets number of data points to generate
            /// </summary>
            public int DataPoints { get; set; }

            /// <summary>
            /// Gets or sets numeric range for volume generator
            /// </summary>
            public int VolumeRange { get; set; }

            /// <summary>
            /// Gets or sets samples for volume generator to improve randomization
            /// </summary>
            public int VolumeSample { get; set; }

            /// <summary>
            /// Gets or sets numeric range for price generator (high/low)
            /// </summary>
            public int PriceRange { get; set; }

            /// <summary>
            /// Gets or sets samples for price generator (high/low) to improve randomization
            /// </summary>
            public int PriceSample { get; set; }

            /// <summary>
            /// Gets or sets initial price
            /// </summary>
            public double PriceStart { get; set; }

            /// <summary>
            /// Gets or sets initial volume
            /// </summary>
            public double VolumeStart { get; set; }

            /// <summary>
            /// Gets or sets date interval between to stok data points
            /// </summary>
            public TimeSpan DateInterval { get; set; }

            /// <summary>
            /// Gets or sets start date for data generation.
            /// </summary>
            public DateTime DateStart { get; set; }
        }

        /// <summary>
        /// Data point item for dynamic data
        /// </summary>
        public class DynamicDataPoint
        {
            /// <summary>
            /// Empty constructor.
            /// </summary>
            public DynamicDataPoint()
            {
            }

            /// <summary>
            /// Constructor initializing entire data.
            /// </summary>
            /// <param name="date">Date.</param>
            /// <param name="open">Open.</param>
            /// <param name="high">High.</param>
            /// <param name="low">Low.</param>
            /// <param name="close">Close.</param>
            /// <param name="volume">Volume.</param>
            public DynamicDataPoint(string date, double open, double high, double low, double close, double volume)
            {
                // The invariant culture makes the same date string parse identically on any
                // machine locale. A malformed string throws FormatException.
                Date = DateTime.Parse(date, CultureInfo.InvariantCulture);
                Open = open;
                High = high;
                Low = low;
                Close = close;
                Volume = volume;
            }

            /// <summary>
            /// Gets or sets time item.
            /// </summary>
            public int Item { get; set; }

            /// <summary>
            /// Gets or sets index.
            /// </summary>
            public double Index { get; set; }

            /// <summary>
            /// Gets or sets opening value.
            /// </summary>
            public double Open { get; set; }
            
            /// <summary>
            /// Gets or sets highest value.
            /// </summary>
            public double High { get; set; }
        
            /// <summary>
            /// Gets or sets lowest value.
            /// </summary>
            public double Low { get; set; }

            /// <summary>
            /// Gets or sets closing value.
            /// </summary>
            public double Close { get; set; }
 
            /// <summary>
            /// Gets or sets volume value.
            /// </summary>
            public double Volume { get; set; }
        
            /// <summary>
            /// Gets or sets date.
            /// </summary>
            public DateTime Date { get; set; }                                  
        }
    }
}
