using System;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// What DataStockSample.Generate makes: how many points, from which date, how far apart, and
    /// the price and volume the random walk starts from and may wander by.
    /// </summary>
    public class DataStockSettings
    {
        /// <summary>
        /// dataPoints daily points that end today.
        /// </summary>
        public DataStockSettings(int dataPoints)
        {
            DataPoints = Math.Max(0, dataPoints);
            Interval = TimeSpan.FromDays(1);
            DateStart = DateTime.Today.AddDays(1 - DataPoints);
        }

        /// <summary>
        /// Points from 1 January of startYear, one every interval, up to 31 December of endYear.
        /// </summary>
        public DataStockSettings(int startYear, int endYear, TimeSpan interval)
        {
            if (interval <= TimeSpan.Zero)
                throw new ArgumentOutOfRangeException("interval");

            DateStart = new DateTime(startYear, 1, 1);
            Interval = interval;
            var dateEnd = new DateTime(endYear, 12, 31);
            DataPoints = dateEnd < DateStart ? 0 : (int)((dateEnd - DateStart).Ticks / interval.Ticks) + 1;
        }

        public int DataPoints { get; private set; }
        public DateTime DateStart { get; private set; }
        public TimeSpan Interval { get; private set; }

        /// <summary>The first point's open price.</summary>
        public double PriceStart { get; set; } = 500;

        /// <summary>How far the price may wander from PriceStart, up or down.</summary>
        public double PriceVariance { get; set; } = 100;

        /// <summary>The volume the points vary around.</summary>
        public double VolumeStart { get; set; } = 10000;

        /// <summary>How far a point's volume may lie from VolumeStart, up or down.</summary>
        public double VolumeVariance { get; set; } = 5000;
    }
}
