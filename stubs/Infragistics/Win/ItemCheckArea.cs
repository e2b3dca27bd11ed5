// Stand-in for the vendor control library (not its code): which part of a list item toggles its check box.
namespace Infragistics.Win
{
	public enum ItemCheckArea
	{
		/// <summary>Resolves to CheckBox.</summary>
		Default,
		/// <summary>Only a click on the item's check box checks it.</summary>
		CheckBox,
		/// <summary>A click anywhere on the item checks it.</summary>
		Item,
	}
}
