using System;
using System.Windows.Forms;
using Infragistics.Extension.Models;

namespace Infragistics.Extension.Services
{
    /// <summary>
    /// A live stock feed: DataPoints starts with a year of daily points; once started, every
    /// UpdateInterval one new point (the next day, opening at the last close) is appended, the
    /// oldest is dropped so the count stays the same, and DataStockReceived is raised. The timer
    /// ticks on the UI thread, so handlers may update controls directly.
    /// </summary>
    public class DataStockService
    {
        public delegate void DataStockReceivedEventHandler(object sender, DataStockReceivedEventArgs e);

        public const int DefaultDataPoints = 365;
        public const string DefaultCompanyName = "Sample Stock Company";

        private readonly Timer timer = new Timer();
        private readonly DataStockList dataPoints = new DataStockList();
        private readonly DataStockSettings settings;

        public DataStockService()
            : this(DefaultDataPoints)
        {
        }

        public DataStockService(int dataPoints)
        {
            settings = new DataStockSettings(dataPoints);
            this.dataPoints.CompanyName = DefaultCompanyName;
            this.dataPoints.AddRange(DataStockSample.Generate(settings));
            UpdateInterval = TimeSpan.FromMilliseconds(100);
            timer.Tick += (sender, e) => Update();
        }

        public event DataStockReceivedEventHandler DataStockReceived;

        /// <summary>The current points, oldest first.</summary>
        public DataStockList DataPoints
        {
            get { return dataPoints; }
        }

        /// <summary>How often a new point arrives while the service runs (at least 1 ms).</summary>
        public TimeSpan UpdateInterval
        {
            get { return TimeSpan.FromMilliseconds(timer.Interval); }
            set { timer.Interval = Math.Max(1, (int)value.TotalMilliseconds); }
        }

        public bool IsEnabled
        {
            get { return timer.Enabled; }
        }

        public void Start()
        {
            timer.Start();
        }

        public void Stop()
        {
            timer.Stop();
        }

        /// <summary>Receives the next point: appends it, drops the oldest and raises DataStockReceived.</summary>
        public DataStockPoint Update()
        {
            DataStockPoint last = dataPoints.Count > 0 ? dataPoints[dataPoints.Count - 1] : null;
            var next = new DataStockSettings(1)
            {
                PriceStart = last != null ? last.Close : settings.PriceStart,
                PriceVariance = settings.PriceVariance / 10,
                VolumeStart = settings.VolumeStart,
                VolumeVariance = settings.VolumeVariance
            };
            DataStockPoint point = DataStockSample.Generate(next)[0];
            point.Date = last != null ? last.Date.Add(settings.Interval) : DateTime.Today;
            dataPoints.Add(point);
            if (dataPoints.Count > settings.DataPoints)
                dataPoints.RemoveAt(0);

            var handler = DataStockReceived;
            if (handler != null)
                handler(this, new DataStockReceivedEventArgs(point));
            return point;
        }
    }
}
