// Stand-in for the vendor control library (not its code): data of a click on a link of a formatted link label.
using System;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class LinkClickedEventArgs : EventArgs
	{
		public LinkClickedEventArgs()
		{
		}

		public LinkClickedEventArgs(string linkRef)
		{
			this.LinkRef = linkRef;
		}

		/// <summary>The link's target.</summary>
		public string LinkRef { get; private set; }

		/// <summary>Whether the link is opened after the handlers ran (a handler clears it to keep the label from opening the link).</summary>
		public bool OpenLink { get; set; } = true;
	}
}
