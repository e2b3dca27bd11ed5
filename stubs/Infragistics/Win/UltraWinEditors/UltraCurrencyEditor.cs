// Stand-in for the vendor control library (not its code): an editor for currency amounts (a plain text box).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraCurrencyEditor : TextBox, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
		public ButtonAlignment SpinButtonAlignment { get; set; }
		public bool SpinWrap { get; set; }
		public decimal SpinIncrement { get; set; }
		public string MaskInput { get; set; }
		public string FormatString { get; set; }
		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public decimal MinValue { get; set; }
		public decimal MaxValue { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		private decimal value;

		/// <summary>The amount (a change raises ValueChanged); it shows as the text in the FormatString's format.</summary>
		public decimal Value
		{
			get { return this.value; }
			set
			{
				bool changed = this.value != value;
				this.value = value;
				this.Text = value.ToString(this.FormatString);
				if (changed && this.ValueChanged != null)
					this.ValueChanged(this, System.EventArgs.Empty);
			}
		}

		/// <summary>Raised when Value changes.</summary>
		public event System.EventHandler ValueChanged;

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
