// Stand-in for the vendor control library (not its code): the arguments of the event raised before a row edit template closes: ForceClosing when the close drops the edits and can't be cancelled.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeRowEditTemplateClosedEventArgs : CancelEventArgs
	{
		public BeforeRowEditTemplateClosedEventArgs(UltraGridRowEditTemplate template, bool forceClosing)
		{
			this.Template = template;
			this.ForceClosing = forceClosing;
		}

		public UltraGridRowEditTemplate Template { get; private set; }
		public bool ForceClosing { get; private set; }
	}
}
