// Stand-in for the vendor control library (not its code): a tool tip shown for a control on request.
using System;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>Show displays the text beside the control (through a WinForms tool tip); disposing hides it.</summary>
	public class ToolTip : IDisposable
	{
		private readonly Control control;
		private System.Windows.Forms.ToolTip tip;

		public ToolTip(Control control)
		{
			this.control = control;
		}

		public string ToolTipText { get; set; }
		public int AutoPopDelay { get; set; }

		/// <summary>Whether tool tips show also when their form is not active (kept as set).</summary>
		public static DefaultableBoolean ShowAlways { get; set; }

		public void Show()
		{
			if (this.tip == null)
				this.tip = new System.Windows.Forms.ToolTip();
			this.tip.Show(this.ToolTipText, this.control, 0, this.control.Height);
		}

		public void Dispose()
		{
			if (this.tip != null)
			{
				this.tip.Dispose();
				this.tip = null;
			}
		}
	}
}
