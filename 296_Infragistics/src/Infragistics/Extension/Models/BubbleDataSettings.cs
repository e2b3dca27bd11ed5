/*
 * Holds the count and the ranges that BubbleDataRandomSample.Generate reads. Each setter raises
 * Changed even when the value is the same, so setting three properties regenerates three times.
 * Nothing checks the values: a count of zero or less yields no bubbles, and a Min above its Max
 * simply reverses the range.
 */
using System;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// How many bubbles a BubbleDataRandomSample holds and the ranges X, Y and Radius are drawn
    /// from. Every change raises Changed.
    /// </summary>
    public class BubbleDataSettings
    {
        private int _dataPoints = 20;
        private double _xMin = 1, _xMax = 100, _yMin = 1, _yMax = 100, _radiusMin = 5, _radiusMax = 50;

        public event EventHandler Changed;

        public int DataPoints { get { return _dataPoints; } set { _dataPoints = value; OnChanged(); } }
        public double XMin { get { return _xMin; } set { _xMin = value; OnChanged(); } }
        public double XMax { get { return _xMax; } set { _xMax = value; OnChanged(); } }
        public double YMin { get { return _yMin; } set { _yMin = value; OnChanged(); } }
        public double YMax { get { return _yMax; } set { _yMax = value; OnChanged(); } }
        public double RadiusMin { get { return _radiusMin; } set { _radiusMin = value; OnChanged(); } }
        public double RadiusMax { get { return _radiusMax; } set { _radiusMax = value; OnChanged(); } }

        private void OnChanged()
        {
            // Copying the handler first means a subscriber leaving between the null check and the
            // call cannot cause a null call.
            var handler = Changed;
            if (handler != null) handler(this, EventArgs.Empty);
        }
    }
}
