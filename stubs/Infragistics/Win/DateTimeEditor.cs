// Stand-in for the vendor control library (not its code): an editor for dates, typed through the owner's mask or picked from a drop-down calendar.
namespace Infragistics.Win
{
	public class DateTimeEditor : EditorWithMask
	{
		public DateTimeEditor()
		{
		}

		public DateTimeEditor(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
	}
}
