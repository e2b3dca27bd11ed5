// Stand-in for the vendor control library (not its code): a list of data values with display texts, used by editors and grid columns.
namespace Infragistics.Win
{
	public interface IValueList
	{
		/// <summary>Returns the data value of the item showing <paramref name="text"/> and sets <paramref name="index"/> to its position (-1 and null when there is none).</summary>
		object GetValue(string text, ref int index);

		/// <summary>Returns the display text of the item holding <paramref name="dataValue"/> and sets <paramref name="index"/> to its position (-1 and null when there is none).</summary>
		string GetText(object dataValue, ref int index);

		/// <summary>Whether the list's drop-down is open.</summary>
		bool IsDroppedDown { get; }

		/// <summary>Joins the list to the owner it drops down for.</summary>
		void Activate(IValueListOwner owner);

		void DeActivate(IValueListOwner owner);

		/// <summary>Opens the drop-down under the rect with the item at the index selected; false when it did not open.</summary>
		bool DropDown(System.Drawing.Rectangle rect, int selectedItemIndex, string text);

		void CloseUp();

		/// <summary>The index of the selected item, -1 for none.</summary>
		int SelectedItemIndex { get; }

		/// <summary>The number of items.</summary>
		int ItemCount { get; }

		/// <summary>The display text of the item at the index.</summary>
		string GetText(int index);
	}
}
