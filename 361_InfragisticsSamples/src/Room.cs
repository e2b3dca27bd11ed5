/*
 * Pairs a text label with a shape given as lists of points.
 */
using System.Collections.Generic;
namespace Infragistics.Samples
{
    public class Room
    {
        public string Label { get; set; }
        public List<List<Infragistics.Win.DataVisualization.Point>> Points { get; set; }
    }
}
