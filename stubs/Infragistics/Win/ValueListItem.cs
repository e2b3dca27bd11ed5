// Stand-in for the vendor control library (not its code): one data value of a value list with its display text.
namespace Infragistics.Win
{
	public class ValueListItem
	{
		public ValueListItem(object dataValue, string displayText)
		{
			this.DataValue = dataValue;
			this.DisplayText = displayText;
		}

		public object DataValue { get; set; }
		public string DisplayText { get; set; }
	}
}
