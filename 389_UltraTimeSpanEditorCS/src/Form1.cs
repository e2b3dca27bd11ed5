/*
 * Builds a demo window where one main time span editor is reconfigured live from side controls.
 * Combo boxes, check boxes and two range editors each have a change handler that copies one
 * setting onto ultraTimeSpanEditor1. InitializeComponent creates the controls, applies localized
 * layout and wires the handlers. Form1_Load then fills the enum-backed combos and sets starting
 * values through those same controls. The min and max editors check each other both on value
 * change and before leaving edit mode, so MinValue is only set when it does not exceed the max
 * editor's value. User-facing text is read from the project resource manager.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Resources;
using Infragistics.Win;
using Infragistics.Win.UltraMessageBox;

namespace UltraTimeSpanEditor_CS
{
    /// <summary>
    /// Summary description for Form1.
    /// </summary>
    public class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Holds the message box settings for range errors; each failed check replaces it with a
        /// new instance before showing it.
        /// </summary>
        private Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo info;
        /// <summary>
        /// Supplies the format names that the format combo's selection is compared against, and the
        /// message box text and caption.
        /// </summary>
        private ResourceManager rm = UltraTimeSpanEditor_CS.Properties.Resources.ResourceManager;
        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        #region private void Form1_Load(object sender, EventArgs e)
        /// <summary>
        /// Runs after InitializeComponent has wired every handler, so the starting values set here
        /// go through the same controls the user changes later.
        /// </summary>
        private void Form1_Load(object sender, System.EventArgs e)
        {
            // Populate ComboEditor with values from enum UIElementBorderStyle
            cmbBorderStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UIElementBorderStyle));
            // Populate ComboEditor with values from enum EmbeddableElementDisplayStyle
            cmbDisplayStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.EmbeddableElementDisplayStyle));
            // Populate ComboEditor with values from enum ButtonAlignment
            cmbSpinBtnAlignment.DataSource = Enum.GetValues(typeof(Infragistics.Win.ButtonAlignment));
            // Set ComboEditor value to Days
            this.cmbTimeSpanFormat.SelectedIndex = 2;
            // Turn the OS themes on
            chkOSThemes.Checked = true;
            // Set after DataSource so the combo selects the Default member out of the enum array
            // it was just given.
            this.cmbBorderStyle.Value = Infragistics.Win.UIElementBorderStyle.Default;
            this.cmbDisplayStyle.Value = Infragistics.Win.EmbeddableElementDisplayStyle.Default;
            // One day, which matches the MinValue of 1.00:00:00 given to this editor in
            // InitializeComponent.
            this.ultraTimeSpanEditor1.TimeSpan = new System.TimeSpan(1, 0, 0, 0);
            // Show the spin buttons
            chkSpinButtonVisible.Checked = true;
            // Index 0 is the first ButtonAlignment member in Enum.GetValues order, which sorts by
            // underlying value.
            cmbSpinBtnAlignment.SelectedIndex = 0;
            // Set the PropertyGrid Object
            pgFormatInfo.SelectedObject = this.ultraTimeSpanEditor1.FormatInfo;
        }
        #endregion //private void Form1_Load(object sender, EventArgs e)

        #region Set the UltraTimeSpanEditor Format
        /// <summary>
        /// Compares the selected item's string form against each resource format name in turn and
        /// sets the first match, then returns. If no name matches, Format keeps its previous value.
        /// For example, the index 2 chosen in Form1_Load is the third item, whose DataValue is
        /// "Days".
        /// </summary>
        private void cmbTimeSpanFormat_SelectionChanged(object sender, System.EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraComboEditor ce = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;
            // Change Timespan Format to Minutes
            if (ce.SelectedItem.ToString() == rm.GetString("MinutesFormat"))
            {
                this.ultraTimeSpanEditor1.Format = Infragistics.Win.TimeSpanFormat.Minutes;
                return;
            }
            // Change Timespan Format to Hours
            if (ce.SelectedItem.ToString() == rm.GetString("HoursFormat"))
            {
                this.ultraTimeSpanEditor1.Format = Infragistics.Win.TimeSpanFormat.Hours;
                return;
            }
            // Change Timespan Format to Days
            if (ce.SelectedItem.ToString() == rm.GetString("DaysFormat"))
            {
                this.ultraTimeSpanEditor1.Format = Infragistics.Win.TimeSpanFormat.Days;
                return;
            }
            // Change Timespan Format to Weeks
            if (ce.SelectedItem.ToString() == rm.GetString("WeeksFormat"))
            {
                this.ultraTimeSpanEditor1.Format = Infragistics.Win.TimeSpanFormat.Weeks;
                return;
            }
        }
        #endregion

        #region Set the UltraTimeSpanEditor MinValue
        /// <summary>
        /// Equal bounds are accepted. For example, min 2 days with max 1 day fails the check, so
        /// MinValue keeps its previous value and a message is shown instead.
        /// </summary>
        private void minTimeSpanEditor_ValueChanged(object sender, System.EventArgs e)
        {
            // The sender is minTimeSpanEditor, because this handler is only wired to that editor.
            Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor tse = (Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor)sender;

            if (minTimeSpanEditor.TimeSpan <= maxTimeSpanEditor.TimeSpan)
            {
                // Set the Minimum range for the UltraTimeSpanEditor
                this.ultraTimeSpanEditor1.MinValue = tse.TimeSpan;
            }
            else
            {
                // Display UltraMessageBox Information
                info = new UltraMessageBoxInfo();
                info.Text = rm.GetString("MinRangeMsgInfo");
                info.Caption = rm.GetString("MsgBoxCaption");
                this.ultraMessageBoxManager1.ShowMessageBox(info);
                // Returns focus to the offending editor so the user corrects the value there.
                minTimeSpanEditor.Focus();
            }
        }
        #endregion //private void minTimeSpanEditor_ValueChanged(object sender, System.EventArgs e)

        #region Set the UltraTimeSpanEditor MaxValue
        /// <summary>
        /// Mirror of the min handler. Max may equal min, but a max below min leaves MaxValue
        /// unchanged and shows the max-range message.
        /// </summary>
        private void maxTimeSpanEditor_ValueChanged(object sender, System.EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor tse = (Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor)sender;

            if (maxTimeSpanEditor.TimeSpan >= minTimeSpanEditor.TimeSpan)
            {
                // Set the Maximum range for the UltraTimeSpanEditor
                this.ultraTimeSpanEditor1.MaxValue = tse.TimeSpan;
            }
            else
            {
                info = new UltraMessageBoxInfo();
                info.Text = rm.GetString("MaxRangeMsgInfo");
                info.Caption = rm.GetString("MsgBoxCaption");
                this.ultraMessageBoxManager1.ShowMessageBox(info);
                maxTimeSpanEditor.Focus();
            }
        }
        #endregion //private void maxTimeSpanEditor_ValueChanged(object sender, System.EventArgs e)

        #region Set the UltraTimeSpanEditor BorderStyle
        private void cmbBorderStyle_SelectionChanged(object sender, System.EventArgs e)
        {
            // Set the UltraTimeSpanEditor border style
            this.ultraTimeSpanEditor1.BorderStyle = (UIElementBorderStyle)((Infragistics.Win.UltraWinEditors.UltraComboEditor)sender).Value;
        }
        #endregion //private void cmbBorderStyle_SelectionChanged(object sender, System.EventArgs e)

        #region Set the OS Themes on/off
        /// <summary>
        /// Maps the check state to an explicit True or False, so the editor's Default theming
        /// setting is never restored here.
        /// </summary>
        private void chkOSThemes_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chkOSThemes.Checked == true)
            {
                this.ultraTimeSpanEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.True;
            }
            else
            {
                this.ultraTimeSpanEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            }
        }
        #endregion //private void chkOSThemes_CheckedChanged(object sender, System.EventArgs e)

        #region Set the UltraTimeSpanEditor DisplayStyle
        private void cmbDisplayStyle_SelectionChanged(object sender, System.EventArgs e)
        {
            // Set the UltraTimeSpanEditor display style
            this.ultraTimeSpanEditor1.DisplayStyle = (EmbeddableElementDisplayStyle)((Infragistics.Win.UltraWinEditors.UltraComboEditor)sender).Value;
        }
        #endregion //private void cmbDisplayStyle_SelectionChanged(object sender, System.EventArgs e)

        #region BeforeExitEditMode EventHandler for minTimeSpanEditor
        /// <summary>
        /// Repeats the range check when the user leaves the min editor, and also applies MinValue
        /// here. Setting e.Cancel keeps the editor in edit mode while the min value exceeds the
        /// max.
        /// </summary>
        private void minTimeSpanEditor_BeforeExitEditMode(object sender, Infragistics.Win.BeforeExitEditModeEventArgs e)
        {
            if (minTimeSpanEditor.TimeSpan <= maxTimeSpanEditor.TimeSpan)
            {
                // Set the Minimum range for the UltraTimeSpanEditor
                this.ultraTimeSpanEditor1.MinValue = minTimeSpanEditor.TimeSpan;
            }
            else
                e.Cancel = true;
        }
        #endregion //private void minTimeSpanEditor_BeforeExitEditMode(object sender, Infragistics.Win.BeforeExitEditModeEventArgs e)

        #region BeforeExitEditMode EventHandler for maxTimeSpanEditor
        /// <summary>
        /// Mirror of the min exit check. The max editor cannot leave edit mode while its value is
        /// below the min editor's value.
        /// </summary>
        private void maxTimeSpanEditor_BeforeExitEditMode(object sender, Infragistics.Win.BeforeExitEditModeEventArgs e)
        {
            if (maxTimeSpanEditor.TimeSpan >= minTimeSpanEditor.TimeSpan)
            {
                // Set the Maximum range for the UltraTimeSpanEditor
                this.ultraTimeSpanEditor1.MaxValue = maxTimeSpanEditor.TimeSpan;
            }
            else
                e.Cancel = true;
        }
        #endregion //private void maxTimeSpanEditor_BeforeExitEditMode(object sender, Infragistics.Win.BeforeExitEditModeEventArgs e)

        #region Set the SpinButtonAlignment
        private void cmbSpinBtnAlignment_ValueChanged(object sender, System.EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraComboEditor ce = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;
            // DataValue holds the ButtonAlignment member supplied by the enum-array DataSource.
            ultraTimeSpanEditor1.SpinButtonAlignment = (Infragistics.Win.ButtonAlignment)ce.SelectedItem.DataValue;
        }
        #endregion //private void cmbSpinBtnAlignment_ValueChanged(object sender, System.EventArgs e)

        #region Set the SpinButton Visibility
        private void chkSpinButtonVisible_CheckedChanged(object sender, System.EventArgs e)
        {
            if (chkSpinButtonVisible.Checked == true)
            {
                this.ultraTimeSpanEditor1.SpinButtonVisible = true;
            }
            else
            {
                this.ultraTimeSpanEditor1.SpinButtonVisible = false;
            }
        }
        #endregion //private void chkSpinButtonVisible_CheckedChanged(object sender, System.EventArgs e)

        #region Clean up any resources being used.
        /// <summary>
        /// components owns ultraMessageBoxManager1, which was created with it, so that manager is
        /// disposed here. Child controls are disposed by the base Form.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion //protected override void Dispose(bool disposing)

        #region Windows Form Designer generated code
        /// <summary>
        /// All three time span editors start with MinValue and TimeSpan of one day. The format
        /// items are added as Minutes, Hours, Days, Weeks, the order Form1_Load's index 2 relies
        /// on. The BeginInit/EndInit and Suspend/ResumeLayout pairs defer initialization and layout
        /// until every property is set.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            this.ultraTimeSpanEditor1 = new Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
            this.minTimeSpanEditor = new Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor();
            this.maxTimeSpanEditor = new Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor();
            this.chkOSThemes = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
            this.pgFormatInfo = new System.Windows.Forms.PropertyGrid();
            this.ultraMessageBoxManager1 = new Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(this.components);
            this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
            this.chkSpinButtonVisible = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.cmbSpinBtnAlignment = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.cmbDisplayStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbBorderStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbTimeSpanFormat = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraPanel2 = new Infragistics.Win.Misc.UltraPanel();
            this.label4 = new System.Windows.Forms.Label();
            this.ultraLabel9 = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTimeSpanEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.minTimeSpanEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.maxTimeSpanEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkOSThemes)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSpinButtonVisible)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSpinBtnAlignment)).BeginInit();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbDisplayStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbBorderStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbTimeSpanFormat)).BeginInit();
            this.ultraPanel2.ClientArea.SuspendLayout();
            this.ultraPanel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTimeSpanEditor1
            // 
            resources.ApplyResources(this.ultraTimeSpanEditor1, "ultraTimeSpanEditor1");
            this.ultraTimeSpanEditor1.MinValue = System.TimeSpan.Parse("1.00:00:00");
            this.ultraTimeSpanEditor1.Name = "ultraTimeSpanEditor1";
            this.ultraTimeSpanEditor1.TimeSpan = System.TimeSpan.Parse("1.00:00:00");
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            this.ultraLabel4.Name = "ultraLabel4";
            // 
            // ultraLabel5
            // 
            resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
            this.ultraLabel5.Name = "ultraLabel5";
            // 
            // minTimeSpanEditor
            // 
            resources.ApplyResources(this.minTimeSpanEditor, "minTimeSpanEditor");
            this.minTimeSpanEditor.MinValue = System.TimeSpan.Parse("1.00:00:00");
            this.minTimeSpanEditor.Name = "minTimeSpanEditor";
            this.minTimeSpanEditor.TimeSpan = System.TimeSpan.Parse("1.00:00:00");
            this.minTimeSpanEditor.ValueChanged += new System.EventHandler(this.minTimeSpanEditor_ValueChanged);
            this.minTimeSpanEditor.BeforeExitEditMode += new Infragistics.Win.BeforeExitEditModeEventHandler(this.minTimeSpanEditor_BeforeExitEditMode);
            // 
            // maxTimeSpanEditor
            // 
            resources.ApplyResources(this.maxTimeSpanEditor, "maxTimeSpanEditor");
            this.maxTimeSpanEditor.MinValue = System.TimeSpan.Parse("1.00:00:00");
            this.maxTimeSpanEditor.Name = "maxTimeSpanEditor";
            this.maxTimeSpanEditor.TimeSpan = System.TimeSpan.Parse("1.00:00:00");
            this.maxTimeSpanEditor.ValueChanged += new System.EventHandler(this.maxTimeSpanEditor_ValueChanged);
            this.maxTimeSpanEditor.BeforeExitEditMode += new Infragistics.Win.BeforeExitEditModeEventHandler(this.maxTimeSpanEditor_BeforeExitEditMode);
            // 
            // chkOSThemes
            // 
            resources.ApplyResources(this.chkOSThemes, "chkOSThemes");
            this.chkOSThemes.Name = "chkOSThemes";
            this.chkOSThemes.CheckedChanged += new System.EventHandler(this.chkOSThemes_CheckedChanged);
            // 
            // ultraLabel6
            // 
            resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
            this.ultraLabel6.Name = "ultraLabel6";
            // 
            // pgFormatInfo
            // 
            this.pgFormatInfo.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.pgFormatInfo, "pgFormatInfo");
            this.pgFormatInfo.HelpBackColor = System.Drawing.Color.White;
            this.pgFormatInfo.LineColor = System.Drawing.Color.LightGray;
            this.pgFormatInfo.Name = "pgFormatInfo";
            // 
            // ultraMessageBoxManager1
            // 
            this.ultraMessageBoxManager1.ContainingControl = this;
            // 
            // ultraLabel7
            // 
            resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
            this.ultraLabel7.Name = "ultraLabel7";
            // 
            // chkSpinButtonVisible
            // 
            resources.ApplyResources(this.chkSpinButtonVisible, "chkSpinButtonVisible");
            this.chkSpinButtonVisible.Name = "chkSpinButtonVisible";
            this.chkSpinButtonVisible.CheckedChanged += new System.EventHandler(this.chkSpinButtonVisible_CheckedChanged);
            // 
            // cmbSpinBtnAlignment
            // 
            this.cmbSpinBtnAlignment.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize;
            resources.ApplyResources(this.cmbSpinBtnAlignment, "cmbSpinBtnAlignment");
            this.cmbSpinBtnAlignment.Name = "cmbSpinBtnAlignment";
            this.cmbSpinBtnAlignment.ValueChanged += new System.EventHandler(this.cmbSpinBtnAlignment_ValueChanged);
            // 
            // ultraLabel8
            // 
            resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
            this.ultraLabel8.Name = "ultraLabel8";
            // 
            // ultraPanel1
            // 
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.cmbDisplayStyle);
            this.ultraPanel1.ClientArea.Controls.Add(this.cmbBorderStyle);
            this.ultraPanel1.ClientArea.Controls.Add(this.cmbTimeSpanFormat);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraTimeSpanEditor1);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel5);
            this.ultraPanel1.ClientArea.Controls.Add(this.chkOSThemes);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel4);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel8);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel6);
            this.ultraPanel1.ClientArea.Controls.Add(this.cmbSpinBtnAlignment);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel7);
            this.ultraPanel1.ClientArea.Controls.Add(this.chkSpinButtonVisible);
            this.ultraPanel1.ClientArea.Controls.Add(this.pgFormatInfo);
            this.ultraPanel1.ClientArea.Controls.Add(this.maxTimeSpanEditor);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel1);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel3);
            this.ultraPanel1.ClientArea.Controls.Add(this.minTimeSpanEditor);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraLabel2);
            resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
            this.ultraPanel1.Name = "ultraPanel1";
            // 
            // cmbDisplayStyle
            // 
            resources.ApplyResources(this.cmbDisplayStyle, "cmbDisplayStyle");
            this.cmbDisplayStyle.Name = "cmbDisplayStyle";
            this.cmbDisplayStyle.SelectionChanged += new System.EventHandler(this.cmbDisplayStyle_SelectionChanged);
            // 
            // cmbBorderStyle
            // 
            resources.ApplyResources(this.cmbBorderStyle, "cmbBorderStyle");
            this.cmbBorderStyle.Name = "cmbBorderStyle";
            this.cmbBorderStyle.SelectionChanged += new System.EventHandler(this.cmbBorderStyle_SelectionChanged);
            // 
            // cmbTimeSpanFormat
            // 
            valueListItem2.DataValue = "Minutes";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "Hours";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "Days";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem5.DataValue = "Weeks";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            this.cmbTimeSpanFormat.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem2,
            valueListItem3,
            valueListItem4,
            valueListItem5});
            resources.ApplyResources(this.cmbTimeSpanFormat, "cmbTimeSpanFormat");
            this.cmbTimeSpanFormat.Name = "cmbTimeSpanFormat";
            this.cmbTimeSpanFormat.SelectionChanged += new System.EventHandler(this.cmbTimeSpanFormat_SelectionChanged);
            // 
            // ultraPanel2
            // 
            appearance1.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance1.ImageBackground")));
            appearance1.ImageBackgroundStretchMargins = new Infragistics.Win.ImageBackgroundStretchMargins(35, 0, 600, 0);
            resources.ApplyResources(appearance1.FontData, "appearance1.FontData");
            resources.ApplyResources(appearance1, "appearance1");
            appearance1.ForceApplyResources = "FontData|";
            this.ultraPanel2.Appearance = appearance1;
            this.ultraPanel2.ClientArea.Controls.Add(this.label4);
            this.ultraPanel2.ClientArea.Controls.Add(this.ultraLabel9);
            resources.ApplyResources(this.ultraPanel2, "ultraPanel2");
            this.ultraPanel2.Name = "ultraPanel2";
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.ForeColor = System.Drawing.Color.White;
            this.label4.Name = "label4";
            // 
            // ultraLabel9
            // 
            appearance2.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance2.FontData, "appearance3.FontData");
            resources.ApplyResources(appearance2, "appearance3");
            appearance2.ForceApplyResources = "FontData|";
            this.ultraLabel9.Appearance = appearance2;
            resources.ApplyResources(this.ultraLabel9, "ultraLabel9");
            this.ultraLabel9.Name = "ultraLabel9";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.ultraPanel2);
            this.Controls.Add(this.ultraPanel1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTimeSpanEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.minTimeSpanEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.maxTimeSpanEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkOSThemes)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSpinButtonVisible)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSpinBtnAlignment)).EndInit();
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ClientArea.PerformLayout();
            this.ultraPanel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbDisplayStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbBorderStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbTimeSpanFormat)).EndInit();
            this.ultraPanel2.ClientArea.ResumeLayout(false);
            this.ultraPanel2.ClientArea.PerformLayout();
            this.ultraPanel2.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion //Windows Form Designer generated code

        #region Private Data Members
        private Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor ultraTimeSpanEditor1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private Infragistics.Win.Misc.UltraLabel ultraLabel4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel5;
        /// <summary>
        /// Edits the lower bound applied to ultraTimeSpanEditor1.MinValue.
        /// </summary>
        private Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor minTimeSpanEditor;
        private Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor maxTimeSpanEditor;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkOSThemes;
        private Infragistics.Win.Misc.UltraLabel ultraLabel6;
        /// <summary>
        /// Shows ultraTimeSpanEditor1.FormatInfo, assigned in Form1_Load, so the user can edit that
        /// object's properties directly.
        /// </summary>
        private System.Windows.Forms.PropertyGrid pgFormatInfo;
        private Infragistics.Win.UltraMessageBox.UltraMessageBoxManager ultraMessageBoxManager1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel7;
        private Infragistics.Win.Misc.UltraLabel ultraLabel8;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbSpinBtnAlignment;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkSpinButtonVisible;
        private Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private Infragistics.Win.Misc.UltraPanel ultraPanel2;
        private System.Windows.Forms.Label label4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel9;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbTimeSpanFormat;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbBorderStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbDisplayStyle;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        #endregion //Private Data Members
    }
}
