/*
 * Loads the feature browser's catalogue of categories, subcategories and samples, and searches
 * samples by keyword, from one of two sources: a DataSet read from the XML file named by the
 * FeatureBrowserDataFile setting, or a Jet database opened through OleDb. The singleton's
 * constructor picks the source once. Every fetch goes through ExecuteReader, which returns either
 * a sorted copy of a DataSet table or an OleDb reader, so the row-reading loops serve both
 * sources. Search results are mapped back to samples held in _samples, which only FetchSamples
 * fills, so a search run before FetchApplicationData finds nothing.
 */
namespace Infragistics.Guidance.WinForms.FeatureBrowser.Data
{
    #region Using Statements

    using System;
    using System.Data;
    using System.Data.OleDb;
    using System.IO;
    using System.Text;
    using Infragistics.Guidance.WinForms.FeatureBrowser.Properties;
    using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
    using System.Collections.Generic;

    #endregion // Using Statements

    internal class Database
    {
        #region Instance Data/Properties

        /// <summary>
        /// Set only when no data file is configured; in the file branch it stays null and is never
        /// used.
        /// </summary>
        private readonly string _connectionString;

        // The catalogue read from the DataSet file that the FeatureBrowserDataFile setting names
        // (null where it is not given): Mono can't open the Jet database (no OleDb).
        private readonly DataSet _data;

        private static Database _instance;
        /// <summary>
        /// Built on first read; if the constructor throws FileNotFoundException, nothing is cached
        /// and the next read tries again.
        /// </summary>
        public static Database Instance
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return _instance ?? (_instance = new Database()); }
        }
        #endregion // Instance Data/Properties

        #region Cross-Class Data

        /// <summary>
        /// Flat list of every loaded sample, used by both search paths to turn matching IDs back
        /// into the sample objects already linked into the category tree.
        /// </summary>
        private readonly SampleCollection _samples = new SampleCollection(150);

        #endregion // Cross-Class Data
        #region Ctor


        private Database()
        {
            string dataFile = System.Configuration.ConfigurationManager.AppSettings["FeatureBrowserDataFile"];
            // A non-empty setting wins over the database, and its file name is resolved under
            // ApplicationDataFolder; returning here skips the database file check entirely.
            if (!string.IsNullOrEmpty(dataFile))
            {
                _data = new DataSet();
                _data.ReadXml(Path.Combine(Program.ApplicationDataFolder, dataFile));
                return;
            }
            string path = GetVerifiedDatabaseFilePath();
            _connectionString = string.Concat("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=", path);
        }

        /// <summary>
        /// Only checks that the file exists; a bad or locked database still fails later, at
        /// connection.Open in the callers.
        /// </summary>
        private static string GetVerifiedDatabaseFilePath()
        {
            string path;

            path = Path.Combine(Program.ApplicationDataFolder, Resources.DataBaseFileName);

            if (File.Exists(path) == false)
                throw new FileNotFoundException(Resources.ErrorMsg_DatabaseDoesNotExist);

            return path;
        }

        #endregion

        #region FetchApplicationData

        public CategoryCollection FetchApplicationData()
        {
            if (_data != null)
            {
                // The order matters: subcategories attach to categories found by ID, and samples
                // attach to subcategories found by ID, so each parent level must be loaded first.
                // The null connection is ignored because ExecuteReader reads from _data.
                var fromFile = this.FetchCategories(null);
                this.FetchSamples(null, this.FetchSubCategories(null, fromFile));
                return fromFile;
            }

            // One connection serves all three queries, and the using block disposes it even if a
            // query throws.
            using (OleDbConnection connection = new OleDbConnection(this._connectionString))
            {
                connection.Open();

                var categories = this.FetchCategories(connection);
                var subcategories = this.FetchSubCategories(connection, categories);
                this.FetchSamples(connection, subcategories);

                connection.Close();

                return categories;
            }
        }
        #endregion

        #region FindMatchingSamples

        public SampleCollection FindMatchingSamples(string searchTerms)
        {
            if (_data != null)
                return FindMatchingSamplesInFile(searchTerms);

            using (OleDbConnection connection = new OleDbConnection(this._connectionString))
            {
                connection.Open();

                var samples = PerformMatchingSamplesQuery(connection, searchTerms);

                connection.Close();

                return samples;
            }
        }


        #endregion

        #region FetchCategories
        /// <summary>
        /// Columns are read by position, so the file's Categories table must hold ID, DisplayName,
        /// VisibleIndex and Description first, in that order, as ExecuteReader's comment requires.
        /// </summary>
        private CategoryCollection FetchCategories(IDbConnection connection)
        {
            CategoryCollection categories = new CategoryCollection();
            const string commandText =

                @"SELECT ID, DisplayName, VisibleIndex, Description FROM Categories ORDER BY VisibleIndex";

            using (IDataReader reader = this.ExecuteReader(connection, commandText, "Categories", "VisibleIndex"))
            {
                while (reader.Read())
                {
                    int id = reader.GetInt32(0);
                    string displayName = reader.GetString(1);
                    int visibleIndex = reader.GetInt32(2);
                    string description = reader.GetString(3);
                    var category = new Category(id, displayName, visibleIndex, description);
                    categories.Add(category);
                }
            }
            return categories;
        }
        #endregion

        #region FetchSubCategories
        private SubCategoryCollection FetchSubCategories(IDbConnection connection, CategoryCollection categories)
        {
            SubCategoryCollection subCategories = new SubCategoryCollection(18);

            const string commandText =
                @"SELECT 
                    ID, ParentID, DisplayName, VisibleIndex, ContainsFeaturedSamples, Description 
                  FROM 
                    SubCategories 
                  ORDER BY 
                    ParentID, VisibleIndex";

            using (IDataReader reader = this.ExecuteReader(connection, commandText, "SubCategories", "ParentID, VisibleIndex"))
            {
                while (reader.Read())
                {
                    int id = reader.GetInt32(0);
                    int parentId = reader.GetInt32(1);
                    string displayName = reader.GetString(2);
                    int visibleIndex = reader.GetInt32(3);
                    bool containsFeaturedSamples = reader.GetBoolean(4);
                    string description = reader.GetString(5);

                    var subcategory = new SubCategory(id, displayName, 
                                                      visibleIndex,
                                                      description, containsFeaturedSamples);
                    subCategories.Add(subcategory);
                    // Each row's ParentID must name a category loaded by FetchCategories; the
                    // subcategory goes into both the flat result and its parent's list.
                    categories.FindByID(parentId).SubCategories.Add(subcategory);
                }
            }

            return subCategories;
        }
        #endregion

        #region FetchSamples
        private void FetchSamples(IDbConnection connection, SubCategoryCollection subcategories)
        {
            const string commandText =
                @"SELECT 
                    ID, ParentID, DisplayName, VisibleIndex, Description, ExeFilePath, IsFeatured, IsNew, CsFilePath, VbFilePath
                  FROM 
                    Samples 
                  ORDER BY 
                    ParentID, VisibleIndex";

            using (IDataReader reader = this.ExecuteReader(connection, commandText, "Samples", "ParentID, VisibleIndex"))
            {
                subcategories.FindFeaturedSamples();

                while (reader.Read())
                {
                    int id = reader.GetInt32(0);
                    int parentId = reader.GetInt32(1);
                    string displayName = reader.GetString(2);
                    int visibleIndex = reader.GetInt32(3);
                    string description = reader.GetString(4);
                    string exeFilePath = reader.GetString(5);
                    bool isFeatured = reader.GetBoolean(6);
                    bool isNew = reader.GetBoolean(7);
                    string csFilePath = reader.GetString(8);
                    // Unlike the other columns, VbFilePath is read as an object so that an empty
                    // database value can be turned into an empty string instead of failing the
                    // typed read.
                    object vbFilePath = reader.GetValue(9);

                    string vbString;
                    if (vbFilePath is System.DBNull || vbFilePath == null)
                        vbString = string.Empty;
                    else
                        vbString = vbFilePath as string;

                    // ParentID must name a subcategory from FetchSubCategories; the sample keeps a
                    // reference to it and is added to both _samples and the subcategory's list.
                    var subCategory = subcategories.FindByID(parentId);
                    var sample = new Sample(id, displayName, visibleIndex, description, exeFilePath, isFeatured, isNew, csFilePath, vbString, subCategory);
                    _samples.Add(sample);
                    subCategory.Samples.Add(sample);
                }
            }
        }
        #endregion

        #region ExecuteReader
        /// <summary>
        /// The rows of the query; where the data file is read, its table (which holds the query's
        /// columns first, in the query's order) sorted as the query orders it.
        /// </summary>
        private IDataReader ExecuteReader(IDbConnection connection, string commandText, string table, string sort)
        {
            // The command text is ignored here; the sort string repeats the query's ORDER BY
            // columns, and ToTable copies the view in sorted order, so the reader yields rows as
            // the query would, e.g. Samples sorted by "ParentID, VisibleIndex".
            if (_data != null)
                return new DataView(_data.Tables[table], null, sort, DataViewRowState.CurrentRows).ToTable().CreateDataReader();

            IDbCommand command = connection.CreateCommand();
            command.CommandText = commandText;
            command.CommandType = CommandType.Text;
            return command.ExecuteReader();
        }

        /// <summary>
        /// The search of PerformMatchingSamplesQuery on the data file's Samples: every term (as
        /// BuildSampleSearchQuery keeps them) in KeyWords, Description or DisplayName, ignoring case.
        /// </summary>
        private SampleCollection FindMatchingSamplesInFile(string searchTerms)
        {
            var parameterValues = new List<string>();
            // The SQL text is discarded and only the collected "%term%" values are used; no usable
            // term gives null, the same result as PerformMatchingSamplesQuery.
            if (BuildSampleSearchQuery(searchTerms, parameterValues) == null)
                return null;

            SampleCollection samples = new SampleCollection(8);
            // All rows, sorted like the SQL query's ORDER BY ParentID, DisplayName, so both
            // sources return matches in the same order.
            foreach (DataRow row in _data.Tables["Samples"].Select(null, "ParentID, DisplayName"))
            {
                // Mirrors the SQL expression IIF(ISNULL(KeyWords),'
                // ',KeyWords)+Description+DisplayName: a missing KeyWords value becomes a single
                // space.
                string text = (row["KeyWords"] as string ?? " ") + row["Description"] + row["DisplayName"];
                Sample sample = this._samples.FindByID((int)row["ID"]);
                // Trim('%') removes the wildcards that BuildSampleSearchQuery wrapped around each
                // term, e.g. "%grid%" becomes "grid", which matches "DataGrid" ignoring case;
                // every term must match, as the SQL's AND requires.
                if (sample != null && parameterValues.TrueForAll(value => text.IndexOf(value.Trim('%'), StringComparison.OrdinalIgnoreCase) >= 0))
                    samples.Add(sample);
            }
            return samples;
        }
        #endregion

        #region BuildSampleSearchQuery
        /// <summary>
        /// Splits the terms on spaces, drops those shorter than three characters and returns null
        /// if none remain; otherwise each term adds one LIKE placeholder and one "%term%" value, in
        /// matching order. For " grid xy chart" the WHERE clause gets two placeholders joined by
        /// AND and the list gets "%grid%" and "%chart%". Values are appended to the caller's list,
        /// which is not cleared.
        /// </summary>
        private string BuildSampleSearchQuery(string searchTerms, IList<string> parameterValues)
        {
            const string commandText =
                @"SELECT 
                    ID
                  FROM 
                    Samples 
                  WHERE
                     {0}
                  ORDER BY 
                    ParentID, DisplayName";

            StringBuilder sb = new StringBuilder();

            var terms = new List<string>(searchTerms.Trim().Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries));
            terms.RemoveAll(term => term.Length < 3);

            if (terms.Count == 0)
                return null;

            for (int i = 0; i < terms.Count; i++)
            {
                string term = SanitizeSearchTerm(terms[i]);
                // OleDb binds ? placeholders by position, so this clause and the value added next
                // must stay in step.
                sb.Append(" IIF(ISNULL(KeyWords),' ',KeyWords)+Description+DisplayName LIKE ?");
                parameterValues.Add(string.Concat("%", term, "%"));
                if (i < terms.Count - 1)
                    sb.Append(" AND");
            }

            return string.Format(commandText, sb.ToString());
        }

        private SampleCollection PerformMatchingSamplesQuery(IDbConnection connection, string searchTerms)
        {
            var command = connection.CreateCommand();
            command.CommandType = CommandType.Text;

            var parameterValues = new List<string>();
            string sqlCommand = BuildSampleSearchQuery(searchTerms, parameterValues);
            // Returning null before executing lets callers tell "no usable terms" apart from an
            // empty result.
            if (sqlCommand != null)
                command.CommandText = sqlCommand;
            else
                return null;

            // Unnamed parameters, added in the same order as the ? placeholders in the WHERE
            // clause.
            foreach (var value in parameterValues)
            {
                IDbDataParameter parameter = command.CreateParameter();
                parameter.Value = value;
                command.Parameters.Add(parameter);
            }

            using (IDataReader reader = command.ExecuteReader())
            {
                SampleCollection samples = new SampleCollection(8);

                while (reader.Read())
                {
                    int sampleId = reader.GetInt32(0);

                    // Database IDs that were not loaded into _samples are skipped.
                    Sample sample = this._samples.FindByID(sampleId);
                    if (sample != null)
                        samples.Add(sample);
                }

                return samples;
            }
        }

        /// <summary>
        /// Removes square brackets, which Jet's LIKE reads as character sets, and single quotes;
        /// the file search uses the same stripped terms, so both sources match the same text.
        /// </summary>
        private static string SanitizeSearchTerm(string term)
        {
            term = term.Replace("[", ""); 
            term = term.Replace("]", "");
            term = term.Replace("'", "");

            return term;
        } 
        #endregion
    }
}
