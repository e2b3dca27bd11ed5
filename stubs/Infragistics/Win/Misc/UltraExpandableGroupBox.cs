// Stand-in for the vendor control library (not its code): a group box that can be collapsed to its header (keeps its settings; shown as a plain group box).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraExpandableGroupBox : GroupBox, ISupportInitialize
	{
		public event EventHandler ExpandedStateChanged;

		private readonly Insets contentPadding = new Insets();

		public Insets ContentPadding
		{
			get { return this.contentPadding; }
		}

		public Size ExpandedSize { get; set; }
		public GroupBoxHeaderClickAction HeaderClickAction { get; set; }
		public GroupBoxHeaderPosition HeaderPosition { get; set; }
		public GroupBoxViewStyle ViewStyle { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
