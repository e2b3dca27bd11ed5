using System;
using System.ComponentModel;

namespace Infragistics.Samples
{
	/// <summary>
	/// This type represents a single row of the flat data used in this sample.
	/// </summary>
	public class SportsData
	{
        [Category("Location")]
		public string Nation { get; set; }
        [Category("Location")]
        public string City { get; set; }
        [Category("Sport")]
		public string Sport { get; set; }
        /// <summary>
        /// Backs the [Measures].[Budget] measure. The form stores only whole numbers from 10 to
        /// 9999 here.
        /// </summary>
        [Category("Metrics")]
		public double Budget { get; set; }
        [Category("Metrics")]
		public int Players { get; set; }
        [Category("Calendar")]
		public DateTime Date { get; set; }
    }

    public class CityData
    {
        public string City { get; set; }
        public string Nation { get; set; }
    }
}
