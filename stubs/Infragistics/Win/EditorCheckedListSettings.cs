// Stand-in for the vendor control library (not its code): the check-box settings of a combo editor's list.
using System;

namespace Infragistics.Win
{
	public class EditorCheckedListSettings
	{
		public CheckStyle CheckBoxStyle { get; set; }
		public EditorWithComboValueSource EditorValueSource { get; set; }
		public ItemCheckArea ItemCheckArea { get; set; }

		/// <summary>The arguments of a list's CheckStateChanged event: the item whose check state changed.</summary>
		public class CheckStateChangedEventArgs : EventArgs
		{
			public CheckStateChangedEventArgs(object item)
			{
				this.Item = item;
			}

			public object Item { get; private set; }
		}
	}
}
