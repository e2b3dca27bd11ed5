// Stand-in for the vendor control library (not its code): the buttons shown on one side of an editor.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButtonsCollection : Collection<EditorButtonBase>
	{
	}
}
