using System.Data;
using System.Xml.Linq;

namespace Infragistics.Extension
{
    /// <summary>
    /// Finds the sample data files under the Data folder and loads them.
    /// </summary>
    public interface IDataProvider
    {
        string GetDataPath(bool cultureSpecific = false);
        string GetXmlFilePath(string fileName, bool cultureSpecific = true);
        string GetCsvFilePath(string fileName, bool cultureSpecific = true);
        DataSet LoadXmlDataSet(string fileName);
        XDocument LoadXmlDocument(string fileName);
        CsvData GetCsvFileData(string fileName);
    }
}
