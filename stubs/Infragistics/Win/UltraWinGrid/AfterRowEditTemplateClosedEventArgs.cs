// Stand-in for the vendor control library (not its code): the arguments of the event raised after a row edit template closed.
namespace Infragistics.Win.UltraWinGrid
{
	public class AfterRowEditTemplateClosedEventArgs : System.EventArgs
	{
		public AfterRowEditTemplateClosedEventArgs(UltraGridRowEditTemplate template)
		{
			this.Template = template;
		}

		public UltraGridRowEditTemplate Template { get; private set; }
	}
}
