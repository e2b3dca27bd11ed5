/*
 * Rebuilds its points from the settings whenever a settings object is assigned, starting from the
 * defaults at construction. Editing a property of the assigned settings object later does not
 * rebuild; only assigning Settings does.
 */
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The points that its Settings describe. Setting Settings makes the points anew.
    /// </summary>
    public class PolarDataModel : ObservableCollection<PolarDataPoint>
    {
        private PolarDataSettings _settings;

        public PolarDataModel()
        {
            Settings = new PolarDataSettings();
        }

        public PolarDataSettings Settings
        {
            get { return _settings; }
            set
            {
                _settings = value;
                Generate();
            }
        }

        private void Generate()
        {
            Clear();
            var s = _settings;
            // With the defaults, 36 points get angles 0, 10, ... 350 and radius 50 each, since
            // RadiusInterval is 0.
            for (int i = 0; i < s.DataPoints; i++)
            {
                Add(new PolarDataPoint
                {
                    Angle = Within(s.AngleStart + i * s.AngleInterval, s.AngleMin, s.AngleMax),
                    Radius = Within(s.RadiusStart + i * s.RadiusInterval, s.RadiusMin, s.RadiusMax)
                });
            }
        }

        private static double Within(double value, double min, double max)
        {
            // Values past either end take the bound, e.g. angle 370 with max 360 becomes 360.
            return Math.Max(min, Math.Min(max, value));
        }
    }
}
