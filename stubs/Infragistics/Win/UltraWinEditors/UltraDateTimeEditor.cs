// Stand-in for the vendor control library (not its code): a date editor with a drop-down calendar (a date-time picker).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>Value is the picker's date (a date-time, kept within MinDate..MaxDate); setting a new one raises ValueChanged.</summary>
	public class UltraDateTimeEditor : DateTimePicker, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public new object Value
		{
			get { return base.Value; }
			set
			{
				// A date outside MinDate..MaxDate is held at the nearest bound (the picker would throw).
				DateTime date = Convert.ToDateTime(value);
				base.Value = date < this.MinDate ? this.MinDate : date > this.MaxDate ? this.MaxDate : date;
			}
		}

		public DateTime DateTime
		{
			get { return base.Value; }
			set { base.Value = value; }
		}

		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public ButtonAlignment SpinButtonAlignment { get; set; }
		public bool SpinWrap { get; set; }
		public Infragistics.Win.DropDownStyle DropDownStyle { get; set; }
		public DateTimeIncrement SpinIncrement { get; set; }
		public string MaskInput { get; set; }
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
