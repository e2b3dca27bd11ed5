using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win;
using Infragistics.Shared;

namespace SpinIncrement_CS
{
	public partial class frmSpinIncrement : System.Windows.Forms.Form
	{
		public frmSpinIncrement()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Each ValueChanged handler unboxes the combo's Value to one type: double, decimal or
		/// DateTimeIncrement. So every item value and default set here must be exactly that type,
		/// or the cast throws InvalidCastException.
		/// </summary>
		private void InitializeCombos()
		{
			// Initialize the combo items for the UltraNumericEditor 
			this.cboIncrementUltraNumericEditor.Items.Add(0.01, ".01");
			this.cboIncrementUltraNumericEditor.Items.Add(0.05, ".05");
			this.cboIncrementUltraNumericEditor.Items.Add(0.1, "0.1");
			this.cboIncrementUltraNumericEditor.Items.Add(0.5, "0.5");
			this.cboIncrementUltraNumericEditor.Items.Add(1.0, "1.0");
			this.cboIncrementUltraNumericEditor.Items.Add(2.0, "2.0");

			this.cboIncrementUltraNumericEditor.Value = 1.0;
			
			// Initialize the combo items for the UltraCurrencyEditor
			this.cboIncrementUltraCurrencyEditor.Items.Add(.01M, ".01");
			this.cboIncrementUltraCurrencyEditor.Items.Add(.05M, ".05");
			this.cboIncrementUltraCurrencyEditor.Items.Add(.10M, "0.1");
			this.cboIncrementUltraCurrencyEditor.Items.Add(.50M, "0.5");
			this.cboIncrementUltraCurrencyEditor.Items.Add(1.00M, "1.0");
			this.cboIncrementUltraCurrencyEditor.Items.Add(2.00M, "2.0");

			this.cboIncrementUltraCurrencyEditor.Value = new decimal(1.00);			

			// Initialize the combo items for the UltraDateTimeEditor
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 0, 0, 0, 0, 1, 0), SpinIncrement_CS.Properties.Resources.Second);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 0, 0, 0, 1, 0, 0), SpinIncrement_CS.Properties.Resources.Minute);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 0, 0, 1, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Hour);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Day);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 0, 7, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Week);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Month);
			this.cboIncrementUltraDateTimeEditor.Items.Add(new DateTimeIncrement(1, 0, 0, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Year);

			this.cboIncrementUltraDateTimeEditor.Value = new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0);

			// Initialize the combo items for the UltraMaskedEdit
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 0, 0, 0, 0, 1, 0), SpinIncrement_CS.Properties.Resources.Second);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 0, 0, 0, 1, 0, 0), SpinIncrement_CS.Properties.Resources.Minute);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 0, 0, 1, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Hour);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Day);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 0, 7, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Week);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Month);
			this.cboIncrementUltraMaskedEdit.Items.Add(new DateTimeIncrement(1, 0, 0, 0, 0, 0, 0), SpinIncrement_CS.Properties.Resources.Year);

			this.cboIncrementUltraMaskedEdit.Value = new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0);
	
		}

		/// <summary>
		/// Must run after Load has set the limits, or the labels show the editors' earlier values.
		/// </summary>
		private void InitializeLabels()
		{
			// MinValue is an object, so this unbox works only because Load assigned double values.
			// "f" shows -5.0 as "-5.00".
			this.lblMinUltraNumericEditor.Text = ((double)this.ultraNumericEditor1.MinValue).ToString("f");
			this.lblMaxUltraNumericEditor.Text = ((double)this.ultraNumericEditor1.MaxValue).ToString("f");

			this.lblMinUltraCurrencyEditor.Text = this.ultraCurrencyEditor1.MinValue.ToString("c");
			this.lblMaxUltraCurrencyEditor.Text = this.ultraCurrencyEditor1.MaxValue.ToString("c");

			this.lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString();
			this.lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString();

			// The unbox to DateTime relies on Load assigning DateTime values to MinValue and
			// MaxValue.
			this.lblMinUltraMaskedEdit.Text = ((DateTime)ultraMaskedEdit1.MinValue).ToShortDateString();
			this.lblMaxUltraMaskedEdit.Text = ((DateTime)ultraMaskedEdit1.MaxValue).ToShortDateString();
		}

		/// <summary>
		/// Returns null for any type other than UltraCheckEditor. The switch then takes its default
		/// case. controlName must be at least two characters long, or Remove throws.
		/// </summary>
		private string GetEditorNameFromControlName(string controlName, Type type)
		{
			string editorName = null;
			if (type == typeof(UltraCheckEditor))
			{
				// Remove prefix "ck"
				//
				editorName = controlName.Remove(0, 2);
			}
			return editorName;
		}

		/// <summary>
		/// Order matters here. The editors' limits are set first, then the labels read them, then
		/// the combos pick their default increments.
		/// </summary>
		private void frmSpinIncrement_Load(object sender, EventArgs e)
		{
			// Initialize the UltraNumericEditor so that its spin button is always displayed and it is on the left side
			// Also setup its numeric type, set its min and max values, initial mask and mask mode
			//
			ultraNumericEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
			ultraNumericEditor1.SpinButtonAlignment = ButtonAlignment.Left;
			ultraNumericEditor1.SpinWrap = true;
			ultraNumericEditor1.NumericType = NumericType.Double;
			ultraNumericEditor1.MinValue = -5.0d;
			ultraNumericEditor1.MaxValue = 5.0d;
			ultraNumericEditor1.Value = 0.0d;
			// One sign, two integer digits and two decimals fit the range -5.00 to 5.00 and the
			// smallest step, 0.01.
			ultraNumericEditor1.MaskInput = "-nn.nn";

			// Initialize the UltraCurrencyEditor so that its spin button is always displayed and it is on the left side
			// Also set the mask and mask mode, it's formatstring, initial value and minvalue and maxvalue
			//
			ultraCurrencyEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
			ultraCurrencyEditor1.SpinButtonAlignment = ButtonAlignment.Left;
			ultraCurrencyEditor1.SpinWrap = true; 
			ultraCurrencyEditor1.MaskInput = Properties.Resources.CurrencyMask;
			ultraCurrencyEditor1.FormatString = "c";

			ultraCurrencyEditor1.MaskDisplayMode = MaskMode.IncludeLiterals;

			ultraCurrencyEditor1.MinValue = -5.00M;
			ultraCurrencyEditor1.MaxValue = 5.00M;
			ultraCurrencyEditor1.Value = new decimal(0.0);

			// Initialize the UltraDateTimeEditor so that its spin button is always displayed and it is on the left side
			// Also set its starting value, initial mask, min and max dates
			//
			ultraDateTimeEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
			ultraDateTimeEditor1.SpinButtonAlignment = ButtonAlignment.Left;
			ultraDateTimeEditor1.SpinWrap = true;
			ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
			ultraDateTimeEditor1.MinDate = new DateTime(1990, 6, 1);
			ultraDateTimeEditor1.MaxDate = new DateTime(2010, 8, 15);
			ultraDateTimeEditor1.Value = DateTime.Now.Date > ultraDateTimeEditor1.MaxDate ? ultraDateTimeEditor1.MaxDate : DateTime.Now.Date;

			// Inititalize the UltraMaskedEdit so that its spin buttons are displayed on the left side
			// Also set its starting value, initial mask, min and max dates and how the spinning will affect the date/time portions of the value or whether it will be considered a string
			ultraMaskedEdit1.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnLeft;
			ultraMaskedEdit1.SpinWrap = true;
			// With a date/time input mask, spinning works on the date and time parts rather than
			// on the text.
			ultraMaskedEdit1.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.DependsOnMask;
			ultraMaskedEdit1.InputMask = "{LOC}mm/dd/yyyy hh:mm:ss tt";
			ultraMaskedEdit1.MinValue = new DateTime(1990, 6, 1);
			ultraMaskedEdit1.MaxValue = new DateTime(2010, 8, 15);
			ultraMaskedEdit1.Value = DateTime.Now.Date > (DateTime)ultraMaskedEdit1.MaxValue ? (DateTime)ultraMaskedEdit1.MaxValue : DateTime.Now.Date;

			// Initialize the min and max labels
			InitializeLabels();

			// Initialize the combo boxes
			InitializeCombos();
		}

		/// <summary>
		/// This one handler serves all four check boxes. They start checked to match SpinWrap =
		/// true in Load.
		/// </summary>
		private void CheckEditor_CheckedChanged(object sender, EventArgs e)
		{
			UltraCheckEditor checkEditor = sender as UltraCheckEditor;

			if (checkEditor == null)
				return;

			bool spinWrap = checkEditor.Checked;
			// The case labels must equal each check box's name with its first two characters
			// removed, e.g. "ckUltraNumericEditor" gives "UltraNumericEditor". A renamed check box
			// falls to the default case, and its editor's wrap setting stops changing.
			switch(GetEditorNameFromControlName(checkEditor.Name, typeof(UltraCheckEditor)))
			{
				case "UltraNumericEditor":
					ultraNumericEditor1.SpinWrap = spinWrap;
					break;
				case "UltraCurrencyEditor":
					ultraCurrencyEditor1.SpinWrap = spinWrap;
					break;
				case "UltraDateTimeEditor":
					ultraDateTimeEditor1.SpinWrap = spinWrap;
					break;
				case "UltraMaskedEdit":
					ultraMaskedEdit1.SpinWrap = spinWrap;
					break;
				default:
					break;
			}
		}

		private void cboIncrementUltraNumericEditor_ValueChanged(object sender, EventArgs e)
		{
			// The item values are doubles, so this cast succeeds for any listed step.
			double val = (double)((UltraComboEditor)sender).Value;

			// Apply the spin increment
			ultraNumericEditor1.SpinIncrement = val;
		}

		private void cboIncrementUltraCurrencyEditor_ValueChanged(object sender, EventArgs e)
		{
			// Get the spin increment
			decimal val = (decimal)((UltraComboEditor)sender).Value;

			// Apply the spin increment
			ultraCurrencyEditor1.SpinIncrement = val;
		}

		private void cboIncrementUltraDateTimeEditor_ValueChanged(object sender, EventArgs e)
		{
			// Get the spin increment
			DateTimeIncrement val = (DateTimeIncrement)((UltraComboEditor)sender).Value;

			// Apply the spin increment
			ultraDateTimeEditor1.SpinIncrement = val;
		}

		private void cboIncrementUltraMaskedEdit_ValueChanged(object sender, EventArgs e)
		{
			// Get the spin increment
			DateTimeIncrement val = (DateTimeIncrement)((UltraComboEditor)sender).Value;

			// Apply the spin increment
			ultraMaskedEdit1.SpinIncrement = val;
		}
	}
}
