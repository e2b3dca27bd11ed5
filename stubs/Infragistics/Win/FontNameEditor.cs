// Stand-in for the vendor control library (not its code): an editor that picks a font name from a list (plain: the list starts empty).
namespace Infragistics.Win
{
	public class FontNameEditor
	{
		private ValueList valueList;

		public IValueList ValueList
		{
			get { return this.valueList ?? (this.valueList = new ValueList()); }
		}
	}
}
