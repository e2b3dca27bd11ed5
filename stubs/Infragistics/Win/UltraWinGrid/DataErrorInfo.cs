// Stand-in for the vendor control library (not its code): the data errors of a grid row, kept on the row's data row.
using System.Collections.Generic;
using System.Data;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>For a row showing a DataRowView the errors are those of its DataRow; otherwise (and for unbound columns) the row keeps them itself.</summary>
	public class DataErrorInfo
	{
		private readonly UltraGridRow row;
		private readonly Dictionary<string, string> columnErrors = new Dictionary<string, string>();
		private string rowError = string.Empty;

		internal DataErrorInfo(UltraGridRow row)
		{
			this.row = row;
		}

		private DataRow DataRow
		{
			get
			{
				DataRowView view = this.row.ListObject as DataRowView;
				return view == null ? null : view.Row;
			}
		}

		/// <summary>Whether the column is a field of the row's DataRow (an unbound column's errors are kept by the row).</summary>
		private bool HasDataColumn(string columnKey)
		{
			return this.DataRow != null && this.DataRow.Table.Columns.Contains(columnKey);
		}

		public string RowError
		{
			get { return this.DataRow != null ? this.DataRow.RowError : this.rowError; }
			set
			{
				if (this.DataRow != null)
					this.DataRow.RowError = value;
				else
					this.rowError = value ?? string.Empty;
			}
		}

		/// <summary>Sets the column's error text; null or empty clears it.</summary>
		public void SetColumnError(string columnKey, string error)
		{
			if (this.HasDataColumn(columnKey))
				this.DataRow.SetColumnError(columnKey, error);
			else if (string.IsNullOrEmpty(error))
				this.columnErrors.Remove(columnKey);
			else
				this.columnErrors[columnKey] = error;
		}

		public string GetColumnError(string columnKey)
		{
			if (this.HasDataColumn(columnKey))
				return this.DataRow.GetColumnError(columnKey);
			string error;
			return this.columnErrors.TryGetValue(columnKey, out error) ? error : string.Empty;
		}

		/// <summary>The columns of the row's band that have an error.</summary>
		public UltraGridColumn[] GetColumnsInError()
		{
			List<UltraGridColumn> columns = new List<UltraGridColumn>();
			foreach (UltraGridColumn column in this.row.Band.Columns)
				if (!string.IsNullOrEmpty(this.GetColumnError(column.Key)))
					columns.Add(column);
			return columns.ToArray();
		}

		/// <summary>Clears the row error and every column error.</summary>
		public void ClearErrors()
		{
			if (this.DataRow != null)
				this.DataRow.ClearErrors();
			this.columnErrors.Clear();
			this.rowError = string.Empty;
		}
	}
}
