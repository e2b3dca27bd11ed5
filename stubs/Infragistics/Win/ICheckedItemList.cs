// Stand-in for the vendor control library (not its code): a value list whose items can be checked.
using System;

namespace Infragistics.Win
{
	public interface ICheckedItemList
	{
		event EditorCheckedListSettings.CheckStateChangedHandler CheckStateChanged;

		/// <summary>The check state of the item at the index.</summary>
		System.Windows.Forms.CheckState GetCheckState(int index);

		void SetCheckState(int index, System.Windows.Forms.CheckState checkState);

		/// <summary>The values of the checked items.</summary>
		System.Collections.IList Value { get; }
	}
}
