/*
 * Wraps the generated car sales records in an observable collection that is filled once, in the
 * constructor.
 */
using System.Collections.ObjectModel;

namespace Infragistics.Extension
{
    public class CarsSalesDataProvider
    {
        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        public CarsSalesDataProvider()
        {
            // The collection holds a copy of GenerateData's sequence.
            Data = new ObservableCollection<Models.CarsSales>(Models.CarsSales.GenerateData());
        }
        #endregion


        #region Public Properties
        public ObservableCollection<Models.CarsSales> Data { get; set; }
        #endregion
    }
}
