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

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}
		private TimeSpan timeSpan;

		public TimeSpan TimeSpan
		{
			get { return this.timeSpan; }
			set
			{
				bool changed = this.timeSpan != value;
				this.timeSpan = value;
				this.Text = value.ToString();
				if (changed && this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		public event EventHandler ValueChanged;
		public event Infragistics.Win.BeforeExitEditModeEventHandler BeforeExitEditMode;
		public TimeSpan MinValue { get; set; } = TimeSpan.MinValue;
		public TimeSpan MaxValue { get; set; } = TimeSpan.MaxValue;
		public new Infragistics.Win.UIElementBorderStyle BorderStyle { get; set; }
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		public Infragistics.Win.EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		public Infragistics.Win.ButtonAlignment SpinButtonAlignment { get; set; }
		public bool SpinButtonVisible { get; set; }
		/// <summary>The editor's format settings object (shown in a property grid); a plain object here.</summary>
		public object FormatInfo { get; } = new object();

		/// <summary>Leaving the box raises BeforeExitEditMode; a cancel keeps the focus.</summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			base.OnValidating(e);
			if (this.BeforeExitEditMode != null)
			{
				var args = new Infragistics.Win.BeforeExitEditModeEventArgs();
				this.BeforeExitEditMode(this, args);
				e.Cancel = args.Cancel;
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
