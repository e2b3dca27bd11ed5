using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The cars of CarsSales.GenerateCars as a list to bind to.
    /// </summary>
    public class CarsDataSample : List<Car>
    {
        public CarsDataSample()
            : base(CarsSales.GenerateCars())
        {
        }
    }
}
