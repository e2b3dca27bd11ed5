namespace Infragistics.Models
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// The surface z = cos(x) + cos(y) sampled on a square grid (x and y from -5 to 5 in steps of
    /// 0.25), as a list of points whose X, Y and Z the chart series read by member path. Z lies
    /// between -2 and 2.
    /// </summary>
    public class CosXPlusCosY : List<CosXPlusCosY.Point3D>
    {
        public CosXPlusCosY()
        {
            for (int i = -20; i <= 20; i++)
            {
                for (int j = -20; j <= 20; j++)
                {
                    double x = i * 0.25;
                    double y = j * 0.25;
                    this.Add(new Point3D { X = x, Y = y, Z = Math.Cos(x) + Math.Cos(y) });
                }
            }
        }

        /// <summary>One sampled point of the surface.</summary>
        public class Point3D
        {
            public double X { get; set; }
            public double Y { get; set; }
            public double Z { get; set; }
        }
    }
}
