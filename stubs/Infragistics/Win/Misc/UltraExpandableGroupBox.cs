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

		private bool expanded = true;

		/// <summary>Whether the box shows its content; a change raises ExpandedStateChanged (the stand-in does not resize).</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (this.expanded == value)
					return;
				this.expanded = value;
				if (this.ExpandedStateChanged != null)
					this.ExpandedStateChanged(this, EventArgs.Empty);
			}
		}
		public GroupBoxHeaderClickAction HeaderClickAction { get; set; }
		public GroupBoxHeaderPosition HeaderPosition { get; set; }
		public GroupBoxViewStyle ViewStyle { get; set; }

		/// <summary>Lays out the docked panel once the box exists (Mono's group box does not do it on its own after a suspended layout).</summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			this.PerformLayout();
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
