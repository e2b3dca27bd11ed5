// Stand-in for the vendor control library (not its code): a numeric editor with spin buttons (a numeric up-down).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>Value, MinValue and MaxValue are the up-down's value and limits; a value change raises ValueChanged.</summary>
	public class UltraNumericEditor : NumericUpDown, ISupportInitialize
	{
		public new object Value
		{
			get { return this.DecimalPlaces == 0 ? (object)decimal.ToInt32(base.Value) : base.Value; }
			set { base.Value = Convert.ToDecimal(value); }
		}

		public object MinValue
		{
			get { return this.Minimum; }
			set { this.Minimum = Convert.ToDecimal(value); }
		}

		public object MaxValue
		{
			get { return this.Maximum; }
			set { this.Maximum = Convert.ToDecimal(value); }
		}

		public char PromptChar { get; set; }
		public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
