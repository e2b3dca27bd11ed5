/*
 * Resolves data files under a Data folder beneath the working directory, picking a jp or en
 * subfolder by the current UI culture, and loads XML and CSV content from them. Each typed folder
 * getter builds its path through GetDataPath, and its fileName overload passes that getter to
 * Validate, which falls back to the en folder and throws if the file is still missing. CSV text
 * becomes lists of comma-split fields, then a DataTable or a CsvData, or is loaded on a
 * BackgroundWorker whose result is raised through GetCsvFileDataCompleted. CSV read failures are
 * recorded in the shared GetCsvFileDataEventArgs field instead of thrown.
 */
using System;
using System.IO;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Reflection;
using System.Xml.Linq;
using System.ComponentModel;
using System.Threading;

namespace Infragistics.Extension
{
    public class DataProvider : IDataProvider
    {
        #region Member Variables

        /// <summary>
        /// Always a backslash, set in the static constructor; every path below is joined with it.
        /// </summary>
        protected static string Seprator;
        protected static string PathRoot;
        protected static string PathData = "Data";
        protected static string PathEN = "en";
        protected static string PathJP = "jp";
        protected static string PathXml = "xml";
        protected static string PathGml = "gml";
        protected static string PathCsv = "csv";
        protected static string PathImages = "images";
        protected static string PathShapefiles = "shapefiles";

        /// <summary>
        /// Holds the outcome of the last CSV read: GetCsvFileStrings replaces it when reading
        /// fails, and the async path resets it and compares references to detect that replacement.
        /// </summary>
        protected LoadDataEventArgs GetCsvFileDataEventArgs;
        #endregion //Member Variables

        static DataProvider()
        {
            Seprator = "\\";

            // Fixed at type initialization, so a later change of the working directory does not
            // move PathRoot; with working directory R, PathRoot becomes R\Data.
            PathRoot = Directory.GetCurrentDirectory();
            PathRoot = PathRoot + Seprator + PathData;
        }

        #region Utilities

        public static Assembly GetDataAssembly()
        {
            return Assembly.GetExecutingAssembly();
        }

        public bool Exists(string filePath)
        {
            return File.Exists(filePath);
        }

        public string GetDataPath(bool cultureSpecific = false)
        {
            string dataPath = PathRoot;
            // The UI culture is read from the calling thread, so a background caller sees its own
            // thread's culture.
            bool isCultureJp = CurrentCultureEx.IsCultureJp(Thread.CurrentThread.CurrentUICulture);
            // Only a culture-specific request under a jp UI culture yields R\Data\jp; every other
            // combination yields R\Data\en.
            if (cultureSpecific && isCultureJp)
            {
                dataPath = dataPath + Seprator + PathJP;
            }
            else
            {
                dataPath = dataPath + Seprator + PathEN;
            }
            return dataPath;
        }

        /// <summary>
        /// Folder getters end with a separator, so the file name is appended directly; with
        /// cultureSpecific false both tries build the same en path.
        /// </summary>
        private string Validate(string fileName, bool cultureSpecific, Func<bool, string> getPathMethod)
        {
            string filePath = getPathMethod(cultureSpecific) + fileName;

            //  if cultureSpecific file is not present, resort to EN
            if (!Exists(filePath))
            {
                filePath = getPathMethod(false) + fileName;
            }

            if (!Exists(filePath))
            {
                // Thrown to the caller; the XML load methods call Validate outside their try
                // blocks, so a missing file is not passed to Errors.ReportError.
                throw new FileNotFoundException("DataProvider could not find file: \n" + filePath + "\nCheck if '" + fileName + "' is included in the project's Data folder");
            }
            return filePath;
        }

        public Stream GetResourceStream(string resourcePath)
        {
            return GetDataAssembly().GetManifestResourceStream(resourcePath);
        }
        #endregion //Utilities

        #region Images

        public string GetImagePath(bool cultureSpecific = false)
        {
            // Example: GetImagePath(false) gives R\Data\en\images\ with a trailing separator.
            return GetDataPath(cultureSpecific) + Seprator + PathImages + Seprator;
        }

        public string GetImagePath(string fileName, bool cultureSpecific = false)
        {
            return Validate(fileName, cultureSpecific, GetImagePath);
        }
        #endregion //Images

        #region Shapefiles

        public string GetShapeFilePath(bool cultureSpecific = false)
        {
            return GetDataPath(cultureSpecific) + Seprator + PathShapefiles + Seprator;
        }

        public string GetShapeFilePath(string fileName, bool cultureSpecific = false)
        {
            return Validate(fileName, cultureSpecific, GetShapeFilePath);
        }

        public string GetShapeDatabasePath(bool cultureSpecific = false)
        {
            // Resolves to the same shapefiles folder as GetShapeFilePath.
            return GetDataPath(cultureSpecific) + Seprator + PathShapefiles + Seprator;
        }

        public string GetShapeDatabasePath(string fileName, bool cultureSpecific = false)
        {
            return Validate(fileName, cultureSpecific, GetShapeDatabasePath);
        }
        #endregion //Shapefiles

        #region Xml

        /// <summary>
        /// XML, GML and CSV lookups default to culture-specific, unlike images and shapefiles.
        /// </summary>
        public string GetXmlFilePath(bool cultureSpecific = true)
        {
            return GetDataPath(cultureSpecific) + Seprator + PathXml + Seprator;
        }

        public string GetXmlFilePath(string fileName, bool cultureSpecific = true)
        {
            return Validate(fileName, cultureSpecific, GetXmlFilePath);
        }

        public DataSet LoadXmlDataSet(string fileName)
        {
            string xmlPath = GetXmlFilePath(fileName);
            DataSet ds = new DataSet();
            try
            {
                ds.ReadXml(xmlPath);
            }
            catch (Exception e)
            {
                // After a read failure is reported, the DataSet is still returned rather than
                // null.
                Errors.ReportError("DataProvider exception occurred while loading DataSet", xmlPath, e);
            }
            return ds;
        }

        public XDocument LoadXmlDocument(string fileName)
        {
            string path = GetXmlFilePath(fileName);
            XDocument doc = null;
            try
            {
                doc = XDocument.Load(path);
            }
            catch (Exception e)
            {
                // Unlike LoadXmlDataSet, a failed load returns null.
                Errors.ReportError("DataProvider exception occurred while loading XmlDocument", path, e);
            }
            return doc;
        }
        #endregion //Xml

        #region Gml
        public string GetGmlFilePath(bool cultureSpecific = true)
        {
            return GetDataPath(cultureSpecific) + Seprator + PathGml + Seprator;
        }

        public string GetGmlFilePath(string fileName, bool cultureSpecific = true)
        {
            return Validate(fileName, cultureSpecific, GetGmlFilePath);
        }
        #endregion //Gml

        #region Csv

        public string GetCsvFilePath(bool cultureSpecific = true)
        {
            return GetDataPath(cultureSpecific) + Seprator + PathCsv + Seprator;
        }

        public string GetCsvFilePath(string fileName, bool cultureSpecific = true)
        {
            return Validate(fileName, cultureSpecific, GetCsvFilePath);
        }

        /// <summary>
        /// Lines are split on every comma with no quote handling, so 'a,,b' gives three fields, one
        /// empty; any exception, including FileNotFoundException from Validate, is caught and
        /// stored in GetCsvFileDataEventArgs, and the lines read so far are returned.
        /// </summary>
        public List<List<string>> GetCsvFileStrings(string fileName)
        {
            List<List<string>> allLines = new List<List<string>>();
            try
            {
                var sr = new StreamReader(GetCsvFilePath(fileName));
                // The do-while reads once even for an empty file; ReadLine then returns null and
                // nothing is added, so an empty file yields an empty list.
                do
                {
                    var line = sr.ReadLine();
                    if (line != null)
                    {
                        var values = line.Split(',').ToList();
                        allLines.Add(values);
                    }
                }
                while (sr.Peek() != -1);
                sr.Close();
            }
            catch (Exception ex)
            {
                GetCsvFileDataEventArgs = new LoadDataEventArgs(ex);
            }
            return allLines;
        }

        public DataTable GetCsvFileDataTable(string fileName)
        {
            DataTable dt = new DataTable();            
            List<List<string>> allLines = GetCsvFileStrings(fileName);
            // The first line supplies the column names and is not added as a data row. A line
            // with more fields than the header makes the ItemArray assignment throw.
            if (allLines.Count > 0)
            {
                foreach (var column in allLines[0])
                {
                    dt.Columns.Add(column);
                }
                foreach (var line in allLines.Skip(1))
                {
                    // Rows.Add() appends an empty row to the table first, and the ItemArray
                    // assignment then fills it from the line's fields.
                    var dr = dt.Rows.Add();
                    var items = line.ToArray();
                    dr.ItemArray = items;
                }
            }
            return dt;
        }

        public CsvData GetCsvFileData(string fileName)
        {
            CsvData result = null;
            List<List<string>> allLines = GetCsvFileStrings(fileName);
            // Needs a header plus at least one data row; a header-only, empty or unreadable file
            // yields null.
            if (allLines.Count > 1)
            {
                result = new CsvData(allLines);
            }
            return result;            
        }

        /// <summary>
        /// The args are reset before the worker starts. The worker body passes its own args to
        /// the completed event: the exception recorded by GetCsvFileStrings during its run, or
        /// else the loaded data.
        /// </summary>
        public void GetCsvFileDataAsync(string fileName)
        {
            GetCsvFileDataEventArgs = new LoadDataEventArgs((Exception)null);
            BackgroundWorker loadWorker = new BackgroundWorker();
            loadWorker.DoWork += OnBackgroundGetCsvFileData;
            loadWorker.RunWorkerCompleted += OnBackgroundGetCsvFileDataCompleted;
            // The file name travels as the worker argument and is read back as e.Argument in the
            // DoWork handler.
            loadWorker.RunWorkerAsync(fileName);
        }

        public event EventHandler<LoadDataEventArgs> GetCsvFileDataCompleted;
        /// <summary>
        /// With no subscribers the args are dropped.
        /// </summary>
        protected void OnGetCsvDataCompleted(LoadDataEventArgs eventArgs)
        {
            if (GetCsvFileDataCompleted != null)
            {
                GetCsvFileDataCompleted(this, eventArgs);
            }
        }

        private void OnBackgroundGetCsvFileData(object sender, DoWorkEventArgs e)
        {
            string path = e.Argument as string;
            LoadDataEventArgs previous = GetCsvFileDataEventArgs;
            CsvData data = GetCsvFileData(path);
            LoadDataEventArgs current = GetCsvFileDataEventArgs;
            // GetCsvFileStrings replaces the field only on failure, so an unchanged reference
            // means success and the data is wrapped, while a new reference carries the exception;
            // the (object) cast makes overload resolution pick the constructor taking object.
            e.Result = ReferenceEquals(previous, current) ? new LoadDataEventArgs((object)data) : current;
        }

        private void OnBackgroundGetCsvFileDataCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // Forwards the args chosen by the worker body unchanged.
            OnGetCsvDataCompleted(e.Result as LoadDataEventArgs);
        }
        #endregion //Csv
    }

    /// <summary>
    /// Wraps comma-split CSV lines: Rows[0] is the header row and Columns maps each trimmed header
    /// name to its index.
    /// </summary>
    public class CsvData
    {
        public List<List<string>> Rows { get; private set; }
        public Dictionary<string, int> Columns { get; private set; }

        // column name (contains)
        public int this[string name]
        {
            // Splits the name on spaces and returns the value of the first Columns entry met
            // during enumeration whose key passes the StringCompare.LowerCase Contains check
            // against those words; -1 when none does.
            get
            {
                var names = name.Split(' ').ToList();
                foreach(var pair in Columns)
                {
                    if (pair.Key.Contains( names, StringCompare.LowerCase))
                    {
                        return pair.Value;
                    }
                }
                return -1;
            }
        }
        public string this[int columnIndex]
        {
            get
            {
                string result = string.Empty;
                if(Contains(columnIndex))
                {
                    // Returns the header name at that index, or an empty string when Contains
                    // rejects the index.
                    result = Rows[0][columnIndex];
                }
                return result;
            }
        }
        public string this[int rowIndex, string columnName]
        {
            get
            {
                int i = this[columnName];
                if(i >= 0)
                {
                    // Rows[0] is the header, so rowIndex 0 returns header text and data rows start
                    // at 1.
                    return Rows[rowIndex][i];
                }
                return string.Empty;
            }
        }

        public bool Contains(int columnIndex)
        {
            // Bounds are checked against the header row's width only.
            if(Rows.Count > 0 && columnIndex >= 0 && columnIndex < Rows[0].Count)
            {
                return true;
            }
            return false;
        }

        public CsvData(List<List<string>> csv)
        {
            this.Rows = csv;
            Update();
        }

        private void Update()
        {
            // Rows must be non-empty because Rows[0] is read; duplicate trimmed names keep their
            // first index while the counter still advances, so headers 'Name, Year ,Name' give
            // Name→0 and Year→1, and column 2 gets no key.
            Columns = new Dictionary<string, int>();
            int columnIndex = 0;
            foreach(var column in Rows[0])
            {
                var key = column.Trim();
                if(!Columns.ContainsKey(key))
                {
                    Columns.Add(key, columnIndex);
                }
                columnIndex++;
            }
        }
    }    
}
