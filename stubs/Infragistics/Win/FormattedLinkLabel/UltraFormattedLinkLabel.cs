// Stand-in for the vendor control library (not its code): a label showing formatted text whose links raise LinkClicked; a click on it counts as a click on its link.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class UltraFormattedLinkLabel : Label
	{
		public TreatValueAs TreatValueAs { get; set; }
		/// <summary>The name of the style set of the loaded style library the label takes its look from.</summary>
		public string StyleSetName { get; set; }
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		private object value;

		public event LinkClickedEventHandler LinkClicked;

		/// <summary>The formatted text; it shows as the label's Text.</summary>
		public object Value
		{
			get { return this.value; }
			set
			{
				this.value = value;
				this.Text = value == null ? string.Empty : value.ToString();
			}
		}

		/// <summary>The label's padding is a horizontal and vertical extent.</summary>
		public new Size Padding { get; set; }

		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			LinkClickedEventHandler handler = this.LinkClicked;
			if (handler != null)
				handler(this, new LinkClickedEventArgs());
		}
		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance LinkAppearance { get; set; } = new Appearance();
		public Appearance VisitedLinkAppearance { get; set; } = new Appearance();
	}
}
