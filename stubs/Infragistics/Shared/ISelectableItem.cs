// Stand-in for the vendor control library (not its code): an item that a selection strategy can select.
namespace Infragistics.Shared
{
	public interface ISelectableItem
	{
		bool IsDraggable { get; }
		bool IsSelectable { get; }
		bool IsSelected { get; }
		bool IsTabStop { get; }
	}
}
