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

		/// <summary>Whether the box shows its content; a change raises ExpandedStateChanged. A change after initialization shrinks the box to its header or grows it back.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (this.expanded == value)
					return;
				this.expanded = value;
				this.ResizeToExpandedState();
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

		private bool initializing;

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			if (!this.expanded)
				this.ResizeToExpandedState();
		}

		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance HeaderAppearance { get; set; } = new Appearance();
		public GroupBoxCaptionAlignment CaptionAlignment { get; set; }
		public GroupBoxExpansionIndicator ExpansionIndicator { get; set; }
		public DefaultableBoolean UseHotTracking { get; set; }

		/// <summary>The panel that holds the box's controls (the one the designer added).</summary>
		public UltraExpandableGroupBoxPanel Panel
		{
			get
			{
				foreach (Control c in this.Controls)
					if (c is UltraExpandableGroupBoxPanel)
						return (UltraExpandableGroupBoxPanel)c;
				return null;
			}
		}

		/// <summary>Height of the collapsed box: its caption line.</summary>
		private int HeaderHeight
		{
			get { return this.Font.Height + 8; }
		}

		private int heightBeforeCollapse;

		private void ResizeToExpandedState()
		{
			if (this.initializing)
				return;
			if (!this.expanded)
			{
				this.heightBeforeCollapse = this.Height;
				this.Height = this.HeaderHeight;
			}
			else
				this.Height = this.ExpandedSize.Height > 0 ? this.ExpandedSize.Height : Math.Max(this.heightBeforeCollapse, this.HeaderHeight);
		}

		/// <summary>A click on the header toggles the box when HeaderClickAction asks for it.</summary>
		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			if ((this.HeaderClickAction == GroupBoxHeaderClickAction.ToggleExpansion || this.HeaderClickAction == GroupBoxHeaderClickAction.Toggle) && e.Y < this.HeaderHeight)
				this.Expanded = !this.expanded;
		}
	}
}
