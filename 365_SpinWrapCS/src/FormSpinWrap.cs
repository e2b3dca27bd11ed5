/*
 * Shows five Infragistics spin-capable editors (numeric, currency, date-time, masked edit and
 * calendar combo) with spin wrapping switched on, and lets the user change each editor's lower and
 * upper bound at run time. On Load the form applies a style library, gives each target editor its
 * range and starting value, then copies those bounds into a pair of min/max bound editors and into
 * labels. Each bound editor's ValueChanged handler pushes the new bound into its target editor,
 * refreshes the matching label, narrows the partner bound editor so min stays at or below max, and
 * pulls the target's value back inside the range. One check box per target editor toggles its
 * SpinWrap, routed by the check box's control name.
 */
namespace SpinWrap_CS

{
    #region using statements

    using System;
    using System.Windows.Forms;
    using System.ComponentModel;
    using System.Collections.Generic;
    using Infragistics.Win.UltraWinSchedule;
    using Infragistics.Win.UltraWinEditors;
    using Infragistics.Win.UltraWinMaskedEdit;
    using Infragistics.Win;
    using Infragistics.Win.AppStyling;
    using Infragistics.StyleLibrary;

    #endregion using statements

    /// <summary>
    /// Holds the five target editors, their bound editors, labels and check boxes; every handler
    /// below is attached to its control in InitializeComponent.
    /// </summary>
    public class FormSpinWrap : Form
    {
        #region Private methods

        #region Event handlers

        /// <summary>
        /// The order here matters: each target editor gets its range first, then the flag is set
        /// and the bound editors and labels are filled from those ranges, so they start out
        /// matching what the target editors hold.
        /// </summary>
        private void FormSpinWrap_Load(object sender, EventArgs e)
        {
            // load isl file
            GetStyleLibrary sl = new GetStyleLibrary();
            // Passes whatever GetIsl returns to StyleManager.Load, before any editor is
            // configured.
            StyleManager.Load(sl.GetIsl());

            // ultraNumericEditor1
            ultraNumericEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
            ultraNumericEditor1.SpinButtonAlignment = ButtonAlignment.Left;
            // With SpinWrap on, spinning past MaxValue continues from MinValue and spinning below
            // MinValue continues from MaxValue; the narrow 10.15 to 10.3 range around the start
            // value 10.2 keeps both ends close.
            ultraNumericEditor1.SpinWrap = true;
            ultraNumericEditor1.NumericType = NumericType.Double;
            // The bounds are given as double literals; InitializeLabels later unboxes them with a
            // (double) cast, which relies on them staying double.
            ultraNumericEditor1.MinValue = 10.15;
            ultraNumericEditor1.MaxValue = 10.3;
            ultraNumericEditor1.Value = 10.2;

            // ultraCurrencyEditor1
            ultraCurrencyEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
            ultraCurrencyEditor1.SpinButtonAlignment = ButtonAlignment.Left;
            ultraCurrencyEditor1.SpinWrap = true;
            // Two digit places before and after the decimal point behind a literal "$";
            // IncludeLiterals keeps the "$" in the displayed text.
            ultraCurrencyEditor1.MaskInput = "$nn.nn";
            ultraCurrencyEditor1.MaskDisplayMode = MaskMode.IncludeLiterals;
            // The m suffix makes these decimal values; the 9.00 to 9.50 range brackets the start
            // value 9.25.
            ultraCurrencyEditor1.MinValue = 9.00m;
            ultraCurrencyEditor1.MaxValue = 9.50m;
            ultraCurrencyEditor1.Value = 9.25m;

            // ultraDateTimeEditor1
            ultraDateTimeEditor1.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
            ultraDateTimeEditor1.SpinButtonAlignment = ButtonAlignment.Left;
            ultraDateTimeEditor1.SpinWrap = true;
            // The same mask is also set on this editor in InitializeComponent and copied to its
            // two bound editors later.
            ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
            // MinDate carries a time of 08:00 while MaxDate is at midnight, which is why the bound
            // labels show only the date and their tooltips show the full value.
            ultraDateTimeEditor1.MinDate = new DateTime(1990, 6, 1, 8, 0, 0);
            ultraDateTimeEditor1.MaxDate = new DateTime(2050, 8, 15, 0, 0, 0);
            ultraDateTimeEditor1.Value = DateTime.Now;

            // ultraMaskedEdit1
            ultraMaskedEdit1.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight;
            ultraMaskedEdit1.SpinWrap = true;
            // The bound editors for this control copy ultraMaskedEdit1.InputMask later, so they
            // use this same mask.
            ultraMaskedEdit1.InputMask = Strings.CalendarMask;
            // These bounds are boxed DateTime objects; InitializeLabels unboxes them with
            // (DateTime) casts and the handlers read them through Convert.ToDateTime.
            ultraMaskedEdit1.MinValue = new DateTime(1990, 1, 1);
            ultraMaskedEdit1.MaxValue = new DateTime(2050, 12, 31);
            ultraMaskedEdit1.Value = DateTime.Now;

            // ultraCalendarCombo1
            ultraCalendarCombo1.SpinButtonsVisible = true;
            // Each spin click moves the combo's date by one unit of Days, that is one day.
            ultraCalendarCombo1.SpinButtonIncrement = Infragistics.Win.UltraWinSchedule.SpinIncrementUnit.Days;
            ultraCalendarCombo1.SpinButtonIncrementValue = 1;
            ultraCalendarCombo1.SpinWrap = true;
            // The combo's range is held on ultraCalendarInfo1, not on the combo, so the handlers
            // for this pair read and write ultraCalendarInfo1.MinDate and MaxDate.
            ultraCalendarInfo1.MinDate = new DateTime(2000, 6, 1);
            ultraCalendarInfo1.MaxDate = new DateTime(2050, 8, 15);
            ultraCalendarCombo1.Value = DateTime.Now;
            // Attaching ultraCalendarInfo1 here is what ties the combo to the MinDate and MaxDate
            // set just above.
            ultraCalendarCombo1.CalendarInfo = ultraCalendarInfo1;

            // Set just before InitializeMinMaxEditors, which returns without doing anything while
            // this flag is false.
            spinnableControlsInitialized = true;
            InitializeMinMaxEditors();
            // Labels are filled last, so they read the bounds after all of the configuration
            // above.
            InitializeLabels();
        }

        /// <summary>
        /// Lower bound of the numeric editor. Example: with the editor at 10.2 and the min raised
        /// to 10.25, MinValue becomes 10.25, the label reads "10.25", the max editor can no longer
        /// go below 10.25, and the value 10.2 is pulled up to 10.25.
        /// </summary>
        private void ultraNumericEditorMin_ValueChanged(object sender, EventArgs e)
        {
            // Set UltraNumericEditor min value
            ultraNumericEditor1.MinValue = ultraNumericEditorMin.Value;
            // Converted through double and formatted with "f", two decimals in the current
            // culture, so 10.15 shows as "10.15" and 10.3 as "10.30".
            lblMinUltraNumericEditor.Text = Convert.ToDouble(ultraNumericEditor1.MinValue).ToString("f");

            // Make sure that max value is always greater or equal than min value
            ultraNumericEditorMax.MinValue = ultraNumericEditorMin.Value;

            // Make sure that editor value doesn't under grate min value
            if (Convert.ToDouble(ultraNumericEditor1.Value) < Convert.ToDouble(ultraNumericEditor1.MinValue))
                ultraNumericEditor1.Value = ultraNumericEditor1.MinValue;
        }

        /// <summary>
        /// Mirrors the min handler for the upper bound, but inside try/catch so an assignment the
        /// editors reject is not thrown out of the event handler.
        /// </summary>
        private void ultraNumericEditorMax_ValueChanged(object sender, EventArgs e)
        {
            // Captured before the try: the max editor's own lower bound, which the min handler
            // keeps equal to the current min; the catch puts the max editor back to it.
            object existingValue = ultraNumericEditorMax.MinValue;

            try
            {
                // Set UltraNumericEditor max value
                ultraNumericEditor1.MaxValue = ultraNumericEditorMax.Value;
                // Same "f" format as the min label, e.g. 10.3 shows as "10.30".
                lblMaxUltraNumericEditor.Text = Convert.ToDouble(ultraNumericEditor1.MaxValue).ToString("f");

                // Make sure that min value is always less or equal than max value
                ultraNumericEditorMin.MaxValue = ultraNumericEditorMax.Value;

                // Make sure that editor value doesn't over grate max value
                if (Convert.ToDouble(ultraNumericEditor1.Value) > Convert.ToDouble(ultraNumericEditor1.MaxValue))
                    ultraNumericEditor1.Value = ultraNumericEditor1.MaxValue;
            }
            catch
            {
                // Any exception in the block sets the max editor to the captured lower bound.
                ultraNumericEditorMax.Value = existingValue;
            }
        }

        /// <summary>
        /// Lower bound of the currency editor, following the same four steps as the numeric min
        /// handler but with decimal values.
        /// </summary>
        private void ultraCurrencyEditorMin_ValueChanged(object sender, EventArgs e)
        {
            // Set UltraCurrencyEditor min value
            ultraCurrencyEditor1.MinValue = ultraCurrencyEditorMin.Value;
            // "c" formats with the current culture's currency symbol, so 9.00 shows as "$9.00"
            // under an en-US culture.
            lblMinUltraCurrencyEditor.Text = ultraCurrencyEditor1.MinValue.ToString("c");

            // Make sure that max value is always greater or equal than min value
            ultraCurrencyEditorMax.MinValue = ultraCurrencyEditorMin.Value;

            // Make sure that editor value doesn't under grate min value
            if (Convert.ToDecimal(ultraCurrencyEditor1.Value) < Convert.ToDecimal(ultraCurrencyEditor1.MinValue))
                ultraCurrencyEditor1.Value = ultraCurrencyEditor1.MinValue;
        }

        /// <summary>
        /// Unlike the numeric version, this handler compares the requested max with the current min
        /// before applying it.
        /// </summary>
        private void ultraCurrencyEditorMax_ValueChanged(object sender, EventArgs e)
        {
            // Any exception in the block sets the max editor equal to the current min.
            try
            {
                decimal maxValue;
                // Starts at 0 but is overwritten by one of the two branches below before use.
                maxValue = 0;

                // Make sure that min and max values doesn't cross each other
                if (ultraCurrencyEditorMax.Value > ultraCurrencyEditorMin.Value) 
                {
                    // Strictly greater than the min: the requested max is used as it is.
                    maxValue = ultraCurrencyEditorMax.Value;

                }
                else 
                {
                    // Equal to or below the min: the max is raised to the min. Example: min 9.00
                    // and the user enters 8.75, so maxValue becomes 9.00.
                    maxValue = ultraCurrencyEditorMin.Value;
                    // Writes the corrected value back into the max editor, so the control shows
                    // the bound actually applied.
                    ultraCurrencyEditorMax.Value = maxValue;
                }

                // Set UltraNumericEditor max value into max value
                ultraCurrencyEditor1.MaxValue = maxValue;

                // Set UltraCurrencyEditor max value
                ultraCurrencyEditor1.MaxValue = ultraCurrencyEditorMax.Value;
                // Shown with the culture's currency format, e.g. 9.50 as "$9.50" under en-US.
                lblMaxUltraCurrencyEditor.Text = ultraCurrencyEditor1.MaxValue.ToString("c");

                // Make sure that min value is always less or equal than max value
                ultraCurrencyEditorMin.MaxValue = ultraCurrencyEditorMax.Value;

                // Make sure that editor value doesn't over grate max value
                if (Convert.ToDecimal(ultraCurrencyEditor1.Value) > Convert.ToDecimal(ultraCurrencyEditor1.MaxValue))
                    ultraCurrencyEditor1.Value = ultraCurrencyEditor1.MaxValue;
            }
            catch
            {
                // Make sure that min and max values doesn't cross each other
                ultraCurrencyEditorMax.Value = ultraCurrencyEditorMin.Value;
            }
        }

        /// <summary>
        /// Lower bound of the date-time editor; the bound editor's Value is an object, so it goes
        /// through Convert.ToDateTime before being assigned to MinDate.
        /// </summary>
        private void ultraDateTimeEditorMin_ValueChanged(object sender, EventArgs e)
        {
            // Set UltraDateTimeEditor min date
            ultraDateTimeEditor1.MinDate = Convert.ToDateTime(ultraDateTimeEditorMin.Value);
            // The label shows only the date part of the bound.
            lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString();
            // The tooltip carries the full date and time, e.g. the 08:00 part of the initial
            // minimum that the label omits.
            toolTip1.SetToolTip(lblMinUltraDateTimeEditor, ultraDateTimeEditor1.MinDate.ToString());

            // Make sure that max date is always greater or equal than min date
            ultraDateTimeEditorMax.MinDate = Convert.ToDateTime(ultraDateTimeEditorMin.Value);

            // Make sure that editor value doesn't under grate min date
            if (Convert.ToDateTime(ultraDateTimeEditor1.Value) < ultraDateTimeEditor1.MinDate)
                ultraDateTimeEditor1.Value = ultraDateTimeEditor1.MinDate;
        }

        /// <summary>
        /// Upper bound of the date-time editor, same steps as the min handler inside try/catch.
        /// </summary>
        private void ultraDateTimeEditorMax_ValueChanged(object sender, EventArgs e)
        {
            // Any exception in the block copies the min editor's value into the max editor, making
            // the two bounds equal.
            try
            {
                // Set UltraDateTimeEditor max date   
                ultraDateTimeEditor1.MaxDate = Convert.ToDateTime(ultraDateTimeEditorMax.Value);
                // Date only, as on the min label.
                lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString();
                // The full date and time go into the tooltip.
                toolTip1.SetToolTip(lblMaxUltraDateTimeEditor, ultraDateTimeEditor1.MaxDate.ToString());

                // Make sure that min date is always less or equal than max date
                ultraDateTimeEditorMin.MaxDate = Convert.ToDateTime(ultraDateTimeEditorMax.Value);

                // Make sure that editor date doesn't over grate max date
                if (Convert.ToDateTime(ultraDateTimeEditor1.Value) > ultraDateTimeEditor1.MaxDate)
                    ultraDateTimeEditor1.Value = ultraDateTimeEditor1.MaxDate;
            }
            catch
            {
                // Make sure that min and max values doesn't cross each other
                ultraDateTimeEditorMax.Value = ultraDateTimeEditorMin.Value;
            }
        }

        /// <summary>
        /// Lower bound of the masked edit. Its bound editors are UltraDateTimeEditor controls,
        /// while ultraMaskedEdit1 stores its bounds as object MinValue/MaxValue, so every
        /// comparison and label reads through Convert.ToDateTime.
        /// </summary>
        private void maskedEditMin_ValueChanged(object sender, EventArgs e)
        {
            // Set UltraMaskedEdit min value
            ultraMaskedEdit1.MinValue = maskedEditMin.Value;
            // Date-only label, same format as the other date bounds.
            lblMinUltraMaskedEdit.Text = Convert.ToDateTime(ultraMaskedEdit1.MinValue).ToShortDateString();
            // Full date and time in the tooltip.
            toolTip1.SetToolTip(lblMinUltraMaskedEdit, Convert.ToDateTime(ultraMaskedEdit1.MinValue).ToString());

            // Make sure that max value is always greater or equal than min value
            maskedEditMax.MinDate = Convert.ToDateTime(maskedEditMin.Value);

            // Make sure that editor value doesn't under grate min value
            if (Convert.ToDateTime(ultraMaskedEdit1.Value) < Convert.ToDateTime(ultraMaskedEdit1.MinValue))
                ultraMaskedEdit1.Value = ultraMaskedEdit1.MinValue;
        }

        /// <summary>
        /// Upper bound of the masked edit, with the same restore-on-failure pattern as the numeric
        /// max handler.
        /// </summary>
        private void maskedEditMax_ValueChanged(object sender, EventArgs e)
        {
            // The max editor's MinDate, last set by the min handler from the current minimum.
            object existingValue = maskedEditMax.MinDate;
            
            // Sets MaxValue, label and tooltip, the min editor's MaxDate, then clamps the masked
            // edit's value.
            try
            {
                // Set UltraMaskedEdit max value
                ultraMaskedEdit1.MaxValue = maskedEditMax.Value;
                // Date-only label for the new upper bound.
                lblMaxUltraMaskedEdit.Text = Convert.ToDateTime(ultraMaskedEdit1.MaxValue).ToShortDateString();
                // Full date and time in the tooltip.
                toolTip1.SetToolTip(lblMaxUltraMaskedEdit, Convert.ToDateTime(ultraMaskedEdit1.MaxValue).ToString());

                // Make sure that min value is always less or equal than max value
                maskedEditMin.MaxDate = Convert.ToDateTime(maskedEditMax.Value);

                // Make sure that editor value doesn't over grate max value
                if (Convert.ToDateTime(ultraMaskedEdit1.Value) > Convert.ToDateTime(ultraMaskedEdit1.MaxValue))
                    ultraMaskedEdit1.Value = ultraMaskedEdit1.MaxValue;
            }
            catch
            {
                // Any exception in the block puts the max editor back to the captured MinDate.
                maskedEditMax.Value = existingValue;
            }
        }

        /// <summary>
        /// Lower bound of the calendar combo, written to ultraCalendarInfo1 because that is where
        /// the combo's range is held.
        /// </summary>
        private void calendarComboMin_ValueChanged(object sender, EventArgs e)
        {
            // Set UltraCalendarCombo min value
            ultraCalendarInfo1.MinDate = Convert.ToDateTime(calendarComboMin.Value);
            // Date-only label read back from ultraCalendarInfo1.
            lblMinUltraCalendarCombo.Text = ultraCalendarInfo1.MinDate.ToShortDateString();
            // Full date and time in the tooltip.
            toolTip1.SetToolTip(lblMinUltraCalendarCombo, ultraCalendarInfo1.MinDate.ToString());

            // Make sure that max value is always greater or equal than min value
            calendarComboMax.MinDate = Convert.ToDateTime(calendarComboMin.Value);

            // Make sure that editor value doesn't under grate min value
            if (Convert.ToDateTime(ultraCalendarCombo1.Value) < ultraCalendarInfo1.MinDate)
                ultraCalendarCombo1.Value = ultraCalendarInfo1.MinDate;
        }

        /// <summary>
        /// Upper bound of the calendar combo, same pattern as the masked edit max handler.
        /// </summary>
        private void calendarComboMax_ValueChanged(object sender, EventArgs e)
        {
            // The max editor's MinDate, kept equal to the current minimum by the min handler.
            object existingValue = calendarComboMax.MinDate;

            // Sets the calendar info's MaxDate, label and tooltip, the min editor's MaxDate, then
            // clamps the combo's value.
            try
            {
                // Set UltraCalendarCombo max value
                ultraCalendarInfo1.MaxDate = Convert.ToDateTime(calendarComboMax.Value);
                // Date-only label for the new upper bound.
                lblMaxUltraCalendarCombo.Text = ultraCalendarInfo1.MaxDate.ToShortDateString();
                // Full date and time in the tooltip.
                toolTip1.SetToolTip(lblMaxUltraCalendarCombo, ultraCalendarInfo1.MaxDate.ToString());

                // Make sure that min value is always less or equal than max value
                calendarComboMin.MaxDate = Convert.ToDateTime(calendarComboMax.Value);

                // Make sure that editor value doesn't over grate max value
                if (Convert.ToDateTime(ultraCalendarCombo1.Value) > ultraCalendarInfo1.MaxDate)
                    ultraCalendarCombo1.Value = ultraCalendarInfo1.MaxDate;
            } 
            catch
            {
                // Any exception in the block puts the max editor back to the captured MinDate.
                calendarComboMax.Value = existingValue;
            }
        }

        /// <summary>
        /// Shared handler for all five check boxes; each box starts checked in InitializeComponent,
        /// matching SpinWrap = true from Load.
        /// </summary>
        private void CheckEditor_CheckedChanged(object sender, System.EventArgs e)
        {
            // "as" yields null for a sender that is not an UltraCheckEditor, and the handler then
            // does nothing.
            UltraCheckEditor editor = sender as UltraCheckEditor;

            if (editor == null)
                return;

            // Checked turns wrapping on for the matching editor, unchecked turns it off.
            bool wrap = editor.Checked;

            // Strips the "ck" prefix, e.g. "ckUltraCurrencyEditor" becomes "UltraCurrencyEditor".
            string editorName = this.GetEditorNameFromControlName(editor.Name, typeof(UltraCheckEditor));

            // A name matching none of the cases has no effect, so a new check box needs both a
            // "ck"-prefixed name and a case here.
            switch (editorName)
            {
                case "UltraNumericEditor":
                    ultraNumericEditor1.SpinWrap = wrap;
                    break;

                case "UltraCurrencyEditor":
                    ultraCurrencyEditor1.SpinWrap = wrap;
                    break;

                case "UltraDateTimeEditor":
                    ultraDateTimeEditor1.SpinWrap = wrap;
                    break;

                case "UltraMaskedEdit":
                    ultraMaskedEdit1.SpinWrap = wrap;
                    break;

                case "UltraCalendarCombo":
                    ultraCalendarCombo1.SpinWrap = wrap;
                    break;
            }
        }

        #endregion Event handlers

        #region SpinBox Section - Editors

        /// <summary>
        /// Fills all five min/max pairs from the target editors' current bounds.
        /// </summary>
        private void InitializeMinMaxEditors()
        {
            // Before Load sets the flag, this returns without touching any bound editor.
            if (!spinnableControlsInitialized)
                return;

            this.InitializeMinMaxUltraNumericEditor();

            this.InitializeMinMaxUltraCurrencyEditor();

            this.InitializeMinMaxUltraDateTimeEditor();

            this.InitializeMinMaxUltraWinMaskedEdit();

            this.InitializeMinMaxUltraCalendarCombo();
        }

        /// <summary>
        /// Copies the spin button style and alignment from the target editor but turns wrapping off
        /// on the bound editors, so spinning a bound stops at its limit.
        /// </summary>
        private void InitializeMinMaxUltraNumericEditor()
        {
            // Set appearances
            ultraNumericEditorMin.SpinButtonDisplayStyle = ultraNumericEditorMax.SpinButtonDisplayStyle = ultraNumericEditor1.SpinButtonDisplayStyle;
            ultraNumericEditorMin.SpinButtonAlignment = ultraNumericEditorMax.SpinButtonAlignment = ultraNumericEditor1.SpinButtonAlignment;
            ultraNumericEditorMin.SpinWrap = ultraNumericEditorMax.SpinWrap = false;

            // Match NumericType
            ultraNumericEditorMin.NumericType = ultraNumericEditorMax.NumericType = ultraNumericEditor1.NumericType;

            // Set values
            ultraNumericEditorMin.Value = ultraNumericEditor1.MinValue;
            // With the settings from Load the min editor holds 10.15 and the max editor 10.3.
            ultraNumericEditorMax.Value = ultraNumericEditor1.MaxValue;

            // The limits are set after both values are in place: the min editor cannot go above
            // 10.3.
            ultraNumericEditorMin.MaxValue = ultraNumericEditorMax.Value; // Make sure that max value is always greater or equal than min value
            // The max editor cannot go below 10.15.
            ultraNumericEditorMax.MinValue = ultraNumericEditorMin.Value; // Make sure that min value is always less or equal than max value                        
        }

        /// <summary>
        /// Same steps for currency; the mask and display mode are copied so the bound editors use
        /// the same "$nn.nn" format as the target.
        /// </summary>
        private void InitializeMinMaxUltraCurrencyEditor()
        {
            // Set appearances
            ultraCurrencyEditorMin.SpinButtonDisplayStyle = ultraCurrencyEditorMax.SpinButtonDisplayStyle = ultraCurrencyEditor1.SpinButtonDisplayStyle;
            ultraCurrencyEditorMin.SpinButtonAlignment = ultraCurrencyEditorMax.SpinButtonAlignment = ultraCurrencyEditor1.SpinButtonAlignment;
            ultraCurrencyEditorMin.SpinWrap = ultraCurrencyEditorMax.SpinWrap = false;

            // Match numeric settings
            ultraCurrencyEditorMin.MaskInput = ultraCurrencyEditorMax.MaskInput = ultraCurrencyEditor1.MaskInput;
            ultraCurrencyEditorMin.MaskDisplayMode = ultraCurrencyEditorMax.MaskDisplayMode = ultraCurrencyEditor1.MaskDisplayMode;

            // Set values
            ultraCurrencyEditorMin.Value = ultraCurrencyEditor1.MinValue;
            // With the settings from Load these hold 9.00 and 9.50.
            ultraCurrencyEditorMax.Value = ultraCurrencyEditor1.MaxValue;

            // The min editor cannot exceed the current max.
            ultraCurrencyEditorMin.MaxValue = ultraCurrencyEditorMax.Value; // Make sure that max value is always greater or equal than min value
            // The max editor cannot drop below the current min.
            ultraCurrencyEditorMax.MinValue = ultraCurrencyEditorMin.Value; // Make sure that min value is always less or equal than max value        
        }
        
        /// <summary>
        /// Date-time pair: appearance, mask and values are copied, but no cross limits are set
        /// here; they are first set when one of the pair's ValueChanged handlers runs.
        /// </summary>
        private void InitializeMinMaxUltraDateTimeEditor()
        {
            // Set appearances
            ultraDateTimeEditorMin.SpinButtonDisplayStyle = ultraDateTimeEditorMax.SpinButtonDisplayStyle = ultraDateTimeEditor1.SpinButtonDisplayStyle;
            ultraDateTimeEditorMin.SpinButtonAlignment = ultraDateTimeEditorMax.SpinButtonAlignment = ultraDateTimeEditor1.SpinButtonAlignment;
            ultraDateTimeEditorMin.SpinWrap = ultraDateTimeEditorMax.SpinWrap = false;

            // Match masked edit settings
            ultraDateTimeEditorMin.MaskInput = ultraDateTimeEditorMax.MaskInput = ultraDateTimeEditor1.MaskInput;

            // Set values
            ultraDateTimeEditorMin.Value = ultraDateTimeEditor1.MinDate;
            // Starts from 1990-06-01 08:00 and 2050-08-15 as set in Load.
            ultraDateTimeEditorMax.Value = ultraDateTimeEditor1.MaxDate;
        }

        /// <summary>
        /// Masked edit pair: the spin buttons are set to Always and Left directly rather than
        /// copied from ultraMaskedEdit1, whose spin buttons are OnRight.
        /// </summary>
        private void InitializeMinMaxUltraWinMaskedEdit()
        {
            // Set appearances
            maskedEditMin.SpinButtonDisplayStyle = maskedEditMax.SpinButtonDisplayStyle = ButtonDisplayStyle.Always;
            maskedEditMin.SpinButtonAlignment = maskedEditMax.SpinButtonAlignment = ButtonAlignment.Left;
            maskedEditMin.SpinWrap = maskedEditMax.SpinWrap = false;

            // Match masked edit settings
            maskedEditMin.MaskInput = maskedEditMax.MaskInput = ultraMaskedEdit1.InputMask;

            // Set values
            maskedEditMin.Value = ultraMaskedEdit1.MinValue;
            // Values come from the masked edit's boxed MinValue and MaxValue, 1990-01-01 and
            // 2050-12-31 from Load.
            maskedEditMax.Value = ultraMaskedEdit1.MaxValue;                     
        }

        /// <summary>
        /// Calendar combo pair: the mask comes straight from Strings.CalendarMask, the same string
        /// given to ultraMaskedEdit1.
        /// </summary>
        private void InitializeMinMaxUltraCalendarCombo()
        {
            // Set appearances
            calendarComboMin.SpinButtonDisplayStyle = calendarComboMax.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always;
            calendarComboMin.SpinButtonAlignment = calendarComboMax.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left;
            calendarComboMin.SpinWrap = calendarComboMax.SpinWrap = false;

            // Match masked edit settings
            calendarComboMin.MaskInput = calendarComboMax.MaskInput = Strings.CalendarMask;

            // Set values
            calendarComboMin.Value = ultraCalendarInfo1.MinDate;
            // Bounds are read from ultraCalendarInfo1, which Load set to 2000-06-01 and
            // 2050-08-15.
            calendarComboMax.Value = ultraCalendarInfo1.MaxDate;
        }

        /// <summary>
        /// Sets the initial label texts and tooltips in the same formats the ValueChanged handlers
        /// use, plus the summary text.
        /// </summary>
        private void InitializeLabels()
        {
            // UltraNumericEditor
            lblMinUltraNumericEditor.Text = ((double)ultraNumericEditor1.MinValue).ToString("f");
            lblMaxUltraNumericEditor.Text = ((double)ultraNumericEditor1.MaxValue).ToString("f");

            // Ultra CurrencyEditor
            lblMinUltraCurrencyEditor.Text = ultraCurrencyEditor1.MinValue.ToString("c");
            // Currency format, e.g. "$9.00" and "$9.50" under an en-US culture.
            lblMaxUltraCurrencyEditor.Text = ultraCurrencyEditor1.MaxValue.ToString("c");

            // UltraDateTimeEditor
            lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString();
            // Tooltip with the full minimum, including its 08:00 time.
            toolTip1.SetToolTip(lblMinUltraDateTimeEditor, ultraDateTimeEditor1.MinDate.ToString());
            // Date-only label for the upper bound.
            lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString();
            // Full upper bound in the tooltip.
            toolTip1.SetToolTip(lblMaxUltraDateTimeEditor, ultraDateTimeEditor1.MaxDate.ToString());

            // UltraWinMaskedEdit
            lblMinUltraMaskedEdit.Text = ((DateTime)ultraMaskedEdit1.MinValue).ToShortDateString();
            // The (DateTime) unbox relies on MinValue holding a DateTime, as Load sets it.
            toolTip1.SetToolTip(lblMinUltraMaskedEdit, ((DateTime)ultraMaskedEdit1.MinValue).ToString());
            // Same unbox for the upper bound.
            lblMaxUltraMaskedEdit.Text = ((DateTime)ultraMaskedEdit1.MaxValue).ToShortDateString();
            // Full upper bound in the tooltip.
            toolTip1.SetToolTip(lblMaxUltraMaskedEdit, ((DateTime)ultraMaskedEdit1.MaxValue).ToString());

            // UltraCalendarCombo
            lblMinUltraCalendarCombo.Text = ultraCalendarInfo1.MinDate.ToShortDateString();
            // The calendar combo labels get no tooltips here; the calendar combo handlers set them
            // on the first bound change.
            lblMaxUltraCalendarCombo.Text = ultraCalendarInfo1.MaxDate.ToShortDateString();

            // UltraLabelSummary
            ultraLabelSummary.Text = Strings.Summary;
        }

        #endregion SpinBox Section - Editors

        #region Utility methods

        /// <summary>
        /// For an UltraCheckEditor type, drops the first two characters of the control name; for
        /// any other type it returns null. Remove(0, 2) throws if the name is shorter than two
        /// characters.
        /// </summary>
        private string GetEditorNameFromControlName(string controlName, System.Type type)
        {
            string editorName = null;

            if (type == typeof(UltraCheckEditor))
                editorName = controlName.Remove(0, 2);


            // null when the type did not match, which matches no case in
            // CheckEditor_CheckedChanged.
            return editorName;
        }

        #endregion
     
        #endregion Private methods

        #region Protected methods

        /// <summary>
        /// Disposes the components container, which holds toolTip1 and ultraCalendarInfo1 because
        /// both were created with this.components.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Managed resources are released only on an explicit Dispose, not from a finalizer,
            // and only if the container exists.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            // The base Form then disposes the controls and its own resources.
            base.Dispose(disposing);
        }

        #endregion Protected methods

        #region Auto-generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormSpinWrap));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton1 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            this.ultraCurrencyEditor1 = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.ultraNumericEditor1 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.ultraDateTimeEditor1 = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.ultraLabelSummary = new Infragistics.Win.Misc.UltraLabel();
            this.ultraMaskedEdit1 = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraCalendarCombo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.ckUltraNumericEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ckUltraCurrencyEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ckUltraDateTimeEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ckUltraMaskedEdit = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ckUltraCalendarCombo = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraExpandableGroupBox1 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel1 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.ultraNumericEditorMax = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.label9 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.ultraNumericEditorMin = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.lblMinUltraNumericEditor = new System.Windows.Forms.Label();
            this.lblMaxUltraNumericEditor = new System.Windows.Forms.Label();
            this.lblMinUltraCurrencyEditor = new System.Windows.Forms.Label();
            this.lblMaxUltraCurrencyEditor = new System.Windows.Forms.Label();
            this.lblMinUltraDateTimeEditor = new System.Windows.Forms.Label();
            this.lblMaxUltraDateTimeEditor = new System.Windows.Forms.Label();
            this.lblMinUltraMaskedEdit = new System.Windows.Forms.Label();
            this.lblMaxUltraMaskedEdit = new System.Windows.Forms.Label();
            this.lblMinUltraCalendarCombo = new System.Windows.Forms.Label();
            this.lblMaxUltraCalendarCombo = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.label10 = new System.Windows.Forms.Label();
            this.ultraExpandableGroupBox2 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel2 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.ultraCurrencyEditorMax = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.ultraCurrencyEditorMin = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.label11 = new System.Windows.Forms.Label();
            this.label12 = new System.Windows.Forms.Label();
            this.ultraExpandableGroupBox3 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel3 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.ultraDateTimeEditorMax = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.ultraDateTimeEditorMin = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.label13 = new System.Windows.Forms.Label();
            this.label14 = new System.Windows.Forms.Label();
            this.ultraExpandableGroupBox4 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel4 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.maskedEditMax = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.maskedEditMin = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.label15 = new System.Windows.Forms.Label();
            this.label16 = new System.Windows.Forms.Label();
            this.ultraExpandableGroupBox5 = new Infragistics.Win.Misc.UltraExpandableGroupBox();
            this.ultraExpandableGroupBoxPanel5 = new Infragistics.Win.Misc.UltraExpandableGroupBoxPanel();
            this.calendarComboMax = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.calendarComboMin = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
            this.label17 = new System.Windows.Forms.Label();
            this.label18 = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraNumericEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraCurrencyEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraDateTimeEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraMaskedEdit)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraCalendarCombo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).BeginInit();
            this.ultraExpandableGroupBox1.SuspendLayout();
            this.ultraExpandableGroupBoxPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditorMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditorMin)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox2)).BeginInit();
            this.ultraExpandableGroupBox2.SuspendLayout();
            this.ultraExpandableGroupBoxPanel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditorMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditorMin)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox3)).BeginInit();
            this.ultraExpandableGroupBox3.SuspendLayout();
            this.ultraExpandableGroupBoxPanel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditorMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditorMin)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox4)).BeginInit();
            this.ultraExpandableGroupBox4.SuspendLayout();
            this.ultraExpandableGroupBoxPanel4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.maskedEditMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.maskedEditMin)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox5)).BeginInit();
            this.ultraExpandableGroupBox5.SuspendLayout();
            this.ultraExpandableGroupBoxPanel5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.calendarComboMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.calendarComboMin)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraCurrencyEditor1
            // 
            resources.ApplyResources(this.ultraCurrencyEditor1, "ultraCurrencyEditor1");
            this.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1";
            // 
            // ultraNumericEditor1
            // 
            resources.ApplyResources(this.ultraNumericEditor1, "ultraNumericEditor1");
            this.ultraNumericEditor1.Name = "ultraNumericEditor1";
            // 
            // ultraDateTimeEditor1
            // 
            resources.ApplyResources(this.ultraDateTimeEditor1, "ultraDateTimeEditor1");
            this.ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
            this.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1";
            // 
            // ultraLabelSummary
            // 
            resources.ApplyResources(this.ultraLabelSummary, "ultraLabelSummary");
            appearance1.FontData.Name = resources.GetString("resource.Name");
            this.ultraLabelSummary.Appearance = appearance1;
            this.ultraLabelSummary.Name = "ultraLabelSummary";
            // 
            // ultraMaskedEdit1
            // 
            resources.ApplyResources(this.ultraMaskedEdit1, "ultraMaskedEdit1");
            this.ultraMaskedEdit1.Name = "ultraMaskedEdit1";
            this.ultraMaskedEdit1.NonAutoSizeHeight = 20;
            // 
            // ultraCalendarInfo1
            // 
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
            // 
            // ultraCalendarCombo1
            // 
            this.ultraCalendarCombo1.DateButtons.Add(dateButton1);
            resources.ApplyResources(this.ultraCalendarCombo1, "ultraCalendarCombo1");
            this.ultraCalendarCombo1.Name = "ultraCalendarCombo1";
            this.ultraCalendarCombo1.NonAutoSizeHeight = 23;
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            // 
            // label2
            // 
            resources.ApplyResources(this.label2, "label2");
            this.label2.Name = "label2";
            // 
            // label3
            // 
            resources.ApplyResources(this.label3, "label3");
            this.label3.Name = "label3";
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.Name = "label4";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.Name = "label5";
            // 
            // ckUltraNumericEditor
            // 
            this.ckUltraNumericEditor.Checked = true;
            this.ckUltraNumericEditor.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.ckUltraNumericEditor, "ckUltraNumericEditor");
            this.ckUltraNumericEditor.Name = "ckUltraNumericEditor";
            this.ckUltraNumericEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
            // 
            // ckUltraCurrencyEditor
            // 
            this.ckUltraCurrencyEditor.Checked = true;
            this.ckUltraCurrencyEditor.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.ckUltraCurrencyEditor, "ckUltraCurrencyEditor");
            this.ckUltraCurrencyEditor.Name = "ckUltraCurrencyEditor";
            this.ckUltraCurrencyEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
            // 
            // ckUltraDateTimeEditor
            // 
            this.ckUltraDateTimeEditor.Checked = true;
            this.ckUltraDateTimeEditor.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.ckUltraDateTimeEditor, "ckUltraDateTimeEditor");
            this.ckUltraDateTimeEditor.Name = "ckUltraDateTimeEditor";
            this.ckUltraDateTimeEditor.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
            // 
            // ckUltraMaskedEdit
            // 
            this.ckUltraMaskedEdit.Checked = true;
            this.ckUltraMaskedEdit.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.ckUltraMaskedEdit, "ckUltraMaskedEdit");
            this.ckUltraMaskedEdit.Name = "ckUltraMaskedEdit";
            this.ckUltraMaskedEdit.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
            // 
            // ckUltraCalendarCombo
            // 
            this.ckUltraCalendarCombo.Checked = true;
            this.ckUltraCalendarCombo.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.ckUltraCalendarCombo, "ckUltraCalendarCombo");
            this.ckUltraCalendarCombo.Name = "ckUltraCalendarCombo";
            this.ckUltraCalendarCombo.CheckedChanged += new System.EventHandler(this.CheckEditor_CheckedChanged);
            // 
            // ultraExpandableGroupBox1
            // 
            this.ultraExpandableGroupBox1.Controls.Add(this.ultraExpandableGroupBoxPanel1);
            this.ultraExpandableGroupBox1.Expanded = false;
            this.ultraExpandableGroupBox1.ExpandedSize = new System.Drawing.Size(328, 120);
            this.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder;
            resources.ApplyResources(this.ultraExpandableGroupBox1, "ultraExpandableGroupBox1");
            this.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1";
            // 
            // ultraExpandableGroupBoxPanel1
            // 
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.ultraNumericEditorMax);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.label9);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.label8);
            this.ultraExpandableGroupBoxPanel1.Controls.Add(this.ultraNumericEditorMin);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1");
            this.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1";
            // 
            // ultraNumericEditorMax
            // 
            resources.ApplyResources(this.ultraNumericEditorMax, "ultraNumericEditorMax");
            this.ultraNumericEditorMax.Name = "ultraNumericEditorMax";
            this.ultraNumericEditorMax.ValueChanged += new System.EventHandler(this.ultraNumericEditorMax_ValueChanged);
            // 
            // label9
            // 
            resources.ApplyResources(this.label9, "label9");
            this.label9.Name = "label9";
            // 
            // label8
            // 
            resources.ApplyResources(this.label8, "label8");
            this.label8.Name = "label8";
            // 
            // ultraNumericEditorMin
            // 
            resources.ApplyResources(this.ultraNumericEditorMin, "ultraNumericEditorMin");
            this.ultraNumericEditorMin.Name = "ultraNumericEditorMin";
            this.ultraNumericEditorMin.ValueChanged += new System.EventHandler(this.ultraNumericEditorMin_ValueChanged);
            // 
            // lblMinUltraNumericEditor
            // 
            resources.ApplyResources(this.lblMinUltraNumericEditor, "lblMinUltraNumericEditor");
            this.lblMinUltraNumericEditor.Name = "lblMinUltraNumericEditor";
            // 
            // lblMaxUltraNumericEditor
            // 
            resources.ApplyResources(this.lblMaxUltraNumericEditor, "lblMaxUltraNumericEditor");
            this.lblMaxUltraNumericEditor.Name = "lblMaxUltraNumericEditor";
            // 
            // lblMinUltraCurrencyEditor
            // 
            resources.ApplyResources(this.lblMinUltraCurrencyEditor, "lblMinUltraCurrencyEditor");
            this.lblMinUltraCurrencyEditor.Name = "lblMinUltraCurrencyEditor";
            // 
            // lblMaxUltraCurrencyEditor
            // 
            resources.ApplyResources(this.lblMaxUltraCurrencyEditor, "lblMaxUltraCurrencyEditor");
            this.lblMaxUltraCurrencyEditor.Name = "lblMaxUltraCurrencyEditor";
            // 
            // lblMinUltraDateTimeEditor
            // 
            resources.ApplyResources(this.lblMinUltraDateTimeEditor, "lblMinUltraDateTimeEditor");
            this.lblMinUltraDateTimeEditor.Name = "lblMinUltraDateTimeEditor";
            // 
            // lblMaxUltraDateTimeEditor
            // 
            resources.ApplyResources(this.lblMaxUltraDateTimeEditor, "lblMaxUltraDateTimeEditor");
            this.lblMaxUltraDateTimeEditor.Name = "lblMaxUltraDateTimeEditor";
            // 
            // lblMinUltraMaskedEdit
            // 
            resources.ApplyResources(this.lblMinUltraMaskedEdit, "lblMinUltraMaskedEdit");
            this.lblMinUltraMaskedEdit.Name = "lblMinUltraMaskedEdit";
            // 
            // lblMaxUltraMaskedEdit
            // 
            resources.ApplyResources(this.lblMaxUltraMaskedEdit, "lblMaxUltraMaskedEdit");
            this.lblMaxUltraMaskedEdit.Name = "lblMaxUltraMaskedEdit";
            // 
            // lblMinUltraCalendarCombo
            // 
            resources.ApplyResources(this.lblMinUltraCalendarCombo, "lblMinUltraCalendarCombo");
            this.lblMinUltraCalendarCombo.Name = "lblMinUltraCalendarCombo";
            // 
            // lblMaxUltraCalendarCombo
            // 
            resources.ApplyResources(this.lblMaxUltraCalendarCombo, "lblMaxUltraCalendarCombo");
            this.lblMaxUltraCalendarCombo.Name = "lblMaxUltraCalendarCombo";
            // 
            // label6
            // 
            resources.ApplyResources(this.label6, "label6");
            this.label6.Name = "label6";
            // 
            // label7
            // 
            resources.ApplyResources(this.label7, "label7");
            this.label7.Name = "label7";
            // 
            // label10
            // 
            resources.ApplyResources(this.label10, "label10");
            this.label10.Name = "label10";
            // 
            // ultraExpandableGroupBox2
            // 
            this.ultraExpandableGroupBox2.Controls.Add(this.ultraExpandableGroupBoxPanel2);
            this.ultraExpandableGroupBox2.Expanded = false;
            this.ultraExpandableGroupBox2.ExpandedSize = new System.Drawing.Size(328, 120);
            this.ultraExpandableGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder;
            resources.ApplyResources(this.ultraExpandableGroupBox2, "ultraExpandableGroupBox2");
            this.ultraExpandableGroupBox2.Name = "ultraExpandableGroupBox2";
            // 
            // ultraExpandableGroupBoxPanel2
            // 
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.ultraCurrencyEditorMax);
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.ultraCurrencyEditorMin);
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.label11);
            this.ultraExpandableGroupBoxPanel2.Controls.Add(this.label12);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2");
            this.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2";
            // 
            // ultraCurrencyEditorMax
            // 
            resources.ApplyResources(this.ultraCurrencyEditorMax, "ultraCurrencyEditorMax");
            this.ultraCurrencyEditorMax.Name = "ultraCurrencyEditorMax";
            this.ultraCurrencyEditorMax.ValueChanged += new System.EventHandler(this.ultraCurrencyEditorMax_ValueChanged);
            // 
            // ultraCurrencyEditorMin
            // 
            resources.ApplyResources(this.ultraCurrencyEditorMin, "ultraCurrencyEditorMin");
            this.ultraCurrencyEditorMin.Name = "ultraCurrencyEditorMin";
            this.ultraCurrencyEditorMin.ValueChanged += new System.EventHandler(this.ultraCurrencyEditorMin_ValueChanged);
            // 
            // label11
            // 
            resources.ApplyResources(this.label11, "label11");
            this.label11.Name = "label11";
            // 
            // label12
            // 
            resources.ApplyResources(this.label12, "label12");
            this.label12.Name = "label12";
            // 
            // ultraExpandableGroupBox3
            // 
            this.ultraExpandableGroupBox3.Controls.Add(this.ultraExpandableGroupBoxPanel3);
            this.ultraExpandableGroupBox3.ExpandedSize = new System.Drawing.Size(328, 120);
            this.ultraExpandableGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder;
            resources.ApplyResources(this.ultraExpandableGroupBox3, "ultraExpandableGroupBox3");
            this.ultraExpandableGroupBox3.Name = "ultraExpandableGroupBox3";
            // 
            // ultraExpandableGroupBoxPanel3
            // 
            this.ultraExpandableGroupBoxPanel3.Controls.Add(this.ultraDateTimeEditorMax);
            this.ultraExpandableGroupBoxPanel3.Controls.Add(this.ultraDateTimeEditorMin);
            this.ultraExpandableGroupBoxPanel3.Controls.Add(this.label13);
            this.ultraExpandableGroupBoxPanel3.Controls.Add(this.label14);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel3, "ultraExpandableGroupBoxPanel3");
            this.ultraExpandableGroupBoxPanel3.Name = "ultraExpandableGroupBoxPanel3";
            // 
            // ultraDateTimeEditorMax
            // 
            resources.ApplyResources(this.ultraDateTimeEditorMax, "ultraDateTimeEditorMax");
            this.ultraDateTimeEditorMax.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
            this.ultraDateTimeEditorMax.Name = "ultraDateTimeEditorMax";
            this.ultraDateTimeEditorMax.ValueChanged += new System.EventHandler(this.ultraDateTimeEditorMax_ValueChanged);
            // 
            // ultraDateTimeEditorMin
            // 
            resources.ApplyResources(this.ultraDateTimeEditorMin, "ultraDateTimeEditorMin");
            this.ultraDateTimeEditorMin.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt";
            this.ultraDateTimeEditorMin.Name = "ultraDateTimeEditorMin";
            this.ultraDateTimeEditorMin.ValueChanged += new System.EventHandler(this.ultraDateTimeEditorMin_ValueChanged);
            // 
            // label13
            // 
            resources.ApplyResources(this.label13, "label13");
            this.label13.Name = "label13";
            // 
            // label14
            // 
            resources.ApplyResources(this.label14, "label14");
            this.label14.Name = "label14";
            // 
            // ultraExpandableGroupBox4
            // 
            this.ultraExpandableGroupBox4.Controls.Add(this.ultraExpandableGroupBoxPanel4);
            this.ultraExpandableGroupBox4.Expanded = false;
            this.ultraExpandableGroupBox4.ExpandedSize = new System.Drawing.Size(328, 120);
            this.ultraExpandableGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder;
            resources.ApplyResources(this.ultraExpandableGroupBox4, "ultraExpandableGroupBox4");
            this.ultraExpandableGroupBox4.Name = "ultraExpandableGroupBox4";
            // 
            // ultraExpandableGroupBoxPanel4
            // 
            this.ultraExpandableGroupBoxPanel4.Controls.Add(this.maskedEditMax);
            this.ultraExpandableGroupBoxPanel4.Controls.Add(this.maskedEditMin);
            this.ultraExpandableGroupBoxPanel4.Controls.Add(this.label15);
            this.ultraExpandableGroupBoxPanel4.Controls.Add(this.label16);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel4, "ultraExpandableGroupBoxPanel4");
            this.ultraExpandableGroupBoxPanel4.Name = "ultraExpandableGroupBoxPanel4";
            // 
            // maskedEditMax
            // 
            resources.ApplyResources(this.maskedEditMax, "maskedEditMax");
            this.maskedEditMax.Name = "maskedEditMax";
            this.maskedEditMax.ValueChanged += new System.EventHandler(this.maskedEditMax_ValueChanged);
            // 
            // maskedEditMin
            // 
            resources.ApplyResources(this.maskedEditMin, "maskedEditMin");
            this.maskedEditMin.Name = "maskedEditMin";
            this.maskedEditMin.ValueChanged += new System.EventHandler(this.maskedEditMin_ValueChanged);
            // 
            // label15
            // 
            resources.ApplyResources(this.label15, "label15");
            this.label15.Name = "label15";
            // 
            // label16
            // 
            resources.ApplyResources(this.label16, "label16");
            this.label16.Name = "label16";
            // 
            // ultraExpandableGroupBox5
            // 
            this.ultraExpandableGroupBox5.Controls.Add(this.ultraExpandableGroupBoxPanel5);
            this.ultraExpandableGroupBox5.ExpandedSize = new System.Drawing.Size(328, 120);
            this.ultraExpandableGroupBox5.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder;
            resources.ApplyResources(this.ultraExpandableGroupBox5, "ultraExpandableGroupBox5");
            this.ultraExpandableGroupBox5.Name = "ultraExpandableGroupBox5";
            // 
            // ultraExpandableGroupBoxPanel5
            // 
            this.ultraExpandableGroupBoxPanel5.Controls.Add(this.calendarComboMax);
            this.ultraExpandableGroupBoxPanel5.Controls.Add(this.calendarComboMin);
            this.ultraExpandableGroupBoxPanel5.Controls.Add(this.label17);
            this.ultraExpandableGroupBoxPanel5.Controls.Add(this.label18);
            resources.ApplyResources(this.ultraExpandableGroupBoxPanel5, "ultraExpandableGroupBoxPanel5");
            this.ultraExpandableGroupBoxPanel5.Name = "ultraExpandableGroupBoxPanel5";
            // 
            // calendarComboMax
            // 
            resources.ApplyResources(this.calendarComboMax, "calendarComboMax");
            this.calendarComboMax.Name = "calendarComboMax";
            this.calendarComboMax.ValueChanged += new System.EventHandler(this.calendarComboMax_ValueChanged);
            // 
            // calendarComboMin
            // 
            resources.ApplyResources(this.calendarComboMin, "calendarComboMin");
            this.calendarComboMin.Name = "calendarComboMin";
            this.calendarComboMin.ValueChanged += new System.EventHandler(this.calendarComboMin_ValueChanged);
            // 
            // label17
            // 
            resources.ApplyResources(this.label17, "label17");
            this.label17.Name = "label17";
            // 
            // label18
            // 
            resources.ApplyResources(this.label18, "label18");
            this.label18.Name = "label18";
            // 
            // FormSpinWrap
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraExpandableGroupBox1);
            this.Controls.Add(this.ultraExpandableGroupBox2);
            this.Controls.Add(this.ultraExpandableGroupBox3);
            this.Controls.Add(this.ultraExpandableGroupBox4);
            this.Controls.Add(this.ultraExpandableGroupBox5);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.lblMaxUltraCalendarCombo);
            this.Controls.Add(this.lblMinUltraCalendarCombo);
            this.Controls.Add(this.lblMaxUltraMaskedEdit);
            this.Controls.Add(this.lblMinUltraMaskedEdit);
            this.Controls.Add(this.lblMaxUltraDateTimeEditor);
            this.Controls.Add(this.lblMinUltraDateTimeEditor);
            this.Controls.Add(this.lblMaxUltraCurrencyEditor);
            this.Controls.Add(this.lblMinUltraCurrencyEditor);
            this.Controls.Add(this.lblMaxUltraNumericEditor);
            this.Controls.Add(this.lblMinUltraNumericEditor);
            this.Controls.Add(this.ckUltraCalendarCombo);
            this.Controls.Add(this.ckUltraMaskedEdit);
            this.Controls.Add(this.ckUltraDateTimeEditor);
            this.Controls.Add(this.ckUltraCurrencyEditor);
            this.Controls.Add(this.ckUltraNumericEditor);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.ultraCalendarCombo1);
            this.Controls.Add(this.ultraMaskedEdit1);
            this.Controls.Add(this.ultraLabelSummary);
            this.Controls.Add(this.ultraDateTimeEditor1);
            this.Controls.Add(this.ultraNumericEditor1);
            this.Controls.Add(this.ultraCurrencyEditor1);
            this.Name = "FormSpinWrap";
            this.Load += new System.EventHandler(this.FormSpinWrap_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraNumericEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraCurrencyEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraDateTimeEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraMaskedEdit)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ckUltraCalendarCombo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox1)).EndInit();
            this.ultraExpandableGroupBox1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditorMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditorMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox2)).EndInit();
            this.ultraExpandableGroupBox2.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel2.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditorMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditorMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox3)).EndInit();
            this.ultraExpandableGroupBox3.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel3.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditorMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditorMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox4)).EndInit();
            this.ultraExpandableGroupBox4.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel4.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.maskedEditMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.maskedEditMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExpandableGroupBox5)).EndInit();
            this.ultraExpandableGroupBox5.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel5.ResumeLayout(false);
            this.ultraExpandableGroupBoxPanel5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.calendarComboMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.calendarComboMin)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        #endregion Auto-generated code

        #region Members

        /// <summary>
        /// False until Load has configured the target editors; gates InitializeMinMaxEditors.
        /// </summary>
        private bool spinnableControlsInitialized;

        private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ultraCurrencyEditor1;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditor1;
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditor1;
        private Infragistics.Win.Misc.UltraLabel ultraLabelSummary;
        private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit ultraMaskedEdit1;
        /// <summary>
        /// Holds the calendar combo's MinDate and MaxDate.
        /// </summary>
        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarCombo1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraNumericEditor;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraCurrencyEditor;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraDateTimeEditor;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraMaskedEdit;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor ckUltraCalendarCombo;

        #region Spin controls members

        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox1;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel1;
        private System.Windows.Forms.Label lblMinUltraNumericEditor;
        private System.Windows.Forms.Label lblMaxUltraNumericEditor;
        private System.Windows.Forms.Label lblMinUltraCurrencyEditor;
        private System.Windows.Forms.Label lblMaxUltraCurrencyEditor;
        private System.Windows.Forms.Label lblMinUltraDateTimeEditor;
        private System.Windows.Forms.Label lblMaxUltraDateTimeEditor;
        private System.Windows.Forms.Label lblMinUltraMaskedEdit;
        private System.Windows.Forms.Label lblMaxUltraMaskedEdit;
        private System.Windows.Forms.Label lblMinUltraCalendarCombo;
        private System.Windows.Forms.Label lblMaxUltraCalendarCombo;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        /// <summary>
        /// Shows the full date and time of each date bound whose label shows only the date.
        /// </summary>
        private System.Windows.Forms.ToolTip toolTip1;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label10;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditorMin;
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox2;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel2;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditorMax;
        private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ultraCurrencyEditorMax;
        private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ultraCurrencyEditorMin;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label label12;
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox3;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel3;
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditorMax;
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditorMin;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label14;
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox4;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel4;
        /// <summary>
        /// Date-time editors that hold the masked edit's upper and lower bounds.
        /// </summary>
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor maskedEditMax;
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor maskedEditMin;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Label label16;
        private Infragistics.Win.Misc.UltraExpandableGroupBox ultraExpandableGroupBox5;
        private Infragistics.Win.Misc.UltraExpandableGroupBoxPanel ultraExpandableGroupBoxPanel5;
        /// <summary>
        /// Date-time editors that hold the calendar combo's upper and lower bounds.
        /// </summary>
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor calendarComboMax;
        private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor calendarComboMin;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.Label label18;

        #endregion Spin controls members

        /// <summary>
        /// Container for components that need disposing with the form; created in
        /// InitializeComponent.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        #endregion Members

        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        public FormSpinWrap()
        {
            // Creates and wires all controls; the ranges and values are applied later, in the Load
            // handler.
            InitializeComponent();
        }

        #endregion Constructor

        #region Main

        /// <summary>
        /// The main entry point for the application
        /// </summary>
        [STAThread]
        private static void Main()
        {
            // Runs the message loop on this form's thread, which [STAThread] marks single-threaded
            // apartment as Windows Forms requires.
            Application.Run(new FormSpinWrap());
        }

        #endregion Main
    }
}
