/*
 * Attaches an UltraValidator to editors on three tabs and lets the user choose when validation
 * runs and how errors look. The date combo's range condition is built from the min and max date
 * combos on load and again whenever either changes, and the validator's error event rewrites the
 * date message from those same two values. Radio buttons set the validation trigger by parsing
 * their Tag into the enum, and a check box switches a red error appearance on or off. All other
 * validation settings (required fields, numeric conditions, notification actions) are set once in
 * InitializeComponent.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinDataSource;

namespace Validator_CS
{
	public class frmUltraWinValidator : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;
		private Infragistics.Win.Misc.UltraValidator ultraValidator1;
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo uccDate;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor1;
		private System.Windows.Forms.TextBox textBox1;
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo uccMinDate;
		private Infragistics.Win.Misc.UltraLabel lblValidationTriggerProgrammatic;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllDates;
		private Infragistics.Win.Misc.UltraLabel lblDate;
		private Infragistics.Win.Misc.UltraButton btnValidate;
		private Infragistics.Win.Misc.UltraLabel lblMaxDate;
		private Infragistics.Win.Misc.UltraLabel lblMinDate;
		private Infragistics.Win.Misc.UltraLabel lblValidationTriggerOnPropertyValueChanged;
		private Infragistics.Win.Misc.UltraLabel lblValidationTriggerOnValidating;
		private Infragistics.Win.Misc.UltraLabel lblValidationTriggerDefault;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllInboxTextBox;
		private Infragistics.Win.Misc.UltraLabel lblUltraTextEditor;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllInboxUltraTextEditor;
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo uccMaxDate;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraLabel lblInboxTextBox;
		private Infragistics.Win.Misc.UltraGroupBox gbValidatorSettings;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkErrorAppearance;
		private Infragistics.Win.Misc.UltraGroupBox gbValidationTrigger;
		private System.Windows.Forms.Splitter splitter1;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
		private System.Windows.Forms.RadioButton optValidationTriggerProgrammatic;
		private System.Windows.Forms.RadioButton optValidationTriggerOnPropertyValueChanged;
		private System.Windows.Forms.RadioButton optValidationTriggerOnValidating;
		private System.Windows.Forms.RadioButton optValidationTriggerDefault;
		private Infragistics.Win.Misc.UltraLabel ultraLabel6;
		private Infragistics.Win.UltraWinEditors.UltraNumericEditor uneDoubleBetween10and20;
		private Infragistics.Win.UltraWinEditors.UltraNumericEditor uneIntegerGreaterThan10;
		private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
		private Infragistics.Win.UltraWinDataSource.UltraDataSource ultraDataSource1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationImage;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationActions;
		private System.Windows.Forms.TextBox txtNotificationImage;
		private Infragistics.Win.Misc.UltraLabel lblNotificationImage;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationMessageBox;
		private System.Windows.Forms.TextBox txtNotificationMessageBox;
		private Infragistics.Win.Misc.UltraLabel lblNotificationMessageBox;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationSoundOnly;
		private System.Windows.Forms.TextBox txtNotificationSoundOnly;
		private Infragistics.Win.Misc.UltraLabel lblNotificationSoundOnly;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationNone;
		private System.Windows.Forms.TextBox txtNotificationNone;
		private Infragistics.Win.Misc.UltraLabel lblNotificationNone;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ufllNotificationBalloonTip;
		private System.Windows.Forms.TextBox txtNotificationBalloonTip;
		private Infragistics.Win.Misc.UltraLabel lblNotificationBalloonTip;

		public frmUltraWinValidator()
		{
			//
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();
		}

		#region Private Methods
		/// <summary>
		/// Keeps uccDate's RangeCondition in step with the two bound combos. If min is after max,
		/// uccDate's settings are replaced with null; otherwise the existing condition is updated,
		/// or created on first use, and uccDate is validated at once. Example: with min Apr 1, max
		/// Apr 30 and date Apr 15 the date passes; moving max to Apr 10 makes it fail immediately.
		/// </summary>
		void UpdateDateCondition()
		{
            DateTime minDate = (DateTime)this.uccMinDate.Value;
            DateTime maxDate = (DateTime)this.uccMaxDate.Value;

            if (minDate > maxDate)
                this.ultraValidator1.SetValidationSettings(this.uccDate, null);
            else
            {
                ValidationSettings s = this.ultraValidator1.GetValidationSettings(this.uccDate);
                // The as-cast yields null both when there is no condition yet and when the
                // condition is of another type, and both cases lead to a fresh RangeCondition.
                RangeCondition condition = s.Condition as RangeCondition;
                if (null == condition)
                {
					condition = new RangeCondition(minDate, maxDate, typeof(DateTime));
					// The caption is set only when the condition is created; later range changes
					// keep it.
					s.NotificationSettings.Caption = "Invalid Date";
                    s.Condition = condition;
                }
                else			    
                {
				    // Changing the bounds in place keeps the same condition object attached to the
				    // settings.
				    condition.MinimumValue = minDate;
				    condition.MaximumValue = maxDate;
                }

                // This explicit call checks the date against the new range whichever trigger is
                // selected.
                this.ultraValidator1.Validate(this.uccDate);
            }
		}
		#endregion Private Methods

		#region Event Handlers

		#region frmUltraWinValidator_Load

		/// <summary>
		/// The designer sets the combos' initial Values before their ValueChanged handlers are
		/// attached, so those handlers never see the initial dates and the condition is first built
		/// here.
		/// </summary>
		private void frmUltraWinValidator_Load(object sender, EventArgs e)
		{
            this.UpdateDateCondition();
        }

		#endregion

		#region optValidation_CheckedChanged

		private void optValidation_CheckedChanged(object sender, System.EventArgs e)
		{
			RadioButton radioButton = (RadioButton)sender;

			// Switching options raises CheckedChanged on both the button being cleared and the one
			// being set; only the newly checked one is acted on.
			if (false == radioButton.Checked)				
				return;

			// Each radio button's Tag must exactly match a ValidationTrigger member name,
			// otherwise Enum.Parse throws.
			ValidationTrigger trigger = (ValidationTrigger)Enum.Parse(typeof(ValidationTrigger), (string)radioButton.Tag);
			this.ultraValidator1.ValidationTrigger = trigger;
			// The manual Validate button is enabled only in Programmatic mode and disabled for
			// every other trigger.
			this.btnValidate.Enabled = (trigger == ValidationTrigger.Programmatic);
		}

		#endregion

		#region btnValidate_Click

		private void btnValidate_Click(object sender, System.EventArgs e)
		{
			// Uses the parameterless overload, unlike the single-control call in
			// UpdateDateCondition.
			this.ultraValidator1.Validate();
		}

		#endregion

		#region chkErrorAppearance_CheckedChanged

		private void chkErrorAppearance_CheckedChanged(object sender, System.EventArgs e)
		{
			// Unchecking calls Reset rather than assigning colors, which returns ErrorAppearance
			// to its defaults.
			if (this.chkErrorAppearance.Checked)
			{
				this.ultraValidator1.ErrorAppearance.BackColor = Color.Red;
				this.ultraValidator1.ErrorAppearance.ForeColor = Color.White;
			}
			else
				this.ultraValidator1.ErrorAppearance.Reset();
		}

		#endregion

		#region uccMinDate_ValueChanged

		private void uccMinDate_ValueChanged(object sender, System.EventArgs e)
		{
			this.UpdateDateCondition();
		}

		#endregion

		#region uccMaxDate_ValueChanged

		private void uccMaxDate_ValueChanged(object sender, System.EventArgs e)
		{
			this.UpdateDateCondition();
		}

		#endregion

		#region ultraValidator1_ValidationError

		private void ultraValidator1_ValidationError(object sender, ValidationErrorEventArgs e)
		{
			// Only the date control gets a rebuilt message, taken from the current bounds, e.g.
			// "Date must be between '4/1/2008' and '4/30/2008'" in a culture that uses
			// month/day/year short dates.
			if (e.Control == this.uccDate)
			{                
                DateTime minDate = (DateTime)this.uccMinDate.Value;
                DateTime maxDate = (DateTime)this.uccMaxDate.Value;
                e.NotificationSettings.Text = string.Format("Date must be between '{0}' and '{1}'", minDate.ToShortDateString(), maxDate.ToShortDateString());
			}
		}

		#endregion

		#endregion Event Handlers

		#region Windows Form Designer generated code

		/// <summary>
		///	Clean up any resources being used.
		/// </summary>
		/// <param name="disposing"></param>
		protected override void Dispose( bool disposing )
		{
			// The validator and data source were created with this container, so disposing it also
			// disposes them.
			if (disposing)
            {
                if (components != null)
                    components.Dispose();
            }

			base.Dispose(disposing);
		}

		/// <summary>
		/// Besides layout, this attaches validation: an integer greater-than-10 operator condition,
		/// a double range of 10 to 20, required text fields, and a notification action per field.
		/// The two numeric editors are also the editor components of the grid's two columns, whose
		/// rows hold the values 5 to 35.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmUltraWinValidator));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton1 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton2 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton3 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Integer Greater Than 10");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Double between 10 and 20");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Integer Greater Than 10");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Double between 10 and 20");
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.uneIntegerGreaterThan10 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.uneDoubleBetween10and20 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTextEditor1 = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.textBox1 = new System.Windows.Forms.TextBox();
            this.lblInboxTextBox = new Infragistics.Win.Misc.UltraLabel();
            this.uccDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.uccMaxDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.lblUltraTextEditor = new Infragistics.Win.Misc.UltraLabel();
            this.uccMinDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.ufllDates = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ufllInboxTextBox = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.lblDate = new Infragistics.Win.Misc.UltraLabel();
            this.ufllInboxUltraTextEditor = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.lblMaxDate = new Infragistics.Win.Misc.UltraLabel();
            this.lblMinDate = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.ultraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ufllNotificationNone = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.txtNotificationNone = new System.Windows.Forms.TextBox();
            this.lblNotificationNone = new Infragistics.Win.Misc.UltraLabel();
            this.ufllNotificationBalloonTip = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.txtNotificationBalloonTip = new System.Windows.Forms.TextBox();
            this.lblNotificationBalloonTip = new Infragistics.Win.Misc.UltraLabel();
            this.ufllNotificationMessageBox = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.txtNotificationMessageBox = new System.Windows.Forms.TextBox();
            this.lblNotificationMessageBox = new Infragistics.Win.Misc.UltraLabel();
            this.ufllNotificationSoundOnly = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.txtNotificationSoundOnly = new System.Windows.Forms.TextBox();
            this.lblNotificationSoundOnly = new Infragistics.Win.Misc.UltraLabel();
            this.ufllNotificationImage = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ufllNotificationActions = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.txtNotificationImage = new System.Windows.Forms.TextBox();
            this.lblNotificationImage = new Infragistics.Win.Misc.UltraLabel();
            this.ultraValidator1 = new Infragistics.Win.Misc.UltraValidator(this.components);
            this.lblValidationTriggerProgrammatic = new Infragistics.Win.Misc.UltraLabel();
            this.btnValidate = new Infragistics.Win.Misc.UltraButton();
            this.lblValidationTriggerOnPropertyValueChanged = new Infragistics.Win.Misc.UltraLabel();
            this.lblValidationTriggerOnValidating = new Infragistics.Win.Misc.UltraLabel();
            this.lblValidationTriggerDefault = new Infragistics.Win.Misc.UltraLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.gbValidatorSettings = new Infragistics.Win.Misc.UltraGroupBox();
            this.chkErrorAppearance = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.gbValidationTrigger = new Infragistics.Win.Misc.UltraGroupBox();
            this.optValidationTriggerProgrammatic = new System.Windows.Forms.RadioButton();
            this.optValidationTriggerOnPropertyValueChanged = new System.Windows.Forms.RadioButton();
            this.optValidationTriggerOnValidating = new System.Windows.Forms.RadioButton();
            this.optValidationTriggerDefault = new System.Windows.Forms.RadioButton();
            this.splitter1 = new System.Windows.Forms.Splitter();
            ((System.ComponentModel.ISupportInitialize)(this.uneIntegerGreaterThan10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneDoubleBetween10and20)).BeginInit();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccDate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccMaxDate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccMinDate)).BeginInit();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).BeginInit();
            this.ultraTabPageControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraValidator1)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbValidatorSettings)).BeginInit();
            this.gbValidatorSettings.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkErrorAppearance)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbValidationTrigger)).BeginInit();
            this.gbValidationTrigger.SuspendLayout();
            this.SuspendLayout();
            // 
            // uneIntegerGreaterThan10
            // 
            resources.ApplyResources(this.uneIntegerGreaterThan10, "uneIntegerGreaterThan10");
            this.uneIntegerGreaterThan10.Name = "uneIntegerGreaterThan10";
            this.ultraValidator1.GetValidationSettings(this.uneIntegerGreaterThan10).Condition = new Infragistics.Win.OperatorCondition(Infragistics.Win.ConditionOperator.GreaterThan, 10, true, typeof(int));
            // 
            // uneDoubleBetween10and20
            // 
            resources.ApplyResources(this.uneDoubleBetween10and20, "uneDoubleBetween10and20");
            this.uneDoubleBetween10and20.Name = "uneDoubleBetween10and20";
            this.uneDoubleBetween10and20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double;
            this.ultraValidator1.GetValidationSettings(this.uneDoubleBetween10and20).Condition = new Infragistics.Win.RangeCondition(10, 20, typeof(double));
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.ultraTextEditor1);
            this.ultraTabPageControl1.Controls.Add(this.textBox1);
            this.ultraTabPageControl1.Controls.Add(this.lblInboxTextBox);
            this.ultraTabPageControl1.Controls.Add(this.uccDate);
            this.ultraTabPageControl1.Controls.Add(this.uccMaxDate);
            this.ultraTabPageControl1.Controls.Add(this.lblUltraTextEditor);
            this.ultraTabPageControl1.Controls.Add(this.uccMinDate);
            this.ultraTabPageControl1.Controls.Add(this.ufllDates);
            this.ultraTabPageControl1.Controls.Add(this.ufllInboxTextBox);
            this.ultraTabPageControl1.Controls.Add(this.lblDate);
            this.ultraTabPageControl1.Controls.Add(this.ufllInboxUltraTextEditor);
            this.ultraTabPageControl1.Controls.Add(this.lblMaxDate);
            this.ultraTabPageControl1.Controls.Add(this.lblMinDate);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // ultraTextEditor1
            // 
            resources.ApplyResources(this.ultraTextEditor1, "ultraTextEditor1");
            this.ultraTextEditor1.Name = "ultraTextEditor1";
            this.ultraValidator1.GetValidationSettings(this.ultraTextEditor1).IsRequired = true;
            this.ultraValidator1.GetValidationSettings(this.ultraTextEditor1).RetainFocusOnError = true;
            // 
            // textBox1
            // 
            resources.ApplyResources(this.textBox1, "textBox1");
            this.textBox1.Name = "textBox1";
            this.ultraValidator1.GetValidationSettings(this.textBox1).IsRequired = true;
            // 
            // lblInboxTextBox
            // 
            appearance1.BackColor = System.Drawing.Color.Transparent;
            this.lblInboxTextBox.Appearance = appearance1;
            resources.ApplyResources(this.lblInboxTextBox, "lblInboxTextBox");
            this.lblInboxTextBox.Name = "lblInboxTextBox";
            // 
            // uccDate
            // 
            this.uccDate.DateButtons.Add(dateButton1);
            resources.ApplyResources(this.uccDate, "uccDate");
            this.uccDate.Name = "uccDate";
            this.uccDate.NonAutoSizeHeight = 21;
            this.uccDate.Value = new System.DateTime(2008, 4, 15, 0, 0, 0, 0);
            // 
            // uccMaxDate
            // 
            this.uccMaxDate.DateButtons.Add(dateButton2);
            resources.ApplyResources(this.uccMaxDate, "uccMaxDate");
            this.uccMaxDate.Name = "uccMaxDate";
            this.uccMaxDate.NonAutoSizeHeight = 21;
            this.uccMaxDate.Value = new System.DateTime(2008, 4, 30, 0, 0, 0, 0);
            this.uccMaxDate.ValueChanged += new System.EventHandler(this.uccMaxDate_ValueChanged);
            // 
            // lblUltraTextEditor
            // 
            appearance2.BackColor = System.Drawing.Color.Transparent;
            this.lblUltraTextEditor.Appearance = appearance2;
            resources.ApplyResources(this.lblUltraTextEditor, "lblUltraTextEditor");
            this.lblUltraTextEditor.Name = "lblUltraTextEditor";
            // 
            // uccMinDate
            // 
            this.uccMinDate.DateButtons.Add(dateButton3);
            resources.ApplyResources(this.uccMinDate, "uccMinDate");
            this.uccMinDate.Name = "uccMinDate";
            this.uccMinDate.NonAutoSizeHeight = 21;
            this.uccMinDate.Value = new System.DateTime(2008, 4, 1, 0, 0, 0, 0);
            this.uccMinDate.ValueChanged += new System.EventHandler(this.uccMinDate_ValueChanged);
            // 
            // ufllDates
            // 
            resources.ApplyResources(this.ufllDates, "ufllDates");
            appearance3.BackColor = System.Drawing.Color.Transparent;
            this.ufllDates.Appearance = appearance3;
            this.ufllDates.Name = "ufllDates";
            this.ufllDates.TabStop = true;
            // 
            // ufllInboxTextBox
            // 
            resources.ApplyResources(this.ufllInboxTextBox, "ufllInboxTextBox");
            appearance4.BackColor = System.Drawing.Color.Transparent;
            this.ufllInboxTextBox.Appearance = appearance4;
            this.ufllInboxTextBox.Name = "ufllInboxTextBox";
            this.ufllInboxTextBox.TabStop = true;
            // 
            // lblDate
            // 
            appearance5.BackColor = System.Drawing.Color.Transparent;
            this.lblDate.Appearance = appearance5;
            resources.ApplyResources(this.lblDate, "lblDate");
            this.lblDate.Name = "lblDate";
            // 
            // ufllInboxUltraTextEditor
            // 
            resources.ApplyResources(this.ufllInboxUltraTextEditor, "ufllInboxUltraTextEditor");
            appearance6.BackColor = System.Drawing.Color.Transparent;
            this.ufllInboxUltraTextEditor.Appearance = appearance6;
            this.ufllInboxUltraTextEditor.Name = "ufllInboxUltraTextEditor";
            this.ufllInboxUltraTextEditor.TabStop = true;
            // 
            // lblMaxDate
            // 
            appearance7.BackColor = System.Drawing.Color.Transparent;
            this.lblMaxDate.Appearance = appearance7;
            resources.ApplyResources(this.lblMaxDate, "lblMaxDate");
            this.lblMaxDate.Name = "lblMaxDate";
            // 
            // lblMinDate
            // 
            appearance8.BackColor = System.Drawing.Color.Transparent;
            this.lblMinDate.Appearance = appearance8;
            resources.ApplyResources(this.lblMinDate, "lblMinDate");
            this.lblMinDate.Name = "lblMinDate";
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.ultraLabel6);
            this.ultraTabPageControl2.Controls.Add(this.uneDoubleBetween10and20);
            this.ultraTabPageControl2.Controls.Add(this.uneIntegerGreaterThan10);
            this.ultraTabPageControl2.Controls.Add(this.ultraGrid1);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // ultraLabel6
            // 
            resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
            appearance9.BackColor = System.Drawing.Color.Transparent;
            this.ultraLabel6.Appearance = appearance9;
            this.ultraLabel6.Name = "ultraLabel6";
            // 
            // ultraGrid1
            // 
            resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
            this.ultraGrid1.DataSource = this.ultraDataSource1;
            ultraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn1.EditorComponent = this.uneIntegerGreaterThan10;
            ultraGridColumn1.Header.VisiblePosition = 0;
            ultraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn2.EditorComponent = this.uneDoubleBetween10and20;
            ultraGridColumn2.Header.VisiblePosition = 1;
            ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn1,
            ultraGridColumn2});
            this.ultraGrid1.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
            this.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTopWithTabRepeat;
            this.ultraGrid1.Name = "ultraGrid1";
            // 
            // ultraDataSource1
            // 
            ultraDataColumn1.DataType = typeof(int);
            ultraDataColumn2.DataType = typeof(double);
            this.ultraDataSource1.Band.Columns.AddRange(new object[] {
            ultraDataColumn1,
            ultraDataColumn2});
            this.ultraDataSource1.Rows.AddRange(new object[] {
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        5,
                        "Double between 10 and 20",
                        5D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        10,
                        "Double between 10 and 20",
                        10D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        15,
                        "Double between 10 and 20",
                        15D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        20,
                        "Double between 10 and 20",
                        20D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        25,
                        "Double between 10 and 20",
                        25D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        30,
                        "Double between 10 and 20",
                        30D}),
            new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
                        "Integer Greater Than 10",
                        35,
                        "Double between 10 and 20",
                        35D})});
            // 
            // ultraTabPageControl3
            // 
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationNone);
            this.ultraTabPageControl3.Controls.Add(this.txtNotificationNone);
            this.ultraTabPageControl3.Controls.Add(this.lblNotificationNone);
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationBalloonTip);
            this.ultraTabPageControl3.Controls.Add(this.txtNotificationBalloonTip);
            this.ultraTabPageControl3.Controls.Add(this.lblNotificationBalloonTip);
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationMessageBox);
            this.ultraTabPageControl3.Controls.Add(this.txtNotificationMessageBox);
            this.ultraTabPageControl3.Controls.Add(this.lblNotificationMessageBox);
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationSoundOnly);
            this.ultraTabPageControl3.Controls.Add(this.txtNotificationSoundOnly);
            this.ultraTabPageControl3.Controls.Add(this.lblNotificationSoundOnly);
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationImage);
            this.ultraTabPageControl3.Controls.Add(this.ufllNotificationActions);
            this.ultraTabPageControl3.Controls.Add(this.txtNotificationImage);
            this.ultraTabPageControl3.Controls.Add(this.lblNotificationImage);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // ufllNotificationNone
            // 
            resources.ApplyResources(this.ufllNotificationNone, "ufllNotificationNone");
            appearance10.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationNone.Appearance = appearance10;
            this.ufllNotificationNone.Name = "ufllNotificationNone";
            this.ufllNotificationNone.TabStop = true;
            // 
            // txtNotificationNone
            // 
            resources.ApplyResources(this.txtNotificationNone, "txtNotificationNone");
            this.txtNotificationNone.Name = "txtNotificationNone";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationNone).IsRequired = true;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationNone).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.None;
            // 
            // lblNotificationNone
            // 
            appearance11.BackColor = System.Drawing.Color.Transparent;
            appearance11.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            this.lblNotificationNone.Appearance = appearance11;
            resources.ApplyResources(this.lblNotificationNone, "lblNotificationNone");
            this.lblNotificationNone.Name = "lblNotificationNone";
            this.ultraValidator1.GetValidationSettings(this.lblNotificationNone).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox;
            // 
            // ufllNotificationBalloonTip
            // 
            resources.ApplyResources(this.ufllNotificationBalloonTip, "ufllNotificationBalloonTip");
            appearance12.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationBalloonTip.Appearance = appearance12;
            this.ufllNotificationBalloonTip.Name = "ufllNotificationBalloonTip";
            this.ufllNotificationBalloonTip.TabStop = true;
            // 
            // txtNotificationBalloonTip
            // 
            resources.ApplyResources(this.txtNotificationBalloonTip, "txtNotificationBalloonTip");
            this.txtNotificationBalloonTip.Name = "txtNotificationBalloonTip";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationBalloonTip).IsRequired = true;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationBalloonTip).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.BalloonTip;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationBalloonTip).NotificationSettings.Caption = "This is a ballontip.";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationBalloonTip).NotificationSettings.Text = "This field cannot be left blank.";
            // 
            // lblNotificationBalloonTip
            // 
            appearance13.BackColor = System.Drawing.Color.Transparent;
            appearance13.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
            this.lblNotificationBalloonTip.Appearance = appearance13;
            resources.ApplyResources(this.lblNotificationBalloonTip, "lblNotificationBalloonTip");
            this.lblNotificationBalloonTip.Name = "lblNotificationBalloonTip";
            this.ultraValidator1.GetValidationSettings(this.lblNotificationBalloonTip).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox;
            // 
            // ufllNotificationMessageBox
            // 
            resources.ApplyResources(this.ufllNotificationMessageBox, "ufllNotificationMessageBox");
            appearance14.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationMessageBox.Appearance = appearance14;
            this.ufllNotificationMessageBox.Name = "ufllNotificationMessageBox";
            this.ufllNotificationMessageBox.TabStop = true;
            // 
            // txtNotificationMessageBox
            // 
            resources.ApplyResources(this.txtNotificationMessageBox, "txtNotificationMessageBox");
            this.txtNotificationMessageBox.Name = "txtNotificationMessageBox";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationMessageBox).IsRequired = true;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationMessageBox).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationMessageBox).NotificationSettings.Caption = "This is a message box. ";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationMessageBox).NotificationSettings.Text = "This field cannot be left blank. ";
            // 
            // lblNotificationMessageBox
            // 
            appearance15.BackColor = System.Drawing.Color.Transparent;
            appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString2");
            this.lblNotificationMessageBox.Appearance = appearance15;
            resources.ApplyResources(this.lblNotificationMessageBox, "lblNotificationMessageBox");
            this.lblNotificationMessageBox.Name = "lblNotificationMessageBox";
            this.ultraValidator1.GetValidationSettings(this.lblNotificationMessageBox).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.MessageBox;
            // 
            // ufllNotificationSoundOnly
            // 
            resources.ApplyResources(this.ufllNotificationSoundOnly, "ufllNotificationSoundOnly");
            appearance16.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationSoundOnly.Appearance = appearance16;
            this.ufllNotificationSoundOnly.Name = "ufllNotificationSoundOnly";
            this.ufllNotificationSoundOnly.TabStop = true;
            // 
            // txtNotificationSoundOnly
            // 
            resources.ApplyResources(this.txtNotificationSoundOnly, "txtNotificationSoundOnly");
            this.txtNotificationSoundOnly.Name = "txtNotificationSoundOnly";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationSoundOnly).IsRequired = true;
            this.ultraValidator1.GetValidationSettings(this.txtNotificationSoundOnly).NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.SoundOnly;
            // 
            // lblNotificationSoundOnly
            // 
            appearance17.BackColor = System.Drawing.Color.Transparent;
            appearance17.FontData.BoldAsString = resources.GetString("resource.BoldAsString3");
            this.lblNotificationSoundOnly.Appearance = appearance17;
            resources.ApplyResources(this.lblNotificationSoundOnly, "lblNotificationSoundOnly");
            this.lblNotificationSoundOnly.Name = "lblNotificationSoundOnly";
            // 
            // ufllNotificationImage
            // 
            resources.ApplyResources(this.ufllNotificationImage, "ufllNotificationImage");
            appearance18.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationImage.Appearance = appearance18;
            this.ufllNotificationImage.Name = "ufllNotificationImage";
            this.ufllNotificationImage.TabStop = true;
            // 
            // ufllNotificationActions
            // 
            appearance19.BackColor = System.Drawing.Color.Transparent;
            this.ufllNotificationActions.Appearance = appearance19;
            resources.ApplyResources(this.ufllNotificationActions, "ufllNotificationActions");
            this.ufllNotificationActions.Name = "ufllNotificationActions";
            this.ufllNotificationActions.TabStop = true;
            // 
            // txtNotificationImage
            // 
            resources.ApplyResources(this.txtNotificationImage, "txtNotificationImage");
            this.txtNotificationImage.Name = "txtNotificationImage";
            this.ultraValidator1.GetValidationSettings(this.txtNotificationImage).IsRequired = true;
            // 
            // lblNotificationImage
            // 
            appearance20.BackColor = System.Drawing.Color.Transparent;
            appearance20.FontData.BoldAsString = resources.GetString("resource.BoldAsString4");
            this.lblNotificationImage.Appearance = appearance20;
            resources.ApplyResources(this.lblNotificationImage, "lblNotificationImage");
            this.lblNotificationImage.Name = "lblNotificationImage";
            // 
            // ultraValidator1
            // 
            this.ultraValidator1.ValidationError += new Infragistics.Win.Misc.ValidationErrorHandler(this.ultraValidator1_ValidationError);
            // 
            // lblValidationTriggerProgrammatic
            // 
            resources.ApplyResources(this.lblValidationTriggerProgrammatic, "lblValidationTriggerProgrammatic");
            appearance21.BackColor = System.Drawing.Color.Transparent;
            this.lblValidationTriggerProgrammatic.Appearance = appearance21;
            this.lblValidationTriggerProgrammatic.Name = "lblValidationTriggerProgrammatic";
            // 
            // btnValidate
            // 
            resources.ApplyResources(this.btnValidate, "btnValidate");
            this.btnValidate.Name = "btnValidate";
            this.btnValidate.Click += new System.EventHandler(this.btnValidate_Click);
            // 
            // lblValidationTriggerOnPropertyValueChanged
            // 
            resources.ApplyResources(this.lblValidationTriggerOnPropertyValueChanged, "lblValidationTriggerOnPropertyValueChanged");
            appearance22.BackColor = System.Drawing.Color.Transparent;
            this.lblValidationTriggerOnPropertyValueChanged.Appearance = appearance22;
            this.lblValidationTriggerOnPropertyValueChanged.Name = "lblValidationTriggerOnPropertyValueChanged";
            // 
            // lblValidationTriggerOnValidating
            // 
            resources.ApplyResources(this.lblValidationTriggerOnValidating, "lblValidationTriggerOnValidating");
            appearance23.BackColor = System.Drawing.Color.Transparent;
            this.lblValidationTriggerOnValidating.Appearance = appearance23;
            this.lblValidationTriggerOnValidating.Name = "lblValidationTriggerOnValidating";
            // 
            // lblValidationTriggerDefault
            // 
            resources.ApplyResources(this.lblValidationTriggerDefault, "lblValidationTriggerDefault");
            appearance24.BackColor = System.Drawing.Color.Transparent;
            this.lblValidationTriggerDefault.Appearance = appearance24;
            this.lblValidationTriggerDefault.Name = "lblValidationTriggerDefault";
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab1.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            ultraTab3.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2,
            ultraTab3});
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // gbValidatorSettings
            // 
            this.gbValidatorSettings.Controls.Add(this.chkErrorAppearance);
            this.gbValidatorSettings.Controls.Add(this.gbValidationTrigger);
            resources.ApplyResources(this.gbValidatorSettings, "gbValidatorSettings");
            this.gbValidatorSettings.Name = "gbValidatorSettings";
            this.gbValidatorSettings.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003;
            // 
            // chkErrorAppearance
            // 
            resources.ApplyResources(this.chkErrorAppearance, "chkErrorAppearance");
            this.chkErrorAppearance.BackColor = System.Drawing.Color.Transparent;
            this.chkErrorAppearance.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkErrorAppearance.Name = "chkErrorAppearance";
            this.chkErrorAppearance.CheckedChanged += new System.EventHandler(this.chkErrorAppearance_CheckedChanged);
            // 
            // gbValidationTrigger
            // 
            resources.ApplyResources(this.gbValidationTrigger, "gbValidationTrigger");
            this.gbValidationTrigger.Controls.Add(this.optValidationTriggerProgrammatic);
            this.gbValidationTrigger.Controls.Add(this.optValidationTriggerOnPropertyValueChanged);
            this.gbValidationTrigger.Controls.Add(this.optValidationTriggerOnValidating);
            this.gbValidationTrigger.Controls.Add(this.optValidationTriggerDefault);
            this.gbValidationTrigger.Controls.Add(this.btnValidate);
            this.gbValidationTrigger.Controls.Add(this.lblValidationTriggerProgrammatic);
            this.gbValidationTrigger.Controls.Add(this.lblValidationTriggerOnPropertyValueChanged);
            this.gbValidationTrigger.Controls.Add(this.lblValidationTriggerOnValidating);
            this.gbValidationTrigger.Controls.Add(this.lblValidationTriggerDefault);
            this.gbValidationTrigger.Name = "gbValidationTrigger";
            this.gbValidationTrigger.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003;
            // 
            // optValidationTriggerProgrammatic
            // 
            resources.ApplyResources(this.optValidationTriggerProgrammatic, "optValidationTriggerProgrammatic");
            this.optValidationTriggerProgrammatic.BackColor = System.Drawing.Color.Transparent;
            this.optValidationTriggerProgrammatic.Name = "optValidationTriggerProgrammatic";
            this.optValidationTriggerProgrammatic.Tag = "Programmatic";
            this.optValidationTriggerProgrammatic.UseVisualStyleBackColor = false;
            this.optValidationTriggerProgrammatic.CheckedChanged += new System.EventHandler(this.optValidation_CheckedChanged);
            // 
            // optValidationTriggerOnPropertyValueChanged
            // 
            resources.ApplyResources(this.optValidationTriggerOnPropertyValueChanged, "optValidationTriggerOnPropertyValueChanged");
            this.optValidationTriggerOnPropertyValueChanged.BackColor = System.Drawing.Color.Transparent;
            this.optValidationTriggerOnPropertyValueChanged.Name = "optValidationTriggerOnPropertyValueChanged";
            this.optValidationTriggerOnPropertyValueChanged.Tag = "OnPropertyValueChanged";
            this.optValidationTriggerOnPropertyValueChanged.UseVisualStyleBackColor = false;
            this.optValidationTriggerOnPropertyValueChanged.CheckedChanged += new System.EventHandler(this.optValidation_CheckedChanged);
            // 
            // optValidationTriggerOnValidating
            // 
            resources.ApplyResources(this.optValidationTriggerOnValidating, "optValidationTriggerOnValidating");
            this.optValidationTriggerOnValidating.BackColor = System.Drawing.Color.Transparent;
            this.optValidationTriggerOnValidating.Name = "optValidationTriggerOnValidating";
            this.optValidationTriggerOnValidating.Tag = "OnValidating";
            this.optValidationTriggerOnValidating.UseVisualStyleBackColor = false;
            this.optValidationTriggerOnValidating.CheckedChanged += new System.EventHandler(this.optValidation_CheckedChanged);
            // 
            // optValidationTriggerDefault
            // 
            resources.ApplyResources(this.optValidationTriggerDefault, "optValidationTriggerDefault");
            this.optValidationTriggerDefault.BackColor = System.Drawing.Color.Transparent;
            this.optValidationTriggerDefault.Checked = true;
            this.optValidationTriggerDefault.Name = "optValidationTriggerDefault";
            this.optValidationTriggerDefault.TabStop = true;
            this.optValidationTriggerDefault.Tag = "Default";
            this.optValidationTriggerDefault.UseVisualStyleBackColor = false;
            this.optValidationTriggerDefault.CheckedChanged += new System.EventHandler(this.optValidation_CheckedChanged);
            // 
            // splitter1
            // 
            this.splitter1.BackColor = System.Drawing.Color.LightGray;
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;
            // 
            // frmUltraWinValidator
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.gbValidatorSettings);
            this.Name = "frmUltraWinValidator";
            this.Load += new System.EventHandler(this.frmUltraWinValidator_Load);
            ((System.ComponentModel.ISupportInitialize)(this.uneIntegerGreaterThan10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uneDoubleBetween10and20)).EndInit();
            this.ultraTabPageControl1.ResumeLayout(false);
            this.ultraTabPageControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccDate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccMaxDate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uccMinDate)).EndInit();
            this.ultraTabPageControl2.ResumeLayout(false);
            this.ultraTabPageControl2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).EndInit();
            this.ultraTabPageControl3.ResumeLayout(false);
            this.ultraTabPageControl3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraValidator1)).EndInit();
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbValidatorSettings)).EndInit();
            this.gbValidatorSettings.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkErrorAppearance)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbValidationTrigger)).EndInit();
            this.gbValidationTrigger.ResumeLayout(false);
            this.gbValidationTrigger.PerformLayout();
            this.ResumeLayout(false);

		}
		#endregion
	}
}
