// Stand-in for the vendor control library (not its code): the settings the Word writer applies to the document table.
using Infragistics.Documents.Word;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class WordTableSettings : SubObjectBase
	{
		public event SubObjectPropChangeEventHandler SubObjectPropChanged;

		/// <summary>A plain stand-in: no table settings of its own, so the table keeps what the writer set.</summary>
		internal void InitializeTableProperties(TableProperties tableProperties)
		{
		}

		internal bool ShouldSerialize()
		{
			return false;
		}

		protected override void OnObjectPropChanged(PropChangeInfo propChange)
		{
			if (this.SubObjectPropChanged != null)
				this.SubObjectPropChanged(propChange);
		}
	}
}
