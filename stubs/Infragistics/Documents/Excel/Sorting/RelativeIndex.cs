// Stand-in for the vendor control library (not its code): a column or row index relative to the start of a sort region.
namespace Infragistics.Documents.Excel.Sorting
{
	public class RelativeIndex
	{
		public RelativeIndex(int index)
		{
			this.Index = index;
		}

		public int Index { get; private set; }

		public override bool Equals(object obj)
		{
			RelativeIndex other = obj as RelativeIndex;
			return other != null && other.Index == this.Index;
		}

		public override int GetHashCode()
		{
			return this.Index;
		}
	}
}
