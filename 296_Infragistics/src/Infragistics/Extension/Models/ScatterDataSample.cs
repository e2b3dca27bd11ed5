using System;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Makes scatter data.
    /// </summary>
    public static class ScatterDataSample
    {
        private static readonly Random Random = new Random();

        /// <summary>
        /// Fifty people with a random height (m) from heightMin to heightMax and a random body mass
        /// index from bmiMin to bmiMax: X is the weight in kg (index times height squared), Y the
        /// height.
        /// </summary>
        public static ScatterDataList GetBMI(double heightMin, double heightMax, double bmiMin, double bmiMax)
        {
            var result = new ScatterDataList();
            lock (Random)
            {
                for (int i = 0; i < 50; i++)
                {
                    double height = heightMin + Random.NextDouble() * (heightMax - heightMin);
                    double bmi = bmiMin + Random.NextDouble() * (bmiMax - bmiMin);
                    result.Add(new ScatterDataPoint { X = Math.Round(bmi * height * height, 1), Y = Math.Round(height, 2) });
                }
            }
            return result;
        }
    }
}
