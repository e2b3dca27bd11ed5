// Stand-in for the vendor control library (not its code): a control whose items the selection strategies select.
namespace Infragistics.Win
{
	public interface ISelectionManager
	{
		/// <summary>Selects the item (after clearing the selection when asked); false when the item is not selected.</summary>
		bool SelectItem(ISelectableItem item, bool clearExistingSelection);
	}
}
