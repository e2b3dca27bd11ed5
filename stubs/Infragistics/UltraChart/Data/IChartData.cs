// Stand-in for the vendor control library (not its code): tabular chart data: rows, columns, labels and value ranges.
namespace Infragistics.UltraChart.Data
{
	public interface IChartData
	{
		int GetRowCount();
		int GetColumnCount();
		double GetDataMax();
		double GetDataMin();
		double GetValue(int row, int column);
		string GetStringValue(int row, int column);
		object GetObjectValue(int row, int column);
		object GetRowLabel(int row);
		object GetColumnLabel(int column);
		void SetRowLabelsColumn(int column);
		int GetRowLabelsColumn();
		void SetUseRowLabels(bool use);
		bool GetUseRowLabels();
		double GetDataMaxColumn(int column);
		double GetDataMinColumn(int column);
		double GetDataMaxRow(int row);
		double GetDataMinRow(int row);
		bool IsColumnNumeric(int column);
		bool IsColumnDateTime(int column);
		bool IsColumnString(int column);
		bool IsColumnNumeric(int row, int column);
	}
}
