// Stand-in for the vendor control library (not its code): a value list whose items can be checked.
using System;

namespace Infragistics.Win
{
	public interface ICheckedItemList
	{
		event EventHandler<EditorCheckedListSettings.CheckStateChangedEventArgs> CheckStateChanged;
	}
}
