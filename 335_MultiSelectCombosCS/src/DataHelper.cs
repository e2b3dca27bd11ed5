using System;
using System.Configuration;
using System.Data;
using System.Data.OleDb;
using System.IO;

namespace MultiSelect_Combos_CS
{
	/// <summary>
	/// Reads whole tables of an Access database that ships with the sample, in the program's folder.
	/// </summary>
	public class DataHelper
	{
		private readonly string fileName;

		public DataHelper(string fileName)
		{
			this.fileName = fileName;
		}

		/// <summary>The folder the sample's data files are shipped in: the program's own folder.</summary>
		public static string DataPath
		{
			get { return AppDomain.CurrentDomain.BaseDirectory; }
		}

		/// <summary>All rows of the table, in a DataTable of the table's name.</summary>
		public DataTable GetTable(string tableName)
		{
			// An Access database can't be opened under Mono (no Jet/OleDb): the NWindDataFile setting
			// names a DataSet file of its tables, beside the exe, that is read instead.
			string dataFile = ConfigurationManager.AppSettings["NWindDataFile"];
			if (!string.IsNullOrEmpty(dataFile))
			{
				DataSet data = new DataSet();
				data.ReadXml(Path.Combine(DataPath, dataFile));
				DataTable fromFile = data.Tables[tableName];
				data.Tables.Remove(fromFile);
				return fromFile;
			}

			DataTable table = new DataTable(tableName);
			using (OleDbConnection connection = new OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Path.Combine(DataPath, this.fileName)))
			using (OleDbCommand command = new OleDbCommand(tableName, connection))
			{
				command.CommandType = CommandType.TableDirect;
				using (OleDbDataAdapter adapter = new OleDbDataAdapter(command))
					adapter.Fill(table);
			}
			return table;
		}
	}
}
