// Stand-in for the vendor control library (not its code): the settings every view of the list view has.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
	public abstract class UltraListViewViewSettingsBase
	{
		/// <summary>A negative size (the initial value) takes the default image size.</summary>
		public Size ImageSize { get; set; } = new Size(-1, -1);
		public ImageList ImageList { get; set; }
		private CheckBoxStyle checkBoxStyle;

		/// <summary>Whether the view's items show check boxes; a change raises Changed (the list view draws again).</summary>
		public CheckBoxStyle CheckBoxStyle
		{
			get { return this.checkBoxStyle; }
			set
			{
				this.checkBoxStyle = value;
				if (this.Changed != null)
					this.Changed(this, System.EventArgs.Empty);
			}
		}

		internal event System.EventHandler Changed;

		/// <summary>Raises Changed (a setting that changes the view's look).</summary>
		internal void OnChanged()
		{
			if (this.Changed != null)
				this.Changed(this, System.EventArgs.Empty);
		}
	}
}
