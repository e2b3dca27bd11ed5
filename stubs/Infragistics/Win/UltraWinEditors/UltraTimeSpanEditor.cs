// Stand-in for the vendor control library (not its code): an editor of a time span, shown as text.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>The time span shows as the box's text.</summary>
	public class UltraTimeSpanEditor : TextBox, ISupportInitialize
	{
		public Infragistics.Win.TimeSpanFormat Format { get; set; }
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		private TimeSpan timeSpan;

		public TimeSpan TimeSpan
		{
			get { return this.timeSpan; }
			set
			{
				this.timeSpan = value;
				this.Text = value.ToString();
			}
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
