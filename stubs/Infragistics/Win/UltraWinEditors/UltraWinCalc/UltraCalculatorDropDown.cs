// Stand-in for the vendor control library (not its code): a number editor with a calculator drop-down (a plain combo box whose arrow drops a calculator down).
using System.ComponentModel;
using System.Windows.Forms;
using System;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class UltraCalculatorDropDown : ComboBox, ISupportInitialize, Infragistics.Win.UltraWinEditors.EditorButtonControlBase, Infragistics.Win.UltraWinEditors.IEditorButtonOwner
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;
		public System.Drawing.Color ImageTransparentColor { get; set; }

		/// <summary>The calculator's buttons.</summary>
		public CalculatorButtonsCollection Buttons { get; } = new CalculatorButtonsCollection();

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}

		// Editor buttons: the buttons of ButtonsLeft and ButtonsRight act on the control's editor and raise the control's button events.
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;
		public DefaultableBoolean UseOsThemes { get; set; }

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.CalcEditor; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
		}

		void IEditorButtonOwner.OnEditorSpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		bool IEditorButtonOwner.OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e)
		{
			if (this.BeforeEditorButtonDropDown != null)
				this.BeforeEditorButtonDropDown(this, e);
			return e.Cancel;
		}

		void IEditorButtonOwner.OnAfterEditorButtonCloseUp(EditorButtonEventArgs e)
		{
			if (this.AfterEditorButtonCloseUp != null)
				this.AfterEditorButtonCloseUp(this, e);
		}

		/// <summary>Closes the drop-downs of the control's dropped-down buttons.</summary>
		public void CloseEditorButtonDropDowns()
		{
			EditorButtonsCollection.CloseDropDowns(this.ButtonsLeft, this.ButtonsRight);
		}

		private void OwnButtons()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
		}

		/// <summary>The number shown (the text; setting it shows the value as text).</summary>
		public object Value
		{
			get { return this.Text; }
			set { this.Text = value == null ? string.Empty : System.Convert.ToString(value); }
		}

		private CalcDropDownEditor calcEditor;

		/// <summary>The control's editor: its value is the control's value.</summary>
		private CalcDropDownEditor CalcEditor
		{
			get
			{
				if (this.calcEditor == null)
				{
					this.calcEditor = new CalcDropDownEditor();
					this.calcEditor.Host(this, () => this.Value, v => this.Value = v);
					// It edits in the combo's own text box (Mono's combo holds one), so selecting its text selects the text shown.
					this.calcEditor.Lend(typeof(ComboBox).GetField("textbox_ctrl", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)?.GetValue(this) as TextBox);
				}
				return this.calcEditor;
			}
		}

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}

		public UltraCalculatorDropDown()
		{
			this.OwnButtons();
		}

		private UltraCalculator calculator;
		private ToolStripDropDown calculatorDropDown;

		/// <summary>The drop-down (with its calculator) goes with the control.</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.calculatorDropDown != null)
				this.calculatorDropDown.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>Drops a calculator down under the control, starting from the number shown; its "=" (or Enter) puts the result in the control and closes it.</summary>
		private void ShowCalculator()
		{
			if (this.calculatorDropDown == null)
			{
				// It shows the control's Buttons, a row taller for each four of them.
				this.calculator = new UltraCalculator(this.Buttons) { Size = new System.Drawing.Size(Math.Max(160, this.Width), 150 + (this.Buttons.Count + 3) / 4 * 31) };
				this.calculator.AfterButtonClicked += (sender, e) =>
				{
					if (e.Button.Key == "=")
					{
						this.Value = this.calculator.DisplayValue;
						// Closed as its Escape closes it, which lets go of the keyboard (after Mono's Close() the hidden drop-down still takes every key).
						Message escape = Message.Create(this.calculatorDropDown.Handle, 0x100, (IntPtr)Keys.Escape, IntPtr.Zero);
						if (!this.calculatorDropDown.PreProcessMessage(ref escape))
							this.calculatorDropDown.Close();
					}
				};
				this.calculatorDropDown = new ToolStripDropDown { Padding = Padding.Empty };
				// Enter goes on to the calculator (its "="), not to the drop-down's item under the mouse, which would close it unchanged.
				this.calculatorDropDown.PreviewKeyDown += (sender, e) => e.IsInputKey |= e.KeyCode == Keys.Enter;
				// Closed by "=", Enter or Escape, it gives the keyboard back to the control (a click elsewhere keeps it where it went).
				this.calculatorDropDown.Closed += (sender, e) =>
				{
					if (e.CloseReason != ToolStripDropDownCloseReason.AppClicked)
						this.Focus();
				};
				this.calculatorDropDown.Items.Add(new ToolStripControlHost(this.calculator) { AutoSize = false, Margin = Padding.Empty, Padding = Padding.Empty, Size = this.calculator.Size });
			}
			decimal shown;
			this.calculator.Text = decimal.TryParse(this.Text, out shown) ? shown.ToString() : "0";
			this.calculatorDropDown.Show(this, new System.Drawing.Point(0, this.Height));
			this.calculator.Focus();
		}

		/// <summary>A press on the arrow (the combo's list stays empty, so it opens nothing of its own) drops the calculator down.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button == MouseButtons.Left && e.X >= this.ClientSize.Width - SystemInformation.VerticalScrollBarWidth)
				this.ShowCalculator();
		}

		/// <summary>F4 or Alt+Down drops the calculator down.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down))
			{
				this.ShowCalculator();
				e.Handled = true;
				return;
			}
			base.OnKeyDown(e);
		}
	}
}
