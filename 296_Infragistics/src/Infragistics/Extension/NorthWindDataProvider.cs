/*
 * Builds a DataSet from an embedded XML resource string, creating a new, independent DataSet on
 * every call to Data.
 */
using System.Data;
using System.IO;
using System.Xml.Linq;

namespace Infragistics.Extension
{
    public class NorthWindDataProvider : DataProvider
    {
        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        public NorthWindDataProvider() { }
        #endregion


        #region Public Properties
        public DataSet Data()
        {
            // instantiate the dataset
            DataSet dataSet = new DataSet();
            // Parsing with XElement first makes malformed XML throw here. The text is then written
            // back out and read by DataSet, which infers its tables from the elements.
            XElement xdoc = XElement.Parse(Properties.Resources.NorthWindData);

            // convert XML string into the dataset
            dataSet.ReadXml(new StringReader(xdoc.ToString())); 

            return dataSet;
        }
        #endregion
    }
}
