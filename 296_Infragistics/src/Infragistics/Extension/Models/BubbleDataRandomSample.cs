/*
 * Fills itself with Settings.DataPoints random bubbles when constructed, and refills whenever any
 * Settings property is set, so anything bound to the collection sees a new range at once.
 */
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Random bubbles within the ranges of Settings. A change to Settings draws them anew.
    /// </summary>
    public class BubbleDataRandomSample : ObservableCollection<BubbleDataPoint>
    {
        private static readonly Random Random = new Random();

        public BubbleDataRandomSample()
        {
            Settings = new BubbleDataSettings();
            // The handler is hooked up before the first Generate, so every later setter call
            // rebuilds the whole list, even when several are made in a row.
            Settings.Changed += (sender, e) => Generate();
            Generate();
        }

        public BubbleDataSettings Settings { get; private set; }

        private void Generate()
        {
            Clear();
            var s = Settings;
            // The shared static Random is not thread-safe, so all draws from it are locked.
            lock (Random)
            {
                for (int i = 0; i < s.DataPoints; i++)
                {
                    Add(new BubbleDataPoint
                    {
                        X = Math.Round(s.XMin + Random.NextDouble() * (s.XMax - s.XMin), 2),
                        Y = Math.Round(s.YMin + Random.NextDouble() * (s.YMax - s.YMin), 2),
                        Radius = Math.Round(s.RadiusMin + Random.NextDouble() * (s.RadiusMax - s.RadiusMin), 2),
                        Label = (i + 1).ToString()
                    });
                }
            }
        }
    }
}
