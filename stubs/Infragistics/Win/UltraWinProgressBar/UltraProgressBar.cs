// Stand-in for the vendor control library (not its code): a progress bar with a label and a fill appearance (a plain progress bar).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinProgressBar
{
	public class UltraProgressBar : ProgressBar, ISupportInitialize
	{
		private Appearance fillAppearance;

		public new ProgressBarStyle Style { get; set; }
		public Orientation Orientation { get; set; }
		public bool TextVisible { get; set; } = true;
		public DefaultableBoolean UseOsThemes { get; set; }

		public Appearance FillAppearance
		{
			get { return this.fillAppearance ?? (this.fillAppearance = new Appearance()); }
			set { this.fillAppearance = value; }
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
