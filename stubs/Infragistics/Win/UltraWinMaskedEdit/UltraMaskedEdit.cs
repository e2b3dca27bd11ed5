// Stand-in for the vendor control library (not its code): an editor of masked text (a text box).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinMaskedEdit
{
	/// <summary>Value keeps what is set and shows as the text (a time as a time); a new value raises ValueChanged.</summary>
	public class UltraMaskedEdit : TextBox, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		private object value;

		public event EventHandler ValueChanged;

		public EditAsType EditAs { get; set; }
		public int NonAutoSizeHeight { get; set; }
		public SpinButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public bool SpinWrap { get; set; }
		public object SpinIncrement { get; set; }
		public string InputMask { get; set; }
		public object MinValue { get; set; }
		public object MaxValue { get; set; }

		public object Value
		{
			get { return this.value; }
			set
			{
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				this.Text = value is DateTime && this.EditAs == EditAsType.Time ? ((DateTime)value).ToLongTimeString() : Convert.ToString(value);
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
