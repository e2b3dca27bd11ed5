using System;
using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Makes random stock data: a random walk of prices that stays within PriceVariance of
    /// PriceStart, where each point opens at the previous close, High is at or above both Open and
    /// Close, and Low at or below both.
    /// </summary>
    public static class DataStockSample
    {
        private static readonly Random Random = new Random();

        public static List<DataStockPoint> Generate(DataStockSettings settings)
        {
            var dates = new List<DateTime>();
            for (int i = 0; i < settings.DataPoints; i++)
                dates.Add(settings.DateStart.AddTicks(settings.Interval.Ticks * i));
            return Generate(settings, dates);
        }

        /// <summary>
        /// One point every interval from 1 January of startYear to 31 December of endYear.
        /// </summary>
        public static List<DataStockPoint> Generate(int startYear, int endYear, TimeSpan interval)
        {
            return Generate(new DataStockSettings(startYear, endYear, interval));
        }

        /// <summary>
        /// One point a month, dated the month's last day, from January of startYear to December
        /// of endYear.
        /// </summary>
        public static List<DataStockPoint> Generate(int startYear, int endYear)
        {
            var dates = new List<DateTime>();
            for (var month = new DateTime(startYear, 1, 1); month.Year <= endYear; month = month.AddMonths(1))
                dates.Add(month.AddMonths(1).AddDays(-1));
            return Generate(new DataStockSettings(dates.Count), dates);
        }

        private static List<DataStockPoint> Generate(DataStockSettings settings, List<DateTime> dates)
        {
            var result = new List<DataStockPoint>(dates.Count);
            double variance = Math.Abs(settings.PriceVariance);
            double lowest = Math.Max(0, settings.PriceStart - variance);
            double highest = settings.PriceStart + variance;
            // A step moves the price by up to a tenth of its range, so a walk takes several steps
            // to cross it.
            double step = (highest - lowest) / 10;
            double close = settings.PriceStart;

            lock (Random)
            {
                foreach (var date in dates)
                {
                    double open = close;
                    close = open + (Random.NextDouble() - 0.5) * 2 * step;
                    // The walk turns back at the edges of its range.
                    if (close > highest) close = 2 * highest - close;
                    if (close < lowest) close = 2 * lowest - close;
                    close = Math.Min(highest, Math.Max(lowest, close));

                    double high = Math.Max(open, close) + Random.NextDouble() * step / 2;
                    double low = Math.Max(0, Math.Min(open, close) - Random.NextDouble() * step / 2);
                    double volume = Math.Max(0, settings.VolumeStart + (Random.NextDouble() - 0.5) * 2 * settings.VolumeVariance);

                    result.Add(new DataStockPoint
                    {
                        Date = date,
                        Open = open,
                        High = high,
                        Low = low,
                        Close = close,
                        Volume = Math.Round(volume)
                    });
                }
            }
            return result;
        }
    }
}
