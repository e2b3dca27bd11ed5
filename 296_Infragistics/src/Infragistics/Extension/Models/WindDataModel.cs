using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The average wind speed of 2010 for each direction, every 15 degrees round the compass.
    /// </summary>
    public class WindDataModel
    {
        private static readonly double[] Speeds2010 =
        {
            12, 14, 17, 21, 24, 22, 18, 15, 11, 9, 8, 10, 13, 16, 19, 23, 27, 30, 28, 25, 20, 16, 13, 11
        };

        public WindDataModel()
        {
            WindData2010 = new ObservableCollection<WindDataPoint>();
            for (int i = 0; i < Speeds2010.Length; i++)
            {
                WindData2010.Add(new WindDataPoint { Direction = i * 15, Speed = Speeds2010[i] });
            }
        }

        public ObservableCollection<WindDataPoint> WindData2010 { get; private set; }
    }
}
